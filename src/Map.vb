' Hosts a GMap.NET map showing Bing tiles and keeps labels updated with the cursor's latitude,
' longitude and the current zoom as the mouse moves. When the public Mode field holds "Position",
' the next click on the map shows that point's coordinates, offers to copy them to the clipboard,
' then resets Mode.
Imports GMap.NET
Imports GMap.NET.WindowsForms
Imports GMap.NET.MapProviders

Public Class Map
    Public Mode As String = ""

    Private Sub Map_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Any exception during setup is caught and ignored, so the form still opens with whatever
        ' settings were applied before the failure.
        Try
            GMapControl1.MapProvider = BingMapProvider.Instance
            GMaps.Instance.Mode = AccessMode.ServerAndCache

            GMapControl1.CanDragMap = True
            GMapControl1.SetPositionByKeywords("Bratislava")
            GMapControl1.MaxZoom = 20
            GMapControl1.MinZoom = 1
            ' MaxZoom and MinZoom are set first, so zoom 7 falls within the 1–20 range.
            GMapControl1.Zoom = 7
            GMapControl1.Bearing = 0
            GMapControl1.ShowCenter = False
            GMapControl1.MouseWheelZoomType = GMap.NET.MouseWheelZoomType.MousePositionWithoutCenter
            GMapControl1.DragButton = System.Windows.Forms.MouseButtons.Left
            GMapControl1.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GMapControl1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GMapControl1.MouseClick
        If (Mode = "Position") Then
            'Get Lat and Lng of Map Click
            Dim myLat As Double = GMapControl1.FromLocalToLatLng(e.X, e.Y).Lat
            Dim myLng As Double = GMapControl1.FromLocalToLatLng(e.X, e.Y).Lng

            'Dialog
            Dim Dialog = MessageBox.Show("Your coordinates are:" & vbCrLf & "Lat: " & myLat & vbCrLf & "Lng: " & myLng & vbCrLf & "Can you copy these coordinates to Clipboard?", "Get Coordinates", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If (Dialog = System.Windows.Forms.DialogResult.Yes) Then
                Clipboard.SetText("Lat" & vbTab & myLat & vbNewLine & "Lng" & vbTab & myLng)
            End If
            ' Mode is cleared whether the user answers Yes or No, so only one click is captured
            ' per request.
            Mode = ""
        End If
    End Sub

    Private Sub GMapControl1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GMapControl1.MouseMove
        ' Values are rounded to five decimals, so 48.148597 displays as 48.1486.
        lbl_Lat.Text = Math.Round(GMapControl1.FromLocalToLatLng(e.X, e.Y).Lat, 5)
        lbl_Lon.Text = Math.Round(GMapControl1.FromLocalToLatLng(e.X, e.Y).Lng, 5)
        lbl_Zoom.Text = GMapControl1.Zoom
    End Sub

End Class
