Namespace My
    Partial Friend Class MyApplication
        ' FrmSavenPrint's Save/Print closes and shows FrmCH1 again, so the program ends with its last form.
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CH113.FrmCH1
        End Sub
    End Class
End Namespace
