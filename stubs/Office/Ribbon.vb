' Stand-in for Microsoft.Office.Tools.Ribbon (the VSTO ribbon designer's types): it holds the
' ribbon as the add-in builds it; the host program (stubs/Host) shows it and raises the clicks.
Namespace Microsoft.Office.Tools.Ribbon

    Public Class RibbonBase
        Inherits System.ComponentModel.Component

        Public Sub New(ByVal factory As RibbonFactory)
            Me.Factory = factory
            factory.Ribbons.Add(Me)
        End Sub

        Public ReadOnly Property Factory As RibbonFactory
        Public Property Name As String
        Public Property RibbonType As String
        Public ReadOnly Property Tabs As New List(Of RibbonTab)
    End Class

    Public Class RibbonFactory
        ' The ribbons made with this factory, for RibbonCollectionBase.
        Friend ReadOnly Ribbons As New List(Of RibbonBase)

        Public Function CreateRibbonTab() As RibbonTab
            Return New RibbonTab
        End Function

        Public Function CreateRibbonGroup() As RibbonGroup
            Return New RibbonGroup
        End Function

        Public Function CreateRibbonButton() As RibbonButton
            Return New RibbonButton
        End Function

        Public Function CreateRibbonSeparator() As RibbonSeparator
            Return New RibbonSeparator
        End Function
    End Class

    Public MustInherit Class RibbonComponent
        Public Property Name As String
        Public Property Label As String

        ' Office lays the ribbon out itself; the host lays it out once the add-in has loaded.
        Public Sub SuspendLayout()
        End Sub

        Public Sub ResumeLayout(ByVal performLayout As Boolean)
        End Sub

        Public Sub PerformLayout()
        End Sub
    End Class

    Public Class RibbonTab
        Inherits RibbonComponent
        Public ReadOnly Property Groups As New List(Of RibbonGroup)
    End Class

    Public Class RibbonGroup
        Inherits RibbonComponent
        Public ReadOnly Property Items As New List(Of RibbonComponent)
    End Class

    Public Class RibbonSeparator
        Inherits RibbonComponent
    End Class

    Public Class RibbonButton
        Inherits RibbonComponent

        Public Property ControlSize As Microsoft.Office.Core.RibbonControlSize
        Public Property Image As System.Drawing.Image
        Public Property ScreenTip As String
        Public Property ShowImage As Boolean
        Public Property SuperTip As String

        Public Event Click(ByVal sender As Object, ByVal e As RibbonControlEventArgs)

        ' What Office does when the user clicks the button.
        Public Sub PerformClick()
            RaiseEvent Click(Me, New RibbonControlEventArgs)
        End Sub
    End Class

    Public Class RibbonControlEventArgs
        Inherits EventArgs
    End Class

    Public Class RibbonCollectionBase
        Private ReadOnly factory As RibbonFactory

        Public Sub New(ByVal factory As RibbonFactory)
            Me.factory = factory
        End Sub

        Public Function GetRibbon(Of T As RibbonBase)() As T
            Return factory.Ribbons.OfType(Of T)().FirstOrDefault()
        End Function
    End Class

End Namespace
