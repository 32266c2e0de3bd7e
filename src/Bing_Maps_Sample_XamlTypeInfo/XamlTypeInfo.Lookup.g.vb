Imports Windows.UI.Xaml.Markup

Namespace Bing_Maps_Sample_XamlTypeInfo
Partial Friend Class XamlTypeInfoProvider
    Public Function GetXamlTypeByName(typeName As String) As IXamlType
        Select Case typeName
            Case "String" : Return New XamlUserType(Me, typeName, GetType(Global.System.String), Nothing)
            Case "Boolean" : Return New XamlUserType(Me, typeName, GetType(Global.System.Boolean), Nothing)
            Case "Double" : Return New XamlUserType(Me, typeName, GetType(Global.System.Double), Nothing)
            Case "Int32" : Return New XamlUserType(Me, typeName, GetType(Global.System.Int32), Nothing)
            Case "Object" : Return New XamlUserType(Me, typeName, GetType(Global.System.Object), Nothing)
            Case "Windows.UI.Xaml.Media.Brush" : Return New XamlUserType(Me, typeName, GetType(Global.Windows.UI.Xaml.Media.Brush), Nothing)
            Case "Bing.Maps.Map" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.Map), Function() New Global.Bing.Maps.Map())
            Case "Bing.Maps.Location" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.Location), Function() New Global.Bing.Maps.Location())
            Case "Bing.Maps.LocationRect" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.LocationRect), Function() New Global.Bing.Maps.LocationRect())
            Case "Bing.Maps.LocationRectCollection" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.LocationRectCollection), Function() New Global.Bing.Maps.LocationRectCollection())
            Case "Bing.Maps.MapTileLayer" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.MapTileLayer), Function() New Global.Bing.Maps.MapTileLayer())
            Case "Bing.Maps.MapTileLayerCollection" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.MapTileLayerCollection), Function() New Global.Bing.Maps.MapTileLayerCollection())
            Case "Bing.Maps.MapShapeLayer" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.MapShapeLayer), Function() New Global.Bing.Maps.MapShapeLayer())
            Case "Bing.Maps.MapShapeLayerCollection" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.MapShapeLayerCollection), Function() New Global.Bing.Maps.MapShapeLayerCollection())
            Case "Bing.Maps.MapShape" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.MapShape), Nothing)
            Case "Bing.Maps.MapShapeCollection" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.MapShapeCollection), Function() New Global.Bing.Maps.MapShapeCollection())
            Case "Bing.Maps.MapForegroundPosition" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.MapForegroundPosition), Nothing)
            Case "Bing.Maps.PreloadArea" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.PreloadArea), Nothing)
            Case "Bing.Maps.MapViewRestriction" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.MapViewRestriction), Nothing)
            Case "Bing.Maps.MapType" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.MapType), Nothing)
            Case "Bing.Maps.Search.SearchManager" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.Search.SearchManager), Nothing)
            Case "Bing.Maps.Traffic.TrafficManager" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.Traffic.TrafficManager), Nothing)
            Case "Bing.Maps.Traffic.TrafficIncidentPushpinOptions" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.Traffic.TrafficIncidentPushpinOptions), Function() New Global.Bing.Maps.Traffic.TrafficIncidentPushpinOptions())
            Case "Bing.Maps.VenueMaps.VenueManager" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.VenueMaps.VenueManager), Nothing)
            Case "Bing.Maps.Directions.DirectionsManager" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.Directions.DirectionsManager), Nothing)
            Case "Bing.Maps.Directions.DirectionsUIEventManager" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.Directions.DirectionsUIEventManager), Function() New Global.Bing.Maps.Directions.DirectionsUIEventManager())
            Case "Bing.Maps.Directions.DirectionsRenderOptions" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.Directions.DirectionsRenderOptions), Function() New Global.Bing.Maps.Directions.DirectionsRenderOptions())
            Case "Bing.Maps.Directions.DirectionsPolylineRenderOptions" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.Directions.DirectionsPolylineRenderOptions), Function() New Global.Bing.Maps.Directions.DirectionsPolylineRenderOptions())
            Case "Bing.Maps.Directions.DirectionsPushpinRenderOptions" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.Directions.DirectionsPushpinRenderOptions), Function() New Global.Bing.Maps.Directions.DirectionsPushpinRenderOptions())
        End Select
        Return Nothing
    End Function

    Public Function GetMemberByLongName(longMemberName As String) As IXamlMember
        Select Case longMemberName
            Case "Bing.Maps.Map.Credentials" : Return New XamlMember(Me, "String", Nothing, AddressOf set_1_Map_Credentials)
            Case "Bing.Maps.Map.SearchManager" : Return New XamlMember(Me, "Bing.Maps.Search.SearchManager", AddressOf get_2_Map_SearchManager, Nothing)
            Case "Bing.Maps.Map.TrafficManager" : Return New XamlMember(Me, "Bing.Maps.Traffic.TrafficManager", AddressOf get_3_Map_TrafficManager, Nothing)
            Case "Bing.Maps.Map.DirectionsManager" : Return New XamlMember(Me, "Bing.Maps.Directions.DirectionsManager", AddressOf get_4_Map_DirectionsManager, Nothing)
            Case "Bing.Maps.Map.VenueManager" : Return New XamlMember(Me, "Bing.Maps.VenueMaps.VenueManager", AddressOf get_5_Map_VenueManager, Nothing)
            Case "Bing.Maps.Map.LogoPosition" : Return New XamlMember(Me, "Bing.Maps.MapForegroundPosition", AddressOf get_6_Map_LogoPosition, AddressOf set_6_Map_LogoPosition)
            Case "Bing.Maps.Map.CopyrightPosition" : Return New XamlMember(Me, "Bing.Maps.MapForegroundPosition", AddressOf get_7_Map_CopyrightPosition, AddressOf set_7_Map_CopyrightPosition)
            Case "Bing.Maps.Map.ScaleBarPosition" : Return New XamlMember(Me, "Bing.Maps.MapForegroundPosition", AddressOf get_8_Map_ScaleBarPosition, AddressOf set_8_Map_ScaleBarPosition)
            Case "Bing.Maps.Map.ShowNavigationBar" : Return New XamlMember(Me, "Boolean", AddressOf get_9_Map_ShowNavigationBar, AddressOf set_9_Map_ShowNavigationBar)
            Case "Bing.Maps.Map.SuppressNetworkRequests" : Return New XamlMember(Me, "Boolean", AddressOf get_10_Map_SuppressNetworkRequests, AddressOf set_10_Map_SuppressNetworkRequests)
            Case "Bing.Maps.Map.ShowScaleBar" : Return New XamlMember(Me, "Boolean", AddressOf get_11_Map_ShowScaleBar, AddressOf set_11_Map_ShowScaleBar)
            Case "Bing.Maps.Map.TileLayers" : Return New XamlMember(Me, "Bing.Maps.MapTileLayerCollection", AddressOf get_12_Map_TileLayers, Nothing)
            Case "Bing.Maps.MapTileLayer.Bounds" : Return New XamlMember(Me, "Bing.Maps.LocationRectCollection", AddressOf get_13_MapTileLayer_Bounds, AddressOf set_13_MapTileLayer_Bounds)
            Case "Bing.Maps.LocationRect.West" : Return New XamlMember(Me, "Double", AddressOf get_14_LocationRect_West, Nothing)
            Case "Bing.Maps.LocationRect.Southeast" : Return New XamlMember(Me, "Bing.Maps.Location", AddressOf get_15_LocationRect_Southeast, Nothing)
            Case "Bing.Maps.LocationRect.South" : Return New XamlMember(Me, "Double", AddressOf get_16_LocationRect_South, Nothing)
            Case "Bing.Maps.LocationRect.Northwest" : Return New XamlMember(Me, "Bing.Maps.Location", AddressOf get_17_LocationRect_Northwest, Nothing)
            Case "Bing.Maps.LocationRect.North" : Return New XamlMember(Me, "Double", AddressOf get_18_LocationRect_North, Nothing)
            Case "Bing.Maps.LocationRect.East" : Return New XamlMember(Me, "Double", AddressOf get_19_LocationRect_East, Nothing)
            Case "Bing.Maps.LocationRect.Height" : Return New XamlMember(Me, "Double", AddressOf get_20_LocationRect_Height, AddressOf set_20_LocationRect_Height)
            Case "Bing.Maps.LocationRect.Width" : Return New XamlMember(Me, "Double", AddressOf get_21_LocationRect_Width, AddressOf set_21_LocationRect_Width)
            Case "Bing.Maps.LocationRect.Center" : Return New XamlMember(Me, "Bing.Maps.Location", AddressOf get_22_LocationRect_Center, AddressOf set_22_LocationRect_Center)
            Case "Bing.Maps.MapTileLayer.FillMissingTiles" : Return New XamlMember(Me, "Boolean", AddressOf get_23_MapTileLayer_FillMissingTiles, AddressOf set_23_MapTileLayer_FillMissingTiles)
            Case "Bing.Maps.MapTileLayer.MaxZoomLevel" : Return New XamlMember(Me, "Double", AddressOf get_24_MapTileLayer_MaxZoomLevel, AddressOf set_24_MapTileLayer_MaxZoomLevel)
            Case "Bing.Maps.MapTileLayer.MinZoomLevel" : Return New XamlMember(Me, "Double", AddressOf get_25_MapTileLayer_MinZoomLevel, AddressOf set_25_MapTileLayer_MinZoomLevel)
            Case "Bing.Maps.MapTileLayer.Visible" : Return New XamlMember(Me, "Boolean", AddressOf get_26_MapTileLayer_Visible, AddressOf set_26_MapTileLayer_Visible)
            Case "Bing.Maps.MapTileLayer.ZIndex" : Return New XamlMember(Me, "Int32", AddressOf get_27_MapTileLayer_ZIndex, AddressOf set_27_MapTileLayer_ZIndex)
            Case "Bing.Maps.MapTileLayer.TileSource" : Return New XamlMember(Me, "String", AddressOf get_28_MapTileLayer_TileSource, AddressOf set_28_MapTileLayer_TileSource)
            Case "Bing.Maps.MapTileLayer.Opacity" : Return New XamlMember(Me, "Double", AddressOf get_29_MapTileLayer_Opacity, AddressOf set_29_MapTileLayer_Opacity)
            Case "Bing.Maps.Map.ShapeLayers" : Return New XamlMember(Me, "Bing.Maps.MapShapeLayerCollection", AddressOf get_30_Map_ShapeLayers, Nothing)
            Case "Bing.Maps.MapShapeLayer.Visible" : Return New XamlMember(Me, "Boolean", AddressOf get_31_MapShapeLayer_Visible, AddressOf set_31_MapShapeLayer_Visible)
            Case "Bing.Maps.MapShapeLayer.ZIndex" : Return New XamlMember(Me, "Int32", AddressOf get_32_MapShapeLayer_ZIndex, AddressOf set_32_MapShapeLayer_ZIndex)
            Case "Bing.Maps.MapShapeLayer.Shapes" : Return New XamlMember(Me, "Bing.Maps.MapShapeCollection", AddressOf get_33_MapShapeLayer_Shapes, AddressOf set_33_MapShapeLayer_Shapes)
            Case "Bing.Maps.MapShape.Visible" : Return New XamlMember(Me, "Boolean", AddressOf get_34_MapShape_Visible, AddressOf set_34_MapShape_Visible)
            Case "Bing.Maps.Map.RotationEnabled" : Return New XamlMember(Me, "Boolean", AddressOf get_35_Map_RotationEnabled, Nothing)
            Case "Bing.Maps.Map.TrafficIncidentPushpinOptions" : Return New XamlMember(Me, "Bing.Maps.Traffic.TrafficIncidentPushpinOptions", AddressOf get_36_Map_TrafficIncidentPushpinOptions, AddressOf set_36_Map_TrafficIncidentPushpinOptions)
            Case "Bing.Maps.Map.DirectionsUIEventManager" : Return New XamlMember(Me, "Bing.Maps.Directions.DirectionsUIEventManager", AddressOf get_37_Map_DirectionsUIEventManager, AddressOf set_37_Map_DirectionsUIEventManager)
            Case "Bing.Maps.Map.DirectionsRenderOptions" : Return New XamlMember(Me, "Bing.Maps.Directions.DirectionsRenderOptions", AddressOf get_38_Map_DirectionsRenderOptions, AddressOf set_38_Map_DirectionsRenderOptions)
            Case "Bing.Maps.Map.IsTransitDirectionsEnable" : Return New XamlMember(Me, "Boolean", AddressOf get_39_Map_IsTransitDirectionsEnable, Nothing)
            Case "Bing.Maps.Map.MaxZoomLevel" : Return New XamlMember(Me, "Double", AddressOf get_40_Map_MaxZoomLevel, Nothing)
            Case "Bing.Maps.Map.MinZoomLevel" : Return New XamlMember(Me, "Double", AddressOf get_41_Map_MinZoomLevel, Nothing)
            Case "Bing.Maps.Map.Culture" : Return New XamlMember(Me, "String", AddressOf get_42_Map_Culture, AddressOf set_42_Map_Culture)
            Case "Bing.Maps.Map.HomeRegion" : Return New XamlMember(Me, "String", AddressOf get_43_Map_HomeRegion, AddressOf set_43_Map_HomeRegion)
            Case "Bing.Maps.Map.TargetBounds" : Return New XamlMember(Me, "Bing.Maps.LocationRect", AddressOf get_44_Map_TargetBounds, Nothing)
            Case "Bing.Maps.Map.Bounds" : Return New XamlMember(Me, "Bing.Maps.LocationRect", AddressOf get_45_Map_Bounds, Nothing)
            Case "Bing.Maps.Map.ShowBreadcrumb" : Return New XamlMember(Me, "Boolean", AddressOf get_46_Map_ShowBreadcrumb, AddressOf set_46_Map_ShowBreadcrumb)
            Case "Bing.Maps.Map.ShowBuildings" : Return New XamlMember(Me, "Boolean", AddressOf get_47_Map_ShowBuildings, AddressOf set_47_Map_ShowBuildings)
            Case "Bing.Maps.Map.ShowTraffic" : Return New XamlMember(Me, "Boolean", AddressOf get_48_Map_ShowTraffic, AddressOf set_48_Map_ShowTraffic)
            Case "Bing.Maps.Map.PreloadArea" : Return New XamlMember(Me, "Bing.Maps.PreloadArea", AddressOf get_49_Map_PreloadArea, AddressOf set_49_Map_PreloadArea)
            Case "Bing.Maps.Map.ViewRestriction" : Return New XamlMember(Me, "Bing.Maps.MapViewRestriction", AddressOf get_50_Map_ViewRestriction, AddressOf set_50_Map_ViewRestriction)
            Case "Bing.Maps.Map.MapType" : Return New XamlMember(Me, "Bing.Maps.MapType", AddressOf get_51_Map_MapType, AddressOf set_51_Map_MapType)
            Case "Bing.Maps.Map.TargetHeading" : Return New XamlMember(Me, "Double", AddressOf get_52_Map_TargetHeading, Nothing)
            Case "Bing.Maps.Map.TargetZoomLevel" : Return New XamlMember(Me, "Double", AddressOf get_53_Map_TargetZoomLevel, Nothing)
            Case "Bing.Maps.Map.TargetCenter" : Return New XamlMember(Me, "Bing.Maps.Location", AddressOf get_54_Map_TargetCenter, Nothing)
            Case "Bing.Maps.Map.Heading" : Return New XamlMember(Me, "Double", AddressOf get_55_Map_Heading, AddressOf set_55_Map_Heading)
            Case "Bing.Maps.Map.ZoomLevel" : Return New XamlMember(Me, "Double", AddressOf get_56_Map_ZoomLevel, AddressOf set_56_Map_ZoomLevel)
            Case "Bing.Maps.Map.Center" : Return New XamlMember(Me, "Bing.Maps.Location", AddressOf get_57_Map_Center, AddressOf set_57_Map_Center)
            Case "Bing.Maps.Map.MetersPerPixel" : Return New XamlMember(Me, "Double", AddressOf get_58_Map_MetersPerPixel, Nothing)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.WalkingPolylineOptions" : Return New XamlMember(Me, "Bing.Maps.Directions.DirectionsPolylineRenderOptions", AddressOf get_59_DirectionsRenderOptions_WalkingPolylineOptions, AddressOf set_59_DirectionsRenderOptions_WalkingPolylineOptions)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.TransitPolylineOptions" : Return New XamlMember(Me, "Bing.Maps.Directions.DirectionsPolylineRenderOptions", AddressOf get_60_DirectionsRenderOptions_TransitPolylineOptions, AddressOf set_60_DirectionsRenderOptions_TransitPolylineOptions)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.DrivingPolylineOptions" : Return New XamlMember(Me, "Bing.Maps.Directions.DirectionsPolylineRenderOptions", AddressOf get_61_DirectionsRenderOptions_DrivingPolylineOptions, AddressOf set_61_DirectionsRenderOptions_DrivingPolylineOptions)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.ActiveRoutePolylineOptions" : Return New XamlMember(Me, "Bing.Maps.Directions.DirectionsPolylineRenderOptions", AddressOf get_62_DirectionsRenderOptions_ActiveRoutePolylineOptions, AddressOf set_62_DirectionsRenderOptions_ActiveRoutePolylineOptions)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.StepPushpinOptions" : Return New XamlMember(Me, "Bing.Maps.Directions.DirectionsPushpinRenderOptions", AddressOf get_63_DirectionsRenderOptions_StepPushpinOptions, AddressOf set_63_DirectionsRenderOptions_StepPushpinOptions)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.DisambiguationPushpinOptions" : Return New XamlMember(Me, "Bing.Maps.Directions.DirectionsPushpinRenderOptions", AddressOf get_64_DirectionsRenderOptions_DisambiguationPushpinOptions, AddressOf set_64_DirectionsRenderOptions_DisambiguationPushpinOptions)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.EndWaypointColorBrush" : Return New XamlMember(Me, "Windows.UI.Xaml.Media.Brush", AddressOf get_65_DirectionsRenderOptions_EndWaypointColorBrush, AddressOf set_65_DirectionsRenderOptions_EndWaypointColorBrush)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.MiddleWaypointColorBrush" : Return New XamlMember(Me, "Windows.UI.Xaml.Media.Brush", AddressOf get_66_DirectionsRenderOptions_MiddleWaypointColorBrush, AddressOf set_66_DirectionsRenderOptions_MiddleWaypointColorBrush)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.StartWaypointColorBrush" : Return New XamlMember(Me, "Windows.UI.Xaml.Media.Brush", AddressOf get_67_DirectionsRenderOptions_StartWaypointColorBrush, AddressOf set_67_DirectionsRenderOptions_StartWaypointColorBrush)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.WaypointPushpinOptions" : Return New XamlMember(Me, "Bing.Maps.Directions.DirectionsPushpinRenderOptions", AddressOf get_68_DirectionsRenderOptions_WaypointPushpinOptions, AddressOf set_68_DirectionsRenderOptions_WaypointPushpinOptions)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.DisplayStepWarnings" : Return New XamlMember(Me, "Boolean", AddressOf get_69_DirectionsRenderOptions_DisplayStepWarnings, AddressOf set_69_DirectionsRenderOptions_DisplayStepWarnings)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.DisplayItineraryItemHints" : Return New XamlMember(Me, "Boolean", AddressOf get_70_DirectionsRenderOptions_DisplayItineraryItemHints, AddressOf set_70_DirectionsRenderOptions_DisplayItineraryItemHints)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.DisplayTransitIcons" : Return New XamlMember(Me, "Boolean", AddressOf get_71_DirectionsRenderOptions_DisplayTransitIcons, AddressOf set_71_DirectionsRenderOptions_DisplayTransitIcons)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.DisplayManeuverIcons" : Return New XamlMember(Me, "Boolean", AddressOf get_72_DirectionsRenderOptions_DisplayManeuverIcons, AddressOf set_72_DirectionsRenderOptions_DisplayManeuverIcons)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.DisplayDisclaimer" : Return New XamlMember(Me, "Boolean", AddressOf get_73_DirectionsRenderOptions_DisplayDisclaimer, AddressOf set_73_DirectionsRenderOptions_DisplayDisclaimer)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.AutoUpdateMapView" : Return New XamlMember(Me, "Boolean", AddressOf get_74_DirectionsRenderOptions_AutoUpdateMapView, AddressOf set_74_DirectionsRenderOptions_AutoUpdateMapView)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.AutoDisplayDisambiguation" : Return New XamlMember(Me, "Boolean", AddressOf get_75_DirectionsRenderOptions_AutoDisplayDisambiguation, AddressOf set_75_DirectionsRenderOptions_AutoDisplayDisambiguation)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.AutoSetActiveRoute" : Return New XamlMember(Me, "Boolean", AddressOf get_76_DirectionsRenderOptions_AutoSetActiveRoute, AddressOf set_76_DirectionsRenderOptions_AutoSetActiveRoute)
            Case "Bing.Maps.Directions.DirectionsRenderOptions.UseDefaultPushpins" : Return New XamlMember(Me, "Boolean", AddressOf get_77_DirectionsRenderOptions_UseDefaultPushpins, AddressOf set_77_DirectionsRenderOptions_UseDefaultPushpins)
            Case "Bing.Maps.Traffic.TrafficIncidentPushpinOptions.WeatherPushpinTemplate" : Return New XamlMember(Me, "Object", AddressOf get_78_TrafficIncidentPushpinOptions_WeatherPushpinTemplate, Nothing)
        End Select
        Return Nothing
    End Function
