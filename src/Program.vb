''' <summary>
''' Entry point: starts the XAML application, creating App inside its callback.
''' </summary>
Public Class Program
    <MTAThread>
    Shared Sub Main(args As String())
        Windows.UI.Xaml.Application.Start(Function(p) New App())
    End Sub
End Class
