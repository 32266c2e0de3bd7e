' Turns a typed address into coordinates and marks them on the map. The OK button handler sends
' the escaped address to a web geocoding service. It stores the lat and lng text of the XML reply
' in two string fields, then calls DataShow, which rebuilds the map from those fields. The fields
' must be set before DataShow runs. InitializeComponent loads the XAML and binds the named
' controls, and assigning okButton hooks the handler's Handles clause.
Imports Windows.UI.Core
Imports Windows.UI.Xaml
Imports Windows.UI.Xaml.Media
Imports Windows.UI.Xaml.Media.Imaging
Imports System.Net.Http
Imports Windows.UI.Xaml.Controls
Imports Bing.Maps

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public NotInheritable Class MainPage
    Inherits Page
    Implements Windows.UI.Xaml.Markup.IComponentConnector

    ''' <summary>
    ''' Both hold the text of the service's lat and lng elements; Val converts them in
    ''' DataShow, with a dot as the decimal sign whatever the culture.
    ''' </summary>
    Dim myAddressLatitude As String
    Dim myAddressLongitude As String
    Dim myCoreDispacher As CoreDispatcher

    Private WithEvents StackPanel1 As StackPanel
    Private WithEvents myMap As Bing.Maps.Map
    Private WithEvents addressTextBox As TextBox
    Private WithEvents okButton As AppBarButton

    Private _contentLoaded As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Replaces the map's children with a pin and a hidden label at the stored coordinates, then
    ''' centres the map there at zoom 14. Val reads each string's leading number, so "35.68" gives
    ''' 35.68 and text with no number gives 0.
    ''' </summary>
    Sub DataShow()

        myMap.Children.Clear()

        '② キャリブレーション
        Dim ptrImage As New Image
        With ptrImage
            .Width = 96
            .Height = 96
            .Source =
            New BitmapImage(
                New Uri(
                    "ms-appx:///Image/pin.png",
                    UriKind.Absolute))
        End With
        'NEW『Image.png(256*256)のpin.pngを使う』
        Dim ptrImageLocation As New Location(
               Latitude:=Val(myAddressLatitude),
               Longitude:=Val(myAddressLongitude))
        MapLayer.SetPosition(ptrImage, ptrImageLocation)
        myMap.Children.Add(ptrImage)
        myMap.SetView(ptrImageLocation, 14.0)

        'NEW『データ追加分』

        Dim myPanel As New StackPanel
        With myPanel
            .Margin = New Thickness(5)
            .Background = New SolidColorBrush(Windows.UI.Colors.Navy)
            .Visibility = Windows.UI.Xaml.Visibility.Collapsed
        End With

        Dim myContent As New TextBlock
        With myContent
            .Foreground = New SolidColorBrush(Windows.UI.Colors.Red)
            .Width = 400
            .TextWrapping = TextWrapping.Wrap
            .FontSize = 24
            .Padding = New Thickness(5)
            .Text = "【" & "場所" & "】=" & addressTextBox.Text
        End With
        myPanel.Children.Add(myContent)

        'NEW
        MapLayer.SetPosition(myPanel, New Bing.Maps.Location(Latitude:=Val(myAddressLatitude),
                                               Longitude:=Val(myAddressLongitude)))
        myMap.Children.Add(myPanel)

        ' Pin and label share one location and the label starts collapsed, so tapping the pin
        ' reveals it and tapping the label hides it again.
        AddHandler ptrImage.Tapped, Sub() myPanel.Visibility = Windows.UI.Xaml.Visibility.Visible
        AddHandler myPanel.Tapped, Sub() myPanel.Visibility = Windows.UI.Xaml.Visibility.Collapsed
    End Sub

    Public Sub InitializeComponent()
        If _contentLoaded Then
            Return
        End If
        _contentLoaded = True
        Dim resourceLocater As New Uri("ms-appx:///MainPage.xaml")
        Windows.UI.Xaml.Application.LoadComponent(Me, resourceLocater, Windows.UI.Xaml.Controls.Primitives.ComponentResourceLocation.Application)
        StackPanel1 = CType(Me.FindName("StackPanel1"), StackPanel)
        myMap = CType(Me.FindName("myMap"), Bing.Maps.Map)
        addressTextBox = CType(Me.FindName("addressTextBox"), TextBox)
        okButton = CType(Me.FindName("okButton"), AppBarButton)
    End Sub

    ''' <summary>
    ''' Only marks the component as loaded; controls are bound by FindName in InitializeComponent,
    ''' and handlers attach through WithEvents when those fields are assigned.
    ''' </summary>
    Public Sub Connect(connectionId As Integer, target As Object) Implements Windows.UI.Xaml.Markup.IComponentConnector.Connect
        Me._contentLoaded = True
    End Sub

    Private Async Sub okButton_Click(sender As Object, e As RoutedEventArgs) Handles okButton.Click

        ' An empty box sends no request.
        If addressTextBox.Text = String.Empty Then Return

        Dim sGetUrl = "http://www.geocoding.jp/api/?v=1.1&q={0}"
        ' Escaping keeps spaces, ampersands and non-ASCII characters in the address from breaking
        ' the query string.
        Dim sUrl As String = String.Format(sGetUrl, Uri.EscapeDataString(addressTextBox.Text))

        Dim client As New System.Net.Http.HttpClient
        ' Await resumes on the UI thread, so the map can be changed below. A failed request, a
        ' non-success status or a reply that is not XML leaves the map as it was.
        Dim sXdoc As XElement
        Try
            Dim sSource As String = Await client.GetStringAsync(New Uri(sUrl, UriKind.Absolute))

            sXdoc = XElement.Parse(sSource)
        Catch ex As Exception When TypeOf ex Is HttpRequestException OrElse TypeOf ex Is TaskCanceledException OrElse TypeOf ex Is Xml.XmlException
            Return
        Finally
            client.Dispose()
        End Try

        ' Value on the element sequence gives the first lat element's text, or Nothing when the
        ' reply has no coordinate or lat, which the check below relies on.
        myAddressLatitude = sXdoc.Descendants("coordinate").Elements("lat").Value()
        myAddressLongitude = sXdoc.Descendants("coordinate").Elements("lng").Value()
        ' No coordinate: the service found no such address, and the map stays as it was.
        If myAddressLatitude Is Nothing OrElse myAddressLongitude Is Nothing Then Return
        '再度ロケーション・地図をクリア

        myMap.Children.Clear()

        '再度表示
        DataShow()

    End Sub
End Class
