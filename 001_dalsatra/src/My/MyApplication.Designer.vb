Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ' The authorization form runs the program; the User Banner form opens over it once it has read Kban: owned by it,
        ' and after its Shown has ended, so that the banner stays in front and the window manager gives it the keyboard.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.dalsatra.RensaviaForm
            AddHandler Me.MainForm.Shown, Sub() Me.MainForm.BeginInvoke(Sub() Global.dalsatra.FrmUser.Show(Me.MainForm))
        End Sub
    End Class
End Namespace
