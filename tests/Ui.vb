Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the host as a user does: opens it, clicks its ribbon buttons, moves and clicks the mouse
''' on the map and answers the dialogs that open.
''' </summary>
Friend Module Ui

    Friend Function OpenHost(ParamArray csvFiles As String()) As ExcelWindow
        Dim window As New ExcelWindow(csvFiles)
        window.Show()
        Application.DoEvents()
        Return window
    End Function

    ' The host with the map pane open, its first-click notice already seen.
    Friend Function OpenMap() As ExcelWindow
        SharedState.Counter = 1
        Dim window = OpenHost()
        Click(window, "Map")
        Return window
    End Function

    Friend Function Find(Of T As Control)(parent As Control, text As String) As T
        For Each child As Control In parent.Controls
            If TypeOf child Is T AndAlso child.Text = text Then Return child
            Dim found = Find(Of T)(child, text)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ' Clicks the ribbon button with this label; returns the titles of the dialogs it opened.
    Friend Function Click(window As ExcelWindow, label As String, ParamArray answers As Action(Of Form)()) As List(Of String)
        Return Answering(Sub() Find(Of Button)(window, label).PerformClick(), answers)
    End Function

    ' Runs act while a timer gives each dialog that opens the next answer (one beyond them is
    ' cancelled); returns the dialogs' titles.
    Friend Function Answering(act As Action, ParamArray answers As Action(Of Form)()) As List(Of String)
        Dim titles As New List(Of String), seen As New List(Of Form), failure As Exception = Nothing
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not seen.Contains(f)).ToList()
                        seen.Add(form)
                        titles.Add(form.Text)
                        Try
                            If seen.Count > answers.Length Then Throw New InvalidOperationException("Unexpected dialog " & form.Text)
                            answers(seen.Count - 1)(form)
                        Catch ex As Exception
                            failure = ex
                            form.DialogResult = DialogResult.Cancel
                        End Try
                    Next
                End Sub
            timer.Start()
            act()
        End Using
        If failure IsNot Nothing Then Throw New Exception("Answering a dialog failed", failure)
        Return titles
    End Function

    Friend Function Press(text As String) As Action(Of Form)
        Return Sub(form) Find(Of Button)(form, text).PerformClick()
    End Function

    ' Raises a mouse event of the control (OnMouseMove, OnMouseClick, ...) at x, y.
    Friend Sub Mouse(control As Control, handler As String, x As Integer, y As Integer, Optional wheelDelta As Integer = 0)
        Dim method = GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance)
        method.Invoke(control, {New MouseEventArgs(MouseButtons.Left, 1, x, y, wheelDelta)})
    End Sub

End Module
