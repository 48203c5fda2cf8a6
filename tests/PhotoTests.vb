''' <summary>
''' Checks the photo list against photo_etc.xml and what a pick puts into the animating container,
''' using the one app that every test shares. Because the selection persists between tests, each
''' pick first finds a photo that is not already selected, so that the setter really raises
''' SelectionChanged.
''' </summary>
Public Class PhotoTests
    <Fact>
    Public Sub ListHoldsEveryPhotoOfTheXmlFile()
        Dim file = XElement.Load(Path.Combine(AppContext.BaseDirectory, "photo_etc.xml"))
        ' The list holds each image name as a full ms-appx URI under Images, so the expected pairs
        ' get that prefix; order matters, as Assert.Equal compares the sequences item by item.
        Dim expected = file.Elements("情報").Select(Function(e) ("ms-appx:///Images/" & e.Element("画像名").Value, e.Element("説明").Value))
        Assert.Equal(expected, TheApp.Photos().Select(Function(p) (p.画像名, p.説明)))
    End Sub

    <Fact>
    Public Sub PickShowsThePhotoAndItsGoldDescriptionAnimating()
        Dim list = TheApp.Named(Of ListBox)("ListBox1")
        Dim container = TheApp.Named(Of AnimatingContainer)("AnimationContainer1")
        Dim photo = TheApp.Photos().First(Function(p) p IsNot list.SelectedItem)
        list.SelectedItem = photo

        Dim panel = Assert.IsType(Of StackPanel)(container.RotatingContent)
        Dim image = Assert.IsType(Of Image)(panel.Children(0))
        Assert.Equal(New Uri(photo.画像名), DirectCast(image.Source, BitmapImage).UriSource)
        Assert.Equal((320.0, 240.0), (image.Width, image.Height))
        Dim text = Assert.IsType(Of TextBlock)(panel.Children(1))
        Assert.Equal(photo.説明, text.Text)
        Assert.Equal(Colors.Gold, DirectCast(text.Foreground, SolidColorBrush).Color)
        Assert.Equal((350.0, TextWrapping.Wrap, TextAlignment.Left), (text.Width, text.TextWrapping, text.TextAlignment))
        Assert.Equal(("0:0:4", 10.0, 100.0, 50.0, True), (container.Duration, container.PulseScale, container.RadiusX, container.RadiusY, container.IsAnimating))

        ' Clearing the selection still raises SelectionChanged, yet the container must keep the
        ' last panel rather than emptying.
        list.SelectedItem = Nothing
        Assert.Same(panel, container.RotatingContent)
    End Sub

    <Fact>
    Public Sub SecondPickReplacesTheFirstPanel()
        Dim list = TheApp.Named(Of ListBox)("ListBox1")
        Dim container = TheApp.Named(Of AnimatingContainer)("AnimationContainer1")
        Dim first = TheApp.Photos().First(Function(p) p IsNot list.SelectedItem)
        list.SelectedItem = first
        Dim firstPanel = container.RotatingContent

        Dim second = TheApp.Photos().First(Function(p) p IsNot first)
        list.SelectedItem = second
        ' A new panel object is expected for each pick, not the first one updated in place.
        Assert.NotSame(firstPanel, container.RotatingContent)
        Dim panel = DirectCast(container.RotatingContent, StackPanel)
        Assert.Equal(second.説明, DirectCast(panel.Children(1), TextBlock).Text)
    End Sub
End Class
