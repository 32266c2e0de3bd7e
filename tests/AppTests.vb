Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Net.Sockets
Imports Bing.Maps
Imports Bing_Maps_Sample
Imports Windows.UI.Xaml
Imports Windows.UI.Xaml.Controls
Imports Windows.UI.Xaml.Markup
Imports Xunit

''' <summary>
''' The app as it joins itself, through Program.Main, with the user's actions as input lines.
''' The tests of one class run one at a time, so each has the console to itself.
''' </summary>
Public Class AppTests
    ''' <summary>
    ''' Feeds the actions to the app as standard-input lines and captures all it prints; the console
    ''' is put back in Finally, so an app that throws does not leave later tests writing into this
    ''' StringWriter.
    ''' </summary>
    Private Shared Function Run(ParamArray actions As String()) As String
        Dim output As New StringWriter
        Dim stdin = Console.In, stdout = Console.Out
        ' With no actions the reader holds an empty string, so the first ReadLine gives Nothing
        ' and Application.Start prints only the tree before any action.
        Console.SetIn(New StringReader(String.Join(vbLf, actions)))
        Console.SetOut(output)
        Try
            Program.Main({})
        Finally
            Console.SetIn(stdin)
            Console.SetOut(stdout)
        End Try
        Return output.ToString()
    End Function

    ''' <summary>The printed trees, one after each action, with web requests sent through a proxy on that port.</summary>
    Private Shared Function Trees(proxyPort As Integer, ParamArray actions As String()) As String()
        ' This default proxy is process-wide, so each call sets it again before the app runs.
        HttpClient.DefaultProxy = New WebProxy("http://127.0.0.1:" & proxyPort)
        ' Each printed tree ends with an empty line, so part 0 is the tree at launch and part k
        ' the tree after the k-th action; a "Not done" message from Act lands at the head of that
        ' action's part.
        Return Run(actions).Split({vbLf & vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>A free loopback port, where the geocoding replacement answers if serve is set.</summary>
    Private Shared Function FreePort(Optional serve As Boolean = False) As Integer
        ' Port 0 lets the system choose a free port, which is then read back from LocalEndpoint.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = DirectCast(listener.LocalEndpoint, IPEndPoint).Port
        ' With serve, the same listener goes to Serve on a pool thread, so the port is held from
        ' start to finish; otherwise it is stopped and connections to that port are refused.
        If serve Then Task.Run(Sub() GeocodingServer.Serve(listener)) Else listener.Stop()
        Return port
    End Function

    ''' <summary>
    ''' The expected tail of a tree: the Map at indent 6, then its pin Image and its panel, each
    ''' with the Position attached value that AttachedText prints, then the panel's TextBlock; panel
    ''' is "" or " Collapsed", as ToString adds it.
    ''' </summary>
    Private Shared Function MapAt(address As String, at As String, panel As String) As String
        Return "      Map myMap Center=" & at & " ZoomLevel=14" & vbLf &
            "        Image Image/pin.png Position=" & at & vbLf &
            "        StackPanel" & panel & " Position=" & at & vbLf &
            "          TextBlock Text=""【場所】=" & address & """"
    End Function

    ''' <summary>
    ''' Relies on the launch putting a Frame in Window.Current and navigating it to MainPage;
    ''' Window.Current is shared, so it still holds the last run's page after Main returns.
    ''' </summary>
    Private Shared Function Page() As MainPage
        Return DirectCast(DirectCast(Window.Current.Content, Frame).Content, MainPage)
    End Function

    <Fact>
    Public Sub StartOpensMainPageWithItsElementsAndTheMapKey()
        Run()
        Assert.IsType(Of StackPanel)(Page().FindName("StackPanel1"))
        Assert.IsType(Of TextBox)(Page().FindName("addressTextBox"))
        Assert.IsType(Of AppBarButton)(Page().FindName("okButton"))
        ' The key is read from MainPage.xaml itself, so the check passes only if the loader set
        ' Credentials through the app's IXamlMember.
        Dim key = XElement.Load(Path.Combine(AppContext.BaseDirectory, "MainPage.xaml")).
            Descendants("{using:Bing.Maps}Map").Single().Attribute("Credentials").Value
        Assert.Equal(key, DirectCast(Page().FindName("myMap"), Map).Credentials)
    End Sub

    <Fact>
    Public Sub LookupsPinTheHiddenPanelAtThePlaceAndTapsShowAndHideIt()
        ' Trees are counted from the launch: 2 after the first click, 3 after tapping the pin
        ' (child 0), which shows the panel, 4 after tapping the panel (child 1), which hides it, 6
        ' after the second click and 8 after the unknown place, which keeps the map at the castle.
        Dim after = Trees(FreePort(serve:=True), "type addressTextBox 東京タワー", "click okButton",
            "tap myMap/0", "tap myMap/1", "type addressTextBox 大阪城", "click okButton",
            "type addressTextBox どこにもない場所", "click okButton")
        Assert.EndsWith(MapAt("東京タワー", "35.6586,139.7454", " Collapsed"), after(2))
        Assert.EndsWith(MapAt("東京タワー", "35.6586,139.7454", ""), after(3))
        Assert.EndsWith(MapAt("東京タワー", "35.6586,139.7454", " Collapsed"), after(4))
        Assert.EndsWith(MapAt("大阪城", "34.6873,135.5262", " Collapsed"), after(6))
        Assert.EndsWith(MapAt("大阪城", "34.6873,135.5262", " Collapsed"), after(8))
        ' Nothing listens at the proxy: the failed request leaves the map as it was.
        Dim failed = Trees(FreePort(), "type addressTextBox 東京タワー", "click okButton")
        ' Center 0,0 and ZoomLevel 0 are what a fresh Map prints, so the map was left as it was.
        Assert.EndsWith("      Map myMap Center=0,0 ZoomLevel=0", failed(2))
    End Sub

    <Fact>
    Public Sub OkWithAnEmptyBoxSendsNoRequestAndLeavesTheMapEmpty()
        ' The proxy takes connections but never answers them: a request would be left waiting there.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim after = Trees(DirectCast(listener.LocalEndpoint, IPEndPoint).Port, "type addressTextBox", "click okButton")
        ' Pending is True while a connection waits to be accepted; False here shows the app opened
        ' no connection to the proxy.
        Assert.False(listener.Pending())
        Assert.EndsWith("      Map myMap Center=0,0 ZoomLevel=0", after(2))
    End Sub

    <Fact>
    Public Sub ProviderServesTheMapMembersByNameAndConvertsTheirValues()
        ' The constructor also makes this App the Application.Current that Build casts to
        ' IXamlMetadataProvider.
        Dim provider As IXamlMetadataProvider = New App()
        Dim mapXamlType = provider.GetXamlType("Bing.Maps.Map")
        Dim map = mapXamlType.ActivateInstance()
        Dim kind = mapXamlType.GetMember("MapType")
        kind.SetValue(map, MapType.Aerial)
        Assert.Equal(Of Object)(MapType.Aerial, kind.GetValue(map))
        Dim zoom = mapXamlType.GetMember("ZoomLevel")
        ' Converts the text the way Fill does for a XAML attribute, through the member's
        ' underlying type with the invariant culture.
        zoom.SetValue(map, Convert.ChangeType("14.5", zoom.Type.UnderlyingType, Globalization.CultureInfo.InvariantCulture))
        Assert.Equal(Of Object)(14.5, zoom.GetValue(map))
        Assert.True(mapXamlType.GetMember("TargetZoomLevel").IsReadOnly)
        ' Unknown member and type names give Nothing rather than throwing.
        Assert.Null(mapXamlType.GetMember("NoSuchMember"))
        Assert.Null(provider.GetXamlType("Bing.Maps.NoSuchType"))
    End Sub
End Class
