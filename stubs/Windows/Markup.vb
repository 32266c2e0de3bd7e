' A plain stand-in for the Windows app platform's Windows.UI.Xaml.Markup: the interfaces that the
' XAML loader asks the app through, with only the members that it calls.
Namespace Windows.UI.Xaml.Markup
    Public Interface IComponentConnector
        Sub Connect(connectionId As Integer, target As Object)
    End Interface

    Public Interface IXamlMetadataProvider
        Function GetXamlType(fullName As String) As IXamlType
    End Interface

    Public Interface IXamlType
        ReadOnly Property UnderlyingType As Type
        Function ActivateInstance() As Object
        Function GetMember(name As String) As IXamlMember
    End Interface

    Public Interface IXamlMember
        ReadOnly Property Type As IXamlType
        ReadOnly Property IsReadOnly As Boolean
        Function GetValue(instance As Object) As Object
        Sub SetValue(instance As Object, value As Object)
    End Interface
End Namespace
