<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panel_activacion
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panel_activacion))
        Me.p1 = New GalnoTec.zPanel()
        Me.logo = New System.Windows.Forms.PictureBox()
        Me.p4 = New GalnoTec.zPanel()
        Me.cb2 = New GalnoTec.zButton()
        Me.cb1 = New GalnoTec.zButton()
        Me.p2 = New GalnoTec.zPanel()
        Me.paviso = New GalnoTec.zPanel()
        Me.taviso = New System.Windows.Forms.LinkLabel()
        Me.lnkHelp = New System.Windows.Forms.LinkLabel()
        Me.t_purchasecode = New System.Windows.Forms.TextBox()
        Me.t_username = New System.Windows.Forms.TextBox()
        Me.t4 = New System.Windows.Forms.Label()
        Me.t2 = New System.Windows.Forms.Label()
        Me.t3 = New System.Windows.Forms.Label()
        Me.t1 = New System.Windows.Forms.Label()
        Me.tOcultarAviso = New System.Windows.Forms.Timer(Me.components)
        Me.p1.SuspendLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p4.SuspendLayout()
        Me.p2.SuspendLayout()
        Me.paviso.SuspendLayout()
        Me.SuspendLayout()
        '
        'p1
        '
        Me.p1.BackColor = System.Drawing.Color.Transparent
        Me.p1.Border = True
        Me.p1.BorderColor = System.Drawing.Color.Black
        Me.p1.BorderSize = 1
        Me.p1.Controls.Add(Me.logo)
        Me.p1.Dock = System.Windows.Forms.DockStyle.Top
        Me.p1.DragMainForm = False
        Me.p1.DropShadow = False
        Me.p1.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.p1.DropShadowIntensity = 1
        Me.p1.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.p1.EmboseColor = System.Drawing.Color.White
        Me.p1.EmboseOpacity = 100
        Me.p1.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.p1.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.p1.FillOpacity = 255
        Me.p1.GradientColor = System.Drawing.Color.Black
        Me.p1.GradientEnable = True
        Me.p1.GradientStrength = 50
        Me.p1.Location = New System.Drawing.Point(0, 0)
        Me.p1.Moveable = False
        Me.p1.Name = "p1"
        Me.p1.RoundRadius = 0
        Me.p1.Size = New System.Drawing.Size(519, 46)
        Me.p1.SplitterH = 0
        Me.p1.SplitterV = 0
        Me.p1.TabIndex = 6
        '
        'logo
        '
        Me.logo.Cursor = System.Windows.Forms.Cursors.Default
        Me.logo.Image = CType(resources.GetObject("logo.Image"), System.Drawing.Image)
        Me.logo.Location = New System.Drawing.Point(0, 0)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(232, 46)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo.TabIndex = 4
        Me.logo.TabStop = False
        '
        'p4
        '
        Me.p4.BackColor = System.Drawing.Color.Transparent
        Me.p4.Border = True
        Me.p4.BorderColor = System.Drawing.Color.Black
        Me.p4.BorderSize = 1
        Me.p4.Controls.Add(Me.cb2)
        Me.p4.Controls.Add(Me.cb1)
        Me.p4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.p4.DragMainForm = False
        Me.p4.DropShadow = False
        Me.p4.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.p4.DropShadowIntensity = 1
        Me.p4.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.p4.EmboseColor = System.Drawing.Color.White
        Me.p4.EmboseOpacity = 100
        Me.p4.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.p4.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.p4.FillOpacity = 255
        Me.p4.GradientColor = System.Drawing.Color.Black
        Me.p4.GradientEnable = True
        Me.p4.GradientStrength = 50
        Me.p4.Location = New System.Drawing.Point(0, 260)
        Me.p4.Moveable = False
        Me.p4.Name = "p4"
        Me.p4.RoundRadius = 0
        Me.p4.Size = New System.Drawing.Size(519, 57)
        Me.p4.SplitterH = 0
        Me.p4.SplitterV = 0
        Me.p4.TabIndex = 7
        '
        'cb2
        '
        Me.cb2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cb2.BackColor = System.Drawing.Color.Transparent
        Me.cb2.BorderColor = System.Drawing.Color.Black
        Me.cb2.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cb2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cb2.FillRounded = True
        Me.cb2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb2.ForeColor = System.Drawing.Color.White
        Me.cb2.GlowAnimationSpeed = 50
        Me.cb2.GlowColor = System.Drawing.Color.Black
        Me.cb2.GlowText = "Activate"
        Me.cb2.GradientColor = System.Drawing.Color.Black
        Me.cb2.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cb2.GradientEnable = True
        Me.cb2.GradientStrength = 50
        Me.cb2.Location = New System.Drawing.Point(356, 8)
        Me.cb2.Name = "cb2"
        Me.cb2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cb2.RoundRadius = 8
        Me.cb2.Size = New System.Drawing.Size(151, 40)
        Me.cb2.TabIndex = 20
        Me.cb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cb2.TextGlowColor = System.Drawing.Color.White
        Me.cb2.TextGlowItensity = 1
        Me.cb2.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cb2.ThemeColor = System.Drawing.Color.RoyalBlue
        Me.cb2.ThemeOpacity = 255
        Me.cb2.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.cb2.Toggled = False
        Me.cb2.UseCompatibleTextRendering = True
        '
        'cb1
        '
        Me.cb1.BackColor = System.Drawing.Color.Transparent
        Me.cb1.BorderColor = System.Drawing.Color.Black
        Me.cb1.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cb1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cb1.FillRounded = True
        Me.cb1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb1.ForeColor = System.Drawing.Color.Black
        Me.cb1.GlowAnimationSpeed = 50
        Me.cb1.GlowColor = System.Drawing.Color.Black
        Me.cb1.GlowText = "Close"
        Me.cb1.GradientColor = System.Drawing.Color.Black
        Me.cb1.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cb1.GradientEnable = True
        Me.cb1.GradientStrength = 50
        Me.cb1.Location = New System.Drawing.Point(10, 8)
        Me.cb1.Name = "cb1"
        Me.cb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cb1.RoundRadius = 8
        Me.cb1.Size = New System.Drawing.Size(151, 40)
        Me.cb1.TabIndex = 18
        Me.cb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cb1.TextGlowColor = System.Drawing.Color.White
        Me.cb1.TextGlowItensity = 1
        Me.cb1.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cb1.ThemeColor = System.Drawing.Color.White
        Me.cb1.ThemeOpacity = 255
        Me.cb1.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.cb1.Toggled = False
        Me.cb1.UseCompatibleTextRendering = True
        '
        'p2
        '
        Me.p2.BackColor = System.Drawing.Color.Transparent
        Me.p2.Border = True
        Me.p2.BorderColor = System.Drawing.Color.Black
        Me.p2.BorderSize = 1
        Me.p2.Controls.Add(Me.paviso)
        Me.p2.Controls.Add(Me.lnkHelp)
        Me.p2.Controls.Add(Me.t_purchasecode)
        Me.p2.Controls.Add(Me.t_username)
        Me.p2.Controls.Add(Me.t4)
        Me.p2.Controls.Add(Me.t2)
        Me.p2.Controls.Add(Me.t3)
        Me.p2.Controls.Add(Me.t1)
        Me.p2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p2.DragMainForm = False
        Me.p2.DropShadow = False
        Me.p2.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.p2.DropShadowIntensity = 1
        Me.p2.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.p2.EmboseColor = System.Drawing.Color.White
        Me.p2.EmboseOpacity = 100
        Me.p2.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.p2.FillColor = System.Drawing.Color.White
        Me.p2.FillOpacity = 255
        Me.p2.GradientColor = System.Drawing.Color.Silver
        Me.p2.GradientEnable = True
        Me.p2.GradientStrength = 50
        Me.p2.Location = New System.Drawing.Point(0, 46)
        Me.p2.Moveable = False
        Me.p2.Name = "p2"
        Me.p2.RoundRadius = 0
        Me.p2.Size = New System.Drawing.Size(519, 214)
        Me.p2.SplitterH = 0
        Me.p2.SplitterV = 0
        Me.p2.TabIndex = 0
        '
        'paviso
        '
        Me.paviso.BackColor = System.Drawing.Color.Transparent
        Me.paviso.Border = True
        Me.paviso.BorderColor = System.Drawing.Color.Black
        Me.paviso.BorderSize = 1
        Me.paviso.Controls.Add(Me.taviso)
        Me.paviso.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.paviso.DragMainForm = False
        Me.paviso.DropShadow = False
        Me.paviso.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.paviso.DropShadowIntensity = 1
        Me.paviso.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.paviso.EmboseColor = System.Drawing.Color.White
        Me.paviso.EmboseOpacity = 100
        Me.paviso.EmboseType = GalnoTec.zPanel.EmboseTypes.None
        Me.paviso.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.paviso.FillOpacity = 255
        Me.paviso.GradientColor = System.Drawing.Color.Black
        Me.paviso.GradientEnable = True
        Me.paviso.GradientStrength = 50
        Me.paviso.Location = New System.Drawing.Point(0, 185)
        Me.paviso.Moveable = False
        Me.paviso.Name = "paviso"
        Me.paviso.RoundRadius = 0
        Me.paviso.Size = New System.Drawing.Size(519, 29)
        Me.paviso.SplitterH = 0
        Me.paviso.SplitterV = 0
        Me.paviso.TabIndex = 34
        '
        'taviso
        '
        Me.taviso.ActiveLinkColor = System.Drawing.Color.White
        Me.taviso.AutoSize = True
        Me.taviso.BackColor = System.Drawing.Color.Transparent
        Me.taviso.Cursor = System.Windows.Forms.Cursors.Default
        Me.taviso.DisabledLinkColor = System.Drawing.Color.White
        Me.taviso.ForeColor = System.Drawing.Color.White
        Me.taviso.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.taviso.LinkColor = System.Drawing.Color.White
        Me.taviso.Location = New System.Drawing.Point(12, 6)
        Me.taviso.Name = "taviso"
        Me.taviso.Size = New System.Drawing.Size(37, 14)
        Me.taviso.TabIndex = 2
        Me.taviso.TabStop = True
        Me.taviso.Text = "------"
        Me.taviso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkHelp
        '
        Me.lnkHelp.ActiveLinkColor = System.Drawing.Color.Red
        Me.lnkHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkHelp.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkHelp.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lnkHelp.LinkColor = System.Drawing.Color.Blue
        Me.lnkHelp.Location = New System.Drawing.Point(17, 12)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(489, 14)
        Me.lnkHelp.TabIndex = 5
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Text = "Where is my purchase code ?"
        Me.lnkHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        't_purchasecode
        '
        Me.t_purchasecode.BackColor = System.Drawing.Color.White
        Me.t_purchasecode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_purchasecode.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_purchasecode.ForeColor = System.Drawing.Color.Black
        Me.t_purchasecode.Location = New System.Drawing.Point(18, 148)
        Me.t_purchasecode.MaxLength = 100
        Me.t_purchasecode.Name = "t_purchasecode"
        Me.t_purchasecode.Size = New System.Drawing.Size(483, 27)
        Me.t_purchasecode.TabIndex = 1
        Me.t_purchasecode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        't_username
        '
        Me.t_username.BackColor = System.Drawing.Color.White
        Me.t_username.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_username.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_username.ForeColor = System.Drawing.Color.Black
        Me.t_username.Location = New System.Drawing.Point(18, 97)
        Me.t_username.MaxLength = 100
        Me.t_username.Name = "t_username"
        Me.t_username.Size = New System.Drawing.Size(483, 27)
        Me.t_username.TabIndex = 0
        Me.t_username.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        't4
        '
        Me.t4.AutoSize = True
        Me.t4.Location = New System.Drawing.Point(18, 131)
        Me.t4.Name = "t4"
        Me.t4.Size = New System.Drawing.Size(319, 14)
        Me.t4.TabIndex = 16
        Me.t4.Text = "Please type here your application purchase code:"
        '
        't2
        '
        Me.t2.AutoSize = True
        Me.t2.Location = New System.Drawing.Point(18, 51)
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(414, 14)
        Me.t2.TabIndex = 16
        Me.t2.Text = "To activate this program, you'll need to enter the following data:"
        '
        't3
        '
        Me.t3.AutoSize = True
        Me.t3.Location = New System.Drawing.Point(18, 80)
        Me.t3.Name = "t3"
        Me.t3.Size = New System.Drawing.Size(277, 14)
        Me.t3.TabIndex = 16
        Me.t3.Text = "Please type here your Envato's Username:"
        '
        't1
        '
        Me.t1.AutoSize = True
        Me.t1.BackColor = System.Drawing.Color.Transparent
        Me.t1.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1.Location = New System.Drawing.Point(12, 24)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(98, 25)
        Me.t1.TabIndex = 15
        Me.t1.Text = "Activation"
        '
        'tOcultarAviso
        '
        Me.tOcultarAviso.Interval = 1000
        '
        'panel_activacion
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(519, 317)
        Me.Controls.Add(Me.p2)
        Me.Controls.Add(Me.p4)
        Me.Controls.Add(Me.p1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(535, 355)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(535, 355)
        Me.Name = "panel_activacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "---"
        Me.p1.ResumeLayout(False)
        Me.p1.PerformLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p4.ResumeLayout(False)
        Me.p2.ResumeLayout(False)
        Me.p2.PerformLayout()
        Me.paviso.ResumeLayout(False)
        Me.paviso.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents p1 As zPanel
    Friend WithEvents logo As System.Windows.Forms.PictureBox
    Friend WithEvents p4 As zPanel
    Friend WithEvents cb2 As zButton
    Friend WithEvents cb1 As zButton
    Friend WithEvents p2 As zPanel
    Friend WithEvents t3 As System.Windows.Forms.Label
    Friend WithEvents t1 As System.Windows.Forms.Label
    Friend WithEvents t_username As System.Windows.Forms.TextBox
    Friend WithEvents t_purchasecode As System.Windows.Forms.TextBox
    Friend WithEvents t4 As System.Windows.Forms.Label
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents paviso As zPanel
    Friend WithEvents taviso As System.Windows.Forms.LinkLabel
    Friend WithEvents tOcultarAviso As System.Windows.Forms.Timer
    Friend WithEvents t2 As System.Windows.Forms.Label

End Class
