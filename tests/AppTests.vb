Imports System.IO
Imports Bing.Maps
Imports Bing_Maps_Sample
Imports Windows.UI.Xaml
Imports Windows.UI.Xaml.Controls
Imports Xunit

''' <summary>
''' The app as it joins itself, through Program.Main, with the user's actions as input lines.
''' The tests of one class run one at a time, so each has the console to itself.
''' </summary>
Public Class AppTests
    Private Shared Function Run(ParamArray actions As String()) As String
        Dim output As New StringWriter
        Dim stdin = Console.In, stdout = Console.Out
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

    Private Shared Function Page() As MainPage
        Return DirectCast(DirectCast(Window.Current.Content, Frame).Content, MainPage)
    End Function

    <Fact>
    Public Sub StartOpensMainPageWithItsElementsAndTheMapKey()
        Run()
        Assert.IsType(Of StackPanel)(Page().FindName("StackPanel1"))
        Assert.IsType(Of TextBox)(Page().FindName("addressTextBox"))
        Assert.IsType(Of AppBarButton)(Page().FindName("okButton"))
        Dim key = XElement.Load(Path.Combine(AppContext.BaseDirectory, "MainPage.xaml")).
            Descendants("{using:Bing.Maps}Map").Single().Attribute("Credentials").Value
        Assert.Equal(key, DirectCast(Page().FindName("myMap"), Map).Credentials)
    End Sub
End Class
