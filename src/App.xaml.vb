' Starts the app: on launch it makes sure the window holds a Frame, sends that frame to MainPage
' with the launch arguments if it is still empty, and then activates the window. On suspend it
' takes a deferral and completes it at once, so no state is saved here.
Imports Windows.ApplicationModel
Imports Windows.ApplicationModel.Activation
Imports Windows.UI.Xaml
Imports Windows.UI.Xaml.Controls
Imports Windows.UI.Xaml.Navigation

Partial Public NotInheritable Class App
    Inherits Application

    ''' <summary>
    ''' アプリケーションが最初に起動された場合に呼び出されます。
    '''他のエントリ ポイントは、アプリケーションが他の目的で起動された場合に使用されます
    '''ファイルを開く場合などです。
    ''' </summary>
    ''' <param name="args">起動要求およびプロセスに関する詳細</param>
    Protected Overrides Sub OnLaunched(args As LaunchActivatedEventArgs)
        ' DirectCast gives Nothing while the window is still empty, which the check below relies
        ' on; any content that is not a Frame would throw instead.
        Dim rootFrame As Frame = DirectCast(Window.Current.Content, Frame)

        ' ウィンドウにコンテンツがまだ表示されていない場合は、ここにフレームを作成して
        ' 通常はこのコンテンツは MainPage.xaml にナビゲーションされます
        ' 特定のページに移動するために、ウィンドウに適切な場所を
        ' 作成し設定する必要があります。
        If rootFrame Is Nothing Then
            ' ナビゲーション コンテキストとして動作するフレームを作成
            rootFrame = New Frame()
            If args.PreviousExecutionState = ApplicationExecutionState.Terminated Then
            End If
            ' フレームを現在のウィンドウに配置
            Window.Current.Content = rootFrame
        End If

        ' Content is Nothing only when the frame is new or has never navigated, so a relaunch with
        ' a page already shown does not navigate again.
        If rootFrame.Content Is Nothing Then
            ' ナビゲーション スタックが復元されない場合、最初のページに移動し、
            ' 新しいページを、必要な情報を渡して構成する
            ' パラメーター
            If Not rootFrame.Navigate(GetType(MainPage), args.Arguments) Then
                ' Navigate returns False when the page cannot be created; throwing here stops the
                ' launch before the window is activated.
                Throw New Exception("Failed to create initial page")
            End If
        End If

        ' 現在のウィンドウがアクティブであることを確認
        Window.Current.Activate()
    End Sub

    ''' <summary>
    ''' アプリケーションの実行が中断されたときに呼び出されます。
    ''' </summary>
    ''' <param name="sender">中断要求の送信元。</param>
    ''' <param name="e">中断要求の詳細。</param>
    Private Sub OnSuspending(sender As Object, e As Windows.ApplicationModel.SuspendingEventArgs) Handles Me.Suspending
        ' The deferral is completed right away, which tells the system the app has finished its
        ' suspend work.
        Dim deferral As SuspendingDeferral = e.SuspendingOperation.GetDeferral()
        deferral.Complete()
    End Sub
End Class
