' Stand-in for the small types of GMap.NET: PointLatLng, AccessMode, MouseWheelZoomType and GMaps
' (namespace GMap.NET), and HelperLineOptions, ScaleModes, GMapOverlay and GMapMarker
' (namespace GMap.NET.WindowsForms).
Namespace GMap.NET

    Public Structure PointLatLng
        Public Sub New(lat As Double, lng As Double)
            Me.Lat = lat
            Me.Lng = lng
        End Sub

        Public Property Lat As Double
        Public Property Lng As Double
    End Structure

    ''' <summary>
    ''' Only ServerAndCache exists here, unlike GMap.NET, which also has ServerOnly and CacheOnly;
    ''' GMaps.Mode affects nothing in this stub.
    ''' </summary>
    Public Enum AccessMode
        ServerAndCache
    End Enum

    Public Enum MouseWheelZoomType
        MousePositionAndCenter
        MousePositionWithoutCenter
    End Enum

    Public Class GMaps
        Public Shared ReadOnly Instance As New GMaps
        Public Property Mode As AccessMode
    End Class

End Namespace

Namespace GMap.NET.WindowsForms

    Public Enum HelperLineOptions
        DontShow
    End Enum

    Public Enum ScaleModes
        [Integer]
    End Enum

    Public Class GMapOverlay
        Public Sub New(id As String)
            Me.Id = id
        End Sub

        Public ReadOnly Property Id As String
        Public ReadOnly Property Markers As New List(Of GMapMarker)
    End Class

    Public Class GMapMarker
        Public Sub New(position As PointLatLng)
            Me.Position = position
        End Sub

        Public Property Position As PointLatLng
        Public Property ToolTipText As String
    End Class

End Namespace
