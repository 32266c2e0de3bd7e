Imports Windows.ApplicationModel.Activation
Imports Windows.UI.Xaml
Imports Windows.UI.Xaml.Controls
Imports Windows.UI.Xaml.Markup

''' <summary>
''' Opens MainPage in the window, and hands the XAML loader's type lookups to the generated
''' type information.
''' </summary>
Public NotInheritable Class App
    Inherits Application
    Implements IXamlMetadataProvider

    Private _provider As New Bing_Maps_Sample_XamlTypeInfo.XamlTypeInfoProvider

    Protected Overrides Sub OnLaunched(e As LaunchActivatedEventArgs)
        Dim rootFrame As New Frame
        Window.Current.Content = rootFrame
        rootFrame.Navigate(GetType(MainPage))
        Window.Current.Activate()
    End Sub

    Public Function GetXamlType(fullName As String) As IXamlType Implements IXamlMetadataProvider.GetXamlType
        Return _provider.GetXamlTypeByName(fullName)
    End Function
End Class
