' Sets up the Visual Basic application framework for a single-instance, Windows-authenticated app
' that ends when its main form closes. It also adds a last-chance handler that reports an
' unhandled exception and then exits.
Namespace My

    ' アプリケーションに存在するイベントは次のとおりです:
    ' 
    ' Startup: アプリケーションが起動されたときに発生します。
    ' UnhandledException: ハンドルされない例外が発生したときに発生します。
    ' StartupNextInstance: シングルインスタンス アプリケーションが起動された時に発生します。
    ' NetworkAvailabilityChanged: ネットワークの接続が切断されたとき、確立されたときに発生します。
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            ' A second launch raises StartupNextInstance in the running instance instead of
            ' starting a new process.
            Me.IsSingleInstance = True
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            ' Closing the main form ends the application even while other forms remain open.
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            ' The framework calls this during startup to pick which default form instance becomes
            ' the main form.
            Me.MainForm = My.Forms.MainForm
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, _
                                                     ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) _
                                                     Handles Me.UnhandledException

            ' The Finally block still exits the application if building or showing the message
            ' throws.
            Try
                Dim excText As String
                If e.Exception IsNot Nothing Then
                    ' Yields text such as "System.IO.IOException:" followed by the exception's
                    ' message.
                    excText = e.Exception.GetType().ToString() + ":" + e.Exception.Message
                Else
                    excText = "(詳細なし)"
                End If

                MessageBox.Show("問題が発生したためアプリケーションが終了しました。" + Environment.NewLine _
                                + "ご迷惑をお掛けしまして大変申し訳ございません。" + Environment.NewLine _
                                + excText, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Finally
                ' Exit the application
                System.Windows.Forms.Application.Exit()
            End Try

        End Sub
    End Class

End Namespace
