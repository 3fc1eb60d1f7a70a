Namespace My

    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.ApplicationDefined)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ''' <summary>
        ''' The run stops here when the licence check refuses it or no user logs in.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            If Not Global.AccWin.Startup.Prepare(e.CommandLine) Then
                e.Cancel = True
                Return
            End If
            ' The login runs here, not in the dialog's button: Mono drops a principal set while a
            ' modal dialog handles a click once the dialog returns.
            Dim Login As New LoginForm
            Do
                If Login.ShowDialog() <> DialogResult.OK Then
                    e.Cancel = True
                    Return
                End If
                If Global.AccWin.Startup.LogIn(Login.cbUserName.Text, Login.txtPassword.Text) Then Exit Do
                DorraTia.DalsaTor.Show("نام كاربر يا رمز عبور صحيح نيست.", "ورود")
            Loop
            Global.AccWin.Startup.LoadData()
        End Sub

        ''' <summary>
        ''' An error a screen does not catch is logged and shown, and the program goes on.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Global.AccWin.AccTools.Common.ReportErrors(e.Exception)
            DorraTia.azExceptionShow.Show(e.Exception, "", e.Exception.Message)
            e.ExitApplication = False
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New Global.AccWin.MainForm
        End Sub
    End Class
End Namespace
