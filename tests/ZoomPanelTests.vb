''' <summary>
''' The Extra Zoom Panel beside the main window, and the viewer in it.
''' </summary>
Public Class ZoomPanelTests

    <Fact>
    Public Sub TickingShowsThePhotoBesideTheMainWindowAndUntickingClosesIt()
        WritePhoto("E1", 40, 30)
        WritePhoto("E2", 20, 10)
        Using Main As Form1 = StartWith("E1;1;-;220/560", "E2;2;-;47")
            Main.Location = New Point(100, 100)
            ' Ticking shows the default Form2 instance, which is the one My.Forms returns on the
            ' next line.
            Main.CheckBox1.Checked = True
            Dim Zoom As Form2 = Global.WindowsApplication1.My.MyProject.Forms.Form2
            Assert.True(Zoom.Visible)
            ' With the main window at (100, 100), the zoom window sits at (500, 92), an offset of
            ' (400, -8).
            Assert.Equal(New Point(500, 92), Zoom.Location)
            ' The viewer shows the photo of the selected model, E1, at 40 x 30.
            Assert.Equal(New Size(40, 30), Viewer(Zoom.FrmImage1).Image.Size)

            Main.Location = New Point(150, 120)
            ' Moving the main window to (150, 120) keeps the same (400, -8) offset, so the zoom
            ' window follows it.
            Assert.Equal(New Point(550, 112), Zoom.Location)
            Main.Combo_Modelos.SelectedIndex = 1
            ' Choosing E2 replaces the viewer's image with its 20 x 10 photo.
            Assert.Equal(New Size(20, 10), Viewer(Zoom.FrmImage1).Image.Size)
            Zoom.Size = New Size(300, 200)
            ' FrmImage1 is resized along with Form2.
            Assert.Equal(Zoom.Size, Zoom.FrmImage1.Size)

            Main.CheckBox1.Checked = False
            Assert.True(Zoom.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub WheelZoomsWithinLimitsAndDragMovesThePhoto()
        Using Zoom As New Form2
            ' 1000 x 1000 is 1 megapixel: the viewer starts at 1 / 20.
            Zoom.FrmImage1.ImagemEscolhida = WritePhoto("Large", 1000, 1000)
            Zoom.Show()
            Dim View As netPicview = Viewer(Zoom.FrmImage1)
            Dim Panel As Panel = Zoom.FrmImage1.ImagePanel
            ' 1000 x 1000 pixels is above 0.75 megapixels, so the viewer starts at 0.05.
            Assert.Equal(0.05, View.CurZoom, 4)

            ' A Delta of 120 is one notch, which takes the zoom to 0.05 × 1.25 = 0.0625.
            Mouse(Panel, "OnMouseWheel", MouseButtons.None, 5, 5, 120)
            Assert.True(View.CurZoom > 0.05)
            For i As Integer = 1 To 50
                Mouse(Panel, "OnMouseWheel", MouseButtons.None, 5, 5, 120)
            Next
            ' Fifty more notches would far exceed 40, so the clamp holds the zoom at MaxZoom, 40.
            Assert.Equal(40, View.CurZoom, 4)
            For i As Integer = 1 To 80
                Mouse(Panel, "OnMouseWheel", MouseButtons.None, 5, 5, -120)
            Next
            ' Eighty notches down would fall far below 0.01, so the zoom stops at MinZoom.
            Assert.Equal(0.01, View.CurZoom, 4)

            ' A photo of 0.75 megapixels or less keeps the zoom.
            Zoom.FrmImage1.ImagemEscolhida = WritePhoto("Small", 40, 30)
            ' Executa loads the 40 x 30 photo, which is 1200 pixels.
            Zoom.FrmImage1.Executa()
            Assert.Equal(0.01, View.CurZoom, 4)

            ' Dragging 100 pixels right and down uncovers the top left corner.
            View.CurZoom = 10
            Using Shot As New Bitmap(Panel.Width, Panel.Height)
                Panel.DrawToBitmap(Shot, New Rectangle(Point.Empty, Panel.Size))
                ' At zoom 10, the photo is drawn at 400 x 300 from the top left corner, so (50,
                ' 50) is red. The check uses R > 200 to allow for JPEG color drift.
                Assert.True(Shot.GetPixel(50, 50).R > 200)
                Mouse(Panel, "OnMouseDown", MouseButtons.Left, 5, 5)
                ' The move is (100, 100) from the press point, so Offset becomes (100, 100). The
                ' image then covers 100..500 by 100..400.
                Mouse(Panel, "OnMouseMove", MouseButtons.Left, 105, 105)
                Panel.DrawToBitmap(Shot, New Rectangle(Point.Empty, Panel.Size))
                Assert.Equal(Panel.BackColor.ToArgb(), Shot.GetPixel(50, 50).ToArgb())
                ' (150, 150) is still inside the moved image, while (50, 50) now shows the panel's
                ' background.
                Assert.True(Shot.GetPixel(150, 150).R > 200)
            End Using
        End Using
    End Sub
End Class
