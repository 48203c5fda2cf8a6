' Part of the Windows Runtime stand-in: the host's own actions on the running app, which the app itself can't call.
Public Module AppHost
    ' The user starts the app again while it runs.
    Public Sub Launch(arguments As String)
        Application.Current.Launch(arguments, ApplicationExecutionState.Running)
    End Sub

    ' The system suspends the app; True when every deferral the app took was completed.
    Public Function Suspend() As Boolean
        Return Application.Current.Suspend()
    End Function
End Module
