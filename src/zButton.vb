' Draws a Label-based control as a rounded, optionally gradient-filled button with animated glow
' rings and glowing text, painting everything in OnPaintBackground. The text it draws is GlowText;
' the Text property is not used for painting. Mouse enter and leave start one of two System.Timers
' timers that step the shared counter GlowInt between 0 and 5, repainting on every tick. The paint
' code reads GlowInt to decide how many glow rings and text-glow strokes to draw. Mouse down flips
' Toggled and sets the pressed flag, and mouse up clears it. Most property setters store the value
' and repaint only in design mode, so at run time a change shows at the next repaint.
Imports System.Drawing.Drawing2D
Imports System.Timers

<ToolboxBitmap(GetType(System.Windows.Forms.Button))> Public Class zButton
    Inherits System.Windows.Forms.Label

    Enum GlowTypes
        GlowOnMouseEnter = 1
        AlwaysGlow = 2
        None = 0
    End Enum

    Enum ToggleState
        ToggleOnMouseClick = 0
        None = 1
    End Enum
    Dim _fillrounded As Boolean = True
    Dim _RoundRadius As Integer = 3
    Dim _ThemeColor As Color = Color.Black
    Dim _ThemeOpacity As Integer = 255
    Dim _Gradient As Boolean = False
    Dim _GradientStrength As Integer = 1
    Dim _GradientColor As Color = Color.Black
    Dim _BorderColor As Color = Color.Black
    Dim _GradientDirection As LinearGradientMode = LinearGradientMode.Vertical
    Dim _BorderGlowType As GlowTypes = GlowTypes.GlowOnMouseEnter
    Dim _TextGlowType As GlowTypes = GlowTypes.GlowOnMouseEnter
    Dim _GlowSpeed As Integer = 50
    Dim _TextGlowColor As Color = Color.Black
    Dim _TextGlowIntensity As Integer = 3
    Dim _TextGlowEnable As Boolean = True
    ''' <summary>
    ''' Added to every glow ring's alpha. Nothing here changes it from 1, so the five rings get
    ''' alphas 41, 21, 11, 6 and 2.
    ''' </summary>
    Dim intensity As Integer = 1
    Dim _GlowColor As Color = Color.Black
    Dim _ToggleState As ToggleState = ToggleState.ToggleOnMouseClick
    ''' <summary>
    ''' Backing field for Toggled. Mouse down flips it when Toggle_State is ToggleOnMouseClick, and
    ''' the paint code draws the toggle dot from it.
    ''' </summary>
    Public _Toggled As Boolean = False
    Dim _bordersize As Integer = 1
    Dim _Autosize As Boolean
    Dim _Text As String
    ''' <summary>
    ''' Rebuilt from _ThemeColor and _ThemeOpacity whenever ThemeColor or ThemeOpacity is read or
    ''' set. RoundRECT also uses this pen's colour as its solid fill colour.
    ''' </summary>
    Dim _MainPen As New Pen(New SolidBrush(_ThemeColor), 1)
    ''' <summary>
    ''' Rebuilt from _BorderColor by the BorderColor getter and setter. It is drawn last so the
    ''' outline lies on top of the fill and the text.
    ''' </summary>
    Dim _BorderPen As New Pen(New SolidBrush(_BorderColor), 1)
    ''' <summary>
    ''' Cached brush for the text fill. ForeColorChanged replaces it, so painting never reads
    ''' ForeColor directly.
    ''' </summary>
    Dim _ForeGroundbrush As New SolidBrush(Me.ForeColor)

    ''' <summary>
    ''' Counts GlowInt up on each tick while the mouse is over the button. UnGlowTimer counts it
    ''' back down after the mouse leaves.
    ''' </summary>
    Private WithEvents GlowTimer As New System.Timers.Timer
    Friend WithEvents Button1 As Button
    Private WithEvents UnGlowTimer As New System.Timers.Timer
    ''' <summary>
    ''' True between MouseDown and MouseUp. The paint code uses it to pick the pressed fill.
    ''' </summary>
    Dim mDownOp As Boolean = False
    ''' <summary>
    ''' Animation step from 0 (no glow) to 5 (all rings). It sets how many rings Glow draws and how
    ''' many text-glow strokes GlowOnMouseEnter uses.
    ''' </summary>
    Dim GlowInt As Integer = 0

#Region " Glowing border animation speed"
    ''' <summary>
    ''' Timer interval in milliseconds for both glow timers. At the default of 50, a full glow takes
    ''' five ticks, about 250 ms. The getter also reapplies the value to both timers.
    ''' </summary>
    Property GlowAnimationSpeed() As Integer
        Get
            Me.GlowTimer.Interval = _GlowSpeed
            Me.UnGlowTimer.Interval = _GlowSpeed
            Return _GlowSpeed
        End Get
        Set(ByVal value As Integer)
            _GlowSpeed = value
            Me.GlowTimer.Interval = _GlowSpeed
            Me.UnGlowTimer.Interval = _GlowSpeed
            If Me.DesignMode Then Invalidate()
        End Set
    End Property
#End Region

#Region " Theme color's opacity "
    ''' <summary>
    ''' Alpha from 0 to 255, applied to both the theme colour and the gradient colour. A value
    ''' outside that range makes Color.FromArgb throw when the pen is rebuilt.
    ''' </summary>
    Property ThemeOpacity As Integer
        Get
            _MainPen = New Pen(New SolidBrush(Color.FromArgb(_ThemeOpacity, _ThemeColor)), 1)
            Return _ThemeOpacity

        End Get
        Set(ByVal value As Integer)
            _ThemeOpacity = value
            _MainPen = New Pen(New SolidBrush(Color.FromArgb(_ThemeOpacity, _ThemeColor)), 1)
            If Me.DesignMode Then
                Invalidate()
            End If
        End Set
    End Property
#End Region

#Region " Rounding level"
    ''' <summary>
    ''' Used as both the width and the height of each corner arc's bounding box in RoundRECT, so it
    ''' sets the corner curve's size in pixels.
    ''' </summary>
    Property RoundRadius() As Integer
        Get
            Return _RoundRadius
        End Get
        Set(ByVal value As Integer)
            _RoundRadius = value
            If Me.DesignMode Then Invalidate()
        End Set
    End Property
#End Region

#Region " Toggles glow types "
    ''' <summary>
    ''' None draws no rings. AlwaysGlow draws all five rings. GlowOnMouseEnter draws GlowInt rings,
    ''' and only this setting makes MouseEnter start the glow timer.
    ''' </summary>
    Property BorderGlowType() As GlowTypes
        Get
            Return _BorderGlowType
        End Get
        Set(ByVal value As GlowTypes)
            _BorderGlowType = value
            If Me.DesignMode Then Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' None draws plain text. AlwaysGlow uses TextGlowItensity strokes. GlowOnMouseEnter uses
    ''' GlowInt strokes, so it only animates when BorderGlowType is also GlowOnMouseEnter, because
    ''' that is what starts GlowTimer.
    ''' </summary>
    Property TextGlowType() As GlowTypes
        Get
            Return _TextGlowType
        End Get
        Set(ByVal value As GlowTypes)
            _TextGlowType = value
            If Me.DesignMode Then Invalidate()
        End Set
    End Property
