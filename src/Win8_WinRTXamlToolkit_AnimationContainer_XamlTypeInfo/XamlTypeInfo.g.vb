Option Strict Off
Option Explicit On

Imports Windows.UI.Xaml.Markup
Imports System

Namespace Win8_WinRTXamlToolkit_AnimationContainer_XamlTypeInfo
<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Windows.UI.Xaml.Build.Tasks","4.0.0.0")>  _
Friend Class XamlTypeInfoProvider
    Private _xamlTypes As Global.System.Collections.Generic.Dictionary(Of String, IXamlType) = New Global.System.Collections.Generic.Dictionary(Of String, IXamlType)()
    Private _xamlMembers As Global.System.Collections.Generic.Dictionary(Of String, IXamlMember) = New Global.System.Collections.Generic.Dictionary(Of String, IXamlMember)()
    Private _xamlTypeToStandardName As Global.System.Collections.Generic.Dictionary(Of System.Type, String) = New Global.System.Collections.Generic.Dictionary(Of System.Type, String)()
    Private _otherProviders As Global.System.Collections.Generic.List(Of IXamlMetadataProvider)

    Public Function GetXamlTypeByType(ByVal type As Global.System.Type) As IXamlType
        Dim typeName As String = Nothing
        Dim xamlType As IXamlType = Nothing
        If _xamlTypeToStandardName.TryGetValue(type, typeName) Then
            xamlType = GetXamlTypeByName(typeName)
        Else
            ' Type is not standard name, so try using the FullName as the key.
            xamlType = GetXamlTypeByName(type.FullName)
        End If
        If xamlType Is Nothing Then
            xamlType = CheckOtherMetadataProvidersForType(type)
        End If
        Return xamlType
    End Function

    Public Function GetXamlTypeByName(ByVal typeName As String) As IXamlType
        If String.IsNullOrEmpty(typeName) Then
            Return Nothing
        End If

        Dim xamlType As IXamlType = Nothing
        If _xamlTypes.TryGetValue(typeName, xamlType) Then
            Return xamlType
        End If

        xamlType = CreateXamlType(typeName)
        If xamlType Is Nothing Then
            xamlType = CheckOtherMetadataProvidersForName(typeName)
        End If
        If xamlType IsNot Nothing Then
            _xamlTypes.Add(typeName, xamlType)
        End If
        Return xamlType
    End Function

    Public Function GetMemberByLongName(ByVal longMemberName As String) As IXamlMember
        If String.IsNullOrEmpty(longMemberName) Then
            Return Nothing
        End If

        Dim xamlMember As IXamlMember = Nothing
        If _xamlMembers.TryGetValue(longMemberName, xamlMember) Then
            Return xamlMember
        End If

        xamlMember = CreateXamlMember(longMemberName)
        If xamlMember IsNot Nothing Then
            _xamlMembers.Add(longMemberName, xamlMember)
        End If
        Return xamlMember
    End Function

    Private Sub AddToMapOfTypeToStandardName(ByVal t As Type, ByVal str As String)
        If Not _xamlTypeToStandardName.ContainsKey(t) Then
            _xamlTypeToStandardName.Add(t, str)
        End If
    End Sub


    Private Function Activate_0_AnimatingContainer() As Object
        Return New WinRTXamlToolkit.Controls.AnimatingContainer()
    End Function
    Private Function Activate_1_MainPage() As Object
        Return New MainPage()
    End Function

    Private Function CreateXamlType(ByVal typeName As String) As IXamlType
        Dim xamlType As XamlUserType
        Dim baseType As XamlSystemBaseType = Nothing

        Select Case typeName
            Case "Windows.UI.Xaml.Controls.UserControl"
                baseType = New XamlSystemBaseType(typeName, GetType(Windows.UI.Xaml.Controls.UserControl))

            Case "Object"
                baseType = New XamlSystemBaseType(typeName, GetType(Object))

            Case "Double"
                baseType = New XamlSystemBaseType(typeName, GetType(Double))

            Case "String"
                baseType = New XamlSystemBaseType(typeName, GetType(String))

            Case "Boolean"
                baseType = New XamlSystemBaseType(typeName, GetType(Boolean))

            Case "Windows.UI.Xaml.Controls.Page"
                baseType = New XamlSystemBaseType(typeName, GetType(Windows.UI.Xaml.Controls.Page))

            Case "WinRTXamlToolkit.Controls.AnimatingContainer"
                xamlType = New XamlUserType(Me, typeName, GetType(WinRTXamlToolkit.Controls.AnimatingContainer), GetXamlTypeByName("Windows.UI.Xaml.Controls.UserControl"))
                xamlType.Activator = AddressOf Activate_0_AnimatingContainer
                xamlType.SetContentPropertyName("WinRTXamlToolkit.Controls.AnimatingContainer.RotatingContent")
                xamlType.AddMemberName("RotatingContent")
                AddToMapOfTypeToStandardName(GetType(Object), "Object")
                xamlType.AddMemberName("RadiusX")
                AddToMapOfTypeToStandardName(GetType(Double), "Double")
                xamlType.AddMemberName("RadiusY")
                AddToMapOfTypeToStandardName(GetType(Double), "Double")
                xamlType.AddMemberName("Duration")
                AddToMapOfTypeToStandardName(GetType(String), "String")
                xamlType.AddMemberName("PulseScale")
                AddToMapOfTypeToStandardName(GetType(Double), "Double")
                xamlType.AddMemberName("AutoPlay")
                AddToMapOfTypeToStandardName(GetType(Boolean), "Boolean")
                xamlType.AddMemberName("IsAnimating")
                AddToMapOfTypeToStandardName(GetType(Boolean), "Boolean")
                Return xamlType

            Case "Win8_WinRTXamlToolkit_AnimationContainer.MainPage"
                xamlType = New XamlUserType(Me, typeName, GetType(MainPage), GetXamlTypeByName("Windows.UI.Xaml.Controls.Page"))
                xamlType.Activator = AddressOf Activate_1_MainPage
                Return xamlType

        End Select

        Return baseType
    End Function

    Private ReadOnly Property OtherProviders() As Global.System.Collections.Generic.List(Of IXamlMetadataProvider)
        Get
            If _otherProviders Is Nothing Then
                _otherProviders = New Global.System.Collections.Generic.List(Of IXamlMetadataProvider)()
                Dim otherProvider As IXamlMetadataProvider

                otherProvider = New WinRTXamlToolkit.WinRTXamlToolkit_XamlTypeInfo.XamlMetaDataProvider()
                _otherProviders.Add(otherProvider)
            End If
            Return _otherProviders
        End Get
    End Property

    Private Function CheckOtherMetadataProvidersForName(ByVal typeName As String) As IXamlType
        For Each p As IXamlMetadataProvider In OtherProviders
            Dim t As IXamlType = p.GetXamlType(typeName)
            If t IsNot Nothing Then
                Return t
            End If
        Next
        Return Nothing
    End Function

    Private Function CheckOtherMetadataProvidersForType(ByVal type As Global.System.Type) As IXamlType
        For Each p As IXamlMetadataProvider In OtherProviders
            Dim t As IXamlType = p.GetXamlType(type)
            If t IsNot Nothing Then
                Return t
            End If
        Next
        Return Nothing
    End Function

    Private Function get_0_AnimatingContainer_RotatingContent(ByVal instance As Object) As Object
        Dim that As WinRTXamlToolkit.Controls.AnimatingContainer = (CType(instance, WinRTXamlToolkit.Controls.AnimatingContainer))
        Return that.RotatingContent
    End Function
    Private Sub set_0_AnimatingContainer_RotatingContent(ByVal instance As Object, ByVal Value As Object)
        Dim that As WinRTXamlToolkit.Controls.AnimatingContainer = (CType(instance, WinRTXamlToolkit.Controls.AnimatingContainer))
        that.RotatingContent = Value
    End Sub
    Private Function get_1_AnimatingContainer_RadiusX(ByVal instance As Object) As Object
        Dim that As WinRTXamlToolkit.Controls.AnimatingContainer = (CType(instance, WinRTXamlToolkit.Controls.AnimatingContainer))
        Return that.RadiusX
    End Function
    Private Sub set_1_AnimatingContainer_RadiusX(ByVal instance As Object, ByVal Value As Object)
        Dim that As WinRTXamlToolkit.Controls.AnimatingContainer = (CType(instance, WinRTXamlToolkit.Controls.AnimatingContainer))
        that.RadiusX = Value
    End Sub
    Private Function get_2_AnimatingContainer_RadiusY(ByVal instance As Object) As Object
        Dim that As WinRTXamlToolkit.Controls.AnimatingContainer = (CType(instance, WinRTXamlToolkit.Controls.AnimatingContainer))
        Return that.RadiusY
    End Function
    Private Sub set_2_AnimatingContainer_RadiusY(ByVal instance As Object, ByVal Value As Object)
        Dim that As WinRTXamlToolkit.Controls.AnimatingContainer = (CType(instance, WinRTXamlToolkit.Controls.AnimatingContainer))
        that.RadiusY = Value
    End Sub
    Private Function get_3_AnimatingContainer_Duration(ByVal instance As Object) As Object
        Dim that As WinRTXamlToolkit.Controls.AnimatingContainer = (CType(instance, WinRTXamlToolkit.Controls.AnimatingContainer))
        Return that.Duration
    End Function
    Private Sub set_3_AnimatingContainer_Duration(ByVal instance As Object, ByVal Value As Object)
        Dim that As WinRTXamlToolkit.Controls.AnimatingContainer = (CType(instance, WinRTXamlToolkit.Controls.AnimatingContainer))
        that.Duration = Value
    End Sub
    Private Function get_4_AnimatingContainer_PulseScale(ByVal instance As Object) As Object
        Dim that As WinRTXamlToolkit.Controls.AnimatingContainer = (CType(instance, WinRTXamlToolkit.Controls.AnimatingContainer))
        Return that.PulseScale
    End Function
    Private Sub set_4_AnimatingContainer_PulseScale(ByVal instance As Object, ByVal Value As Object)
        Dim that As WinRTXamlToolkit.Controls.AnimatingContainer = (CType(instance, WinRTXamlToolkit.Controls.AnimatingContainer))
        that.PulseScale = Value
    End Sub
    Private Function get_5_AnimatingContainer_AutoPlay(ByVal instance As Object) As Object
        Dim that As WinRTXamlToolkit.Controls.AnimatingContainer = (CType(instance, WinRTXamlToolkit.Controls.AnimatingContainer))
        Return that.AutoPlay
    End Function
    Private Sub set_5_AnimatingContainer_AutoPlay(ByVal instance As Object, ByVal Value As Object)
        Dim that As WinRTXamlToolkit.Controls.AnimatingContainer = (CType(instance, WinRTXamlToolkit.Controls.AnimatingContainer))
        that.AutoPlay = Value
    End Sub
    Private Function get_6_AnimatingContainer_IsAnimating(ByVal instance As Object) As Object
        Dim that As WinRTXamlToolkit.Controls.AnimatingContainer = (CType(instance, WinRTXamlToolkit.Controls.AnimatingContainer))
        Return that.IsAnimating
    End Function
    Private Sub set_6_AnimatingContainer_IsAnimating(ByVal instance As Object, ByVal Value As Object)
        Dim that As WinRTXamlToolkit.Controls.AnimatingContainer = (CType(instance, WinRTXamlToolkit.Controls.AnimatingContainer))
        that.IsAnimating = Value
    End Sub

    Private Function CreateXamlMember(ByVal longMemberName As String) As XamlMember
        Dim xamlType As XamlUserType
        Dim xamlMember As XamlMember = Nothing

        Select Case longMemberName
            Case "WinRTXamlToolkit.Controls.AnimatingContainer.RotatingContent"
                xamlType = CType(GetXamlTypeByName("WinRTXamlToolkit.Controls.AnimatingContainer"), XamlUserType)
                xamlMember = New XamlMember(Me, "RotatingContent", "Object")
                xamlMember.SetIsDependencyProperty()
                xamlMember.Getter = AddressOf get_0_AnimatingContainer_RotatingContent
                xamlMember.Setter = AddressOf set_0_AnimatingContainer_RotatingContent

            Case "WinRTXamlToolkit.Controls.AnimatingContainer.RadiusX"
                xamlType = CType(GetXamlTypeByName("WinRTXamlToolkit.Controls.AnimatingContainer"), XamlUserType)
                xamlMember = New XamlMember(Me, "RadiusX", "Double")
                xamlMember.SetIsDependencyProperty()
                xamlMember.Getter = AddressOf get_1_AnimatingContainer_RadiusX
                xamlMember.Setter = AddressOf set_1_AnimatingContainer_RadiusX

            Case "WinRTXamlToolkit.Controls.AnimatingContainer.RadiusY"
                xamlType = CType(GetXamlTypeByName("WinRTXamlToolkit.Controls.AnimatingContainer"), XamlUserType)
                xamlMember = New XamlMember(Me, "RadiusY", "Double")
                xamlMember.SetIsDependencyProperty()
                xamlMember.Getter = AddressOf get_2_AnimatingContainer_RadiusY
                xamlMember.Setter = AddressOf set_2_AnimatingContainer_RadiusY

            Case "WinRTXamlToolkit.Controls.AnimatingContainer.Duration"
                xamlType = CType(GetXamlTypeByName("WinRTXamlToolkit.Controls.AnimatingContainer"), XamlUserType)
                xamlMember = New XamlMember(Me, "Duration", "String")
                xamlMember.SetIsDependencyProperty()
                xamlMember.Getter = AddressOf get_3_AnimatingContainer_Duration
                xamlMember.Setter = AddressOf set_3_AnimatingContainer_Duration

            Case "WinRTXamlToolkit.Controls.AnimatingContainer.PulseScale"
                xamlType = CType(GetXamlTypeByName("WinRTXamlToolkit.Controls.AnimatingContainer"), XamlUserType)
                xamlMember = New XamlMember(Me, "PulseScale", "Double")
                xamlMember.SetIsDependencyProperty()
                xamlMember.Getter = AddressOf get_4_AnimatingContainer_PulseScale
                xamlMember.Setter = AddressOf set_4_AnimatingContainer_PulseScale

            Case "WinRTXamlToolkit.Controls.AnimatingContainer.AutoPlay"
                xamlType = CType(GetXamlTypeByName("WinRTXamlToolkit.Controls.AnimatingContainer"), XamlUserType)
                xamlMember = New XamlMember(Me, "AutoPlay", "Boolean")
                xamlMember.SetIsDependencyProperty()
                xamlMember.Getter = AddressOf get_5_AnimatingContainer_AutoPlay
                xamlMember.Setter = AddressOf set_5_AnimatingContainer_AutoPlay

            Case "WinRTXamlToolkit.Controls.AnimatingContainer.IsAnimating"
                xamlType = CType(GetXamlTypeByName("WinRTXamlToolkit.Controls.AnimatingContainer"), XamlUserType)
                xamlMember = New XamlMember(Me, "IsAnimating", "Boolean")
                xamlMember.SetIsDependencyProperty()
                xamlMember.Getter = AddressOf get_6_AnimatingContainer_IsAnimating
                xamlMember.Setter = AddressOf set_6_AnimatingContainer_IsAnimating

        End Select
        Return xamlMember
    End Function


