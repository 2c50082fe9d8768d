' Stand-in for the VSTO runtime (Microsoft.Office.Tools, Microsoft.Office.Tools.Excel) and the
' Office enums it uses (Microsoft.Office.Core). Task panes are shown in a control of the host
' program, docked as Office docks them.
Namespace Microsoft.Office.Core

    Public Enum RibbonControlSize
        RibbonControlSizeRegular = 0
        RibbonControlSizeLarge = 1
    End Enum

    Public Enum MsoCTPDockPosition
        msoCTPDockPositionLeft = 0
        msoCTPDockPositionTop = 1
        msoCTPDockPositionRight = 2
        msoCTPDockPositionBottom = 3
    End Enum

End Namespace

Namespace Microsoft.Office.Tools

    Public MustInherit Class AddInBase
        Public Event Startup As EventHandler

        Protected MustOverride Function CreateRibbonObjects() As Ribbon.RibbonBase()

        ' What the VSTO runtime does when Excel loads the add-in: it makes the ribbons, then
        ' raises Startup.
        Public Function Load() As Ribbon.RibbonBase()
            Dim ribbons = CreateRibbonObjects()
            RaiseEvent Startup(Me, EventArgs.Empty)
            Return ribbons
        End Function
    End Class

    Public Class CustomTaskPaneCollection
        Implements IEnumerable(Of CustomTaskPane)

        Private ReadOnly host As Control
        Private ReadOnly panes As New List(Of CustomTaskPane)

        Public Sub New(ByVal host As Control)
            Me.host = host
        End Sub

        Public Function Add(ByVal control As UserControl, ByVal title As String) As CustomTaskPane
            Dim pane As New CustomTaskPane(host, control, title)
            panes.Add(pane)
            Return pane
        End Function

        Public Function GetEnumerator() As IEnumerator(Of CustomTaskPane) Implements IEnumerable(Of CustomTaskPane).GetEnumerator
            Return panes.GetEnumerator()
        End Function

        Private Function GetEnumeratorOfObjects() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class CustomTaskPane
        Private Shared ReadOnly DockStyles As DockStyle() = {DockStyle.Left, DockStyle.Top, DockStyle.Right, DockStyle.Bottom}
        Private ReadOnly host As Control
        ' The pane's frame in the host: its title above the add-in's control.
        Private ReadOnly frame As New Panel With {.Width = 320, .Height = 320, .Visible = False}

        Friend Sub New(ByVal host As Control, ByVal control As UserControl, ByVal title As String)
            Me.host = host
            Me.Control = control
            control.Dock = DockStyle.Fill
            frame.Controls.Add(control)
            frame.Controls.Add(New Label With {.Text = title, .Dock = DockStyle.Top})
        End Sub

        Public ReadOnly Property Control As UserControl
        ''' <summary>
        ''' The setter below reads DockPosition only when Visible is set, so changing it while the
        ''' pane is shown does not move the pane here, whereas in VSTO setting DockPosition moves a
        ''' shown pane at once.
        ''' </summary>
        Public Property DockPosition As Microsoft.Office.Core.MsoCTPDockPosition

        Public Property Visible As Boolean
            Get
                Return frame.Visible
            End Get
            Set(ByVal value As Boolean)
                frame.Dock = DockStyles(DockPosition)
                If frame.Parent Is Nothing Then host.Controls.Add(frame)
                frame.Visible = value
            End Set
        End Property
    End Class

End Namespace

Namespace Microsoft.Office.Tools.Excel

    Public Class ApplicationFactory
        Private ReadOnly ribbonFactory As New Ribbon.RibbonFactory
        Private ReadOnly paneHost As Control

        ' paneHost: the control of the host's window that task panes dock in.
        Public Sub New(ByVal paneHost As Control)
            Me.paneHost = paneHost
        End Sub

        Public Function GetRibbonFactory() As Ribbon.RibbonFactory
            Return ribbonFactory
        End Function

        Public Function CreateCustomTaskPaneCollection() As CustomTaskPaneCollection
            Return New CustomTaskPaneCollection(paneHost)
        End Function
    End Class

End Namespace
