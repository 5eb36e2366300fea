Imports System.Drawing.Drawing2D

''' <summary>
''' Panel that paints its own background: a rounded outline filled with a solid colour or a vertical
''' gradient, an optional highlight line along the top, then a border; each styling setter below
''' stores its value and calls Invalidate so the next paint uses it.
''' </summary>
<ToolboxBitmap(GetType(System.Windows.Forms.Panel))> Public Class zPanel
    Inherits System.Windows.Forms.Panel

    ''' <summary>
    ''' Only Top draws anything in OnPaintBackground; any other value skips the highlight line.
    ''' </summary>
    Enum EmboseTypes
        None = 0
        Top = 1
    End Enum

    Enum DropShadowPositions
        All = 0
    End Enum

    Dim _Border As Boolean = True
    Dim _BorderColor As Color = Color.Black
    Dim _BorderSize As Integer = 1
    ''' <summary>
    ''' Used as the width and height of each corner arc's bounding square, so the visible corner
    ''' curve has half this radius.
    ''' </summary>
    Dim _RoundRadius As Integer = 8
    Dim _FillColor As Color = Color.White
    Dim _FillOpacity As Integer = 255
    Dim _Gradient As Boolean = True
    Dim _GradientColor As Color = Color.Black
    Dim _GradientStrength As Integer = 50
    Dim _EmboseType As EmboseTypes = EmboseTypes.Top
    Dim _EmboseColor As Color = Color.White
    Dim _EmboseOpacity As Integer = 100

    ' Kept only as plain settings; no designer turns them on.
    Property DropShadow As Boolean = False
    Property DropShadowColor As Color = Color.FromArgb(64, 64, 64)
    Property DropShadowIntensity As Integer = 1
    Property DropShadowPosition As DropShadowPositions = DropShadowPositions.All
    Property Moveable As Boolean = False
    Property DragMainForm As Boolean = False
    Property SplitterH As Integer = 0
    Property SplitterV As Integer = 0

#Region " Border "
    Property Border() As Boolean
        Get
            Return _Border
        End Get
        Set(ByVal value As Boolean)
            ' No setter here clamps or checks its value; bad values only show up when the control
            ' paints.
            _Border = value
            Invalidate()
        End Set
    End Property
    Property BorderColor() As Color
        Get
            Return _BorderColor
        End Get
        Set(ByVal value As Color)
            _BorderColor = value
            Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' A size of 0 or less turns the border off, because painting requires BorderSize &gt; 0; the
    ''' pen is centred on the outline, so about half of a thick border falls outside the control and
    ''' is cut off.
    ''' </summary>
    Property BorderSize() As Integer
        Get
            Return _BorderSize
        End Get
        Set(ByVal value As Integer)
            _BorderSize = value
            Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' 0 or below makes RoundPath return a plain rectangle.
    ''' </summary>
    Property RoundRadius() As Integer
        Get
            Return _RoundRadius
        End Get
        Set(ByVal value As Integer)
            _RoundRadius = value
            Invalidate()
        End Set
    End Property
#End Region

