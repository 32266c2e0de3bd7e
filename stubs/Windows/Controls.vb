' A plain stand-in for the Windows app platform's Windows.UI.Xaml.Controls: only what src/ calls.
Imports System.Collections.ObjectModel
Imports Windows.UI.Xaml.Media

Namespace Windows.UI.Xaml.Controls
    Public Class UIElementCollection
        Inherits Collection(Of UIElement)
    End Class

    Public Class Panel
        Inherits FrameworkElement
        Public ReadOnly Property Children As New UIElementCollection
        Public Property Background As Brush

        Friend Overrides Function ChildElements() As IList(Of UIElement)
            Return Children
        End Function
    End Class

    Public Class StackPanel
        Inherits Panel
    End Class

    Public Class ContentControl
        Inherits FrameworkElement
        Public Property Content As Object

        Friend Overrides Function ChildElements() As IList(Of UIElement)
            Return If(Content Is Nothing, New UIElement() {}, New UIElement() {Content})
        End Function
    End Class

    Public Class Frame
        Inherits ContentControl

        ''' <summary>
        ''' Unlike the platform's Frame, which also keeps a back stack and raises navigation events,
        ''' this stub only creates the page, sets it as Content and always returns True.
        ''' </summary>
        Public Function Navigate(sourcePageType As Type) As Boolean
            Content = Activator.CreateInstance(sourcePageType)
            Return True
        End Function
    End Class

    Public Class Page
        Inherits ContentControl
    End Class

    Public Class TextBox
        Inherits FrameworkElement
        Public Property Text As String = ""

        Protected Overrides Function Details() As String
            Return " Text=""" & Text & """"
        End Function
    End Class

    Public Class TextBlock
        Inherits FrameworkElement
        Public Property Text As String = ""
        Public Property Foreground As Brush
        Public Property TextWrapping As TextWrapping
        Public Property FontSize As Double
        Public Property Padding As Thickness

        Protected Overrides Function Details() As String
            Return " Text=""" & Text & """"
        End Function
    End Class

    Public Class AppBarButton
        Inherits FrameworkElement
        Public Property Label As String
        Public Event Click As RoutedEventHandler

        Friend Sub OnClick()
            RaiseEvent Click(Me, New RoutedEventArgs)
        End Sub
    End Class

    Public Class Image
        Inherits FrameworkElement
        Public Property Source As ImageSource

        Protected Overrides Function Details() As String
            Dim uri = DirectCast(Source, Imaging.BitmapImage).UriSource
            Return " " & uri.AbsolutePath.TrimStart("/"c) &
                If(IO.File.Exists(Application.AppFile(uri)), "", " (no such file in the app folder)")
        End Function
    End Class
End Namespace

Namespace Windows.UI.Xaml.Controls.Primitives
    Public Enum ComponentResourceLocation
        Application
        Nested
    End Enum
End Namespace
