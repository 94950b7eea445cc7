''' <summary>
''' Panel with rounded corners: Edge is the diameter of the corner arcs, so an Edge equal to the
''' panel's side gives a circle. The border is drawn in BorderColor.
''' </summary>
Public Class ShapedPanel
    Inherits Panel

    Private _edge As Integer = 20
    Private _borderColor As Color = Color.Black

    ''' <summary>
    ''' ResizeRedraw repaints the whole panel after a resize, so the border is redrawn at the new
    ''' size.
    ''' </summary>
    Public Sub New()
        Me.DoubleBuffered = True
        Me.ResizeRedraw = True
    End Sub

    Public Property Edge As Integer
        Get
            Return _edge
        End Get
        Set(value As Integer)
            _edge = value
            ' The clipping Region is rebuilt before the repaint, so the cut shape and the drawn
            ' border use the same Edge.
            UstawKsztalt()
            Invalidate()
        End Set
    End Property

    Public Property BorderColor As Color
        Get
            Return _borderColor
        End Get
        Set(value As Color)
            _borderColor = value
            Invalidate()
        End Set
    End Property

    Private Function Obrys(ByVal szer As Integer, ByVal wys As Integer) As Drawing2D.GraphicsPath
        Dim sciezka As New Drawing2D.GraphicsPath()
        ' Clamped to at least 1 and at most the shorter side: Edge 20 on a 100x10 panel gives
        ' 10-pixel arcs, so the short ends become half circles.
        Dim e As Integer = Math.Max(1, Math.Min(_edge, Math.Min(szer, wys)))
        sciezka.AddArc(0, 0, e, e, 180, 90)
        sciezka.AddArc(szer - e, 0, e, e, 270, 90)
        sciezka.AddArc(szer - e, wys - e, e, e, 0, 90)
        sciezka.AddArc(0, wys - e, e, e, 90, 90)
        sciezka.CloseFigure()
        Return sciezka
    End Function

    Private Sub UstawKsztalt()
        If Width > 0 AndAlso Height > 0 Then
            ' The Region cuts drawing and mouse clicks to the rounded outline.
            Me.Region = New Region(Obrys(Width, Height))
        End If
    End Sub

    Protected Overrides Sub OnSizeChanged(e As EventArgs)
        MyBase.OnSizeChanged(e)
        UstawKsztalt()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Using pioro As New Pen(_borderColor, 2)
            ' One pixel smaller than the Region's outline, so the right and bottom edges of the
            ' border are not cut off.
            e.Graphics.DrawPath(pioro, Obrys(Width - 1, Height - 1))
        End Using
    End Sub
End Class
