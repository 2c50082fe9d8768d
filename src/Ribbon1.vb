' Ribbon click handlers that show a map task pane and act on the map it hosts. Button1 finds or
' creates the pane for the active workbook and stores it in the shared axMap, xMap and cMap fields
' of SharedState. The find, clear, copy, save and mode handlers read those fields, so they act on
' whichever pane Button1 last showed. The other buttons open modal forms and dispose them once
' they close.
Imports System
Imports System.Linq
Imports Microsoft.Office.Tools.Ribbon
Imports GMap.NET.WindowsForms
Imports System.Data.OleDb
Imports GMap.NET
Imports System.Windows.Controls
Imports System.Windows.Forms


Partial Public Class Ribbon1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button1.Click


        ' Counter starts at 0 in SharedState and is set to 1 here, so the info message appears on
        ' the first click and later clicks skip it.
        If Counter = 0 Then
            MessageBox.Show("Map.XL - free tool for data mapping in Excel." & vbNewLine & "For more features and functions see GIS.XL add-in." & vbNewLine & "(http://www.mapping-addins.example)",
                            "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Counter = 1
        End If

        ' With IsNewExcelVersion False, the one pane already held in axMap is shown again with no
        ' per-workbook search. axMap is declared As Object, so DockPosition and Visible are
        ' resolved at run time.
        If SharedState.IsNewExcelVersion = False Then 'Excel 2003

            axMap.DockPosition = Microsoft.Office.Core.MsoCTPDockPosition.msoCTPDockPositionRight
            axMap.Visible = True

        Else 'Excel 2007 and higher

            Dim bCheck = False


            'First check if the custom pane was assigned
            Try
                ' Each workbook gets its own pane, matched by the workbook name stored in the
                ' hosted control's Tag, and the TypeOf test passes over panes hosting other
                ' controls. Any exception here leaves bCheck False, so control falls through to
                ' the creation step.
                If Not IsNothing(AddInInstance.CustomTaskPanes) Then
                    For Each pane In AddInInstance.CustomTaskPanes
                        If pane.Control.Tag = Globals.ThisAddIn.Application.ActiveWorkbook.Name And TypeOf pane.Control Is Map Then
                            bCheck = True
                            pane.DockPosition = Microsoft.Office.Core.MsoCTPDockPosition.msoCTPDockPositionRight
                            pane.Visible = True
                            xMap = pane.Control
                            cMap = xMap.GMapControl1
                            Exit For
                        End If
                    Next
                End If

            Catch ex As Exception
                'Custom pane was not assigned so try to create new
            End Try


            'Then create new pane if it was not found in collection
            If bCheck = False Then
                Try

                    Dim Map As New Map                               'Name of UserControl in form Map.vb

                    ' The workbook name written to Tag lets a later click in the same workbook
                    ' find this pane in the search above instead of adding a second one.
                    axMap = AddInInstance.CustomTaskPanes.Add(Map, "Map")      'Add Map UserControl to Custom Task Pane
                    axMap.Control.Tag = Globals.ThisAddIn.Application.ActiveWorkbook.Name


                    ' The other buttons act through cMap and xMap, so they point at the pane shown
                    ' last, as the search above does for a pane that it reuses.
                    cMap = Map.GMapControl1
                    xMap = Map
                    axMap.DockPosition = Microsoft.Office.Core.MsoCTPDockPosition.msoCTPDockPositionRight
                    axMap.Visible = True


                Catch ex As Exception
                    ' If any step fails, the assignments after it are skipped and the error text
                    ' is shown.
                    MessageBox.Show(ex.Message, "Map", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button3.Click


        'Button Add Markers
        Dim win As win = New win
        Dim controlEleHost As AddMarker = New AddMarker

        ' The AddMarker control is hosted through the form's ElementHost1. ShowDialog blocks until
        ' the form closes, and Dispose then releases it.
        win.ElementHost1.Child = controlEleHost
        win.Text = "Add Markers"

        win.Width = 300
        win.Height = 190

        win.MinimizeBox = False
        win.MaximizeBox = False

        win.ShowDialog()
        win.Dispose()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button2.Click

        'Button Map Provider
        Dim Provider As Provider = New Provider
        ' Provider is modal, so Dispose runs only after the user closes it.
        Provider.ShowDialog()
        Provider.Dispose()


    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button5.Click

        'Button Find

        Dim answer As String = InputBox("Find position on map." & vbNewLine &
                                        "(example: ""London"" or ""Slovakia, Bratislava"")." & vbNewLine &
                                        "This feature is available only for selected Map Providers.",
                                        "", "")

        ' InputBox returns an empty string on Cancel as well as on an empty entry, and both skip
        ' the lookup. Otherwise SetPositionByKeywords moves cMap to the place found for the text,
        ' which works only with providers that support it.
        If answer <> "" Then
            cMap.SetPositionByKeywords(answer)
        End If

    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button4.Click

        'Button remove all markers
        Dim dr As DialogResult = MessageBox.Show("Can you really remove all markers from map?", "Remove All Markers", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

        If dr = DialogResult.Yes Then
            ' Overlays are removed from the last index down, so each removal leaves the indices
            ' still to visit unchanged. With 3 overlays, i takes 2, 1, 0. The refresh below runs
            ' whether or not the user confirmed.
            For i As Integer = cMap.Overlays.Count - 1 To 0 Step -1
                cMap.Overlays.RemoveAt(i)
            Next

        End If

        cMap.Refresh()

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button10.Click

        'Copy image to clipboard
        Dim im As System.Drawing.Image
        ' ToImage renders the current view of cMap, the map of the pane last shown.
        im = cMap.ToImage()

        System.Windows.Forms.Clipboard.SetImage(im)
        MessageBox.Show("Map was coppied to your clipboard.", "Copy to Clipboard", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub


    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button6.Click

        'Save map to image file
        Dim im As System.Drawing.Image = cMap.ToImage()

        ' A Nothing image skips the dialog. The PNG filter comes first, so it is the default, and
        ' RestoreDirectory puts the working directory back afterwards. The image is saved only on
        ' OK and is disposed either way.
        If IsNothing(im) = False Then

            Dim dialog As SaveFileDialog = New SaveFileDialog
            dialog.Filter = "PNG files (*.png)|*.png|All files (*.*)|*.*"
            dialog.RestoreDirectory = True
            dialog.FileName = "Map_Image.png"

            If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                im.Save(dialog.FileName, System.Drawing.Imaging.ImageFormat.Png)
            End If
            dialog.Dispose()
            im.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Mode is a string property of the Map control, and this sets it on xMap, the pane Button1
    ''' last showed.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button11.Click

        'Set Map mode to "Position"
        xMap.Mode = "Position"

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button12.Click

        Dim dr As DialogResult = MessageBox.Show("If you want more functions and features see GIS.XL add-in. GIS.XL add-in is Map.XL add-in on steroids. " &
                                        "For more information visit http://www.mapping-addins.example page. Can you visit this site now?",
                                        "More Functions", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

        ' Process.Start hands the address to the shell, which opens it in the default browser.
        If dr = DialogResult.Yes Then
            System.Diagnostics.Process.Start("http://www.mapping-addins.example")
        End If

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As Microsoft.Office.Tools.Ribbon.RibbonControlEventArgs) Handles Button8.Click


        ' About is modal and is disposed once it closes.
        Dim About As New About
        About.ShowDialog()
        About.Dispose()


    End Sub


End Class
