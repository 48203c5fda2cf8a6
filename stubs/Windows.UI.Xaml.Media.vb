' Plain stand-in for the Windows Runtime's Windows.UI.Xaml.Media and .Navigation, which no registry serves for
' this machine: brushes and images hold what they were given; nothing is decoded or drawn.
Namespace Windows.UI.Xaml.Media
    Public Class Brush
    End Class

    Public Class SolidColorBrush
        Inherits Brush

        Public Sub New(color As Color)
            Me.Color = color
        End Sub

        Public Property Color As Color
    End Class

    Public Class ImageSource
    End Class
End Namespace

Namespace Windows.UI.Xaml.Media.Imaging
    Public Class BitmapImage
        Inherits ImageSource

        Public Sub New(uriSource As Uri)
            Me.UriSource = uriSource
        End Sub

        Public Property UriSource As Uri
    End Class
End Namespace

Namespace Windows.UI.Xaml.Navigation
    Public NotInheritable Class NavigationEventArgs
        Friend Sub New(parameter As Object)
            Me.Parameter = parameter
        End Sub

        Public ReadOnly Property Parameter As Object
    End Class
End Namespace
