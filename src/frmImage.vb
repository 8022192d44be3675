Imports System.Drawing
Imports System.Drawing.Drawing2D

''' <summary>
''' Loads the file named by ImagemEscolhida into a netPicview on ImagePanel and sets a starting zoom
''' from its pixel count. Load must run before Executa, because it creates Viewer. Errors are caught
''' and ignored.
''' </summary>
Public Class frmImage

    Private MyImage As Bitmap
    Private Viewer As netPicview


    Public Property ImagemEscolhida() As String


    Sub Executa()
        Try
            Dim Old_Image As Bitmap = Me.MyImage
            Me.MyImage = Bitmap.FromFile(ImagemEscolhida)

            Me.Viewer.Image = MyImage
            ' The old bitmap is released only after the viewer holds the new one, so it never
            ' shows a disposed image.
            If Old_Image IsNot Nothing Then Old_Image.Dispose()

            ' 4000 x 3000 gives 12 megapixels, so the zoom becomes 0.6.
            Dim Megapixels As Single = Me.MyImage.Width * Me.MyImage.Height / 1000000
            ' At or under 0.75 megapixels CurZoom is left unchanged.
            If Megapixels > 0.75 Then
                Me.Viewer.CurZoom = Megapixels / 20
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub ImageControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Viewer = New netPicview(Me.ImagePanel, Nothing)
        ' The zoom set in Executa is meant to stay inside this 0.01 to 40 range.
        Me.Viewer.MinZoom = 0.01
        Me.Viewer.MaxZoom = 40
    End Sub
End Class
