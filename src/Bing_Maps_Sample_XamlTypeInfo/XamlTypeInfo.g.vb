Namespace Bing_Maps_Sample_XamlTypeInfo
Partial Friend Class XamlTypeInfoProvider
    Private Sub set_1_Map_Credentials(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.Credentials = CType(Value, Global.System.String)
    End Sub
    Private Function get_2_Map_SearchManager(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.SearchManager
    End Function
    Private Function get_3_Map_TrafficManager(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.TrafficManager
    End Function
    Private Function get_4_Map_DirectionsManager(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.DirectionsManager
    End Function
    Private Function get_5_Map_VenueManager(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.VenueManager
    End Function
    Private Function get_6_Map_LogoPosition(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.LogoPosition
    End Function
    Private Sub set_6_Map_LogoPosition(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.LogoPosition = CType(CType(Value, Integer), Global.Bing.Maps.MapForegroundPosition)
    End Sub
    Private Function get_7_Map_CopyrightPosition(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.CopyrightPosition
    End Function
    Private Sub set_7_Map_CopyrightPosition(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.CopyrightPosition = CType(CType(Value, Integer), Global.Bing.Maps.MapForegroundPosition)
    End Sub
    Private Function get_8_Map_ScaleBarPosition(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.ScaleBarPosition
    End Function
    Private Sub set_8_Map_ScaleBarPosition(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.ScaleBarPosition = CType(CType(Value, Integer), Global.Bing.Maps.MapForegroundPosition)
    End Sub
    Private Function get_9_Map_ShowNavigationBar(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.ShowNavigationBar
    End Function
    Private Sub set_9_Map_ShowNavigationBar(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.ShowNavigationBar = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_10_Map_SuppressNetworkRequests(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.SuppressNetworkRequests
    End Function
    Private Sub set_10_Map_SuppressNetworkRequests(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.SuppressNetworkRequests = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_11_Map_ShowScaleBar(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.ShowScaleBar
    End Function
    Private Sub set_11_Map_ShowScaleBar(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.ShowScaleBar = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_12_Map_TileLayers(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.TileLayers
    End Function
    Private Function get_13_MapTileLayer_Bounds(instance As Object) As Object
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        Return that.Bounds
    End Function
    Private Sub set_13_MapTileLayer_Bounds(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        that.Bounds = CType(Value, Global.Bing.Maps.LocationRectCollection)
    End Sub
    Private Function get_14_LocationRect_West(instance As Object) As Object
        Dim that As Global.Bing.Maps.LocationRect = DirectCast(instance, Global.Bing.Maps.LocationRect)
        Return that.West
    End Function
    Private Function get_15_LocationRect_Southeast(instance As Object) As Object
        Dim that As Global.Bing.Maps.LocationRect = DirectCast(instance, Global.Bing.Maps.LocationRect)
        Return that.Southeast
    End Function
    Private Function get_16_LocationRect_South(instance As Object) As Object
        Dim that As Global.Bing.Maps.LocationRect = DirectCast(instance, Global.Bing.Maps.LocationRect)
        Return that.South
    End Function
    Private Function get_17_LocationRect_Northwest(instance As Object) As Object
        Dim that As Global.Bing.Maps.LocationRect = DirectCast(instance, Global.Bing.Maps.LocationRect)
        Return that.Northwest
    End Function
    Private Function get_18_LocationRect_North(instance As Object) As Object
        Dim that As Global.Bing.Maps.LocationRect = DirectCast(instance, Global.Bing.Maps.LocationRect)
        Return that.North
    End Function
    Private Function get_19_LocationRect_East(instance As Object) As Object
        Dim that As Global.Bing.Maps.LocationRect = DirectCast(instance, Global.Bing.Maps.LocationRect)
        Return that.East
    End Function
    Private Function get_20_LocationRect_Height(instance As Object) As Object
        Dim that As Global.Bing.Maps.LocationRect = DirectCast(instance, Global.Bing.Maps.LocationRect)
        Return that.Height
    End Function
    Private Sub set_20_LocationRect_Height(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.LocationRect = DirectCast(instance, Global.Bing.Maps.LocationRect)
        that.Height = CType(Value, Global.System.Double)
    End Sub
    Private Function get_21_LocationRect_Width(instance As Object) As Object
        Dim that As Global.Bing.Maps.LocationRect = DirectCast(instance, Global.Bing.Maps.LocationRect)
        Return that.Width
    End Function
    Private Sub set_21_LocationRect_Width(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.LocationRect = DirectCast(instance, Global.Bing.Maps.LocationRect)
        that.Width = CType(Value, Global.System.Double)
    End Sub
    Private Function get_22_LocationRect_Center(instance As Object) As Object
        Dim that As Global.Bing.Maps.LocationRect = DirectCast(instance, Global.Bing.Maps.LocationRect)
        Return that.Center
    End Function
    Private Sub set_22_LocationRect_Center(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.LocationRect = DirectCast(instance, Global.Bing.Maps.LocationRect)
        that.Center = CType(Value, Global.Bing.Maps.Location)
    End Sub
    Private Function get_23_MapTileLayer_FillMissingTiles(instance As Object) As Object
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        Return that.FillMissingTiles
    End Function
    Private Sub set_23_MapTileLayer_FillMissingTiles(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        that.FillMissingTiles = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_24_MapTileLayer_MaxZoomLevel(instance As Object) As Object
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        Return that.MaxZoomLevel
    End Function
    Private Sub set_24_MapTileLayer_MaxZoomLevel(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        that.MaxZoomLevel = CType(Value, Global.System.Double)
    End Sub
    Private Function get_25_MapTileLayer_MinZoomLevel(instance As Object) As Object
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        Return that.MinZoomLevel
    End Function
    Private Sub set_25_MapTileLayer_MinZoomLevel(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        that.MinZoomLevel = CType(Value, Global.System.Double)
    End Sub
    Private Function get_26_MapTileLayer_Visible(instance As Object) As Object
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        Return that.Visible
    End Function
    Private Sub set_26_MapTileLayer_Visible(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        that.Visible = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_27_MapTileLayer_ZIndex(instance As Object) As Object
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        Return that.ZIndex
    End Function
    Private Sub set_27_MapTileLayer_ZIndex(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        that.ZIndex = CType(Value, Global.System.Int32)
    End Sub
    Private Function get_28_MapTileLayer_TileSource(instance As Object) As Object
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        Return that.TileSource
    End Function
    Private Sub set_28_MapTileLayer_TileSource(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        that.TileSource = CType(Value, Global.System.String)
    End Sub
    Private Function get_29_MapTileLayer_Opacity(instance As Object) As Object
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        Return that.Opacity
    End Function
    Private Sub set_29_MapTileLayer_Opacity(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.MapTileLayer = DirectCast(instance, Global.Bing.Maps.MapTileLayer)
        that.Opacity = CType(Value, Global.System.Double)
    End Sub
    Private Function get_30_Map_ShapeLayers(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.ShapeLayers
    End Function
    Private Function get_31_MapShapeLayer_Visible(instance As Object) As Object
        Dim that As Global.Bing.Maps.MapShapeLayer = DirectCast(instance, Global.Bing.Maps.MapShapeLayer)
        Return that.Visible
    End Function
    Private Sub set_31_MapShapeLayer_Visible(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.MapShapeLayer = DirectCast(instance, Global.Bing.Maps.MapShapeLayer)
        that.Visible = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_32_MapShapeLayer_ZIndex(instance As Object) As Object
        Dim that As Global.Bing.Maps.MapShapeLayer = DirectCast(instance, Global.Bing.Maps.MapShapeLayer)
        Return that.ZIndex
    End Function
    Private Sub set_32_MapShapeLayer_ZIndex(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.MapShapeLayer = DirectCast(instance, Global.Bing.Maps.MapShapeLayer)
        that.ZIndex = CType(Value, Global.System.Int32)
    End Sub
    Private Function get_33_MapShapeLayer_Shapes(instance As Object) As Object
        Dim that As Global.Bing.Maps.MapShapeLayer = DirectCast(instance, Global.Bing.Maps.MapShapeLayer)
        Return that.Shapes
    End Function
    Private Sub set_33_MapShapeLayer_Shapes(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.MapShapeLayer = DirectCast(instance, Global.Bing.Maps.MapShapeLayer)
        that.Shapes = CType(Value, Global.Bing.Maps.MapShapeCollection)
    End Sub
    Private Function get_34_MapShape_Visible(instance As Object) As Object
        Dim that As Global.Bing.Maps.MapShape = DirectCast(instance, Global.Bing.Maps.MapShape)
        Return that.Visible
    End Function
    Private Sub set_34_MapShape_Visible(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.MapShape = DirectCast(instance, Global.Bing.Maps.MapShape)
        that.Visible = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_35_Map_RotationEnabled(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.RotationEnabled
    End Function
    Private Function get_36_Map_TrafficIncidentPushpinOptions(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.TrafficIncidentPushpinOptions
    End Function
    Private Sub set_36_Map_TrafficIncidentPushpinOptions(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.TrafficIncidentPushpinOptions = CType(Value, Global.Bing.Maps.Traffic.TrafficIncidentPushpinOptions)
    End Sub
    Private Function get_37_Map_DirectionsUIEventManager(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.DirectionsUIEventManager
    End Function
    Private Sub set_37_Map_DirectionsUIEventManager(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.DirectionsUIEventManager = CType(Value, Global.Bing.Maps.Directions.DirectionsUIEventManager)
    End Sub
    Private Function get_38_Map_DirectionsRenderOptions(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.DirectionsRenderOptions
    End Function
    Private Sub set_38_Map_DirectionsRenderOptions(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.DirectionsRenderOptions = CType(Value, Global.Bing.Maps.Directions.DirectionsRenderOptions)
    End Sub
    Private Function get_39_Map_IsTransitDirectionsEnable(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.IsTransitDirectionsEnable
    End Function
    Private Function get_40_Map_MaxZoomLevel(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.MaxZoomLevel
    End Function
    Private Function get_41_Map_MinZoomLevel(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.MinZoomLevel
    End Function
    Private Function get_42_Map_Culture(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.Culture
    End Function
    Private Sub set_42_Map_Culture(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.Culture = CType(Value, Global.System.String)
    End Sub
    Private Function get_43_Map_HomeRegion(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.HomeRegion
    End Function
    Private Sub set_43_Map_HomeRegion(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.HomeRegion = CType(Value, Global.System.String)
    End Sub
    Private Function get_44_Map_TargetBounds(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.TargetBounds
    End Function
    Private Function get_45_Map_Bounds(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.Bounds
    End Function
    Private Function get_46_Map_ShowBreadcrumb(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.ShowBreadcrumb
    End Function
    Private Sub set_46_Map_ShowBreadcrumb(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.ShowBreadcrumb = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_47_Map_ShowBuildings(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.ShowBuildings
    End Function
    Private Sub set_47_Map_ShowBuildings(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.ShowBuildings = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_48_Map_ShowTraffic(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.ShowTraffic
    End Function
    Private Sub set_48_Map_ShowTraffic(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.ShowTraffic = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_49_Map_PreloadArea(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.PreloadArea
    End Function
    Private Sub set_49_Map_PreloadArea(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.PreloadArea = CType(CType(Value, Integer), Global.Bing.Maps.PreloadArea)
    End Sub
    Private Function get_50_Map_ViewRestriction(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.ViewRestriction
    End Function
    Private Sub set_50_Map_ViewRestriction(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.ViewRestriction = CType(CType(Value, Integer), Global.Bing.Maps.MapViewRestriction)
    End Sub
    Private Function get_51_Map_MapType(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.MapType
    End Function
    Private Sub set_51_Map_MapType(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.MapType = CType(CType(Value, Integer), Global.Bing.Maps.MapType)
    End Sub
    Private Function get_52_Map_TargetHeading(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.TargetHeading
    End Function
    Private Function get_53_Map_TargetZoomLevel(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.TargetZoomLevel
    End Function
    Private Function get_54_Map_TargetCenter(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.TargetCenter
    End Function
    Private Function get_55_Map_Heading(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.Heading
    End Function
    Private Sub set_55_Map_Heading(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.Heading = CType(Value, Global.System.Double)
    End Sub
    Private Function get_56_Map_ZoomLevel(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.ZoomLevel
    End Function
    Private Sub set_56_Map_ZoomLevel(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.ZoomLevel = CType(Value, Global.System.Double)
    End Sub
    Private Function get_57_Map_Center(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.Center
    End Function
    Private Sub set_57_Map_Center(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        that.Center = CType(Value, Global.Bing.Maps.Location)
    End Sub
    Private Function get_58_Map_MetersPerPixel(instance As Object) As Object
        Dim that As Global.Bing.Maps.Map = DirectCast(instance, Global.Bing.Maps.Map)
        Return that.MetersPerPixel
    End Function
    Private Function get_59_DirectionsRenderOptions_WalkingPolylineOptions(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.WalkingPolylineOptions
    End Function
    Private Sub set_59_DirectionsRenderOptions_WalkingPolylineOptions(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.WalkingPolylineOptions = CType(Value, Global.Bing.Maps.Directions.DirectionsPolylineRenderOptions)
    End Sub
    Private Function get_60_DirectionsRenderOptions_TransitPolylineOptions(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.TransitPolylineOptions
    End Function
    Private Sub set_60_DirectionsRenderOptions_TransitPolylineOptions(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.TransitPolylineOptions = CType(Value, Global.Bing.Maps.Directions.DirectionsPolylineRenderOptions)
    End Sub
    Private Function get_61_DirectionsRenderOptions_DrivingPolylineOptions(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.DrivingPolylineOptions
    End Function
    Private Sub set_61_DirectionsRenderOptions_DrivingPolylineOptions(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.DrivingPolylineOptions = CType(Value, Global.Bing.Maps.Directions.DirectionsPolylineRenderOptions)
    End Sub
    Private Function get_62_DirectionsRenderOptions_ActiveRoutePolylineOptions(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.ActiveRoutePolylineOptions
    End Function
    Private Sub set_62_DirectionsRenderOptions_ActiveRoutePolylineOptions(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.ActiveRoutePolylineOptions = CType(Value, Global.Bing.Maps.Directions.DirectionsPolylineRenderOptions)
    End Sub
    Private Function get_63_DirectionsRenderOptions_StepPushpinOptions(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.StepPushpinOptions
    End Function
    Private Sub set_63_DirectionsRenderOptions_StepPushpinOptions(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.StepPushpinOptions = CType(Value, Global.Bing.Maps.Directions.DirectionsPushpinRenderOptions)
    End Sub
    Private Function get_64_DirectionsRenderOptions_DisambiguationPushpinOptions(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.DisambiguationPushpinOptions
    End Function
    Private Sub set_64_DirectionsRenderOptions_DisambiguationPushpinOptions(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.DisambiguationPushpinOptions = CType(Value, Global.Bing.Maps.Directions.DirectionsPushpinRenderOptions)
    End Sub
    Private Function get_65_DirectionsRenderOptions_EndWaypointColorBrush(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.EndWaypointColorBrush
    End Function
    Private Sub set_65_DirectionsRenderOptions_EndWaypointColorBrush(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.EndWaypointColorBrush = CType(Value, Global.Windows.UI.Xaml.Media.Brush)
    End Sub
    Private Function get_66_DirectionsRenderOptions_MiddleWaypointColorBrush(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.MiddleWaypointColorBrush
    End Function
    Private Sub set_66_DirectionsRenderOptions_MiddleWaypointColorBrush(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.MiddleWaypointColorBrush = CType(Value, Global.Windows.UI.Xaml.Media.Brush)
    End Sub
    Private Function get_67_DirectionsRenderOptions_StartWaypointColorBrush(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.StartWaypointColorBrush
    End Function
    Private Sub set_67_DirectionsRenderOptions_StartWaypointColorBrush(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.StartWaypointColorBrush = CType(Value, Global.Windows.UI.Xaml.Media.Brush)
    End Sub
    Private Function get_68_DirectionsRenderOptions_WaypointPushpinOptions(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.WaypointPushpinOptions
    End Function
    Private Sub set_68_DirectionsRenderOptions_WaypointPushpinOptions(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.WaypointPushpinOptions = CType(Value, Global.Bing.Maps.Directions.DirectionsPushpinRenderOptions)
    End Sub
    Private Function get_69_DirectionsRenderOptions_DisplayStepWarnings(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.DisplayStepWarnings
    End Function
    Private Sub set_69_DirectionsRenderOptions_DisplayStepWarnings(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.DisplayStepWarnings = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_70_DirectionsRenderOptions_DisplayItineraryItemHints(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.DisplayItineraryItemHints
    End Function
    Private Sub set_70_DirectionsRenderOptions_DisplayItineraryItemHints(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.DisplayItineraryItemHints = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_71_DirectionsRenderOptions_DisplayTransitIcons(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.DisplayTransitIcons
    End Function
    Private Sub set_71_DirectionsRenderOptions_DisplayTransitIcons(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.DisplayTransitIcons = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_72_DirectionsRenderOptions_DisplayManeuverIcons(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.DisplayManeuverIcons
    End Function
    Private Sub set_72_DirectionsRenderOptions_DisplayManeuverIcons(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.DisplayManeuverIcons = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_73_DirectionsRenderOptions_DisplayDisclaimer(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.DisplayDisclaimer
    End Function
    Private Sub set_73_DirectionsRenderOptions_DisplayDisclaimer(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.DisplayDisclaimer = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_74_DirectionsRenderOptions_AutoUpdateMapView(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.AutoUpdateMapView
    End Function
    Private Sub set_74_DirectionsRenderOptions_AutoUpdateMapView(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.AutoUpdateMapView = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_75_DirectionsRenderOptions_AutoDisplayDisambiguation(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.AutoDisplayDisambiguation
    End Function
    Private Sub set_75_DirectionsRenderOptions_AutoDisplayDisambiguation(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.AutoDisplayDisambiguation = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_76_DirectionsRenderOptions_AutoSetActiveRoute(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.AutoSetActiveRoute
    End Function
    Private Sub set_76_DirectionsRenderOptions_AutoSetActiveRoute(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.AutoSetActiveRoute = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_77_DirectionsRenderOptions_UseDefaultPushpins(instance As Object) As Object
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        Return that.UseDefaultPushpins
    End Function
    Private Sub set_77_DirectionsRenderOptions_UseDefaultPushpins(instance As Object, Value As Object)
        Dim that As Global.Bing.Maps.Directions.DirectionsRenderOptions = DirectCast(instance, Global.Bing.Maps.Directions.DirectionsRenderOptions)
        that.UseDefaultPushpins = CType(Value, Global.System.Boolean)
    End Sub
    Private Function get_78_TrafficIncidentPushpinOptions_WeatherPushpinTemplate(instance As Object) As Object
        Dim that As Global.Bing.Maps.Traffic.TrafficIncidentPushpinOptions = DirectCast(instance, Global.Bing.Maps.Traffic.TrafficIncidentPushpinOptions)
        Return that.WeatherPushpinTemplate
    End Function
End Class
End Namespace
