' Turns a picture box into a drag-to-select, zoom-in viewer. A left-button press records the start
' point, mouse moves grow a normalized rectangle while no end point is set, and a left-button
' release freezes it. OnPaint outlines the selection in a dashed pen. A right-click opens a menu
' that can zoom in, clear the selection or restore the original. Zooming renders the control to a
' bitmap, crops the selection and stretches it to the control size, replacing the displayed image
' while the original stays in xOriginalImage.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.Windows.Forms.Design
Imports System.Runtime.InteropServices

Public Class PictureBox_Zoom


#Region " --- Local ---"

    ''' <summary>
    ''' xOriginalImage holds whatever was assigned through Image; xSelectedImage holds the current
    ''' zoomed bitmap, which this control creates and disposes when replacing it.
    ''' </summary>
    Private xOriginalImage, xSelectedImage As Image
    ''' <summary>
    ''' These captions are read once, when the constructor builds the menu, so changing them later
    ''' does not relabel existing items.
    ''' </summary>
    Public Text_ZoomIn As String = "Zoom in"
    Public Text_Back_To_Original_Image As String = "Back to original image"
    Public Text_Clear_Selection As String = "Clear selection"
    Private xSelect_Rect As Rectangle

    ' # Pen.
    Private xSelect_Pen As New Pen(Color.Red, 2.0F)

    ' # Points.
    Private Point_1, Point_2 As Point

    ' # Context menu.
    Friend xContext_Menu As New ContextMenuStrip

#End Region


#Region " --- Properties ---"


    ' # Selected rectangle.
    Private Property _Selected_Rectangle() As Rectangle
        Get
            Return xSelect_Rect

        End Get
        Set(ByVal value As Rectangle)
            ' # Draw selection rectangle.
            If value.IsEmpty AndAlso (Not xSelect_Rect.IsEmpty) Then
                ' Clearing repaints only the old outline, widened by the pen width on each side:
                ' rectangle (10,10,50,30) with a 2-pixel pen invalidates (8,8,54,34).
                Dim Old_Rectangle As New Rectangle(xSelect_Rect.X - _
                        Selection_Pen.Width, xSelect_Rect.Y - Selection_Pen.Width, _
                        xSelect_Rect.Width + 2 * Selection_Pen.Width, _
                        xSelect_Rect.Height + 2 * Selection_Pen.Width)
                ' The field is emptied before invalidating so the repaint draws no outline.
                xSelect_Rect = value
                Me.Invalidate(Old_Rectangle)
            Else
                xSelect_Rect = value
                Me.Invalidate()
            End If
        End Set
    End Property

    ' # Get or set selected pen.
    Public Property Selection_Pen() As Pen
        Get
            Return xSelect_Pen
        End Get
        Set(ByVal value As Pen)
            ' Nothing is ignored, so OnPaint always has a pen.
            If value IsNot Nothing Then
                xSelect_Pen = value
            End If
        End Set
    End Property

    ' # Get or set displayed image.
    Public Overloads Property Image() As Image
        Get
            Return MyBase.Image
        End Get
        Set(ByVal value As Image)
            ' Any new image drops the zoom state, so Original_Image_Displayed becomes True and the
            ' selection is cleared.
            xSelectedImage = Nothing
            xOriginalImage = value
            _Selected_Rectangle = Nothing
            MyBase.Image = value
        End Set
    End Property

    ' # Original image displayed?
    Public ReadOnly Property Original_Image_Displayed() As Boolean
        Get
            Return (xSelectedImage Is Nothing)
        End Get
    End Property

    ' # Get original image.
    Public ReadOnly Property Original_Image() As Image
        Get
            Return xOriginalImage
        End Get
    End Property

#End Region


