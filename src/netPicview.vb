''' <summary>
''' Draws an image on a panel at CurZoom. The mouse wheel zooms within MinZoom..MaxZoom and a drag
''' with the left button moves the image.
''' </summary>
Public Class netPicview

    Private WithEvents Panel As Panel
    Private xImage As Image
    Private xCurZoom As Double = 1
    Private Offset As Point
    Private DragStart As Point

    Public Property MinZoom() As Double
    Public Property MaxZoom() As Double

    ' The second argument is the image shown first; Nothing shows none until Image is set.
    Public Sub New(ByVal Panel As Panel, ByVal Image As Image)
        Me.Panel = Panel
        xImage = Image
    End Sub

    ' A new image starts at the panel's top left corner.
    Public Property Image() As Image
        Get
            Return xImage
        End Get
        Set(ByVal value As Image)
            xImage = value
            Offset = Point.Empty
            Panel.Invalidate()
        End Set
    End Property

    Public Property CurZoom() As Double
        Get
            Return xCurZoom
        End Get
        Set(ByVal value As Double)
            xCurZoom = value
            Panel.Invalidate()
        End Set
    End Property

    Private Sub Panel_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Panel.Paint
        If xImage Is Nothing Then Exit Sub
        e.Graphics.DrawImage(xImage, Offset.X, Offset.Y, CSng(xImage.Width * xCurZoom), CSng(xImage.Height * xCurZoom))
    End Sub

    ' The wheel goes to the focused control, so the panel takes the focus when the mouse enters it.
    Private Sub Panel_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Panel.MouseEnter
        Panel.Focus()
    End Sub

    ' Each notch of the wheel zooms by a quarter, in or out.
    Private Sub Panel_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel.MouseWheel
        Dim Zoom As Double = If(e.Delta > 0, xCurZoom * 1.25, xCurZoom / 1.25)
        CurZoom = Math.Min(Math.Max(Zoom, MinZoom), MaxZoom)
    End Sub

    Private Sub Panel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel.MouseDown
        If e.Button = MouseButtons.Left Then DragStart = e.Location
    End Sub

    Private Sub Panel_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub
        Offset.Offset(e.X - DragStart.X, e.Y - DragStart.Y)
        DragStart = e.Location
        Panel.Invalidate()
    End Sub
End Class
