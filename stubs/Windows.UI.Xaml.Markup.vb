' Plain stand-in for the Windows Runtime's XAML type information interfaces (Windows.UI.Xaml.Markup), which no
' registry serves for this machine: the members that the app's XamlTypeInfo.g.vb implements.
Namespace Windows.UI.Xaml.Markup
    ''' <summary>
    ''' Declares only the two GetXamlType lookups; the Windows Runtime interface also has
    ''' GetXmlnsDefinitions, which providers here need not implement.
    ''' </summary>
    Public Interface IXamlMetadataProvider
        Function GetXamlType(type As Type) As IXamlType
        Function GetXamlType(fullName As String) As IXamlType
    End Interface

    Public Interface IXamlType
        ReadOnly Property UnderlyingType As Type
        ReadOnly Property FullName As String
        ReadOnly Property BaseType As IXamlType
        ReadOnly Property ContentProperty As IXamlMember
        Function GetMember(name As String) As IXamlMember
        ReadOnly Property IsArray As Boolean
        ReadOnly Property IsCollection As Boolean
        ReadOnly Property IsConstructible As Boolean
        ReadOnly Property IsDictionary As Boolean
        ReadOnly Property IsMarkupExtension As Boolean
        ReadOnly Property IsBindable As Boolean
        ReadOnly Property ItemType As IXamlType
        ReadOnly Property KeyType As IXamlType
        Function ActivateInstance() As Object
        Sub AddToMap(instance As Object, key As Object, item As Object)
        Sub AddToVector(instance As Object, item As Object)
        Sub RunInitializer()
        Function CreateFromString(input As String) As Object
    End Interface

    Public Interface IXamlMember
        ReadOnly Property Name As String
        ReadOnly Property Type As IXamlType
        ReadOnly Property TargetType As IXamlType
        ReadOnly Property IsAttachable As Boolean
        ReadOnly Property IsDependencyProperty As Boolean
        ReadOnly Property IsReadOnly As Boolean
        Function GetValue(instance As Object) As Object
        Sub SetValue(instance As Object, value As Object)
    End Interface
End Namespace
