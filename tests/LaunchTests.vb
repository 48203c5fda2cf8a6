Public Class LaunchTests
    <Fact>
    Public Sub LaunchShowsMainPageWithThePhotoList()
        Dim page = Assert.IsType(Of MainPage)(TheApp.Shown().Content)
        Dim list = DirectCast(page.FindName("ListBox1"), ListBox)
        Assert.NotEmpty(DirectCast(list.ItemsSource, List(Of ImageInfo)))
    End Sub
End Class
