' Starts the Excel stand-in: the arguments are CSV files to open as workbooks.
Module Program

    <STAThread>
    Sub Main(ByVal args As String())
        Application.Run(New ExcelWindow(args))
    End Sub

End Module