#End Region

#Region " Text color "
    ''' <summary>
    ''' Shadows Label.Text. Painting draws GlowText instead. The getter only requests a repaint, and
    ''' the setter stores nothing.
    ''' </summary>
    Overridable Shadows Property Text() As String
        Get
            Invalidate()
        End Get
        Set(ByVal value As String)

            If Me.DesignMode Then Invalidate()
        End Set
    End Property

#End Region

#Region " Text "
    ''' <summary>
    ''' The string actually painted by OnPaintBackground and DrawGlowText.
    ''' </summary>
    Property GlowText() As String
        Get
            Return _Text
        End Get
        Set(ByVal value As String)
            _Text = value
            If Me.DesignMode Then Invalidate()
        End Set
    End Property
#End Region

#Region "Toggle state"
    ''' <summary>
    ''' With ToggleOnMouseClick, each mouse down flips Toggled. With None, Toggled changes only when
    ''' it is set in code.
    ''' </summary>
    Property Toggle_State() As ToggleState
        Get
            Return _ToggleState
        End Get
        Set(ByVal value As ToggleState)
            _ToggleState = value
            If Me.DesignMode Then Invalidate()
        End Set
    End Property
#End Region

#Region "Toggle on"
    ''' <summary>
    ''' When true, the paint code draws a small white dot near the top-right corner. With text glow
    ''' type GlowOnMouseEnter, it also adds a fixed three-stroke text glow.
    ''' </summary>
    Property Toggled() As Boolean
        Get
            Return _Toggled
        End Get
        Set(ByVal value As Boolean)
            _Toggled = value
            If Me.DesignMode Then Invalidate()
        End Set
    End Property
#End Region

#Region "Gradient"
    ''' <summary>
    ''' When true, the normal (not pressed) fill gets a linear gradient from the theme colour to
    ''' GradientColor, laid over the solid fill.
    ''' </summary>
    Property GradientEnable() As Boolean
        Get
            Return _Gradient
        End Get
        Set(ByVal value As Boolean)
            _Gradient = value
            If Me.DesignMode Then Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Extra pixels added to the height of the gradient rectangle. For example, with height 48 and
    ''' strength 50 the gradient spans 98 px, so a vertical blend shows only about the first half
    ''' toward GradientColor. A Horizontal blend runs along the width, which this value does not
    ''' extend.
    ''' </summary>
    Property GradientStrength() As Integer
        Get
            Return _GradientStrength
        End Get
        Set(ByVal value As Integer)
            _GradientStrength = value
            If Me.DesignMode Then Invalidate()
        End Set
    End Property

#End Region

#Region " Theme "
    Property ThemeColor() As Color
        Get
            _MainPen = New Pen(New SolidBrush(Color.FromArgb(_ThemeOpacity, _ThemeColor)), 1)
            Return _ThemeColor
        End Get
        Set(ByVal value As Color)
            _ThemeColor = value
            _MainPen = New Pen(New SolidBrush(Color.FromArgb(_ThemeOpacity, _ThemeColor)), 1)
            If Me.DesignMode Then Invalidate()
        End Set
    End Property

#End Region

#Region " Fill Rounded "
    Property FillRounded() As Boolean
        Get
            Return _fillrounded
        End Get
        Set(ByVal value As Boolean)
            _fillrounded = value
            If Me.DesignMode Then Invalidate()
        End Set
    End Property

#End Region

#Region "Nothing"
    ''' <summary>
    ''' Setting true while the stored flag is false keeps the base AutoSize false and only records
    ''' true. A second true then reaches the base. Setting false always passes false to the base but
    ''' leaves the stored flag as it is.
    ''' </summary>
    Overrides Property AutoSize As Boolean
        Get
            Return MyBase.AutoSize
        End Get
        Set(ByVal value As Boolean)
            'Handles autosize 
            If _Autosize <> value And _Autosize = False Then
                MyBase.AutoSize = False
                _Autosize = value
            Else
                MyBase.AutoSize = value
            End If
        End Set
    End Property