End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Windows.UI.Xaml.Build.Tasks","4.0.0.0"),  _
 System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class XamlSystemBaseType
    Implements IXamlType

    Private _fullName As String
    Private _underlyingType As Type
    Public Sub New(ByVal fullName As String, ByVal underlyingType As Type)

        _fullName = fullName
        _underlyingType = underlyingType
    End Sub

    Public ReadOnly Property UnderlyingType() As Global.System.Type Implements IXamlType.UnderlyingType
        Get
            Return _underlyingType
        End Get
    End Property

    Public Overridable ReadOnly Property FullName() As String Implements IXamlType.FullName
        Get
            Return _fullName
        End Get
    End Property

    Public Overridable ReadOnly Property BaseType() As IXamlType Implements IXamlType.BaseType
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public Overridable ReadOnly Property ContentProperty() As IXamlMember Implements IXamlType.ContentProperty
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public Overridable Function GetMember(ByVal name As String) As IXamlMember Implements IXamlType.GetMember
        Throw New NotImplementedException()
    End Function

    Public Overridable ReadOnly Property IsArray() As Boolean Implements IXamlType.IsArray
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public Overridable ReadOnly Property IsCollection() As Boolean Implements IXamlType.IsCollection
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public Overridable ReadOnly Property IsConstructible() As Boolean Implements IXamlType.IsConstructible
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public Overridable ReadOnly Property IsDictionary() As Boolean Implements IXamlType.IsDictionary
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public Overridable ReadOnly Property IsMarkupExtension() As Boolean Implements IXamlType.IsMarkupExtension
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public Overridable ReadOnly Property IsBindable() As Boolean Implements IXamlType.IsBindable
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public Overridable ReadOnly Property ItemType() As IXamlType Implements IXamlType.ItemType
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public Overridable ReadOnly Property KeyType() As IXamlType Implements IXamlType.KeyType
        Get
            Throw New NotImplementedException()
        End Get
    End Property

    Public Overridable Function ActivateInstance() As Object Implements IXamlType.ActivateInstance
        Throw New NotImplementedException()
    End Function

    Public Overridable Sub AddToMap(ByVal instance As Object, ByVal key As Object, ByVal item As Object) Implements IXamlType.AddToMap
        Throw New NotImplementedException()
    End Sub

    Public Overridable Sub AddToVector(ByVal instance As Object, ByVal item As Object) Implements IXamlType.AddToVector
        Throw New NotImplementedException()
    End Sub

    Public Overridable Sub RunInitializer() Implements IXamlType.RunInitializer
        Throw New NotImplementedException()
    End Sub

    Public Overridable Function CreateFromString(ByVal input As String) As Object Implements IXamlType.CreateFromString
        Throw New NotImplementedException()
    End Function

