' Module-level state shared by the ribbon handlers: the info-message flag, the add-in instance,
' and the map pane last shown.
Imports System.Windows.Forms
Imports GMap.NET.WindowsForms
Module SharedState
    Public Counter As Integer = 0
    Public AddInInstance As ThisAddIn
    Public xTab As Microsoft.Office.Tools.Ribbon.RibbonTab
    Public axMap As Object
    Public cMap As GMapControl
    Public xMap As Map
    Public IsNewExcelVersion As Boolean = False

End Module