#End Region

#Region " TextGlow "
    Property TextGlowColor() As Color
        Get
            Return _TextGlowColor
        End Get
        Set(ByVal value As Color)
            _TextGlowColor = value
            If Me.DesignMode Then Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Number of text-glow strokes used when TextGlowType is AlwaysGlow. Zero or less draws no glow
    ''' strokes.
    ''' </summary>
    Property TextGlowItensity As Integer
        Get
            Return _TextGlowIntensity
        End Get
        Set(ByVal value As Integer)
            _TextGlowIntensity = value
            If Me.DesignMode Then Invalidate()
        End Set
    End Property
#End Region

#Region " Theme "
    Property GradientColor() As Color
        Get
            Return _GradientColor
        End Get
        Set(ByVal value As Color)
            _GradientColor = value
            If Me.DesignMode Then Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Colour of the glow rings drawn by Glow. The text glow uses TextGlowColor instead.
    ''' </summary>
    Property GlowColor() As Color
        Get
            Return _GlowColor
        End Get
        Set(ByVal value As Color)
            _GlowColor = value
            If Me.DesignMode Then Invalidate()
        End Set
    End Property
    ''' <summary>
    ''' Direction of the LinearGradientBrush used by RoundRECT when the gradient is enabled.
    ''' </summary>
    Property GradientDirection() As LinearGradientMode
        Get
            Return _GradientDirection
        End Get
        Set(ByVal value As LinearGradientMode)
            _GradientDirection = value
            If Me.DesignMode Then Invalidate()
        End Set
    End Property
    Property BorderColor() As Color
        Get
            _BorderPen = New Pen(New SolidBrush(_BorderColor), 1)
            Return _BorderColor
        End Get
        Set(ByVal value As Color)
            _BorderColor = value
            _BorderPen = New Pen(New SolidBrush(_BorderColor), 1)
            If Me.DesignMode Then Invalidate()
        End Set
    End Property
