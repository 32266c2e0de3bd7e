' A plain stand-in for the Windows app platform's Windows.UI.Xaml.Media: brushes and image sources
' only hold what they are given; nothing is drawn.
Namespace Windows.UI.Xaml.Media
    Public MustInherit Class Brush
    End Class

    Public Class SolidColorBrush
        Inherits Brush
        Public Property Color As Color

        Public Sub New(color As Color)
            Me.Color = color
        End Sub
    End Class

    Public MustInherit Class ImageSource
    End Class
End Namespace

Namespace Windows.UI.Xaml.Media.Imaging
    Public Class BitmapImage
        Inherits ImageSource
        Public Property UriSource As Uri

        Public Sub New(uriSource As Uri)
            Me.UriSource = uriSource
        End Sub
    End Class
End Namespace