#Region " --- Subs/Functions, and Events ---"

    ' # Constructor.
    Public Sub New()
        MyBase.New()

        ' # Set interface.
        xSelect_Pen.DashStyle = Drawing2D.DashStyle.Dash
        AddHandler Me.MouseUp, AddressOf PictureBox_Ext_MouseUp
        AddHandler Me.MouseDown, AddressOf PictureBox_Ext_MouseDown
        xContext_Menu.Items.Add(Text_ZoomIn, Nothing, AddressOf MenuItem_ZoomIn)
        xContext_Menu.Items.Add(Text_Clear_Selection, Nothing, AddressOf MenuItem_ClearSelection)
        xContext_Menu.Items.Add(Text_Back_To_Original_Image, Nothing, AddressOf MenuItem_DisplayOriginal_Image)
    End Sub

    ' # Mouse down event: the left button starts a new selection.
    Private Sub PictureBox_Ext_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Other buttons leave the selection alone, so a right-click menu can still act on it.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' A non-empty Point_1 with an empty Point_2 marks an active drag; a press at exactly (0,0)
        ' gives an empty Point_1, so no drag starts.
        Point_1 = e.Location
        Point_2 = Nothing
        _Selected_Rectangle = Nothing
    End Sub

    ' # Mouse up event: the left button ends the selection, the right one opens the menu.
    Private Sub PictureBox_Ext_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            ' A non-empty Point_2 stops MouseMove from changing the rectangle.
            Point_2 = e.Location
        ElseIf e.Button = MouseButtons.Right Then
            xContext_Menu.Show(Me, e.Location)
        End If
    End Sub


    ' # Mouse move event.
    Private Sub PictureBox_Ext_MouseMove(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles Me.MouseMove
        If (MyBase.Image Is Nothing) Then Exit Sub

        If (Not Point_1.IsEmpty) AndAlso (Point_2.IsEmpty) Then

            ' # Select rectangle.
            If (New Rectangle(0, 0, Width, Height)).Contains(PointToClient(Cursor.Position)) Then
                ' Min/Max normalize the corners so dragging in any direction works: start (80,60)
                ' with the mouse at (20,30) gives rectangle (20,30,60,30).
                Dim p1 As New Point(Math.Min(Point_1.X, e.X), _
                        Math.Min(Point_1.Y, e.Y))
                Dim p2 As New Point(Math.Max(Point_1.X, e.X), _
                        Math.Max(Point_1.Y, e.Y))
                _Selected_Rectangle = New Rectangle(p1.X, p1.Y, p2.X - p1.X, p2.Y - p1.Y)

            Else
                ' # Select rectangle over the picturebox region. 
                Dim Cursor_Point As Point = PointToClient(Cursor.Position)
                ' The cursor is clamped to 0..Width and 0..Height: (-15,300) on a 200-high control
                ' becomes (0,200).
                Cursor_Point = New Point(Math.Max(Cursor_Point.X, 0), Math.Max(Cursor_Point.Y, 0))
                Cursor_Point = New Point(Math.Min(Cursor_Point.X, Width), Math.Min(Cursor_Point.Y, Height))

                Dim p1 As New Point(Math.Min(Point_1.X, Cursor_Point.X), _
                        Math.Min(Point_1.Y, Cursor_Point.Y))
                Dim p2 As New Point(Math.Max(Point_1.X, Cursor_Point.X), _
                        Math.Max(Point_1.Y, Cursor_Point.Y))
                ' Only in this outside-the-control branch are width and height shortened by 5.
                _Selected_Rectangle = New Rectangle(p1.X, p1.Y, p2.X - p1.X - 5, p2.Y - p1.Y - 5)
            End If
        End If
    End Sub

    ' # On paint.
    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)
        ' The base draws the image first, so the outline paints on top of it.
        MyBase.OnPaint(pe)
        ' # Draw selection.
        If (Not _Selected_Rectangle.IsEmpty) Then
            pe.Graphics.DrawRectangle(Selection_Pen, _Selected_Rectangle)
        End If
    End Sub

    ' # (Context menu) Zoom image in.
    Private Sub MenuItem_ZoomIn(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Rect As Rectangle = _Selected_Rectangle
        ' Only a selection with positive width and height is zoomed.
        If Rect.Width <= 0 OrElse Rect.Height <= 0 Then Exit Sub

        Dim Old_Image As Image = xSelectedImage
        MyBase.Image = _Get_Selected_Image()
        xSelectedImage = MyBase.Image
        ' The previous zoomed bitmap is disposed only after the new one is shown; the original is
        ' never in xSelectedImage, so it is not disposed here.
        If Old_Image IsNot Nothing Then Old_Image.Dispose()

        Point_1 = Nothing
        Point_2 = Nothing
        _Selected_Rectangle = Nothing
    End Sub

    ' # (Context menu) Clear selection.
    Private Sub MenuItem_ClearSelection(ByVal sender As Object, ByVal e As System.EventArgs)
        Point_1 = Nothing
        Point_2 = Nothing
        _Selected_Rectangle = Nothing

    End Sub

    ' # (Context menu) Display original image.
    Private Sub MenuItem_DisplayOriginal_Image(ByVal sender As Object, ByVal e As System.EventArgs)
        Point_1 = Nothing
        Point_2 = Nothing
        _Selected_Rectangle = Nothing
        ' This goes through the Image property, which also resets xSelectedImage to Nothing.
        Image = xOriginalImage
    End Sub

    ' # Get selected image.
    Friend Function _Get_Selected_Image() As Image
        If (MyBase.Image Is Nothing) Then Return Nothing

        If (_Selected_Rectangle.IsEmpty) Then Return Nothing
        Dim MyG1 As Drawing.Graphics
        Dim MyG2 As Drawing.Graphics
        Dim IMG As Drawing.Bitmap
        Dim IMG2 As Drawing.Bitmap

        ' The control is captured as painted at its own size, so the selection's client
        ' coordinates map directly onto this bitmap, whatever the sizing mode.
        IMG2 = New Bitmap(Width, Height, PixelFormat.Format32bppArgb)
        MyG2 = System.Drawing.Graphics.FromImage(IMG2)
        ' Calling the base OnPaint keeps the selection outline out of the capture.
        MyBase.OnPaint(New PaintEventArgs(MyG2, Bounds))
        MyG2.Dispose()

        IMG = New Bitmap(IMG2.Width, IMG2.Height)
        MyG1 = System.Drawing.Graphics.FromImage(IMG)
        Using Part As Image = IMG2.Clone(_Selected_Rectangle, PixelFormat.Format32bppArgb)
            ' The crop is stretched to the full control size without keeping its aspect: a 100x50
            ' selection on a 400x300 control is scaled 4x across and 6x down.
            MyG1.DrawImage(Part, 0, 0, Me.Bounds.Width, Me.Bounds.Height)
        End Using
        MyG1.Dispose()
        IMG2.Dispose()
        ' The caller owns the returned bitmap; MenuItem_ZoomIn keeps it in xSelectedImage.
        Return IMG
    End Function

#End Region

End Class
