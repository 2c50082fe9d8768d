Public Class ThisAddIn

    Private Sub ThisAddIn_Startup() Handles Me.Startup
        ' Ribbon1's Button1 reads both to find the add-in's task panes.
        SharedState.AddInInstance = Me
        SharedState.IsNewExcelVersion = Val(Application.Version) >= 12 'Excel 2007 is version 12
    End Sub

End Class
