Imports System.Drawing
Imports System.IO
Imports GMap.NET.MapProviders
Imports Microsoft.Office.Core

''' <summary>One test for each job of the add-in, each started from the host's ribbon as a user starts it.</summary>
Public Class JobTests

    ''' <summary>
    ''' Compares latitude and longitude separately, each rounded to 6 decimal places by xUnit's
    ''' precision overload, so a point recomputed from pixels after a zoom or drag still matches
    ''' despite floating-point error.
    ''' </summary>
    Private Shared Sub AssertNear(expected As PointLatLng, actual As PointLatLng)
        Assert.Equal(expected.Lat, actual.Lat, 6)
        Assert.Equal(expected.Lng, actual.Lng, 6)
    End Sub

    ''' <summary>
    ''' Opening the host is enough to load the add-in; its ribbon appears as host controls under the
    ''' Map tab, in a group box with the add-in's group label.
    ''' </summary>
    <Fact>
    Public Sub StartLoadsTheAddInAndShowsItsRibbon()
        Using window = OpenHost()
            Assert.IsType(Of ThisAddIn)(SharedState.AddInInstance)
            Assert.True(SharedState.IsNewExcelVersion)
            Dim group = Find(Of GroupBox)(Find(Of TabPage)(window, "Map"), "mapping-addins.example")
            Dim items = group.Controls(0).Controls.Cast(Of Control)()
            ' Any control that is not a Button maps to "|", so one ordered comparison checks both
            ' the buttons and the separators: fourteen entries, four of them separators.
            Assert.Equal({"Map", "Map Provider", "|", "Add Markers", "Remove Markers", "|", "Find", "Get Coord", "|",
                          "Save Image", "Copy to Clipboard", "|", "About", "More Functions"},
                         items.Select(Function(item) If(TypeOf item Is Button, item.Text, "|")))
            Assert.All(items.OfType(Of Button)(), Sub(button) Assert.NotNull(button.Image))
        End Using
    End Sub

    ''' <summary>
    ''' Builds the add-in directly rather than through the host, with a bare Panel as the pane host
    ''' and an interop Application whose Version is set; "11.0" counts as older and "12.0" as Excel
    ''' 2007 or later.
    ''' </summary>
    <Theory, InlineData("11.0", False), InlineData("12.0", True)>
    Public Sub StartTellsExcel2007AndLaterApart(version As String, isNew As Boolean)
        Dim addIn As New ThisAddIn(New Microsoft.Office.Tools.Excel.ApplicationFactory(New Panel),
                                   New Microsoft.Office.Interop.Excel.Application With {.Version = version})
        ' Load creates the ribbons and then raises Startup, and only after it returns are the
        ' shared instance and the version flag checked.
        addIn.Load()
        Assert.Same(addIn, SharedState.AddInInstance)
        Assert.Equal(isNew, SharedState.IsNewExcelVersion)
    End Sub

    <Fact>
    Public Sub MapButtonShowsOnePanePerWorkbook()
        ' Each temp file holds only a header row and gives the host one workbook; first.csv is
        ' active when the host opens, as the Tag check shows.
        Dim books = {"first.csv", "second.csv"}.Select(Function(name) Path.Combine(Path.GetTempPath(), name)).ToArray()
        Array.ForEach(books, Sub(book) File.WriteAllText(book, "Lat,Lng"))
        ' Counter 0 makes the first Map click show the one-time Info notice; OpenMap sets it to 1
        ' to skip that notice.
        SharedState.Counter = 0
        Using window = OpenHost(books)
            Assert.Equal({"Info"}, Click(window, "Map", Press("OK")))
            Dim pane = SharedState.AddInInstance.CustomTaskPanes.Single()
            Assert.True(pane.Visible)
            Assert.Equal(MsoCTPDockPosition.msoCTPDockPositionRight, pane.DockPosition)
            Assert.Equal("first.csv", pane.Control.Tag)

            ' Once the pane is hidden, a second click opens no dialog and shows the same pane
            ' again instead of adding one.
            pane.Visible = False
            Assert.Empty(Click(window, "Map"))
            Assert.True(SharedState.AddInInstance.CustomTaskPanes.Single().Visible)

            ' Selecting index 1 in the host's ComboBox that shows first.csv makes second.csv
            ' active, so the next click adds a second pane and points xMap and cMap at it.
            Find(Of ComboBox)(window, "first.csv").SelectedIndex = 1
            Click(window, "Map")
            Dim panes = SharedState.AddInInstance.CustomTaskPanes.ToList()
            Assert.Equal(2, panes.Count)
            Assert.Equal("second.csv", panes(1).Control.Tag)
            Assert.Same(panes(1).Control, SharedState.xMap)
            Assert.Same(SharedState.xMap.GMapControl1, SharedState.cMap)

            ' Switching back to first.csv reuses the first pane, so xMap and cMap point at it
            ' again.
            Find(Of ComboBox)(window, "second.csv").SelectedIndex = 0
            Click(window, "Map")
            Assert.Same(panes(0).Control, SharedState.xMap)
            Assert.Same(SharedState.xMap.GMapControl1, SharedState.cMap)
        End Using
    End Sub

    <Fact>
    Public Sub MapPaneOpensOnBratislavaAndDragsAndZoomsAboutTheMouse()
        Using window = OpenMap()
            Dim map = SharedState.cMap
            Assert.Same(BingMapProvider.Instance, map.MapProvider)
            Assert.InRange(map.Position.Lat, 48.1, 48.2)
            Assert.InRange(map.Position.Lng, 17.0, 17.2)
            Assert.Equal({7.0, 1, 20}, {map.Zoom, map.MinZoom, map.MaxZoom})

            ' Mouse calls the control's protected OnMouseWheel through reflection; a delta of 120
            ' takes zoom from 7 to 8, and the point at pixel (30, 40) stays there, so the zoom is
            ' about the mouse, not the centre.
            Dim underMouse = map.FromLocalToLatLng(30, 40)
            Mouse(map, "OnMouseWheel", 30, 40, 120)
            Assert.Equal(8.0, map.Zoom)
            AssertNear(underMouse, map.FromLocalToLatLng(30, 40))

            ' A left-button drag from (30, 40) to (80, 10) moves the map 50 pixels right and 30
            ' up, so the same point ends under the release position.
            Mouse(map, "OnMouseDown", 30, 40)
            Mouse(map, "OnMouseMove", 80, 10)
            Mouse(map, "OnMouseUp", 80, 10)
            AssertNear(underMouse, map.FromLocalToLatLng(80, 10))
        End Using
    End Sub

    <Fact>
    Public Sub StatusBarShowsThePositionUnderTheMouse()
        Using window = OpenMap()
            ' The labels show latitude and longitude rounded to 5 decimals and converted with
            ' CStr, and the zoom as "7", the starting level without decimals.
            Mouse(SharedState.cMap, "OnMouseMove", 25, 35)
            Dim position = SharedState.cMap.FromLocalToLatLng(25, 35)
            Assert.Equal(CStr(Math.Round(position.Lat, 5)), SharedState.xMap.lbl_Lat.Text)
            Assert.Equal(CStr(Math.Round(position.Lng, 5)), SharedState.xMap.lbl_Lon.Text)
            Assert.Equal("7", SharedState.xMap.lbl_Zoom.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The answer only records values inside the modal dialog and the asserts come after Click
    ''' returns, because Answering would catch a failed assertion, cancel the dialog and rethrow it
    ''' wrapped.
    ''' </summary>
    <Fact>
    Public Sub ProviderDialogSwitchesOnALeafOnly()
        Using window = OpenMap()
            ' These starting values make the asserts fail if the answer never runs: 0 is not 11,
            ' and True fails Assert.False.
            Dim groups = 0, anyExpanded = True, afterLeaf As GMapProvider = Nothing, afterHeader As GMapProvider = Nothing
            Click(window, "Map Provider",
                  Sub(form)
                      Dim tree = form.Controls.OfType(Of TreeView)().Single()
                      groups = tree.Nodes.Count
                      anyExpanded = tree.Nodes.Cast(Of TreeNode)().Any(Function(node) node.IsExpanded)
                      tree.SelectedNode = tree.Nodes(7).Nodes(1) ' OpenStreetMap > OpenCycle
                      afterLeaf = SharedState.cMap.MapProvider
                      tree.SelectedNode = tree.Nodes(1) ' the header Bing
                      afterHeader = SharedState.cMap.MapProvider
                      form.Close()
                  End Sub)
            ' Choosing the leaf OpenCycle switches the provider, while choosing the header Bing
            ' leaves it on OpenCycle.
            Assert.Equal(11, groups)
            Assert.False(anyExpanded)
            Assert.Same(OpenCycleMapProvider.Instance, afterLeaf)
            Assert.Same(afterLeaf, afterHeader)
        End Using
    End Sub

    ' WPF doesn't run under Mono, so here Add Markers fails; the host reports it and goes on.
    <Fact>
    Public Sub AddMarkersErrorIsReportedByTheHost()
        Using window = OpenMap()
            ' The only dialog is the host's error report, and the host window stays open after it
            ' is dismissed.
            Assert.Equal({"Add-in error"}, Click(window, "Add Markers", Press("OK")))
            Assert.True(window.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub RemoveMarkersAsksFirst()
        Using window = OpenMap()
            SharedState.cMap.Overlays.Add(New GMap.NET.WindowsForms.GMapOverlay("markers"))
            SharedState.cMap.Overlays.Add(New GMap.NET.WindowsForms.GMapOverlay("routes"))
            ' Answering No keeps both overlays, while Yes removes every overlay, including the one
            ' named routes, so the count goes from 2 to 0, not to 1.
            Assert.Equal({"Remove All Markers"}, Click(window, "Remove Markers", Press("No")))
            Assert.Equal(2, SharedState.cMap.Overlays.Count)
            Click(window, "Remove Markers", Press("Yes"))
            Assert.Equal(0, SharedState.cMap.Overlays.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FindMovesToAKnownPlaceOnly()
        ' Builds an answer that types the text into the Find dialog's only TextBox and presses OK.
        Dim answer = Function(text As String) Sub(form As Form)
                                                  form.Controls.OfType(Of TextBox)().Single().Text = text
                                                  Press("OK")(form)
                                              End Sub
        Using window = OpenMap()
            Dim start = SharedState.cMap.Position
            ' Cancel and an unknown name both leave the position unchanged; only a place that is
            ' found, here London, moves the map into a box around that city.
            Click(window, "Find", Press("Cancel"))
            AssertNear(start, SharedState.cMap.Position)
            Click(window, "Find", answer("Atlantis"))
            AssertNear(start, SharedState.cMap.Position)
            Click(window, "Find", answer("London"))
            Assert.InRange(SharedState.cMap.Position.Lat, 51.4, 51.6)
            Assert.InRange(SharedState.cMap.Position.Lng, -0.2, 0.0)
        End Using
    End Sub

    <Fact>
    Public Sub GetCoordCopiesOneClickedPosition()
        Using window = OpenMap()
            Dim map = SharedState.cMap, clicked = map.FromLocalToLatLng(40, 50)
            Clipboard.SetText("before")
            ' Click gets no answers here, and Answering throws on any dialog, so Get Coord itself
            ' opens none; it makes the next map click ask.
            Click(window, "Get Coord")
            Assert.Equal({"Get Coordinates"}, Answering(Sub() Mouse(map, "OnMouseClick", 40, 50), Press("No")))
            Assert.Equal("before", Clipboard.GetText())
            ' A further click opens nothing, so one click ends the mode even after No.
            Assert.Empty(Answering(Sub() Mouse(map, "OnMouseClick", 40, 50)))

            Click(window, "Get Coord")
            Answering(Sub() Mouse(map, "OnMouseClick", 40, 50), Press("Yes"))
            ' Yes copies two tab-separated lines, "Lat" and "Lng", each with the default string
            ' form of its double, and clears the mode to "".
            Assert.Equal("Lat" & vbTab & clicked.Lat & vbCrLf & "Lng" & vbTab & clicked.Lng, Clipboard.GetText())
            Assert.Equal("", SharedState.xMap.Mode)
        End Using
    End Sub

    <Fact>
    Public Sub SaveImageWritesAPngOfTheMapsSize()
        Dim file = Path.Combine(Path.GetTempPath(), "saved-map.png")
        IO.File.Delete(file)
        Using window = OpenMap()
            Click(window, "Save Image", Press("Cancel"))
            Assert.False(IO.File.Exists(file))
            Click(window, "Save Image", Sub(form)
                                            ' The save dialog's file-name box is found by its
                                            ' default text and given the full temp path.
                                            Find(Of ComboBox)(form, "Map_Image.png").Text = file
                                            Press("Save")(form)
                                        End Sub)
            Using image = Drawing.Image.FromFile(file)
                Assert.Equal(Imaging.ImageFormat.Png, image.RawFormat)
                Assert.Equal(SharedState.cMap.Size, image.Size)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CopyToClipboardCopiesTheMapAsAnImage()
        Using window = OpenMap()
            ' Clearing the clipboard first makes ContainsImage prove the button put an image
            ' there.
            Clipboard.Clear()
            Assert.Equal({"Copy to Clipboard"}, Click(window, "Copy to Clipboard", Press("OK")))
            Assert.True(Clipboard.ContainsImage())
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheAddInsNameAndVersion()
        Using window = OpenHost()
            Dim texts As List(Of String) = Nothing
            ' The label texts are captured inside the answer, while the dialog is still open, and
            ' checked after Click returns.
            Assert.Equal({"About"}, Click(window, "About", Sub(form)
                                                              texts = form.Controls.OfType(Of Label)().Select(Function(label) label.Text).ToList()
                                                              Press("OK")(form)
                                                          End Sub))
            Assert.Contains("Map.XL", texts)
            Assert.Contains("Version 1.0.0.0", texts)
        End Using
    End Sub

    ' Mono here can't hand an address to the system's URL handler (it fails even with xdg-open), so
    ' the start that Yes makes fails and the host reports it; No starts nothing.
    <Fact>
    Public Sub MoreFunctionsOpensTheSiteOnYesOnly()
        Using window = OpenHost()
            Assert.Equal({"More Functions"}, Click(window, "More Functions", Press("No")))
            ' The answers go to the dialogs in the order they open: Yes to the question, then OK
            ' to the host's error report.
            Assert.Equal({"More Functions", "Add-in error"}, Click(window, "More Functions", Press("Yes"), Press("OK")))
        End Using
    End Sub

End Class
