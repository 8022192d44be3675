Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication

        ' Form1 is the main window; the program ends when it closes.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WindowsApplication1.Form1
        End Sub
    End Class
End Namespace
