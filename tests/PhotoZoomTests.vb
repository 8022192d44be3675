''' <summary>
''' Selecting part of the phone photo, zooming into it, and the way back.
''' </summary>
Public Class PhotoZoomTests

    ' Drags from (10, 10) to (60, 50) over the photo with the left button.
    Private Sub SelectRectangle(ByVal Box As PictureBox_Zoom)
        Mouse(Box, "OnMouseDown", MouseButtons.Left, 10, 10)
        Cursor.Position = Box.PointToScreen(New Point(60, 50))
        Mouse(Box, "OnMouseMove", MouseButtons.Left, 60, 50)
        Mouse(Box, "OnMouseUp", MouseButtons.Left, 60, 50)
    End Sub

    <Fact>
    Public Sub ZoomInShowsTheSelectionAndBackShowsTheOriginal()
        WritePhoto("Z1", 40, 30)
        Using Main As Form1 = StartWith("Z1;1;-;220/560")
            Dim Box As PictureBox_Zoom = Main.PhoneImage
            Dim Menu As ContextMenuStrip = Box.xContext_Menu
            SelectRectangle(Box)
            Mouse(Box, "OnMouseUp", MouseButtons.Right, 60, 50)
            Assert.True(Menu.Visible)
            Assert.Equal({"Zoom in", "Clear selection", "Back to original image"}, Menu.Items.Cast(Of ToolStripItem).Select(Function(Item) Item.Text))

            Menu.Items(0).PerformClick()
            Assert.False(Box.Original_Image_Displayed)
            Assert.Equal(Box.Size, Box.Image.Size)

            Menu.Items(2).PerformClick()
            Assert.True(Box.Original_Image_Displayed)
            Assert.Same(Box.Original_Image, Box.Image)
        End Using
    End Sub

    <Fact>
    Public Sub ZoomInWithoutASelectionChangesNothing()
        Using Main As Form1 = StartWith("Z1;1;-;220/560")
            Dim Box As PictureBox_Zoom = Main.PhoneImage
            Box.xContext_Menu.Items(0).PerformClick()
            Assert.True(Box.Original_Image_Displayed)

            ' A cleared selection is no selection.
            SelectRectangle(Box)
            Box.xContext_Menu.Items(1).PerformClick()
            Box.xContext_Menu.Items(0).PerformClick()
            Assert.True(Box.Original_Image_Displayed)

            ' A drag of under five pixels that ends outside the photo selects nothing to zoom.
            Mouse(Box, "OnMouseDown", MouseButtons.Left, 10, 10)
            Cursor.Position = Box.PointToScreen(New Point(12, -20))
            Mouse(Box, "OnMouseMove", MouseButtons.Left, 12, -20)
            Mouse(Box, "OnMouseUp", MouseButtons.Left, 12, -20)
            Box.xContext_Menu.Items(0).PerformClick()
            Assert.True(Box.Original_Image_Displayed)
        End Using
    End Sub
End Class
