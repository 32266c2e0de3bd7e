' A plain stand-in for the Windows app platform's Windows.UI.Xaml elements: they hold their values,
' attached values among them, and name themselves in the printed element tree.
Namespace Windows.UI.Xaml
    Public Enum Visibility
        Visible
        Collapsed
    End Enum

    Public Enum TextWrapping
        NoWrap
        Wrap
    End Enum

    Public Structure Thickness
        Public Left, Top, Right, Bottom As Double

        Public Sub New(uniformLength As Double)
            Left = uniformLength : Top = uniformLength : Right = uniformLength : Bottom = uniformLength
        End Sub
    End Structure

    Public Class RoutedEventArgs
    End Class

    Public Delegate Sub RoutedEventHandler(sender As Object, e As RoutedEventArgs)

    Public NotInheritable Class DependencyProperty
        Public ReadOnly Property Name As String

        Private Sub New(name As String)
            Me.Name = name
        End Sub

        ''' <summary>
        ''' The platform's RegisterAttached also takes the property type, owner type and default
        ''' metadata; this stub keeps only the name.
        ''' </summary>
        Public Shared Function RegisterAttached(name As String) As DependencyProperty
            Return New DependencyProperty(name)
        End Function
    End Class

    Public Class DependencyObject
        Private ReadOnly _values As New Dictionary(Of DependencyProperty, Object)

        ''' <summary>
        ''' An unset property gives Nothing here, whereas the platform returns the default value
        ''' from the property's metadata.
        ''' </summary>
        Public Function GetValue(dp As DependencyProperty) As Object
            Dim value As Object = Nothing
            _values.TryGetValue(dp, value)
            Return value
        End Function

        Public Sub SetValue(dp As DependencyProperty, value As Object)
            _values(dp) = value
        End Sub

        Friend Function AttachedText() As String
            Return String.Concat(_values.Select(Function(p) " " & p.Key.Name & "=" & p.Value.ToString()))
        End Function
    End Class

    Public Class UIElement
        Inherits DependencyObject
        Public Property Visibility As Visibility
        Public Event Tapped As Input.TappedEventHandler

        Friend Sub OnTapped()
            RaiseEvent Tapped(Me, New Input.TappedRoutedEventArgs)
        End Sub

        Friend Overridable Function ChildElements() As IList(Of UIElement)
            Return New UIElement() {}
        End Function
    End Class

    Public Class FrameworkElement
        Inherits UIElement
        Public Property Name As String
        Public Property Width As Double
        Public Property Height As Double
        Public Property Margin As Thickness

        ''' <summary>Finds the element of that x:Name below this one.</summary>
        Public Function FindName(name As String) As Object
            For Each child As FrameworkElement In ChildElements()
                If child.Name = name Then Return child
                Dim found = child.FindName(name)
                If found IsNot Nothing Then Return found
            Next
            Return Nothing
        End Function

        Protected Overridable Function Details() As String
            Return ""
        End Function

        ''' <summary>The element's line in the printed tree.</summary>
        Public Overrides Function ToString() As String
            Return Me.GetType().Name & If(Name Is Nothing, "", " " & Name) & Details() &
                If(Visibility = Visibility.Collapsed, " Collapsed", "") & AttachedText()
        End Function
    End Class

    Public NotInheritable Class Window
        Public Shared Property Current As Window
        Public Property Content As UIElement

        ''' <summary>Nothing to show yet: the stand-in prints the tree after each user action.</summary>
        Public Sub Activate()
        End Sub
    End Class
End Namespace

Namespace Windows.UI.Xaml.Input
    Public Class TappedRoutedEventArgs
        Inherits RoutedEventArgs
    End Class

    Public Delegate Sub TappedEventHandler(sender As Object, e As TappedRoutedEventArgs)
End Namespace
