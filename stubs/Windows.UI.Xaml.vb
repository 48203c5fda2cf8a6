' Plain stand-in for the Windows Runtime's Windows.UI.Xaml host (application, window, XAML loading), which no
' registry serves for this machine. It creates and launches the app as the device does, without a message loop,
' and builds a XAML file's elements; layout, resources, templates, bindings and drawing are the renderer's and are not done.
Namespace Windows.UI.Xaml
    Public Delegate Sub ApplicationInitializationCallback(p As ApplicationInitializationCallbackParams)
    Public Delegate Sub SuspendingEventHandler(sender As Object, e As SuspendingEventArgs)

    Public NotInheritable Class ApplicationInitializationCallbackParams
    End Class

    Public Class Application
        Private Const XamlNamespace As String = "http://schemas.microsoft.com/winfx/2006/xaml"

        Private Shared _current As Application

        Public Shared ReadOnly Property Current As Application
            Get
                Return _current
            End Get
        End Property

        Public Event Suspending As SuspendingEventHandler

        Public Sub New()
            _current = Me
        End Sub

        ' Runs an installed app: from its own folder, created through the callback and launched once.
        Public Shared Sub Start(callback As ApplicationInitializationCallback)
            Environment.CurrentDirectory = AppContext.BaseDirectory
            callback(New ApplicationInitializationCallbackParams())
            Current.Launch(String.Empty, ApplicationExecutionState.NotRunning)
        End Sub

        Protected Overridable Sub OnLaunched(args As LaunchActivatedEventArgs)
        End Sub

        Friend Sub Launch(arguments As String, previousExecutionState As ApplicationExecutionState)
            OnLaunched(New LaunchActivatedEventArgs(arguments, previousExecutionState))
        End Sub

        Friend Function Suspend() As Boolean
            Dim operation As New SuspendingOperation()
            RaiseEvent Suspending(Me, New SuspendingEventArgs(operation))
            Return operation.Deferrals.All(Function(deferral) deferral.IsCompleted)
        End Function

        ' Reads an ms-appx XAML file from the app's folder and creates its elements into the component.
        Public Shared Sub LoadComponent(component As Object, resourceLocator As Uri)
            Dim root = XElement.Load(Path.Combine(AppContext.BaseDirectory, resourceLocator.LocalPath.TrimStart("/"c)))
            For Each element In ElementsOf(root)
                DirectCast(component, UserControl).Content = Create(element, DirectCast(component, FrameworkElement))
            Next
        End Sub

        ' Property elements (a dot in the name) hold layout and templates, which are the renderer's.
        Private Shared Function ElementsOf(parent As XElement) As IEnumerable(Of XElement)
            Return parent.Elements().Where(Function(element) Not element.Name.LocalName.Contains("."c))
        End Function

        Private Shared Function Create(element As XElement, scope As FrameworkElement) As UIElement
            Dim space = element.Name.NamespaceName
            Dim created As Object
            If space.StartsWith("using:") Then
                Dim provider = DirectCast(Current, IXamlMetadataProvider)
                created = provider.GetXamlType(space.Substring("using:".Length) & "." & element.Name.LocalName).ActivateInstance()
            Else
                created = Activator.CreateInstance(GetType(Panel).Assembly.GetType("Windows.UI.Xaml.Controls." & element.Name.LocalName, True))
            End If
            Dim name = element.Attribute(XName.Get("Name", XamlNamespace))
            If name IsNot Nothing Then scope.Names(name.Value) = created
            For Each child In ElementsOf(element)
                DirectCast(created, Panel).Children.Add(Create(child, scope))
            Next
            Return DirectCast(created, UIElement)
        End Function
    End Class

    Public NotInheritable Class Window
        Public Shared ReadOnly Property Current As New Window()

        Public Property Content As UIElement

        ' There is no screen to show the window on.
        Public Sub Activate()
        End Sub
    End Class

    Public Class UIElement
    End Class

    Public Class FrameworkElement
        Inherits UIElement

        Friend ReadOnly Names As New Dictionary(Of String, Object)

        Public Property Width As Double = Double.NaN
        Public Property Height As Double = Double.NaN

        Public Function FindName(name As String) As Object
            Dim found As Object = Nothing
            Names.TryGetValue(name, found)
            Return found
        End Function
    End Class

    Public Enum TextWrapping
        NoWrap
        Wrap
    End Enum

    Public Enum TextAlignment
        Center
        Left
    End Enum
End Namespace
