' A plain stand-in for the Bing Maps control's Bing.Maps.Directions: the options that the XAML type
' information reads or writes, as plain values. No routes are computed.
Imports Windows.UI.Xaml.Media

Namespace Bing.Maps.Directions
    ''' <summary>
    ''' Unlike the real DirectionsManager, this one has no Waypoints and no RequestRouteAsync, so
    ''' Map.DirectionsManager is an empty object here.
    ''' </summary>
    Public NotInheritable Class DirectionsManager
        Friend Sub New()
        End Sub
    End Class

    Public Class DirectionsUIEventManager
    End Class

    Public Class DirectionsPolylineRenderOptions
    End Class

    Public Class DirectionsPushpinRenderOptions
    End Class

    Public Class DirectionsRenderOptions
        Public Property WalkingPolylineOptions As DirectionsPolylineRenderOptions
        Public Property TransitPolylineOptions As DirectionsPolylineRenderOptions
        Public Property DrivingPolylineOptions As DirectionsPolylineRenderOptions
        Public Property ActiveRoutePolylineOptions As DirectionsPolylineRenderOptions
        Public Property StepPushpinOptions As DirectionsPushpinRenderOptions
        Public Property DisambiguationPushpinOptions As DirectionsPushpinRenderOptions
        Public Property WaypointPushpinOptions As DirectionsPushpinRenderOptions
        Public Property EndWaypointColorBrush As Brush
        Public Property MiddleWaypointColorBrush As Brush
        Public Property StartWaypointColorBrush As Brush
        Public Property DisplayStepWarnings As Boolean
        Public Property DisplayItineraryItemHints As Boolean
        Public Property DisplayTransitIcons As Boolean
        Public Property DisplayManeuverIcons As Boolean
        Public Property DisplayDisclaimer As Boolean
        Public Property AutoUpdateMapView As Boolean
        Public Property AutoDisplayDisambiguation As Boolean
        Public Property AutoSetActiveRoute As Boolean
        Public Property UseDefaultPushpins As Boolean
    End Class
End Namespace
