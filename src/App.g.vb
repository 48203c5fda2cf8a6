' Stands in for the App.g.vb that the XAML compiler writes beside XamlTypeInfo.g.vb, and which can't run here:
' App.xaml's loading and the app's XAML type information.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
Partial Class App
    Implements Global.Windows.UI.Xaml.Markup.IXamlMetadataProvider

    Private ReadOnly _provider As New Win8_WinRTXamlToolkit_AnimationContainer_XamlTypeInfo.XamlTypeInfoProvider()

    Public Sub InitializeComponent()
        Global.Windows.UI.Xaml.Application.LoadComponent(Me, New Global.System.Uri("ms-appx:///App.xaml"))
    End Sub

    Public Function GetXamlType(ByVal type As Global.System.Type) As Global.Windows.UI.Xaml.Markup.IXamlType Implements Global.Windows.UI.Xaml.Markup.IXamlMetadataProvider.GetXamlType
        Return _provider.GetXamlTypeByType(type)
    End Function

    Public Function GetXamlType(ByVal fullName As String) As Global.Windows.UI.Xaml.Markup.IXamlType Implements Global.Windows.UI.Xaml.Markup.IXamlMetadataProvider.GetXamlType
        Return _provider.GetXamlTypeByName(fullName)
    End Function
End Class
