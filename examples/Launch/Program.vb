' Does the host's part for the app: starts it, taps the photos named on the command line, then suspends it.
Module Program
    Sub Main(args As String())
        ' Start creates the App through the callback and launches it once with empty arguments
        ' before returning.
        Application.Start(Function(p) New App())

        Dim page = DirectCast(DirectCast(Window.Current.Content, Frame).Content, Page)
        Dim list = DirectCast(page.FindName("ListBox1"), ListBox)
        Dim container = DirectCast(page.FindName("AnimationContainer1"), AnimatingContainer)
        Dim photos = DirectCast(list.ItemsSource, List(Of ImageInfo))
        For i = 0 To photos.Count - 1
            Console.WriteLine($"{i}: {photos(i).画像名}  {photos(i).説明}")
        Next

        For Each index In args
            ' CInt fails on non-numeric text and the list indexer on an index out of range;
            ' repeating the previous index raises no selection change, since the setter ignores an
            ' equal value.
            list.SelectedItem = photos(CInt(index))
            Dim panel = DirectCast(container.RotatingContent, StackPanel)
            Dim image = DirectCast(panel.Children(0), Image)
            Dim text = DirectCast(panel.Children(1), TextBlock)
            Dim colour = DirectCast(text.Foreground, SolidColorBrush).Color
            Console.WriteLine($"picked {index}: image {DirectCast(image.Source, BitmapImage).UriSource} at {image.Width}x{image.Height}")
            ' Each byte prints as two hex digits in A, R, G, B order, so Colors.Gold prints as
            ' #FFFFD700.
            Console.WriteLine($"  text ""{text.Text}"" in #{colour.A:X2}{colour.R:X2}{colour.G:X2}{colour.B:X2}{If(colour.Equals(Colors.Gold), " (gold)", "")}")
            Console.WriteLine($"  Duration {container.Duration}, PulseScale {container.PulseScale}, RadiusX {container.RadiusX}, RadiusY {container.RadiusY}, animating: {container.IsAnimating}")
        Next

        ' True also when no deferral was taken, since All over an empty list is True.
        Console.WriteLine($"suspension completed: {AppHost.Suspend()}")
    End Sub
End Module
