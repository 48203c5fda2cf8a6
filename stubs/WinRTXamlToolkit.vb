' Small replacement for the WinRTXamlToolkit library, which no registry serves here and which runs only on Windows:
' the animating container and the library's XAML type information, as far as this app calls them. Moving the
' content on its ellipse is the renderer's work and is not drawn.
Namespace WinRTXamlToolkit.Controls
    Public Class AnimatingContainer
        Inherits UserControl

        Private _rotatingContent As Object

        ' Shown as the control's content; with AutoPlay on, content that arrives starts the animation.
        Public Property RotatingContent As Object
            Get
                Return _rotatingContent
            End Get
            Set(value As Object)
                _rotatingContent = value
                Content = TryCast(value, UIElement)
                If AutoPlay AndAlso value IsNot Nothing Then IsAnimating = True
            End Set
        End Property

        Public Property RadiusX As Double
        Public Property RadiusY As Double
        Public Property PulseScale As Double
        ' The time of one turn, such as "0:0:4".
        Public Property Duration As String
        Public Property AutoPlay As Boolean = True
        Public Property IsAnimating As Boolean
    End Class
End Namespace

Namespace WinRTXamlToolkit.WinRTXamlToolkit_XamlTypeInfo
    ' The app's own provider describes every toolkit type that the app uses.
    Public NotInheritable Class XamlMetaDataProvider
        Implements IXamlMetadataProvider

        Public Function GetXamlType(type As Type) As IXamlType Implements IXamlMetadataProvider.GetXamlType
            Return Nothing
        End Function

        Public Function GetXamlType(fullName As String) As IXamlType Implements IXamlMetadataProvider.GetXamlType
            Return Nothing
        End Function
    End Class
End Namespace
