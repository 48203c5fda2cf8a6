' Plain stand-in for the Windows Runtime's Windows.ApplicationModel (launch and suspension), which no registry serves for this machine.
Namespace Windows.ApplicationModel
    Public NotInheritable Class SuspendingEventArgs
        Friend Sub New(operation As SuspendingOperation)
            SuspendingOperation = operation
        End Sub

        Public ReadOnly Property SuspendingOperation As SuspendingOperation
    End Class

    ''' <summary>
    ''' Unlike the Windows Runtime class, this stub has no Deadline: it only records each deferral
    ''' it hands out, with no time limit.
    ''' </summary>
    Public NotInheritable Class SuspendingOperation
        Friend ReadOnly Deferrals As New List(Of SuspendingDeferral)

        Public Function GetDeferral() As SuspendingDeferral
            Dim deferral As New SuspendingDeferral()
            Deferrals.Add(deferral)
            Return deferral
        End Function
    End Class

    Public NotInheritable Class SuspendingDeferral
        Friend IsCompleted As Boolean

        Public Sub Complete()
            IsCompleted = True
        End Sub
    End Class
End Namespace

Namespace Windows.ApplicationModel.Activation
    Public Enum ApplicationExecutionState
        NotRunning
        Running
        Suspended
        Terminated
        ClosedByUser
    End Enum

    Public NotInheritable Class LaunchActivatedEventArgs
        Friend Sub New(arguments As String, previousExecutionState As ApplicationExecutionState)
            Me.Arguments = arguments
            Me.PreviousExecutionState = previousExecutionState
        End Sub

        Public ReadOnly Property Arguments As String
        Public ReadOnly Property PreviousExecutionState As ApplicationExecutionState
    End Class
End Namespace
