' Plain stand-in for the Windows Runtime's Windows.UI.Xaml.Controls, which no registry serves for this machine:
' the controls hold their values; nothing is laid out or drawn.
Namespace Windows.UI.Xaml.Controls
    Public Class UserControl
        Inherits FrameworkElement

        Public Property Content As UIElement
    End Class

    Public Class Page
        Inherits UserControl

        Protected Friend Overridable Sub OnNavigatedTo(e As NavigationEventArgs)
        End Sub
    End Class

    Public Class Frame
        Inherits FrameworkElement

        Public Property Content As Object

        ' Creates the page through the app's XAML type information and shows it.
        Public Function Navigate(sourcePageType As Type, parameter As Object) As Boolean
            Dim pageType = DirectCast(Application.Current, IXamlMetadataProvider).GetXamlType(sourcePageType)
            Dim page = If(pageType Is Nothing, Nothing, TryCast(pageType.ActivateInstance(), Page))
            If page Is Nothing Then Return False
            Content = page
            page.OnNavigatedTo(New NavigationEventArgs(parameter))
            Return True
        End Function
    End Class

    Public MustInherit Class Panel
        Inherits FrameworkElement

        Public ReadOnly Property Children As New List(Of UIElement)
    End Class

    Public Class StackPanel
        Inherits Panel
    End Class

    Public Class Grid
        Inherits Panel
    End Class

    Public Delegate Sub SelectionChangedEventHandler(sender As Object, e As SelectionChangedEventArgs)

    ''' <summary>
    ''' Carries no AddedItems or RemovedItems, unlike the Windows Runtime's
    ''' SelectionChangedEventArgs, so handlers here can learn of the change only from SelectedItem.
    ''' </summary>
    Public Class SelectionChangedEventArgs
    End Class

    Public Class ListBox
        Inherits FrameworkElement

        Private _selectedItem As Object

        Public Event SelectionChanged As SelectionChangedEventHandler

        Public Property ItemsSource As Object

        Public Property SelectedItem As Object
            Get
                Return _selectedItem
            End Get
            Set(value As Object)
                If Equals(value, _selectedItem) Then Return
                _selectedItem = value
                RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs())
            End Set
        End Property
    End Class

    Public Class Image
        Inherits FrameworkElement

        Public Property Source As ImageSource
    End Class

    Public Class TextBlock
        Inherits FrameworkElement

        Public Property Text As String
        Public Property Foreground As Brush
        Public Property TextWrapping As TextWrapping
        Public Property TextAlignment As TextAlignment
    End Class
End Namespace
