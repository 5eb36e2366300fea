<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class creditos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(creditos))
        Me.ptop = New GalnoTec.zPanel()
        Me.cb2 = New GalnoTec.zButton()
        Me.cb3 = New GalnoTec.zButton()
        Me.cb1 = New GalnoTec.zButton()
        Me.versionPrograma = New System.Windows.Forms.Label()
        Me.lnkWeb = New System.Windows.Forms.LinkLabel()
        Me.ptop.SuspendLayout()
        Me.SuspendLayout()
        '
        'ptop
        '
        Me.ptop.BackColor = System.Drawing.Color.Transparent
        Me.ptop.Border = True
        Me.ptop.BorderColor = System.Drawing.Color.Black
        Me.ptop.BorderSize = 1
        Me.ptop.Controls.Add(Me.cb2)
        Me.ptop.Controls.Add(Me.cb3)
        Me.ptop.Controls.Add(Me.cb1)
        Me.ptop.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ptop.DragMainForm = False
        Me.ptop.DropShadow = False
        Me.ptop.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ptop.DropShadowIntensity = 1
        Me.ptop.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.ptop.EmboseColor = System.Drawing.Color.White
        Me.ptop.EmboseOpacity = 100
        Me.ptop.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.ptop.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ptop.FillOpacity = 255
        Me.ptop.GradientColor = System.Drawing.Color.Black
        Me.ptop.GradientEnable = True
        Me.ptop.GradientStrength = 50
        Me.ptop.Location = New System.Drawing.Point(0, 195)
        Me.ptop.Moveable = False
        Me.ptop.Name = "ptop"
        Me.ptop.RoundRadius = 0
        Me.ptop.Size = New System.Drawing.Size(519, 57)
        Me.ptop.SplitterH = 0
        Me.ptop.SplitterV = 0
        Me.ptop.TabIndex = 3
        '
        'cb2
        '
        Me.cb2.BackColor = System.Drawing.Color.Transparent
        Me.cb2.BorderColor = System.Drawing.Color.Black
        Me.cb2.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cb2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cb2.FillRounded = True
        Me.cb2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb2.ForeColor = System.Drawing.Color.Black
        Me.cb2.GlowAnimationSpeed = 50
        Me.cb2.GlowColor = System.Drawing.Color.Black
        Me.cb2.GlowText = "CodeCanyon Profile"
        Me.cb2.GradientColor = System.Drawing.Color.Black
        Me.cb2.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cb2.GradientEnable = True
        Me.cb2.GradientStrength = 50
        Me.cb2.Location = New System.Drawing.Point(175, 8)
        Me.cb2.Name = "cb2"
        Me.cb2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cb2.RoundRadius = 8
        Me.cb2.Size = New System.Drawing.Size(168, 40)
        Me.cb2.TabIndex = 21
        Me.cb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cb2.TextGlowColor = System.Drawing.Color.White
        Me.cb2.TextGlowItensity = 1
        Me.cb2.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cb2.ThemeColor = System.Drawing.Color.White
        Me.cb2.ThemeOpacity = 255
        Me.cb2.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.cb2.Toggled = False
        Me.cb2.UseCompatibleTextRendering = True
        '
        'cb3
        '
        Me.cb3.BackColor = System.Drawing.Color.Transparent
        Me.cb3.BorderColor = System.Drawing.Color.Black
        Me.cb3.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cb3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cb3.FillRounded = True
        Me.cb3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb3.ForeColor = System.Drawing.Color.Black
        Me.cb3.GlowAnimationSpeed = 50
        Me.cb3.GlowColor = System.Drawing.Color.Black
        Me.cb3.GlowText = "Other Programs"
        Me.cb3.GradientColor = System.Drawing.Color.Black
        Me.cb3.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cb3.GradientEnable = True
        Me.cb3.GradientStrength = 50
        Me.cb3.Location = New System.Drawing.Point(359, 8)
        Me.cb3.Name = "cb3"
        Me.cb3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cb3.RoundRadius = 8
        Me.cb3.Size = New System.Drawing.Size(153, 40)
        Me.cb3.TabIndex = 20
        Me.cb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cb3.TextGlowColor = System.Drawing.Color.White
        Me.cb3.TextGlowItensity = 1
        Me.cb3.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cb3.ThemeColor = System.Drawing.Color.White
        Me.cb3.ThemeOpacity = 255
        Me.cb3.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.cb3.Toggled = False
        Me.cb3.UseCompatibleTextRendering = True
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
        Me.cb1.GlowText = "Official WebSite"
        Me.cb1.GradientColor = System.Drawing.Color.Black
        Me.cb1.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cb1.GradientEnable = True
        Me.cb1.GradientStrength = 50
        Me.cb1.Location = New System.Drawing.Point(6, 8)
        Me.cb1.Name = "cb1"
        Me.cb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cb1.RoundRadius = 8
        Me.cb1.Size = New System.Drawing.Size(153, 40)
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
        'versionPrograma
        '
        Me.versionPrograma.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.versionPrograma.AutoSize = True
        Me.versionPrograma.BackColor = System.Drawing.Color.Transparent
        Me.versionPrograma.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.versionPrograma.ForeColor = System.Drawing.Color.White
        Me.versionPrograma.Location = New System.Drawing.Point(12, 9)
        Me.versionPrograma.Name = "versionPrograma"
        Me.versionPrograma.Size = New System.Drawing.Size(38, 14)
        Me.versionPrograma.TabIndex = 23
        Me.versionPrograma.Text = "v.0.0"
        '
        'lnkWeb
        '
        Me.lnkWeb.ActiveLinkColor = System.Drawing.Color.GreenYellow
        Me.lnkWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkWeb.AutoSize = True
        Me.lnkWeb.BackColor = System.Drawing.Color.Transparent
        Me.lnkWeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkWeb.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkWeb.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lnkWeb.LinkColor = System.Drawing.Color.White
        Me.lnkWeb.Location = New System.Drawing.Point(384, 9)
        Me.lnkWeb.Name = "lnkWeb"
        Me.lnkWeb.Size = New System.Drawing.Size(123, 14)
        Me.lnkWeb.TabIndex = 22
        Me.lnkWeb.TabStop = True
        Me.lnkWeb.Text = "Galvaria Interactive"
        '
        'creditos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(519, 252)
        Me.Controls.Add(Me.lnkWeb)
        Me.Controls.Add(Me.versionPrograma)
        Me.Controls.Add(Me.ptop)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(535, 290)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(535, 290)
        Me.Name = "creditos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "--"
        Me.TopMost = True
        Me.ptop.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ptop As zPanel
    Friend WithEvents cb3 As zButton
    Friend WithEvents cb1 As zButton
    Friend WithEvents cb2 As zButton
    Friend WithEvents versionPrograma As Label
    Friend WithEvents lnkWeb As LinkLabel
End Class
