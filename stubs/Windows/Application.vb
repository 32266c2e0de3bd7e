' A plain stand-in for the Windows app platform's Application. It also plays the screen and the
' user's input: it prints the window's element tree, then takes one user action a line from
' standard input, runs the app's queued work until nothing is in flight, and prints the tree again.
Imports System.Collections.Concurrent
Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports Windows.ApplicationModel.Activation
Imports Windows.UI.Xaml.Controls
Imports Windows.UI.Xaml.Controls.Primitives
Imports Windows.UI.Xaml.Markup

Namespace Windows.UI.Xaml
    Public Delegate Sub ApplicationInitializationCallback(p As ApplicationInitializationCallbackParams)

    Public NotInheritable Class ApplicationInitializationCallbackParams
    End Class

    Public Class Application
        Private Const XamlNamespace = "http://schemas.microsoft.com/winfx/2006/xaml"

        Public Shared Property Current As Application

        Public Sub New()
            Current = Me
        End Sub

        Protected Overridable Sub OnLaunched(args As LaunchActivatedEventArgs)
        End Sub

        ''' <summary>
        ''' Makes the calling thread the UI thread and runs the app until standard input ends. An
        ''' exception that the app leaves unhandled ends it, as on the platform.
        ''' </summary>
        Public Shared Sub Start(callback As ApplicationInitializationCallback)
            Dim previous = SynchronizationContext.Current
            Dim ui As New UIThreadContext
            SynchronizationContext.SetSynchronizationContext(ui)
            Try
                Window.Current = New Window
                callback(New ApplicationInitializationCallbackParams)
                Current.OnLaunched(New LaunchActivatedEventArgs)
                Dim line As String = Nothing
                Do
                    If line IsNot Nothing Then Act(line)
                    ui.RunUntilIdle()
                    Print(Window.Current.Content, "")
                    Console.WriteLine()
                    line = Console.ReadLine()
                Loop While line IsNot Nothing
            Finally
                SynchronizationContext.SetSynchronizationContext(previous)
            End Try
        End Sub

        ''' <summary>type NAME TEXT, click NAME or tap PATH, where PATH is NAME/i/j… (the i-th child).</summary>
        Private Shared Sub Act(line As String)
            Dim words = line.Split(" "c, 3)
            Dim target = If(words.Length > 1, Find(words(1)), Nothing)
            If words(0) = "type" AndAlso TypeOf target Is TextBox Then
                DirectCast(target, TextBox).Text = If(words.Length > 2, words(2), "")
            ElseIf words(0) = "click" AndAlso TypeOf target Is AppBarButton Then
                DirectCast(target, AppBarButton).OnClick()
            ElseIf words(0) = "tap" AndAlso target IsNot Nothing AndAlso target.Visibility = Visibility.Visible Then
                target.OnTapped()
            Else
                Console.WriteLine("Not done, no such action or no element to take it: " & line)
            End If
        End Sub

        Private Shared Function Find(path As String) As UIElement
            Dim steps = path.Split("/"c)
            Dim element As UIElement = DirectCast(Window.Current.Content, FrameworkElement).FindName(steps(0))
            For Each [step] In steps.Skip(1)
                Dim i As Integer
                If element Is Nothing OrElse Not Integer.TryParse([step], i) OrElse
                    i < 0 OrElse i >= element.ChildElements().Count Then Return Nothing
                element = element.ChildElements()(i)
            Next
            Return element
        End Function

        Private Shared Sub Print(element As UIElement, indent As String)
            Console.WriteLine(indent & element.ToString())
            For Each child In element.ChildElements()
                Print(child, indent & "  ")
            Next
        End Sub

        ''' <summary>The file that an ms-appx:/// uri names in the app folder.</summary>
        Friend Shared Function AppFile(uri As Uri) As String
            Return Path.Combine(AppContext.BaseDirectory, uri.AbsolutePath.TrimStart("/"c))
        End Function

        ''' <summary>Builds the elements of the XAML file into the component.</summary>
        Public Shared Sub LoadComponent(component As Object, resourceLocator As Uri, componentResourceLocation As ComponentResourceLocation)
            Fill(component, Nothing, XElement.Load(AppFile(resourceLocator)))
        End Sub

        ''' <summary>
        ''' Elements of a using:NAMESPACE namespace are made and set through the running app's
        ''' XAML type information; the others are this stand-in's controls.
        ''' </summary>
        Private Shared Function Build(node As XElement) As Object
            Dim xamlType As IXamlType = Nothing, element As Object
            If node.Name.NamespaceName.StartsWith("using:") Then
                xamlType = DirectCast(Current, IXamlMetadataProvider).GetXamlType(node.Name.NamespaceName.Substring(6) & "." & node.Name.LocalName)
                element = xamlType.ActivateInstance()
            Else
                element = Activator.CreateInstance(GetType(Application).Assembly.GetType("Windows.UI.Xaml.Controls." & node.Name.LocalName))
            End If
            Fill(element, xamlType, node)
            Return element
        End Function

        Private Shared Sub Fill(target As Object, xamlType As IXamlType, node As XElement)
            For Each attribute In node.Attributes().Where(Function(a) Not a.IsNamespaceDeclaration)
                If attribute.Name = XName.Get("Name", XamlNamespace) Then
                    DirectCast(target, FrameworkElement).Name = attribute.Value
                ElseIf attribute.Name.Namespace = XNamespace.None AndAlso xamlType Is Nothing Then
                    Dim [property] = target.GetType().GetProperty(attribute.Name.LocalName)
                    [property].SetValue(target, Convert.ChangeType(attribute.Value, [property].PropertyType, CultureInfo.InvariantCulture))
                ElseIf attribute.Name.Namespace = XNamespace.None Then
                    Dim member = xamlType.GetMember(attribute.Name.LocalName)
                    member.SetValue(target, Convert.ChangeType(attribute.Value, member.Type.UnderlyingType, CultureInfo.InvariantCulture))
                End If
            Next
            For Each child In node.Elements()
                If TypeOf target Is Panel Then
                    DirectCast(target, Panel).Children.Add(Build(child))
                Else
                    DirectCast(target, ContentControl).Content = Build(child)
                End If
            Next
        End Sub

        ''' <summary>
        ''' The UI thread's queue: posted work waits here, and the app's async operations in flight
        ''' are counted, so that an Await in a handler comes back on this thread.
        ''' </summary>
        Private NotInheritable Class UIThreadContext
            Inherits SynchronizationContext
            Private ReadOnly _queue As New BlockingCollection(Of Action)
            Private _inFlight As Integer

            Public Overrides Sub Post(d As SendOrPostCallback, state As Object)
                _queue.Add(Sub() d(state))
            End Sub

            Public Overrides Sub OperationStarted()
                Interlocked.Increment(_inFlight)
            End Sub

            Public Overrides Sub OperationCompleted()
                Interlocked.Decrement(_inFlight)
            End Sub

            Public Sub RunUntilIdle()
                While _inFlight > 0 OrElse _queue.Count > 0
                    _queue.Take().Invoke()
                End While
            End Sub
        End Class
    End Class
End Namespace
