Partial Class PictureBox_Zoom
    Inherits System.Windows.Forms.PictureBox

End Class