#End Region


    ''' <summary>
    ''' Defaults are assigned through the properties, so the setters rebuild _MainPen and _BorderPen
    ''' from the new colours.
    ''' </summary>
    Sub New()
        _Autosize = False
        ' Each glow tick invalidates the control, so double buffering keeps these repeated
        ' repaints from flickering.
        DoubleBuffered = True
        ' Transparent, so the outer glow rings, drawn up to the control's edge, blend with the
        ' parent behind them.
        BackColor = Color.Transparent
        'Default property values
        BorderColor = Color.Black
        BorderGlowType = GlowTypes.GlowOnMouseEnter
        FillRounded = True
        Font = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        ForeColor = Color.WhiteSmoke
        GlowColor = Color.Black
        GradientEnable = True
        GradientColor = Color.Black
        GradientDirection = LinearGradientMode.Vertical
        GradientStrength = 50
        Location = New Point(43, 92)
        GlowText = "zButton"
        RightToLeft = RightToLeft.No
        RoundRadius = 8
        Size = New Size(95, 48)
        TabIndex = 0
        TextAlign = ContentAlignment.MiddleCenter
        TextGlowColor = Color.White
        TextGlowItensity = 1
        TextGlowType = GlowTypes.GlowOnMouseEnter
        ' ThemeColor and then ThemeOpacity each rebuild _MainPen, so the pen ends up with
        ' DodgerBlue at alpha 255.
        ThemeColor = Color.DodgerBlue
        ThemeOpacity = 255
        Toggle_State = ToggleState.ToggleOnMouseClick
        UseCompatibleTextRendering = True
        GlowTimer.Interval = _GlowSpeed
        UnGlowTimer.Interval = _GlowSpeed
        ' The ticks change GlowInt and repaint, so they run on the button's own thread.
        GlowTimer.SynchronizingObject = Me
        UnGlowTimer.SynchronizingObject = Me
    End Sub

#Region "On Paint"

    ''' <summary>
    ''' All drawing happens here, in layers: glow rings, then fill, then toggle dot, then text, then
    ''' border. Each later layer paints over the earlier ones. Every shape is inset 5 px, leaving a
    ''' margin for the rings.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(e)
        Dim G As Graphics = e.Graphics
        G.SmoothingMode = SmoothingMode.AntiAlias
        G.CompositingQuality = CompositingQuality.HighSpeed
        G.InterpolationMode = InterpolationMode.NearestNeighbor
        G.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
        ' The disabled look draws only a faint fill and plain text: no glow, no gradient, no
        ' toggle dot and no border.
        If Me.Enabled = False Then
            Dim P As New Pen(New SolidBrush(Color.FromArgb(50, _MainPen.Color)))

            ' P is used both as the outline pen and, through _fillrounded, as the fill colour, so
            ' the fill is the theme colour at alpha 50.
            RoundRECT(G, P, 5, 5, Me.Width - 10, Me.Height - 10, _RoundRadius, _fillrounded)
            Dim format As New StringFormat
            Dim rect As Rectangle
            format.Alignment = StringAlignment.Center
            format.LineAlignment = StringAlignment.Center
            rect = New Rectangle(5, 5, Me.Width - 10, Me.Height - 10)
            G.DrawString(_Text, Me.Font, _ForeGroundbrush, rect, format)

            P.Dispose()
        Else
#Region "Glow" '================================================[GLOW]=====================================================================================================================================================================

            ' The rings are drawn before the fill, so the fill covers their inner parts and only
            ' the outer 1–4 px margin shows the glow.
            If _BorderGlowType = GlowTypes.GlowOnMouseEnter Then
                Glow(G)
            End If
            If _BorderGlowType = GlowTypes.AlwaysGlow Then
                Glow(G, True)
            End If
#End Region
            '================================================================================================================================================================================================================

#Region "RECT gradient/Color/Outline"  '========================================[RECT]==================================================================================================================================================
            If mDownOp Then

                ' Pressed look. With the gradient enabled, the pressed fill is the plain theme
                ' colour. Without it, the fill drops to alpha 150.
                If _Gradient Then
                    RoundRECT(G, _MainPen, 5, 5, Me.Width - 10, Me.Height - 10, _RoundRadius, _fillrounded)
                Else
                    Dim P As New Pen(New SolidBrush(Color.FromArgb(150, _MainPen.Color)))
                    RoundRECT(G, P, 5, 5, Me.Width - 10, Me.Height - 10, _RoundRadius, _fillrounded)
                    P.Dispose()
                End If
            Else
                ' Normal look. The gradient, if enabled, is laid over the solid theme fill.
                RoundRECT(G, _MainPen, 5, 5, Me.Width - 10, Me.Height - 10, _RoundRadius, _fillrounded, _Gradient)

            End If
