''' <summary>
''' Checks the shared app's launch and suspension: the frame shows a MainPage with photos, a second
''' launch keeps frame and page, and suspension reports its deferrals completed.
''' </summary>
Public Class LaunchTests
    <Fact>
    Public Sub LaunchShowsMainPageWithThePhotoList()
        Assert.IsType(Of MainPage)(TheApp.Shown().Content)
        Assert.NotEmpty(TheApp.Photos())
    End Sub

    <Fact>
    Public Sub RelaunchKeepsThePageShown()
        Dim frame = TheApp.Shown()
        Dim page = frame.Content
        AppHost.Launch("again")
        Assert.Same(frame, Window.Current.Content)
        Assert.Same(page, frame.Content)
    End Sub

    <Fact>
    Public Sub SuspendingCompletesTheDeferral()
        TheApp.Shown()
        Assert.True(AppHost.Suspend())
    End Sub
End Class