End Class

Friend Class XamlUserType
    Implements IXamlType
    Private _provider As XamlTypeInfoProvider
    Private _fullName As String
    Private _underlyingType As Global.System.Type
    Private _activator As Func(Of Object)

    Public Sub New(provider As XamlTypeInfoProvider, fullName As String, underlyingType As Global.System.Type, activator As Func(Of Object))
        _provider = provider
        _fullName = fullName
        _underlyingType = underlyingType
        _activator = activator
    End Sub

    Public ReadOnly Property UnderlyingType As Global.System.Type Implements IXamlType.UnderlyingType
        Get
            Return _underlyingType
        End Get
    End Property

    Public Function ActivateInstance() As Object Implements IXamlType.ActivateInstance
        If _activator Is Nothing Then Throw New InvalidOperationException(_fullName & " is not activatable")
        Return _activator()
    End Function

    Public Function GetMember(name As String) As IXamlMember Implements IXamlType.GetMember
        Return _provider.GetMemberByLongName(_fullName & "." & name)
    End Function
End Class

Friend Class XamlMember
    Implements IXamlMember
    Private _provider As XamlTypeInfoProvider
    Private _typeName As String
    Private _getter As Func(Of Object, Object)
    Private _setter As Action(Of Object, Object)

    Public Sub New(provider As XamlTypeInfoProvider, typeName As String, getter As Func(Of Object, Object), setter As Action(Of Object, Object))
        _provider = provider
        _typeName = typeName
        _getter = getter
        _setter = setter
    End Sub

    Public ReadOnly Property Type As IXamlType Implements IXamlMember.Type
        Get
            Return _provider.GetXamlTypeByName(_typeName)
        End Get
    End Property

    Public ReadOnly Property IsReadOnly As Boolean Implements IXamlMember.IsReadOnly
        Get
            Return _setter Is Nothing
        End Get
    End Property

    Public Function GetValue(instance As Object) As Object Implements IXamlMember.GetValue
        If _getter Is Nothing Then Throw New InvalidOperationException("GetValue")
        Return _getter(instance)
    End Function

    Public Sub SetValue(instance As Object, value As Object) Implements IXamlMember.SetValue
        If _setter Is Nothing Then Throw New InvalidOperationException("SetValue")
        _setter(instance, value)
    End Sub
End Class
End Namespace
