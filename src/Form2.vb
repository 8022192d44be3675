''' <summary>
''' On load, calls FrmImage1.Executa; on every resize, stretches FrmImage1 to the form's full outer
''' width and height.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FrmImage1.Executa()
    End Sub

    Private Sub Form2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        FrmImage1.Width = Me.Width
        FrmImage1.Height = Me.Height
    End Sub
End Class
