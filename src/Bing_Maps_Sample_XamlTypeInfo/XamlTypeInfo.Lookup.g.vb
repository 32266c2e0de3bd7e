Imports Windows.UI.Xaml.Markup

Namespace Bing_Maps_Sample_XamlTypeInfo
Partial Friend Class XamlTypeInfoProvider
    Public Function GetXamlTypeByName(typeName As String) As IXamlType
        Select Case typeName
            Case "String" : Return New XamlUserType(Me, typeName, GetType(Global.System.String), Nothing)
            Case "Bing.Maps.Map" : Return New XamlUserType(Me, typeName, GetType(Global.Bing.Maps.Map), Function() New Global.Bing.Maps.Map())
        End Select
        Return Nothing
    End Function

    Public Function GetMemberByLongName(longMemberName As String) As IXamlMember
        Select Case longMemberName
            Case "Bing.Maps.Map.Credentials" : Return New XamlMember(Me, "String", Nothing, AddressOf set_1_Map_Credentials)
        End Select
        Return Nothing
    End Function
End Class

Friend Class XamlUserType
    Implements IXamlType
    Private _provider As XamlTypeInfoProvider
    Private _fullName As String
    Private _underlyingType As Global.System.Type
    Private _activator As Func(Of Object)

    Public Sub New(provider As XamlTypeInfoProvider, fullName As String, underlyingType As Global.System.Type, activator As Func(Of Object))
        _provider = provider
        _fullName = fullName
        _underlyingType = underlyingType
        _activator = activator
    End Sub

    Public ReadOnly Property UnderlyingType As Global.System.Type Implements IXamlType.UnderlyingType
        Get
            Return _underlyingType
        End Get
    End Property

    Public Function ActivateInstance() As Object Implements IXamlType.ActivateInstance
        If _activator Is Nothing Then Throw New InvalidOperationException(_fullName & " is not activatable")
        Return _activator()
    End Function

    Public Function GetMember(name As String) As IXamlMember Implements IXamlType.GetMember
        Return _provider.GetMemberByLongName(_fullName & "." & name)
    End Function
End Class

Friend Class XamlMember
    Implements IXamlMember
    Private _provider As XamlTypeInfoProvider
    Private _typeName As String
    Private _getter As Func(Of Object, Object)
    Private _setter As Action(Of Object, Object)

    Public Sub New(provider As XamlTypeInfoProvider, typeName As String, getter As Func(Of Object, Object), setter As Action(Of Object, Object))
        _provider = provider
        _typeName = typeName
        _getter = getter
        _setter = setter
    End Sub

    Public ReadOnly Property Type As IXamlType Implements IXamlMember.Type
        Get
            Return _provider.GetXamlTypeByName(_typeName)
        End Get
    End Property

    Public ReadOnly Property IsReadOnly As Boolean Implements IXamlMember.IsReadOnly
        Get
            Return _setter Is Nothing
        End Get
    End Property

    Public Function GetValue(instance As Object) As Object Implements IXamlMember.GetValue
        If _getter Is Nothing Then Throw New InvalidOperationException("GetValue")
        Return _getter(instance)
    End Function

    Public Sub SetValue(instance As Object, value As Object) Implements IXamlMember.SetValue
        If _setter Is Nothing Then Throw New InvalidOperationException("SetValue")
        _setter(instance, value)
    End Sub
End Class
End Namespace