#End Region
            '================================================================================================================================================================================================================

#Region "Toggle"  '=============================================================[TOGGLE]===================================================================================================================================================

            If Toggled Then

                Dim P As New Pen(New SolidBrush(Color.FromArgb(255, Color.Black)))
                ' The dot is a 5×5 ellipse at x = Width − 15, y = 8. For the default 95-px width,
                ' that is x = 80.
                G.FillEllipse(Brushes.White, Me.Width - 15, 8, 5, 5)

                P.Dispose()

                ' The fixed three-stroke glow keeps the text of a toggled button glowing even when
                ' GlowInt is 0. The text block below then draws the text a second time.
                If _TextGlowType = GlowTypes.GlowOnMouseEnter Then
                    DrawGlowText(_Text, G, _ForeGroundbrush, New SolidBrush(_TextGlowColor), 3)
                End If
            End If
#End Region
            '================================================================================================================================================================================================================
            'TEXT

#Region "TEXT"

            Select Case _TextGlowType
                Case GlowTypes.GlowOnMouseEnter
                    ' When GlowInt is 0, DrawGlowText's stroke loop does not run, so only the
                    ' filled text appears. At GlowInt 3, pens of widths 1, 2 and 3 are drawn.
                    DrawGlowText(_Text, G, _ForeGroundbrush, New SolidBrush(_TextGlowColor), GlowInt)
                Case GlowTypes.AlwaysGlow
                    DrawGlowText(_Text, G, _ForeGroundbrush, New SolidBrush(_TextGlowColor), _TextGlowIntensity)
                Case GlowTypes.None
                    Dim format As New StringFormat
                    Dim rect As Rectangle
                    format.Alignment = StringAlignment.Center
                    format.LineAlignment = StringAlignment.Center
                    rect = New Rectangle(5, 5, Me.Width - 10, Me.Height - 10)
                    G.DrawString(_Text, Me.Font, _ForeGroundbrush, rect, format)

            End Select
#End Region
            '================================================================================================================================================================================================================
            'BORDER

            RoundRECT(G, _BorderPen, 5, 5, Me.Width - 10, Me.Height - 10, _RoundRadius, False)

        End If
    End Sub

#End Region