End Class

<System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Windows.UI.Xaml.Build.Tasks","4.0.0.0")>  _
Friend Class XamlUserType
    Inherits XamlSystemBaseType

    Private _provider As XamlTypeInfoProvider
    Private _baseType As IXamlType
    Private _isArray As Boolean
    Private _isMarkupExtension As Boolean
    Private _isBindable As Boolean

    Private _contentPropertyName As String

    Private _itemTypeName As String
    Private _keyTypeName As String

    Private _memberNames As Global.System.Collections.Generic.Dictionary(Of String, String)
    Private _enumValues As Global.System.Collections.Generic.Dictionary(Of String, Object)

    Public Sub New(ByVal provider As XamlTypeInfoProvider, ByVal fullName As String, ByVal fullType As Global.System.Type, ByVal baseType As IXamlType)
        MyBase.New(fullName, fullType)

        _provider = provider
        _baseType = baseType
    End Sub

    Public Overrides ReadOnly Property BaseType() As IXamlType
        Get
            Return _baseType
        End Get
    End Property

    Public Overrides ReadOnly Property IsArray() As Boolean
        Get
            Return _isArray
        End Get
    End Property

    Public Overrides ReadOnly Property IsCollection() As Boolean
        Get
            Return CollectionAdd IsNot Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property IsConstructible() As Boolean
        Get
            Return Activator IsNot Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property IsDictionary() As Boolean
        Get
            Return DictionaryAdd IsNot Nothing
        End Get
    End Property

    Public Overrides ReadOnly Property IsMarkupExtension() As Boolean
        Get
            Return _isMarkupExtension
        End Get
    End Property

    Public Overrides ReadOnly Property IsBindable() As Boolean
        Get
            Return _isBindable
        End Get
    End Property

    Public Overrides ReadOnly Property ContentProperty() As IXamlMember
        Get
            Return _provider.GetMemberByLongName(_contentPropertyName)
        End Get
    End Property

    Public Overrides ReadOnly Property ItemType() As IXamlType
        Get
            Return _provider.GetXamlTypeByName(_itemTypeName)
        End Get
    End Property

    Public Overrides ReadOnly Property KeyType() As IXamlType
        Get
            Return _provider.GetXamlTypeByName(_keyTypeName)
        End Get
    End Property

    Public Overrides Function GetMember(ByVal name As String) As IXamlMember
        If _memberNames Is Nothing Then
            Return Nothing
        End If
        Dim longMemberName As String = Nothing
        If _memberNames.TryGetValue(name, longMemberName) Then
            Return _provider.GetMemberByLongName(longMemberName)
        End If
        Return Nothing
    End Function

    Public Overrides Function ActivateInstance() As Object
        Return Activator.Invoke()
    End Function

    Public Overrides Sub AddToMap(ByVal instance As Object, ByVal key As Object, ByVal item As Object)
        DictionaryAdd.Invoke(instance, key, item)
    End Sub

    Public Overrides Sub AddToVector(ByVal instance As Object, ByVal item As Object)
        CollectionAdd.Invoke(instance, item)
    End Sub

    Public Overrides Sub RunInitializer()
        Global.System.Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(UnderlyingType.TypeHandle)
    End Sub

    Public Overrides Function CreateFromString(ByVal input As String) As Object
        If _enumValues IsNot Nothing Then
            Dim value As Integer = 0

            For Each item As String In input.Split(New Char() {Global.Microsoft.VisualBasic.ChrW(44)})
                Dim enumValue As Object = Nothing
                Dim intValue As Integer = 0
                Try
                    If _enumValues.TryGetValue(item.Trim(), enumValue) Then
                        ' Treat this as a flag
                        intValue = System.Convert.ToInt32(enumValue)
                    Else
                        Try
                            intValue = System.Convert.ToInt32(item.Trim())
                        Catch formatException As System.FormatException
                            ' Not a number: check whether it is symbolic
                            For Each key As String In _enumValues.Keys
                                If String.Compare(item.Trim(), key, StringComparison.OrdinalIgnoreCase) = 0 Then
                                    If _enumValues.TryGetValue(key.Trim(), enumValue) Then
                                        intValue = System.Convert.ToInt32(enumValue)
                                    End If
                                    Exit For
                                End If
                            Next
                        End Try
                    End If
                    value = value Or intValue
                Catch ex As System.Exception
                    Throw New ArgumentException(input, FullName)
                End Try
            Next

            Return value
        End If

        Throw New ArgumentException(input, FullName)
    End Function

    Public Property Activator As Activator

    Public Property CollectionAdd As AddToCollection

    Public Property DictionaryAdd As AddToDictionary

    Public Sub SetContentPropertyName(ByVal contentPropertyName As String)
        _contentPropertyName = contentPropertyName
    End Sub

    Public Sub SetIsArray()
        _isArray = True
    End Sub

    Public Sub SetIsMarkupExtension()
        _isMarkupExtension = True
    End Sub

    Public Sub SetIsBindable()
        _isBindable = True
    End Sub

    Public Sub SetItemTypeName(ByVal itemTypeName As String)
        _itemTypeName = itemTypeName
    End Sub

    Public Sub SetKeyTypeName(ByVal keyTypeName As String)
        _keyTypeName = keyTypeName
    End Sub

    Public Sub AddMemberName(ByVal shortName As String)
        If _memberNames Is Nothing Then
            _memberNames = new Global.System.Collections.Generic.Dictionary(Of String, String)()
        End If
        _memberNames.Add(ShortName, FullName & ChrW(46) & ShortName)
    End Sub

    Public Sub AddEnumValue(ByVal name As String, ByVal value As Global.System.Object)
        If _enumValues Is Nothing Then
            _enumValues = New Global.System.Collections.Generic.Dictionary(Of String, Global.System.Object)()
        End If
        _enumValues.Add(name, value)
    End Sub

