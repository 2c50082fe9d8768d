''' <summary>
''' Adds one marker per row of the active sheet's table to SharedState.cMap: latitude and
''' longitude from the first two columns, an optional label from the third.
''' </summary>
Public Class AddMarker

    Private Sub AddButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles AddButton.Click
        Dim sheet As Excel.Worksheet = Globals.ThisAddIn.Application.ActiveSheet
        ' Value2 is Nothing for an empty sheet and no array for a single cell: no table either way.
        Dim table = TryCast(sheet.UsedRange.Value2, Object(,))
        Dim overlay As New GMapOverlay("markers")

        If table IsNot Nothing AndAlso table.GetUpperBound(1) >= 2 Then
            For row As Integer = 1 To table.GetUpperBound(0)
                ' Rows whose latitude or longitude isn't a number, such as a header row, are skipped.
                If IsNumeric(table(row, 1)) And IsNumeric(table(row, 2)) Then
                    Dim marker As New GMapMarker(New PointLatLng(CDbl(table(row, 1)), CDbl(table(row, 2))))
                    If table.GetUpperBound(1) >= 3 Then marker.ToolTipText = CStr(table(row, 3))
                    overlay.Markers.Add(marker)
                End If
            Next
        End If

        If overlay.Markers.Count = 0 Then
            MessageBox.Show("The table of the active sheet has no row with a numeric latitude and longitude in its first two columns, so no marker was added.", "Add Markers", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        SharedState.cMap.Overlays.Add(overlay)
        SharedState.cMap.Refresh()
        MessageBox.Show(overlay.Markers.Count & " markers were added to the map.", "Add Markers", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
