''' <summary>
''' Lets the user switch the map imagery source by picking a named entry in a tree view. When a node
''' is selected, its text is compared against a fixed set of labels, and the matching GMap.NET
''' provider singleton is assigned to the map control held in SharedState. That control is then
''' repainted, so the change shows up on whichever form hosts that shared map rather than on this
''' form. On load, the tree is collapsed so that it opens showing only its top-level nodes.
''' </summary>
Public Class Provider
    Public oxcMap As GMap.NET.WindowsForms.GMapControl
    ''' <summary>
    ''' Picks the provider by the selected node's text. The comparison is on the whole string and
    ''' follows the project's Option Compare setting. Text that matches no Case leaves the current
    ''' provider in place, but the map is still refreshed afterwards.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' Each label appears only once, so at most one branch runs. For example, "GoogleMap"
        ' assigns GoogleMapProvider.Instance and then falls through to the Refresh call.
        Select Case TreeView1.SelectedNode.Text
            ' The ArcGIS entries run from here to "ArcGIS_World_Topo". Each one assigns the
            ' library's shared Instance, so switching back and forth reuses the same provider
            ' object instead of creating a new one each time.
            Case "ArcGIS_DarbAE_Q2_2011_NAVTQ_Eng"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.ArcGIS_DarbAE_Q2_2011_NAVTQ_Eng_V5_MapProvider.Instance
            Case "ArcGIS_Imagery_World_2D"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.ArcGIS_Imagery_World_2D_MapProvider.Instance
            Case "ArcGIS_ShadedRelief_World_2D"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.ArcGIS_ShadedRelief_World_2D_MapProvider.Instance
            Case "ArcGIS_StreetMap_World_2D"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.ArcGIS_StreetMap_World_2D_MapProvider.Instance
            Case "ArcGIS_Topo_US_2D"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.ArcGIS_Topo_US_2D_MapProvider.Instance
            Case "ArcGIS_World_Physical"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.ArcGIS_World_Physical_MapProvider.Instance
            Case "ArcGIS_World_Shaded_Relief"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.ArcGIS_World_Shaded_Relief_MapProvider.Instance
            Case "ArcGIS_World_Street"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.ArcGIS_World_Street_MapProvider.Instance
            Case "ArcGIS_World_Terrain_Base"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.ArcGIS_World_Terrain_Base_MapProvider.Instance
            Case "ArcGIS_World_Topo"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.ArcGIS_World_Topo_MapProvider.Instance
            ' The Bing, Czech and other regional entries below follow the same pattern. A tree
            ' node's text has to equal one of these literals exactly for its provider to be
            ' chosen.
            Case "BingHybrid"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.BingHybridMapProvider.Instance
            Case "BingMap"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.BingMapProvider.Instance
            Case "BingSatellite"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.BingSatelliteMapProvider.Instance
            Case "CzechHistory"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.CzechHistoryMapProvider.Instance
            Case "CzechHybrid"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.CzechHybridMapProvider.Instance
            Case "CzechMap"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.CzechMapProvider.Instance
            Case "CzechSatellite"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.CzechSatelliteMapProvider.Instance
            Case "CzechTurist"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.CzechTuristMapProvider.Instance
            Case "CloudMade"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.CloudMadeMapProvider.Instance
            Case "LatviaMap"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.LatviaMapProvider.Instance
            Case "MapBenderWMS"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.MapBenderWMSProvider.Instance
            Case "SpainMap"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.SpainMapProvider.Instance
            Case "TurkeyMap"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.TurkeyMapProvider.Instance
            Case "WikiMapia"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.WikiMapiaMapProvider.Instance
            ' The Google entries select the hybrid, road, satellite or terrain variants. Each
            ' variant is a separate provider singleton rather than a mode on a single provider.
            Case "GoogleHybrid"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.GoogleHybridMapProvider.Instance
            Case "GoogleMap"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.GoogleMapProvider.Instance
            Case "GoogleSatellite"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.GoogleSatelliteMapProvider.Instance
            Case "GoogleTerrain"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.GoogleTerrainMapProvider.Instance
            Case "Lithuania3d"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.Lithuania3dMapProvider.Instance
            Case "LithuaniaHybrid"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.LithuaniaHybridMapProvider.Instance
            Case "LithuaniaHybridOld"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.LithuaniaHybridOldMapProvider.Instance
            Case "LithuaniaMap"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.LithuaniaMapProvider.Instance
            Case "LithuaniaOrtoFoto"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.LithuaniaOrtoFotoMapProvider.Instance
            Case "LithuaniaOrtoFotoOld"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.LithuaniaOrtoFotoOldMapProvider.Instance
            ' This label maps to the class LithuaniaTOP50, whose name has no MapProvider suffix.
            ' The Instance pattern used for assignment is the same as in the other branches.
            Case "LithuaniaTOP50"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.LithuaniaTOP50.Instance
            Case "NearHybrid"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.NearHybridMapProvider.Instance
            Case "NearMap"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.NearMapProvider.Instance
            Case "NearSatellite"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.NearSatelliteMapProvider.Instance
            ' Because matching is on whole strings, "OpenCycle" does not catch
            ' "OpenCycleLandscape" or "OpenCycleTransport", even though it is a prefix of both.
            ' Each of the three needs its own Case.
            Case "OpenCycleLandscape"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.OpenCycleLandscapeMapProvider.Instance
            Case "OpenCycle"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.OpenCycleMapProvider.Instance
            Case "OpenCycleTransport"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.OpenCycleTransportMapProvider.Instance
            Case "OpenSeaMapHybrid"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.OpenSeaMapHybridProvider.Instance
            Case "OpenStreet4UMap"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.OpenStreet4UMapProvider.Instance
            Case "OpenStreetMap"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.OpenStreetMapProvider.Instance
            Case "OpenStreetMapQuestHybrid"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.OpenStreetMapQuestHybridProvider.Instance
            Case "OpenStreetMapQuest"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.OpenStreetMapQuestProvider.Instance
            ' The label is spelled "Sattelite" here, the same as the provider class name. A node
            ' whose text reads "Satellite" would therefore match no Case, and the provider would
            ' stay unchanged.
            Case "OpenStreetMapQuestSattelite"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.OpenStreetMapQuestSatteliteProvider.Instance
            ' The Ovi, Yahoo and Yandex entries that follow complete the list. Each one supplies a
            ' hybrid, road and satellite provider, and Ovi adds a terrain provider as well.
            Case "OviHybrid"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.OviHybridMapProvider.Instance
            Case "OviMap"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.OviMapProvider.Instance
            Case "OviSatellite"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.OviSatelliteMapProvider.Instance
            Case "OviTerrain"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.OviTerrainMapProvider.Instance
            Case "YahooHybrid"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.YahooHybridMapProvider.Instance
            Case "YahooMap"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.YahooMapProvider.Instance
            Case "YahooSatellite"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.YahooSatelliteMapProvider.Instance
            Case "YandexHybrid"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.YandexHybridMapProvider.Instance
            Case "YandexMap"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.YandexMapProvider.Instance
            Case "YandexSatellite"
                SharedState.cMap.MapProvider = GMap.NET.MapProviders.YandexSatelliteMapProvider.Instance
        End Select
        ' Repaints the shared map control so that tiles from the newly assigned provider are
        ' drawn. This happens after every selection, including selections whose text matched no
        ' Case.
        SharedState.cMap.Refresh()
    End Sub

    Private Sub Provider_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Collapsing on Load means any expansion state saved in the designer is discarded. The
        ' user therefore sees only the top-level nodes and expands a branch to reach a provider
        ' label.
        TreeView1.CollapseAll()
    End Sub
End Class