#Region "Glow"

    ''' <summary>
    ''' With always set, all five rings are drawn. Otherwise GlowInt from 1 to 5 picks how many
    ''' rings, and 0 draws none. Each ring is 1 px further out with a lower alpha. Because rings are
    ''' also filled when _fillrounded is true, the inner area builds up colour from every layer.
    ''' </summary>
    Function Glow(ByVal e As Graphics, Optional always As Boolean = False)

        If always = True Then
            RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(40 + intensity, _GlowColor)), _bordersize), 4, 4, Me.Width - 8, Me.Height - 8, _RoundRadius, _fillrounded)
            RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(20 + intensity, _GlowColor)), _bordersize), 3, 3, Me.Width - 6, Me.Height - 6, _RoundRadius, _fillrounded)
            RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(10 + intensity, _GlowColor)), _bordersize), 2, 2, Me.Width - 4, Me.Height - 4, _RoundRadius, _fillrounded)
            RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(5 + intensity, _GlowColor)), _bordersize), 1, 1, Me.Width - 2, Me.Height - 2, _RoundRadius, _fillrounded)
            RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(1 + intensity, _GlowColor)), _bordersize), 0, 0, Me.Width - 0, Me.Height - 0, _RoundRadius, _fillrounded)
        Else

            Select Case GlowInt
                Case 1
                    RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(40 + intensity, _GlowColor)), _bordersize), 4, 4, Me.Width - 8, Me.Height - 8, _RoundRadius, _fillrounded)
                Case 2
                    RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(40 + intensity, _GlowColor)), _bordersize), 4, 4, Me.Width - 8, Me.Height - 8, _RoundRadius, _fillrounded)
                    RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(20 + intensity, _GlowColor)), _bordersize), 3, 3, Me.Width - 6, Me.Height - 6, _RoundRadius, _fillrounded)
                Case 3
                    RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(40 + intensity, _GlowColor)), _bordersize), 4, 4, Me.Width - 8, Me.Height - 8, _RoundRadius, _fillrounded)
                    RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(20 + intensity, _GlowColor)), _bordersize), 3, 3, Me.Width - 6, Me.Height - 6, _RoundRadius, _fillrounded)
                    RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(10 + intensity, _GlowColor)), _bordersize), 2, 2, Me.Width - 4, Me.Height - 4, _RoundRadius, _fillrounded)
                Case 4
                    RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(40 + intensity, _GlowColor)), _bordersize), 4, 4, Me.Width - 8, Me.Height - 8, _RoundRadius, _fillrounded)
                    RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(20 + intensity, _GlowColor)), _bordersize), 3, 3, Me.Width - 6, Me.Height - 6, _RoundRadius, _fillrounded)
                    RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(10 + intensity, _GlowColor)), _bordersize), 2, 2, Me.Width - 4, Me.Height - 4, _RoundRadius, _fillrounded)
                    RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(5 + intensity, _GlowColor)), _bordersize), 1, 1, Me.Width - 2, Me.Height - 2, _RoundRadius, _fillrounded)
                Case 5
                    RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(40 + intensity, _GlowColor)), _bordersize), 4, 4, Me.Width - 8, Me.Height - 8, _RoundRadius, _fillrounded)
                    RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(20 + intensity, _GlowColor)), _bordersize), 3, 3, Me.Width - 6, Me.Height - 6, _RoundRadius, _fillrounded)
                    RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(10 + intensity, _GlowColor)), _bordersize), 2, 2, Me.Width - 4, Me.Height - 4, _RoundRadius, _fillrounded)
                    RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(5 + intensity, _GlowColor)), _bordersize), 1, 1, Me.Width - 2, Me.Height - 2, _RoundRadius, _fillrounded)
                    RoundRECT(e, New Pen(New SolidBrush(Color.FromArgb(1 + intensity, _GlowColor)), _bordersize), 0, 0, Me.Width - 0, Me.Height - 0, _RoundRadius, _fillrounded)
            End Select
        End If
    End Function
#End Region

#Region "RECT"

    ''' <summary>
    ''' Builds a closed rounded rectangle, clockwise from the top edge: four edges joined by 90°
    ''' arcs whose bounding boxes are radius wide. For example, x=5, width=85, radius=8 gives a top
    ''' line from 13 to 82 and the top-right arc box at 82–90. It then draws the outline, then an
    ''' optional solid fill in the pen's colour, then an optional gradient fill.
    ''' </summary>
    Function RoundRECT(ByVal g As Graphics, ByVal p As Pen, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal radius As Integer, Optional ByVal FILL As Boolean = False, Optional ByVal Grad As Boolean = False)
        Dim gp As New Drawing2D.GraphicsPath

        gp.AddLine(x + radius, y, x + width - radius, y)
        gp.AddArc(x + width - radius, y, radius, radius, 270, 90)
        gp.AddLine(x + width, y + radius, x + width, y + height - radius)
        gp.AddArc(x + width - radius, y + height - radius, radius, radius, 0, 90)
        gp.AddLine(x + width - radius, y + height, x + radius, y + height)
        gp.AddArc(x, y + height - radius, radius, radius, 90, 90)
        gp.AddLine(x, y + height - radius, x, y + radius)
        gp.AddArc(x, y, radius, radius, 180, 90)
        gp.CloseFigure()
        g.DrawPath(p, gp)

        ' The fill takes the pen's colour, alpha included, so callers control the fill's
        ' transparency through the pen.
        If FILL = True Then
            Dim b As New SolidBrush(p.Color)
            g.FillPath(b, gp)
            b.Dispose()
        End If

        If Grad = True Then

            ' The gradient rectangle is anchored at the control's origin, not at x and y. Its
            ' height is stretched by _GradientStrength.
            Dim rec As New RectangleF(0, 0, Me.Width, Me.Height + _GradientStrength)
            Dim lgpbrush As New LinearGradientBrush(rec, Color.FromArgb(_ThemeOpacity, _ThemeColor), Color.FromArgb(_ThemeOpacity, _GradientColor), _GradientDirection)
            g.FillPath(lgpbrush, gp)
            lgpbrush.Dispose()
        End If

        gp.Dispose()
    End Function
#End Region

    ''' <summary>
    ''' Builds an outline path of the text, centred in the 5-px-inset rectangle. It strokes the path
    ''' INTENSITY times with widening translucent pens, then fills the glyphs on top.
    ''' </summary>
    Sub DrawGlowText(ByVal iText As String, ByVal gr As Graphics, BrushColor As SolidBrush, GlowBrush As SolidBrush, Optional ByVal INTENSITY As Integer = 3)

        Dim sf As StringFormat = New StringFormat
        Dim gp As GraphicsPath

        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        Dim R As Rectangle = New Rectangle(5, 5, Me.Width - 10, Me.Height - 10)

        gp = New GraphicsPath

        ' Any exception from AddString is swallowed. That leaves gp empty, so the strokes and fill
        ' below draw nothing.
        Try
            gp.AddString(iText, Me.Font.FontFamily, Me.Font.Style, Me.Font.Size, R, sf)
        Catch ex As Exception

        End Try


        ' Pass i uses width i at alpha 30. The overlapping strokes stack, so the glow is densest
        ' next to the glyphs and fades outward.
        For i As Integer = 1 To INTENSITY
            Dim P = New Pen(Color.FromArgb(30, GlowBrush.Color), i)
            P.LineJoin = LineJoin.Round
            gr.DrawPath(P, gp)
            P.Dispose()
        Next
        ' Filled after the strokes so the solid glyphs sit on top of the glow.
        gr.FillPath(BrushColor, gp)
        gp.Dispose()

    End Sub

#Region "Handles"

    Private Sub zButton_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        Invalidate()
    End Sub

    Private Sub zButton_ForeColorChanged(sender As Object, e As EventArgs) Handles Me.ForeColorChanged
        ' Replaces the cached brush, because the paint code only uses _ForeGroundbrush.
        _ForeGroundbrush = New SolidBrush(Me.ForeColor)
        Invalidate()
    End Sub

    ''' <summary>
    ''' Toggling happens on mouse down, not on click, and comes before the pressed flag is set. Both
    ''' lead to one repaint with the new state.
    ''' </summary>
    Private Sub GlowThemeButton_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown

        If _ToggleState = ToggleState.ToggleOnMouseClick Then

            If Toggled = True Then
                Toggled = False
            Else
                Toggled = True
            End If
            Invalidate()
        End If

        'Mouse Down bit

        mDownOp = True
        Invalidate()

    End Sub
    Private Sub zButton_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        ' Stopping UnGlowTimer here keeps the two timers from moving GlowInt in opposite
        ' directions. The glow then continues from its current step.
        If _BorderGlowType = GlowTypes.GlowOnMouseEnter Then
            GlowTimer.Start()
            UnGlowTimer.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Runs whatever the glow type is. UnGlowTimer stops on its own once GlowInt reaches 0.
    ''' </summary>
    Private Sub zButton_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave

        Invalidate()
        GlowTimer.Stop()
        UnGlowTimer.Start()
    End Sub
    Private Sub GlowThemeButton_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        mDownOp = False
        Invalidate()
    End Sub
    ''' <summary>
    ''' Raised on the button's thread through SynchronizingObject. Each tick raises GlowInt by one
    ''' until it reaches 5, then the next tick stops the timer, which is the sender, through a
    ''' late-bound call.
    ''' </summary>
    Private Sub GlowTimer_Elapsed(sender As Object, e As System.Timers.ElapsedEventArgs) Handles GlowTimer.Elapsed
        If GlowInt = 5 Then
            sender.stop
            Invalidate()
        Else
            GlowInt = GlowInt + 1
            Invalidate()
        End If
    End Sub
    ''' <summary>
    ''' Mirror of GlowTimer_Elapsed: each tick lowers GlowInt by one until it reaches 0, then stops
    ''' the timer.
    ''' </summary>
    Private Sub UnGlowTimer_Elapsed(sender As Object, e As System.Timers.ElapsedEventArgs) Handles UnGlowTimer.Elapsed
        If GlowInt = 0 Then
            sender.stop
            Invalidate()
        Else
            GlowInt = GlowInt - 1
            Invalidate()
        End If
    End Sub

    Private Sub zButton_TextAlignChanged(sender As Object, e As EventArgs) Handles Me.TextAlignChanged
        Invalidate()
    End Sub
#End Region

End Class
