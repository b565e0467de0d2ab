Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication

        ' Form1's default instance is the main window: TDPForm reads its fields through it.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WindowsApplication1.Form1
        End Sub
    End Class
End Namespace
