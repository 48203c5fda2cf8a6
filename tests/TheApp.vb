' The window and the app are one per process, as on the device: every test shares the one app, started as the host starts it.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TheApp
    Private ReadOnly Started As New Lazy(Of Boolean)(Function()
                                                         Application.Start(Function(p) New App())
                                                         Return True
                                                     End Function)

    Friend Function Shown() As Frame
        Dim unused = Started.Value
        Return DirectCast(Window.Current.Content, Frame)
    End Function

    Friend Function Named(Of T)(name As String) As T
        Return DirectCast(DirectCast(Shown().Content, MainPage).FindName(name), T)
    End Function

    Friend Function Photos() As List(Of ImageInfo)
        Return DirectCast(Named(Of ListBox)("ListBox1").ItemsSource, List(Of ImageInfo))
    End Function
End Module
