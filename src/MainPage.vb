' Reads photo entries from an XML file into a list box and, when one is picked, shows its image
' and description in an animated container. On navigation each 情報 element becomes an ImageInfo,
' and its image name is turned into an app-package URI. Each selection builds an image-and-text
' panel and passes it to AnimationContainer1 with fixed timing and radii.
Imports System.Linq
Imports System.Xml
Imports System.Xml.Linq
Imports Windows.UI
Imports Windows.UI.Xaml
Imports Windows.UI.Xaml.Controls
Imports Windows.UI.Xaml.Media
Imports Windows.UI.Xaml.Media.Imaging
Imports Windows.UI.Xaml.Navigation
Imports WinRTXamlToolkit.Controls
Public NotInheritable Class MainPage
    Inherits Page
    Dim xmldoc As XElement
    Protected Overrides Sub OnNavigatedTo(ByVal e As NavigationEventArgs)
        'xmlファイル読み込み
        xmldoc = XElement.Load("photo_etc.xml")
        Dim 画像情報 As New List(Of ImageInfo)
        ' Element(...).Value fails if an 情報 entry lacks 画像名 or 説明, so every entry needs both.
        For Each 要素 In From 情報 In xmldoc.Descendants("情報")
            画像情報.Add(New ImageInfo With {
           .画像名 = "ms-appx:///Images/" & 要素.Element("画像名").Value,
           .説明 = 要素.Element("説明").Value})
        Next
        ListBox1.ItemsSource = 画像情報
    End Sub

    Private Sub ListBox1_SelectionChanged(sender As Object, e As Windows.UI.Xaml.Controls.SelectionChangedEventArgs) Handles ListBox1.SelectionChanged
        ' An empty selection (the entry was deselected) leaves the last photo shown.
        If ListBox1.SelectedItem Is Nothing Then Return
        Dim 画像名 = CType(ListBox1.SelectedItem, ImageInfo).画像名
        'explain
        Dim 説明 = CType(ListBox1.SelectedItem, ImageInfo).説明
        Dim 画像 As New Windows.UI.Xaml.Controls.Image
        With 画像
            .Width = 320
            .Height = 240
            .Source = New Windows.UI.Xaml.Media.Imaging.BitmapImage(New Uri(画像名, UriKind.Absolute))
        End With

        Dim 解説 As New Windows.UI.Xaml.Controls.TextBlock
        With 解説
            .Width = 350

            .Height = 240
            .TextWrapping = Windows.UI.Xaml.TextWrapping.Wrap
            .Foreground = New Windows.UI.Xaml.Media.SolidColorBrush(Windows.UI.Colors.Gold)
            .Text = 説明
            .TextAlignment = Windows.UI.Xaml.TextAlignment.Left
        End With

        Dim st As New Windows.UI.Xaml.Controls.StackPanel
        With st
            .Children.Add(画像)
            .Children.Add(解説)
        End With
        ' Each selection replaces the container's content with a new panel instead of reusing the
        ' old one.
        With AnimationContainer1
            .RotatingContent = st

            .Duration = "0:0:4"
            .PulseScale = 10
            .RadiusY = 50
            .RadiusX = 100
        End With
    End Sub
End Class
