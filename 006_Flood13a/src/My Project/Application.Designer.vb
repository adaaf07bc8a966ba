Option Strict On
Option Explicit On

Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Flood13a.FrmFlood
        End Sub
    End Class
End Namespace
