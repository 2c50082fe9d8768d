'The generated part of the add-in: what VSTO writes beside ThisAddIn.vb, with the members that
'the add-in and its host use.
Partial Public Class ThisAddIn
    Inherits Microsoft.Office.Tools.AddInBase

    Friend CustomTaskPanes As Microsoft.Office.Tools.CustomTaskPaneCollection
    Friend Application As Excel.Application

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal factory As Microsoft.Office.Tools.Excel.ApplicationFactory, ByVal application As Excel.Application)
        Globals.Factory = factory
        Globals.ThisAddIn = Me
        Me.Application = application
        Me.CustomTaskPanes = factory.CreateCustomTaskPaneCollection()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Function CreateRibbonObjects() As Microsoft.Office.Tools.Ribbon.RibbonBase()
        Return New Microsoft.Office.Tools.Ribbon.RibbonBase() {New Ribbon1()}
    End Function
End Class

<System.Diagnostics.DebuggerNonUserCode()> _
Friend NotInheritable Class Globals

    Private Sub New()
    End Sub

    Friend Shared Property ThisAddIn As ThisAddIn

    Friend Shared Property Factory As Microsoft.Office.Tools.Excel.ApplicationFactory
End Class
