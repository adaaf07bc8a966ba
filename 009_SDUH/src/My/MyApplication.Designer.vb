Option Strict On
Option Explicit On


Namespace My
    
    Partial Friend Class MyApplication
        
        ' FrmUH2 is the input form; "Start a New Problem" closes and re-opens it, so the program ends when every form
        ' has closed (the exits end it with End).
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SDUH.FrmUH2
            ' Its Load shows FrmRENSAVIA behind it; Mono stacks that over FrmUH2, so FrmUH2 is raised once shown.
            AddHandler Me.MainForm.Shown, Sub() Global.SDUH.FrmUH2.BringToFront()
        End Sub
    End Class
End Namespace