#Region " Fill "
    ''' <summary>
    ''' Set at run time to show a result (update notice, comparer, activation banner), so every
    ''' change repaints.
    ''' </summary>
    Property FillColor() As Color
        Get
            Return _FillColor
        End Get
        Set(ByVal value As Color)
            _FillColor = value
            Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Alpha of the fill, 0 to 255.
    ''' </summary>
    Property FillOpacity() As Integer
        Get
            Return _FillOpacity
        End Get
        Set(ByVal value As Integer)
            ' Painting passes this value to Color.FromArgb, which throws ArgumentException outside
            ' 0 to 255; the same alpha is also used for GradientColor.
            _FillOpacity = value
            Invalidate()
        End Set
    End Property
#End Region

#Region " Gradient "
    Property GradientEnable() As Boolean
        Get
            Return _Gradient
        End Get
        Set(ByVal value As Boolean)
            _Gradient = value
            Invalidate()
        End Set
    End Property
    Property GradientColor() As Color
        Get
            Return _GradientColor
        End Get
        Set(ByVal value As Color)
            _GradientColor = value
            Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Extra pixels below the panel where the gradient ends, as in zButton: the larger, the less
    ''' of GradientColor shows.
    ''' </summary>
    Property GradientStrength() As Integer
        Get
            Return _GradientStrength
        End Get
        Set(ByVal value As Integer)
            _GradientStrength = value
            Invalidate()
        End Set
    End Property
#End Region

#Region " Embose "
    Property EmboseType() As EmboseTypes
        Get
            Return _EmboseType
        End Get
        Set(ByVal value As EmboseTypes)
            _EmboseType = value
            Invalidate()
        End Set
    End Property
    Property EmboseColor() As Color
        Get
            Return _EmboseColor
        End Get
        Set(ByVal value As Color)
            _EmboseColor = value
            Invalidate()
        End Set
    End Property
    Property EmboseOpacity() As Integer
        Get
            Return _EmboseOpacity
        End Get
        Set(ByVal value As Integer)
            ' Alpha of the highlight pen; like FillOpacity, it must stay within 0 to 255 or
            ' painting throws.
            _EmboseOpacity = value
            Invalidate()
        End Set
    End Property
#End Region

    Sub New()
        ' The whole background is redrawn on each paint, so double buffering prevents flicker.
        DoubleBuffered = True
        ' Resizing then repaints the whole control, so the rounded path follows the new size
        ' instead of only the newly exposed strip.
        ResizeRedraw = True
    End Sub

#Region "On Paint"
    ''' <summary>
    ''' Fill (or gradient) first, then the top emboss line, then the border on top.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The base call clears the control with BackColor, which stays visible in the corners
        ' outside the rounded path.
        MyBase.OnPaintBackground(e)
        Dim G As Graphics = e.Graphics
        G.SmoothingMode = SmoothingMode.AntiAlias
        ' Below 2 pixels, Width - 1 or Height - 1 would give an empty or negative shape.
        If Me.Width < 2 Or Me.Height < 2 Then Exit Sub

        ' Width - 1 and Height - 1 keep the right and bottom edges on the last visible pixel row
        ' and column.
        Dim gp As GraphicsPath = RoundPath(0, 0, Me.Width - 1, Me.Height - 1, _RoundRadius)
        Dim fill As Color = Color.FromArgb(_FillOpacity, _FillColor)
        If _Gradient Then
            ' The brush rectangle runs past the bottom, so the panel shows only the upper part of
            ' the blend: for Height 100 and strength 50, the last row is about two thirds of the
            ' way to GradientColor.
            Dim rec As New RectangleF(0, 0, Me.Width, Me.Height + _GradientStrength)
            Dim b As New LinearGradientBrush(rec, fill, Color.FromArgb(_FillOpacity, _GradientColor), LinearGradientMode.Vertical)
            G.FillPath(b, gp)
            b.Dispose()
        Else
            Dim b As New SolidBrush(fill)
            G.FillPath(b, gp)
            b.Dispose()
        End If

        If _EmboseType = EmboseTypes.Top Then
            Dim p As New Pen(Color.FromArgb(_EmboseOpacity, _EmboseColor), 1)
            ' The line sits at y = 1, inset by half the radius plus one; with radius 8 and Width
            ' 100 it runs from x 5 to x 94, and because CInt rounds halves to even, a radius of 5
            ' gives an inset of 2 + 1.
            G.DrawLine(p, CInt(_RoundRadius / 2) + 1, 1, Me.Width - CInt(_RoundRadius / 2) - 2, 1)
            p.Dispose()
        End If

        If _Border And _BorderSize > 0 Then
            Dim p As New Pen(_BorderColor, _BorderSize)
            G.DrawPath(p, gp)
            p.Dispose()
        End If
        ' The path is shared by the fill and the border, so it is disposed only after both are
        ' drawn.
        gp.Dispose()
    End Sub
#End Region

#Region "RECT"
    ''' <summary>
    ''' Same shape as zButton.RoundRECT; a radius of 0 gives square corners.
    ''' </summary>
    Function RoundPath(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal radius As Integer) As GraphicsPath
        Dim gp As New GraphicsPath
        If radius <= 0 Then
            gp.AddRectangle(New Rectangle(x, y, width, height))
            Return gp
        End If
        ' Runs clockwise from the top edge; each straight line stops a full radius from the corner
        ' while its arc starts half a radius away, and the path joins each such gap with a short
        ' straight segment.
        gp.AddLine(x + radius, y, x + width - radius, y)
        gp.AddArc(x + width - radius, y, radius, radius, 270, 90)
        gp.AddLine(x + width, y + radius, x + width, y + height - radius)
        gp.AddArc(x + width - radius, y + height - radius, radius, radius, 0, 90)
        gp.AddLine(x + width - radius, y + height, x + radius, y + height)
        gp.AddArc(x, y + height - radius, radius, radius, 90, 90)
        gp.AddLine(x, y + height - radius, x, y + radius)
        gp.AddArc(x, y, radius, radius, 180, 90)
        ' Joins the end of the top-left arc back to the start of the top line.
        gp.CloseFigure()
        Return gp
    End Function
#End Region

End Class
