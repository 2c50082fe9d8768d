Partial Class Ribbon1
    Inherits Microsoft.Office.Tools.Ribbon.RibbonBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New(Globals.Factory.GetRibbonFactory())

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Component Designer.
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer.
    'It can be modified using the Component Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ribbon1))
        Me.Tab1 = Me.Factory.CreateRibbonTab()
        Me.Group1 = Me.Factory.CreateRibbonGroup()
        Me.Separator1 = Me.Factory.CreateRibbonSeparator()
        Me.Separator2 = Me.Factory.CreateRibbonSeparator()
        Me.Separator3 = Me.Factory.CreateRibbonSeparator()
        Me.Separator4 = Me.Factory.CreateRibbonSeparator()
        Me.Button1 = Me.Factory.CreateRibbonButton()
        Me.Button2 = Me.Factory.CreateRibbonButton()
        Me.Button3 = Me.Factory.CreateRibbonButton()
        Me.Button4 = Me.Factory.CreateRibbonButton()
        Me.Button5 = Me.Factory.CreateRibbonButton()
        Me.Button11 = Me.Factory.CreateRibbonButton()
        Me.Button6 = Me.Factory.CreateRibbonButton()
        Me.Button10 = Me.Factory.CreateRibbonButton()
        Me.Button8 = Me.Factory.CreateRibbonButton()
        Me.Button12 = Me.Factory.CreateRibbonButton()
        Me.Tab1.SuspendLayout()
        Me.Group1.SuspendLayout()
        '
        'Tab1
        '
        Me.Tab1.Groups.Add(Me.Group1)
        Me.Tab1.Label = "Map"
        Me.Tab1.Name = "Tab1"
        '
        'Group1
        '
        Me.Group1.Items.Add(Me.Button1)
        Me.Group1.Items.Add(Me.Button2)
        Me.Group1.Items.Add(Me.Separator1)
        Me.Group1.Items.Add(Me.Button3)
        Me.Group1.Items.Add(Me.Button4)
        Me.Group1.Items.Add(Me.Separator2)
        Me.Group1.Items.Add(Me.Button5)
        Me.Group1.Items.Add(Me.Button11)
        Me.Group1.Items.Add(Me.Separator4)
        Me.Group1.Items.Add(Me.Button6)
        Me.Group1.Items.Add(Me.Button10)
        Me.Group1.Items.Add(Me.Separator3)
        Me.Group1.Items.Add(Me.Button8)
        Me.Group1.Items.Add(Me.Button12)
        Me.Group1.Label = "mapping-addins.example"
        Me.Group1.Name = "Group1"
        '
        'Separator1
        '
        Me.Separator1.Name = "Separator1"
        '
        'Separator2
        '
        Me.Separator2.Name = "Separator2"
        '
        'Separator3
        '
        Me.Separator3.Name = "Separator3"
        '
        'Separator4
        '
        Me.Separator4.Name = "Separator4"
        '
        'Button1
        '
        Me.Button1.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Label = "Map"
        Me.Button1.Name = "Button1"
        Me.Button1.ScreenTip = "Map"
        Me.Button1.ShowImage = True
        Me.Button1.SuperTip = "Show map panel"
        '
        'Button2
        '
        Me.Button2.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Label = "Map Provider"
        Me.Button2.Name = "Button2"
        Me.Button2.ScreenTip = "Map Provider"
        Me.Button2.ShowImage = True
        Me.Button2.SuperTip = "Select one online map and webservices provider"
        '
        'Button3
        '
        Me.Button3.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Label = "Add Markers"
        Me.Button3.Name = "Button3"
        Me.Button3.ScreenTip = "Add Markers"
        Me.Button3.ShowImage = True
        Me.Button3.SuperTip = "Add markers from Excel table to map"
        '
        'Button4
        '
        Me.Button4.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Label = "Remove Markers"
        Me.Button4.Name = "Button4"
        Me.Button4.ScreenTip = "Remove Markers"
        Me.Button4.ShowImage = True
        Me.Button4.SuperTip = "Remove all markers from map"
        '
        'Button5
        '
        Me.Button5.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Label = "Find"
        Me.Button5.Name = "Button5"
        Me.Button5.ScreenTip = "Find"
        Me.Button5.ShowImage = True
        Me.Button5.SuperTip = "Find position on map by keyword (e.g. Slovakia, London,...)"
        '
        'Button11
        '
        Me.Button11.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.Label = "Get Coord"
        Me.Button11.Name = "Button11"
        Me.Button11.ScreenTip = "Get Coord"
        Me.Button11.ShowImage = True
        Me.Button11.SuperTip = "Copy coordinates by mouse click"
        '
        'Button6
        '
        Me.Button6.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Label = "Save Image"
        Me.Button6.Name = "Button6"
        Me.Button6.ScreenTip = "Save Image"
        Me.Button6.ShowImage = True
        Me.Button6.SuperTip = "Save map to image file"
        '
        'Button10
        '
        Me.Button10.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.Label = "Copy to Clipboard"
        Me.Button10.Name = "Button10"
        Me.Button10.ScreenTip = "Copy to Clipboard"
        Me.Button10.ShowImage = True
        Me.Button10.SuperTip = "Copy map as image to clipboard"
        '
        'Button8
        '
        Me.Button8.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Label = "About"
        Me.Button8.Name = "Button8"
        Me.Button8.ScreenTip = "About"
        Me.Button8.ShowImage = True
        Me.Button8.SuperTip = "Show information about Map.XL add-in"
        '
        'Button12
        '
        Me.Button12.ControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeLarge
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.Label = "More Functions"
        Me.Button12.Name = "Button12"
        Me.Button12.ScreenTip = "More Functions"
        Me.Button12.ShowImage = True
        Me.Button12.SuperTip = "Do you want more spatial functions in Excel?"
        '
        'Ribbon1
        '
        Me.Name = "Ribbon1"
        Me.RibbonType = "Microsoft.Excel.Workbook"
        Me.Tabs.Add(Me.Tab1)
        Me.Tab1.ResumeLayout(False)
        Me.Tab1.PerformLayout()
        Me.Group1.ResumeLayout(False)
        Me.Group1.PerformLayout()

    End Sub

    Friend WithEvents Tab1 As Microsoft.Office.Tools.Ribbon.RibbonTab
    Friend WithEvents Group1 As Microsoft.Office.Tools.Ribbon.RibbonGroup
    Friend WithEvents Button1 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button2 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Separator1 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
    Friend WithEvents Button3 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button4 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Separator2 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
    Friend WithEvents Button6 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button5 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Separator3 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
    Friend WithEvents Button10 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button11 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Separator4 As Microsoft.Office.Tools.Ribbon.RibbonSeparator
    Friend WithEvents Button8 As Microsoft.Office.Tools.Ribbon.RibbonButton
    Friend WithEvents Button12 As Microsoft.Office.Tools.Ribbon.RibbonButton
End Class

<System.Diagnostics.DebuggerNonUserCode()> _
<System.CodeDom.Compiler.GeneratedCode("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "12.0.0.0")> _
Friend NotInheritable Class ThisRibbonCollection
    Inherits Microsoft.Office.Tools.Ribbon.RibbonCollectionBase

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend ReadOnly Property Ribbon1() As Ribbon1
        Get
            Return Me.GetRibbon(Of Ribbon1)()
        End Get
    End Property

    Friend Sub New(ByVal factory As Microsoft.Office.Tools.Ribbon.RibbonFactory)
        MyBase.New(factory)
    End Sub
End Class
