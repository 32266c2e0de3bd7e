' A plain stand-in for the Bing Maps control: the map holds its children, their positions, its
' centre and zoom, and the properties that the XAML type information reads or writes, as plain
' values. No tiles, no map service, no network.
Imports System.Collections.ObjectModel
Imports System.Globalization
Imports Windows.UI.Xaml
Imports Windows.UI.Xaml.Controls

Namespace Bing.Maps
    Public Class Location
        Public Property Latitude As Double
        Public Property Longitude As Double

        Public Sub New()
        End Sub

        Public Sub New(latitude As Double, longitude As Double)
            Me.Latitude = latitude
            Me.Longitude = longitude
        End Sub

        Public Overrides Function ToString() As String
            Return String.Format(CultureInfo.InvariantCulture, "{0},{1}", Latitude, Longitude)
        End Function
    End Class

    ''' <summary>
    ''' The real MapLayer is a panel with further attached properties such as PositionAnchor, but
    ''' this one only stores Position and lays nothing out.
    ''' </summary>
    Public Class MapLayer
        Public Shared ReadOnly PositionProperty As DependencyProperty = DependencyProperty.RegisterAttached("Position")

        Public Shared Sub SetPosition(element As DependencyObject, location As Location)
            element.SetValue(PositionProperty, location)
        End Sub

        Public Shared Function GetPosition(element As DependencyObject) As Location
            Return element.GetValue(PositionProperty)
        End Function
    End Class

    Public Enum MapType
        Empty
        Aerial
        Birdseye
        Road
    End Enum

    Public Enum MapForegroundPosition
        TopLeft
        TopRight
        BottomLeft
        BottomRight
    End Enum

    Public Enum PreloadArea
        None
        Small
        Medium
        Large
    End Enum

    Public Enum MapViewRestriction
        None
        MapOnly
    End Enum

    Public Class Map
        Inherits Panel
        ''' <summary>
        ''' Credentials is only stored here, whereas the real control checks the key with the Bing
        ''' Maps service and reports invalid credentials on the map.
        ''' </summary>
        Public Property Credentials As String
        Public ReadOnly Property SearchManager As New Search.SearchManager
        Public ReadOnly Property TrafficManager As New Traffic.TrafficManager
        Public ReadOnly Property DirectionsManager As New Directions.DirectionsManager
        Public ReadOnly Property VenueManager As New VenueMaps.VenueManager
        Public Property LogoPosition As MapForegroundPosition
        Public Property CopyrightPosition As MapForegroundPosition
        Public Property ScaleBarPosition As MapForegroundPosition
        Public Property ShowNavigationBar As Boolean
        Public Property SuppressNetworkRequests As Boolean
        Public Property ShowScaleBar As Boolean
        Public ReadOnly Property TileLayers As New MapTileLayerCollection
        Public ReadOnly Property ShapeLayers As New MapShapeLayerCollection
        Public ReadOnly Property RotationEnabled As Boolean
        Public Property TrafficIncidentPushpinOptions As Traffic.TrafficIncidentPushpinOptions
        Public Property DirectionsUIEventManager As Directions.DirectionsUIEventManager
        Public Property DirectionsRenderOptions As Directions.DirectionsRenderOptions
        Public ReadOnly Property IsTransitDirectionsEnable As Boolean
        Public ReadOnly Property MaxZoomLevel As Double = 21
        Public ReadOnly Property MinZoomLevel As Double = 1
        Public Property Culture As String
        Public Property HomeRegion As String
        ' No screen, so no view bounds and no scale.
        Public ReadOnly Property TargetBounds As LocationRect
        Public ReadOnly Property Bounds As LocationRect
        Public ReadOnly Property MetersPerPixel As Double
        Public Property ShowBreadcrumb As Boolean
        Public Property ShowBuildings As Boolean
        Public Property ShowTraffic As Boolean
        Public Property PreloadArea As PreloadArea
        Public Property ViewRestriction As MapViewRestriction
        Public Property MapType As MapType
        Public Property Heading As Double
        Public Property ZoomLevel As Double
        Public Property Center As New Location

        ' No animation, so the view is at its target at once.
        Public ReadOnly Property TargetHeading As Double
            Get
                Return Heading
            End Get
        End Property

        Public ReadOnly Property TargetZoomLevel As Double
            Get
                Return ZoomLevel
            End Get
        End Property

        Public ReadOnly Property TargetCenter As Location
            Get
                Return Center
            End Get
        End Property

        Public Sub SetView(center As Location, zoomLevel As Double)
            Me.Center = center
            Me.ZoomLevel = zoomLevel
        End Sub

        Protected Overrides Function Details() As String
            Return " Center=" & Center.ToString() & " ZoomLevel=" & ZoomLevel.ToString(CultureInfo.InvariantCulture)
        End Function
    End Class

    Public Class MapTileLayer
        Public Property Bounds As LocationRectCollection
        Public Property FillMissingTiles As Boolean
        Public Property MaxZoomLevel As Double
        Public Property MinZoomLevel As Double
        Public Property Visible As Boolean
        Public Property ZIndex As Integer
        Public Property TileSource As String
        Public Property Opacity As Double
    End Class

    Public Class MapTileLayerCollection
        Inherits Collection(Of MapTileLayer)
    End Class

    Public Class LocationRect
        Public Property Center As New Location
        Public Property Width As Double
        Public Property Height As Double

        Public ReadOnly Property North As Double
            Get
                Return Center.Latitude + Height / 2
            End Get
        End Property

        Public ReadOnly Property South As Double
            Get
                Return Center.Latitude - Height / 2
            End Get
        End Property

        Public ReadOnly Property West As Double
            Get
                Return Center.Longitude - Width / 2
            End Get
        End Property

        Public ReadOnly Property East As Double
            Get
                Return Center.Longitude + Width / 2
            End Get
        End Property

        Public ReadOnly Property Northwest As Location
            Get
                Return New Location(North, West)
            End Get
        End Property

        Public ReadOnly Property Southeast As Location
            Get
                Return New Location(South, East)
            End Get
        End Property
    End Class

    Public Class LocationRectCollection
        Inherits Collection(Of LocationRect)
    End Class

    Public Class MapShapeLayer
        Public Property Visible As Boolean
        Public Property ZIndex As Integer
        Public Property Shapes As New MapShapeCollection
    End Class

    Public Class MapShapeLayerCollection
        Inherits Collection(Of MapShapeLayer)
    End Class

    Public MustInherit Class MapShape
        Public Property Visible As Boolean
    End Class

    Public Class MapShapeCollection
        Inherits Collection(Of MapShape)
    End Class
End Namespace

Namespace Bing.Maps.Search
    ''' <summary>
    ''' The real SearchManager offers geocoding calls such as GeocodeAsync and ReverseGeocodeAsync,
    ''' but this one has no members besides its Friend constructor.
    ''' </summary>
    Public NotInheritable Class SearchManager
        Friend Sub New()
        End Sub
    End Class
End Namespace

Namespace Bing.Maps.VenueMaps
    Public NotInheritable Class VenueManager
        Friend Sub New()
        End Sub
    End Class
End Namespace

Namespace Bing.Maps.Traffic
    Public NotInheritable Class TrafficManager
        Friend Sub New()
        End Sub
    End Class

    Public Class TrafficIncidentPushpinOptions
        Public ReadOnly Property WeatherPushpinTemplate As Object
    End Class
End Namespace
