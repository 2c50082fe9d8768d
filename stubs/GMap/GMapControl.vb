' Stand-in for GMap.NET.WindowsForms.GMapControl: a Web Mercator map of 256-pixel placeholder tiles
' with dragging, wheel zoom, markers, a place lookup from the embedded places.txt and ToImage.
Imports System.Globalization
Imports System.IO
Imports GMap.NET.MapProviders

Namespace GMap.NET.WindowsForms

    Public Class GMapControl
        Inherits UserControl

        Private Const MaxLatitude As Double = 85.05112878
        Private Const TileSize As Integer = 256

        ' Fields of places.txt: name, country, latitude, longitude. Read once, on first lookup.
        Private Shared places As List(Of String())

        Private providerValue As GMapProvider
        Private positionValue As PointLatLng
        Private zoomValue As Double = 2
        Private dragging As Boolean
        Private dragStart As Point
        Private dragStartCentre As (X As Double, Y As Double)

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub

        ''' <summary>
        ''' Bearing, GrayScaleMode, NegativeMode, ShowTileGridLines, ShowCenter, HelperLineOption,
        ''' ScaleMode, RetryLoadTile, LevelsKeepInMemmory, PolygonsEnabled, RoutesEnabled and
        ''' SelectedAreaFillColor are only stored in this stub and change nothing. GMap.NET's
        ''' control, by contrast, uses several of them to rotate, recolour or decorate the map.
        ''' </summary>
        Public Property Bearing As Single
        Public Property CanDragMap As Boolean = True
        Public Property DragButton As MouseButtons = MouseButtons.Left
        Public Property EmptyTileColor As Color = Color.Navy
        Public Property GrayScaleMode As Boolean
        Public Property HelperLineOption As HelperLineOptions
        Public Property LevelsKeepInMemmory As Integer
        Public Property MarkersEnabled As Boolean = True
        Public Property NegativeMode As Boolean
        Public Property PolygonsEnabled As Boolean
        Public Property RetryLoadTile As Integer
        Public Property RoutesEnabled As Boolean
        Public Property ScaleMode As ScaleModes
        Public Property SelectedAreaFillColor As Color
        Public Property ShowTileGridLines As Boolean
        Public Property ShowCenter As Boolean
        Public Property MouseWheelZoomType As MouseWheelZoomType
        Public Property MinZoom As Integer = 2
        Public Property MaxZoom As Integer = 17
        Public ReadOnly Property Overlays As New List(Of GMapOverlay)

        Public Property MapProvider As GMapProvider
            Get
                Return providerValue
            End Get
            Set(value As GMapProvider)
                providerValue = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The point shown at the centre of the control.</summary>
        Public Property Position As PointLatLng
            Get
                Return positionValue
            End Get
            Set(value As PointLatLng)
                positionValue = New PointLatLng(Math.Max(-MaxLatitude, Math.Min(MaxLatitude, value.Lat)), value.Lng)
                Invalidate()
            End Set
        End Property

        ''' <summary>Always kept within MinZoom..MaxZoom.</summary>
        Public Property Zoom As Double
            Get
                Return zoomValue
            End Get
            Set(value As Double)
                zoomValue = Math.Max(MinZoom, Math.Min(MaxZoom, value))
                Invalidate()
            End Set
        End Property

        Public Function FromLocalToLatLng(x As Integer, y As Integer) As PointLatLng
            Dim centre = ToWorld(Position, Zoom)
            Return FromWorld(centre.X + x - Width / 2, centre.Y + y - Height / 2, Zoom)
        End Function

        ''' <summary>
        ''' Looks the comma separated keywords up in places.txt. A place matches when its name is one
        ''' of the keywords and every keyword is its name or its country (case-insensitive).
        ''' </summary>
        Public Function SetPositionByKeywords(keys As String) As Boolean
            ' The lookup never goes beyond the embedded list, unlike GMap.NET, which asks its
            ' geocoding provider to resolve the keywords.
            If places Is Nothing Then places = ReadPlaces()
            Dim parts = keys.Split(","c).Select(Function(part) part.Trim()).ToList()
            For Each place In places
                Dim name = place(0), country = place(1)
                If parts.Any(Function(part) SameText(part, name)) AndAlso
                   parts.All(Function(part) SameText(part, name) OrElse SameText(part, country)) Then
                    Position = New PointLatLng(Double.Parse(place(2), CultureInfo.InvariantCulture),
                                               Double.Parse(place(3), CultureInfo.InvariantCulture))
                    Return True
                End If
            Next
            Return False
        End Function

        Public Function ToImage() As Image
            Dim image As New Bitmap(Width, Height)
            Using g = Graphics.FromImage(image)
                DrawMap(g)
            End Using
            Return image
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            DrawMap(e.Graphics)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If CanDragMap AndAlso e.Button = DragButton Then
                dragging = True
                dragStart = e.Location
                dragStartCentre = ToWorld(Position, Zoom)
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            If dragging Then
                Position = FromWorld(dragStartCentre.X - (e.X - dragStart.X), dragStartCentre.Y - (e.Y - dragStart.Y), Zoom)
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            dragging = False
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            Dim underMouse = FromLocalToLatLng(e.X, e.Y)
            If MouseWheelZoomType = GMap.NET.MouseWheelZoomType.MousePositionAndCenter Then
                Position = underMouse
                Zoom += Math.Sign(e.Delta)
            Else
                Zoom += Math.Sign(e.Delta)
                Dim point = ToWorld(underMouse, Zoom)
                Position = FromWorld(point.X - (e.X - Width / 2), point.Y - (e.Y - Height / 2), Zoom)
            End If
            MyBase.OnMouseWheel(e)
        End Sub

        ' Draws the background, the placeholder tiles of the floored zoom level and the markers.
        Private Sub DrawMap(g As Graphics)
            g.Clear(EmptyTileColor)
            Dim centre = ToWorld(Position, Zoom)
            Dim left = centre.X - Width / 2
            Dim top = centre.Y - Height / 2

            If MapProvider IsNot Nothing Then
                Dim level = CInt(Math.Floor(Zoom))
                Dim tileCount = CInt(2 ^ level)
                Dim size = TileSize * 2 ^ (Zoom - level)
                Dim firstX = Math.Max(0, CInt(Math.Floor(left / size)))
                Dim lastX = Math.Min(tileCount - 1, CInt(Math.Floor((left + Width) / size)))
                Dim firstY = Math.Max(0, CInt(Math.Floor(top / size)))
                Dim lastY = Math.Min(tileCount - 1, CInt(Math.Floor((top + Height) / size)))
                Using fill As New SolidBrush(MapProvider.TileColor)
                    For x = firstX To lastX
                        For y = firstY To lastY
                            Dim tileLeft = CSng(x * size - left), tileTop = CSng(y * size - top)
                            g.FillRectangle(fill, tileLeft, tileTop, CSng(size), CSng(size))
                            ' Tile borders are drawn whatever ShowTileGridLines holds, whereas
                            ' GMap.NET draws them only when that property is set.
                            g.DrawRectangle(Pens.DimGray, tileLeft, tileTop, CSng(size), CSng(size))
                            g.DrawString(MapProvider.Name & vbNewLine & level & "/" & x & "/" & y, Font, Brushes.Black, tileLeft + 4, tileTop + 4)
                        Next
                    Next
                End Using
            End If

            If MarkersEnabled Then
                For Each overlay In Overlays
                    For Each marker In overlay.Markers
                        Dim point = ToWorld(marker.Position, Zoom)
                        Dim markerX = CSng(point.X - left), markerY = CSng(point.Y - top)
                        g.FillEllipse(Brushes.Red, markerX - 5, markerY - 5, 10, 10)
                        g.DrawEllipse(Pens.DarkRed, markerX - 5, markerY - 5, 10, 10)
                        ' The label is painted beside every marker at all times. GMap.NET instead
                        ' shows a marker's ToolTipText as a tooltip, by default only while the
                        ' mouse is over the marker.
                        If Not String.IsNullOrEmpty(marker.ToolTipText) Then
                            Dim textSize = g.MeasureString(marker.ToolTipText, Font)
                            g.FillRectangle(Brushes.White, markerX + 8, markerY - textSize.Height / 2, textSize.Width, textSize.Height)
                            g.DrawString(marker.ToolTipText, Font, Brushes.Black, markerX + 8, markerY - textSize.Height / 2)
                        End If
                    Next
                Next
            End If
        End Sub

        ' World pixel of a point at a zoom level: the world is TileSize * 2^zoom pixels square.
        Private Shared Function ToWorld(point As PointLatLng, zoomLevel As Double) As (X As Double, Y As Double)
            Dim worldSize = TileSize * 2 ^ zoomLevel
            Dim sinLat = Math.Sin(point.Lat * Math.PI / 180)
            Dim x = (point.Lng + 180) / 360 * worldSize
            Dim y = (0.5 - Math.Log((1 + sinLat) / (1 - sinLat)) / (4 * Math.PI)) * worldSize
            Return (x, y)
        End Function

        Private Shared Function FromWorld(x As Double, y As Double, zoomLevel As Double) As PointLatLng
            Dim worldSize = TileSize * 2 ^ zoomLevel
            Dim lng = x / worldSize * 360 - 180
            Dim lat = 90 - 360 * Math.Atan(Math.Exp((y / worldSize - 0.5) * 2 * Math.PI)) / Math.PI
            Return New PointLatLng(lat, lng)
        End Function

        Private Shared Function ReadPlaces() As List(Of String())
            Dim result As New List(Of String())
            Using reader As New StreamReader(GetType(GMapControl).Assembly.GetManifestResourceStream("places.txt"))
                For Each line In reader.ReadToEnd().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                    If Not line.StartsWith("#") Then
                        result.Add(line.Split(";"c, ControlChars.Tab).Select(Function(field) field.Trim()).ToArray())
                    End If
                Next
            End Using
            Return result
        End Function

        Private Shared Function SameText(first As String, second As String) As Boolean
            Return String.Equals(first, second, StringComparison.OrdinalIgnoreCase)
        End Function

    End Class

End Namespace