End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.Windows.UI.Xaml.Build.Tasks","4.0.0.0"),  _
 System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class XamlMember
    Implements IXamlMember

    Private _provider As XamlTypeInfoProvider

    Private _name As String
    Private _isAttachable As Boolean
    Private _isDependencyProperty As Boolean
    Private _isReadOnly As Boolean
    Private _typeName As String
    Private _targetTypeName As String

    Public Sub New(ByVal provider As XamlTypeInfoProvider, ByVal name As String, ByVal typeName As String)
        _name = name
        _typeName = typeName
        _provider = provider
    End Sub

    Public ReadOnly Property Name() As String Implements IXamlMember.Name
        Get
            Return _name
        End Get
    End Property

    Public ReadOnly Property Type() As IXamlType Implements IXamlMember.Type
        Get
            Return _provider.GetXamlTypeByName(_typeName)
        End Get
    End Property

    Public Sub SetTargetTypeName(ByVal targetTypeName As String)
        _targetTypeName = targetTypeName
    End Sub
    Public ReadOnly Property TargetType() As IXamlType Implements IXamlMember.TargetType
        Get
            Return _provider.GetXamlTypeByName(_targetTypeName)
        End Get
    End Property

    Public Sub SetIsAttachable()
        _isAttachable = True
    End Sub
    Public ReadOnly Property IsAttachable() As Boolean Implements IXamlMember.IsAttachable
        Get
            Return _isAttachable
        End Get
    End Property

    Public Sub SetIsDependencyProperty()
        _isDependencyProperty = True
    End Sub
    Public ReadOnly Property IsDependencyProperty() As Boolean Implements IXamlMember.IsDependencyProperty
        Get
            Return _isDependencyProperty
        End Get
    End Property

    Public Sub SetIsReadOnly()
        _isReadOnly = True
    End Sub
    Public ReadOnly Property IsReadOnly() As Boolean Implements IXamlMember.IsReadOnly
        Get
            Return _isReadOnly
        End Get
    End Property

    Public Property Getter As Getter
    Public Function GetValue(ByVal instance As Object) As Object Implements IXamlMember.GetValue
        If Getter IsNot Nothing Then
            Return Getter.Invoke(instance)
        End If
        Throw New InvalidOperationException("GetValue")
    End Function

    Public Property Setter As Setter
    Public Sub SetValue(ByVal instance As Object, ByVal value As Object) Implements IXamlMember.SetValue
        If Setter IsNot Nothing Then
            Setter.Invoke(instance, value)
            Return
        End If
        Throw New InvalidOperationException("SetValue")
    End Sub

End Class

Friend Delegate Function Activator() As Object
Friend Delegate Sub AddToCollection(ByVal instance As Object, ByVal item As Object)
Friend Delegate Sub AddToDictionary(ByVal instance As Object, ByVal key As Object, ByVal item As Object)
Friend Delegate Function Getter(ByVal instance As Object) As Object
Friend Delegate Sub Setter(ByVal instance As Object, ByVal value As Object)
End Namespace
