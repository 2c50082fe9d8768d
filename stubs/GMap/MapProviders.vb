' Stand-in for the map providers of GMap.NET (namespace GMap.NET.MapProviders): each provider only
' names itself and gives the placeholder tile colour; no tiles are downloaded.
Namespace GMap.NET.MapProviders

    Public MustInherit Class GMapProvider
        ''' <summary>The class name without a trailing "Provider", e.g. "BingMap".</summary>
        Public ReadOnly Property Name As String
        ''' <summary>Fill colour of the placeholder tiles, derived from Name so it differs by provider.</summary>
        Public ReadOnly Property TileColor As Color

        Protected Sub New()
            ' In GMap.NET each provider overrides Name with text of its own, while in this stub
            ' every Name comes from the type name; so LithuaniaTOP50, which lacks the suffix,
            ' keeps its whole name, and MapBenderWMSProvider gives MapBenderWMS.
            Name = Me.GetType().Name
            If Name.EndsWith("Provider") Then Name = Name.Substring(0, Name.Length - "Provider".Length)
            Dim hash As Integer = 0
            For Each character As Char In Name
                hash = (hash * 31 + AscW(character)) Mod 1000003
            Next
            TileColor = Color.FromArgb(128 + hash Mod 128, 128 + (hash \ 128) Mod 128, 128 + (hash \ 16384) Mod 128)
        End Sub
    End Class

    ''' <summary>Base of the providers: gives each one a Shared Instance of its own type.</summary>
    Public MustInherit Class GMapProviderWithInstance(Of T As {GMapProvider, New})
        Inherits GMapProvider
        Public Shared ReadOnly Instance As New T
    End Class

    Public NotInheritable Class ArcGIS_DarbAE_Q2_2011_NAVTQ_Eng_V5_MapProvider : Inherits GMapProviderWithInstance(Of ArcGIS_DarbAE_Q2_2011_NAVTQ_Eng_V5_MapProvider) : End Class
    Public NotInheritable Class ArcGIS_Imagery_World_2D_MapProvider : Inherits GMapProviderWithInstance(Of ArcGIS_Imagery_World_2D_MapProvider) : End Class
    Public NotInheritable Class ArcGIS_ShadedRelief_World_2D_MapProvider : Inherits GMapProviderWithInstance(Of ArcGIS_ShadedRelief_World_2D_MapProvider) : End Class
    Public NotInheritable Class ArcGIS_StreetMap_World_2D_MapProvider : Inherits GMapProviderWithInstance(Of ArcGIS_StreetMap_World_2D_MapProvider) : End Class
    Public NotInheritable Class ArcGIS_Topo_US_2D_MapProvider : Inherits GMapProviderWithInstance(Of ArcGIS_Topo_US_2D_MapProvider) : End Class
    Public NotInheritable Class ArcGIS_World_Physical_MapProvider : Inherits GMapProviderWithInstance(Of ArcGIS_World_Physical_MapProvider) : End Class
    Public NotInheritable Class ArcGIS_World_Shaded_Relief_MapProvider : Inherits GMapProviderWithInstance(Of ArcGIS_World_Shaded_Relief_MapProvider) : End Class
    Public NotInheritable Class ArcGIS_World_Street_MapProvider : Inherits GMapProviderWithInstance(Of ArcGIS_World_Street_MapProvider) : End Class
    Public NotInheritable Class ArcGIS_World_Terrain_Base_MapProvider : Inherits GMapProviderWithInstance(Of ArcGIS_World_Terrain_Base_MapProvider) : End Class
    Public NotInheritable Class ArcGIS_World_Topo_MapProvider : Inherits GMapProviderWithInstance(Of ArcGIS_World_Topo_MapProvider) : End Class
    Public NotInheritable Class BingHybridMapProvider : Inherits GMapProviderWithInstance(Of BingHybridMapProvider) : End Class
    Public NotInheritable Class BingMapProvider : Inherits GMapProviderWithInstance(Of BingMapProvider) : End Class
    Public NotInheritable Class BingSatelliteMapProvider : Inherits GMapProviderWithInstance(Of BingSatelliteMapProvider) : End Class
    Public NotInheritable Class CloudMadeMapProvider : Inherits GMapProviderWithInstance(Of CloudMadeMapProvider) : End Class
    Public NotInheritable Class CzechHistoryMapProvider : Inherits GMapProviderWithInstance(Of CzechHistoryMapProvider) : End Class
    Public NotInheritable Class CzechHybridMapProvider : Inherits GMapProviderWithInstance(Of CzechHybridMapProvider) : End Class
    Public NotInheritable Class CzechMapProvider : Inherits GMapProviderWithInstance(Of CzechMapProvider) : End Class
    Public NotInheritable Class CzechSatelliteMapProvider : Inherits GMapProviderWithInstance(Of CzechSatelliteMapProvider) : End Class
    Public NotInheritable Class CzechTuristMapProvider : Inherits GMapProviderWithInstance(Of CzechTuristMapProvider) : End Class
    Public NotInheritable Class GoogleHybridMapProvider : Inherits GMapProviderWithInstance(Of GoogleHybridMapProvider) : End Class
    Public NotInheritable Class GoogleMapProvider : Inherits GMapProviderWithInstance(Of GoogleMapProvider) : End Class
    Public NotInheritable Class GoogleSatelliteMapProvider : Inherits GMapProviderWithInstance(Of GoogleSatelliteMapProvider) : End Class
    Public NotInheritable Class GoogleTerrainMapProvider : Inherits GMapProviderWithInstance(Of GoogleTerrainMapProvider) : End Class
    Public NotInheritable Class LatviaMapProvider : Inherits GMapProviderWithInstance(Of LatviaMapProvider) : End Class
    Public NotInheritable Class Lithuania3dMapProvider : Inherits GMapProviderWithInstance(Of Lithuania3dMapProvider) : End Class
    Public NotInheritable Class LithuaniaHybridMapProvider : Inherits GMapProviderWithInstance(Of LithuaniaHybridMapProvider) : End Class
    Public NotInheritable Class LithuaniaHybridOldMapProvider : Inherits GMapProviderWithInstance(Of LithuaniaHybridOldMapProvider) : End Class
    Public NotInheritable Class LithuaniaMapProvider : Inherits GMapProviderWithInstance(Of LithuaniaMapProvider) : End Class
    Public NotInheritable Class LithuaniaOrtoFotoMapProvider : Inherits GMapProviderWithInstance(Of LithuaniaOrtoFotoMapProvider) : End Class
    Public NotInheritable Class LithuaniaOrtoFotoOldMapProvider : Inherits GMapProviderWithInstance(Of LithuaniaOrtoFotoOldMapProvider) : End Class
    Public NotInheritable Class LithuaniaTOP50 : Inherits GMapProviderWithInstance(Of LithuaniaTOP50) : End Class
    Public NotInheritable Class MapBenderWMSProvider : Inherits GMapProviderWithInstance(Of MapBenderWMSProvider) : End Class
    Public NotInheritable Class NearHybridMapProvider : Inherits GMapProviderWithInstance(Of NearHybridMapProvider) : End Class
    Public NotInheritable Class NearMapProvider : Inherits GMapProviderWithInstance(Of NearMapProvider) : End Class
    Public NotInheritable Class NearSatelliteMapProvider : Inherits GMapProviderWithInstance(Of NearSatelliteMapProvider) : End Class
    Public NotInheritable Class OpenCycleLandscapeMapProvider : Inherits GMapProviderWithInstance(Of OpenCycleLandscapeMapProvider) : End Class
    Public NotInheritable Class OpenCycleMapProvider : Inherits GMapProviderWithInstance(Of OpenCycleMapProvider) : End Class
    Public NotInheritable Class OpenCycleTransportMapProvider : Inherits GMapProviderWithInstance(Of OpenCycleTransportMapProvider) : End Class
    Public NotInheritable Class OpenSeaMapHybridProvider : Inherits GMapProviderWithInstance(Of OpenSeaMapHybridProvider) : End Class
    Public NotInheritable Class OpenStreet4UMapProvider : Inherits GMapProviderWithInstance(Of OpenStreet4UMapProvider) : End Class
    Public NotInheritable Class OpenStreetMapProvider : Inherits GMapProviderWithInstance(Of OpenStreetMapProvider) : End Class
    Public NotInheritable Class OpenStreetMapQuestHybridProvider : Inherits GMapProviderWithInstance(Of OpenStreetMapQuestHybridProvider) : End Class
    Public NotInheritable Class OpenStreetMapQuestProvider : Inherits GMapProviderWithInstance(Of OpenStreetMapQuestProvider) : End Class
    Public NotInheritable Class OpenStreetMapQuestSatteliteProvider : Inherits GMapProviderWithInstance(Of OpenStreetMapQuestSatteliteProvider) : End Class
    Public NotInheritable Class OviHybridMapProvider : Inherits GMapProviderWithInstance(Of OviHybridMapProvider) : End Class
    Public NotInheritable Class OviMapProvider : Inherits GMapProviderWithInstance(Of OviMapProvider) : End Class
    Public NotInheritable Class OviSatelliteMapProvider : Inherits GMapProviderWithInstance(Of OviSatelliteMapProvider) : End Class
    Public NotInheritable Class OviTerrainMapProvider : Inherits GMapProviderWithInstance(Of OviTerrainMapProvider) : End Class
    Public NotInheritable Class SpainMapProvider : Inherits GMapProviderWithInstance(Of SpainMapProvider) : End Class
    Public NotInheritable Class TurkeyMapProvider : Inherits GMapProviderWithInstance(Of TurkeyMapProvider) : End Class
    Public NotInheritable Class WikiMapiaMapProvider : Inherits GMapProviderWithInstance(Of WikiMapiaMapProvider) : End Class
    Public NotInheritable Class YahooHybridMapProvider : Inherits GMapProviderWithInstance(Of YahooHybridMapProvider) : End Class
    Public NotInheritable Class YahooMapProvider : Inherits GMapProviderWithInstance(Of YahooMapProvider) : End Class
    Public NotInheritable Class YahooSatelliteMapProvider : Inherits GMapProviderWithInstance(Of YahooSatelliteMapProvider) : End Class
    Public NotInheritable Class YandexHybridMapProvider : Inherits GMapProviderWithInstance(Of YandexHybridMapProvider) : End Class
    Public NotInheritable Class YandexMapProvider : Inherits GMapProviderWithInstance(Of YandexMapProvider) : End Class
    Public NotInheritable Class YandexSatelliteMapProvider : Inherits GMapProviderWithInstance(Of YandexSatelliteMapProvider) : End Class

End Namespace
