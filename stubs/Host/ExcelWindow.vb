' Stand-in for Excel, the host program: it loads the add-in as VSTO does, shows its ribbon tab,
' raises a button's Click, holds the workbooks (CSV files, else an empty Book1) with one active,
' shows the active one's cells and docks the add-in's visible task panes beside them.
Imports System.Globalization
Imports System.IO
Imports Microsoft.Office.Tools.Ribbon

Public Class ExcelWindow
    Inherits Form

    Public ReadOnly ExcelApplication As New Excel.Application With {.Version = "16.0"}
    Private ReadOnly ribbonTabs As New TabControl With {.Dock = DockStyle.Top, .Height = 120}
    Private ReadOnly workbookList As New ComboBox With {.Dock = DockStyle.Top, .DropDownStyle = ComboBoxStyle.DropDownList, .DisplayMember = "Name"}
    ' The sheet and, docked beside it, the task panes.
    Private ReadOnly sheetArea As New Panel With {.Dock = DockStyle.Fill}
    Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
    Private ReadOnly tips As New ToolTip

    Public Sub New(ByVal csvFiles As String())
        Text = "Excel"
        Size = New Size(1100, 720)
        sheetArea.Controls.Add(grid)
        Controls.AddRange({sheetArea, workbookList, ribbonTabs})

        workbookList.Items.AddRange(csvFiles.Select(Function(file) New Excel.Workbook(Path.GetFileName(file), ReadCsv(file))).ToArray())
        If workbookList.Items.Count = 0 Then workbookList.Items.Add(New Excel.Workbook("Book1", New Excel.Worksheet(New List(Of Object()))))
        AddHandler workbookList.SelectedIndexChanged, AddressOf ShowActiveWorkbook
        workbookList.SelectedIndex = 0

        Dim addIn As New Map.XL.ThisAddIn(New Microsoft.Office.Tools.Excel.ApplicationFactory(sheetArea), ExcelApplication)
        For Each ribbon In addIn.Load()
            ribbon.Tabs.ForEach(AddressOf ShowTab)
        Next
    End Sub

    ' The workbook chosen in the list becomes the active one.
    Private Sub ShowActiveWorkbook(ByVal sender As Object, ByVal e As EventArgs)
        ExcelApplication.ActiveWorkbook = workbookList.SelectedItem
        Dim rows = ExcelApplication.ActiveWorkbook.ActiveSheet.Rows
        grid.Rows.Clear()
        grid.ColumnCount = Math.Max(1, rows.Select(Function(row) row.Length).DefaultIfEmpty(0).Max())
        For Each column As DataGridViewColumn In grid.Columns
            column.HeaderText = ChrW(AscW("A"c) + column.Index)
        Next
        rows.ForEach(Sub(row) grid.Rows.Add(row))
    End Sub

    ' A number becomes a Double, as Excel keeps it; other text stays text.
    Private Shared Function ReadCsv(ByVal fileName As String) As Excel.Worksheet
        Dim rows = File.ReadAllLines(fileName).Select(
            Function(line) line.Split(","c).Select(
                Function(cell) As Object
                    Dim number As Double
                    If Double.TryParse(cell, NumberStyles.Float, CultureInfo.InvariantCulture, number) Then Return number
                    Return cell
                End Function).ToArray())
        Return New Excel.Worksheet(rows.ToList())
    End Function

    Private Sub ShowTab(ByVal tab As RibbonTab)
        Dim page As New TabPage(tab.Label)
        Dim groups As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        page.Controls.Add(groups)
        For Each group In tab.Groups
            Dim box As New GroupBox With {.Text = group.Label, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
            Dim items As New FlowLayoutPanel With {.Location = New Point(3, 16), .AutoSize = True, .WrapContents = False}
            box.Controls.Add(items)
            For Each item In group.Items
                If TypeOf item Is RibbonButton Then
                    items.Controls.Add(RibbonButtonView(item))
                Else
                    items.Controls.Add(New Label With {.BorderStyle = BorderStyle.Fixed3D, .Width = 2, .Height = 64})
                End If
            Next
            groups.Controls.Add(box)
        Next
        ribbonTabs.TabPages.Add(page)
    End Sub

    Private Function RibbonButtonView(ByVal button As RibbonButton) As Button
        Dim view As New Button With {.Text = button.Label, .Name = button.Name, .Size = New Size(72, 64), .FlatStyle = FlatStyle.Flat,
                                     .TextImageRelation = TextImageRelation.ImageAboveText}
        If button.ShowImage Then view.Image = button.Image
        tips.SetToolTip(view, button.ScreenTip & vbNewLine & button.SuperTip)
        ' As Office does, an exception from the add-in's handler is reported and Excel goes on.
        AddHandler view.Click, Sub()
                                   Try
                                       button.PerformClick()
                                   Catch ex As Exception
                                       MessageBox.Show(ex.GetType().Name & ": " & ex.Message, "Add-in error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                   End Try
                               End Sub
        Return view
    End Function

End Class
