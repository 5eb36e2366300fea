<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class changelog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(changelog))
        Me.p3 = New GalnoTec.zPanel()
        Me.cbOk = New GalnoTec.zButton()
        Me.cbRefresh = New GalnoTec.zButton()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.p1 = New GalnoTec.zPanel()
        Me.logo = New System.Windows.Forms.PictureBox()
        Me.indicador_version = New System.Windows.Forms.Label()
        Me.p2 = New GalnoTec.zPanel()
        Me.lnkRequest = New System.Windows.Forms.LinkLabel()
        Me.lnkWeb = New System.Windows.Forms.LinkLabel()
        Me.p3.SuspendLayout()
        Me.p1.SuspendLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p2.SuspendLayout()
        Me.SuspendLayout()
        '
        'p3
        '
        Me.p3.BackColor = System.Drawing.Color.Transparent
        Me.p3.Border = True
        Me.p3.BorderColor = System.Drawing.Color.Black
        Me.p3.BorderSize = 1
        Me.p3.Controls.Add(Me.cbOk)
        Me.p3.Controls.Add(Me.cbRefresh)
        Me.p3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.p3.DragMainForm = False
        Me.p3.DropShadow = False
        Me.p3.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.p3.DropShadowIntensity = 1
        Me.p3.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.p3.EmboseColor = System.Drawing.Color.White
        Me.p3.EmboseOpacity = 100
        Me.p3.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.p3.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.p3.FillOpacity = 255
        Me.p3.GradientColor = System.Drawing.Color.Black
        Me.p3.GradientEnable = True
        Me.p3.GradientStrength = 50
        Me.p3.Location = New System.Drawing.Point(0, 505)
        Me.p3.Moveable = False
        Me.p3.Name = "p3"
        Me.p3.RoundRadius = 0
        Me.p3.Size = New System.Drawing.Size(584, 57)
        Me.p3.SplitterH = 0
        Me.p3.SplitterV = 0
        Me.p3.TabIndex = 4
        '
        'cbOk
        '
        Me.cbOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbOk.BackColor = System.Drawing.Color.Transparent
        Me.cbOk.BorderColor = System.Drawing.Color.Black
        Me.cbOk.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cbOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbOk.FillRounded = True
        Me.cbOk.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbOk.ForeColor = System.Drawing.Color.White
        Me.cbOk.GlowAnimationSpeed = 50
        Me.cbOk.GlowColor = System.Drawing.Color.Black
        Me.cbOk.GlowText = "Close"
        Me.cbOk.GradientColor = System.Drawing.Color.Black
        Me.cbOk.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbOk.GradientEnable = True
        Me.cbOk.GradientStrength = 50
        Me.cbOk.Location = New System.Drawing.Point(421, 8)
        Me.cbOk.Name = "cbOk"
        Me.cbOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbOk.RoundRadius = 8
        Me.cbOk.Size = New System.Drawing.Size(151, 40)
        Me.cbOk.TabIndex = 20
        Me.cbOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbOk.TextGlowColor = System.Drawing.Color.White
        Me.cbOk.TextGlowItensity = 1
        Me.cbOk.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cbOk.ThemeColor = System.Drawing.Color.RoyalBlue
        Me.cbOk.ThemeOpacity = 255
        Me.cbOk.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.cbOk.Toggled = False
        Me.cbOk.UseCompatibleTextRendering = True
        '
        'cbRefresh
        '
        Me.cbRefresh.BackColor = System.Drawing.Color.Transparent
        Me.cbRefresh.BorderColor = System.Drawing.Color.Black
        Me.cbRefresh.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cbRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbRefresh.FillRounded = True
        Me.cbRefresh.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRefresh.ForeColor = System.Drawing.Color.Black
        Me.cbRefresh.GlowAnimationSpeed = 50
        Me.cbRefresh.GlowColor = System.Drawing.Color.Black
        Me.cbRefresh.GlowText = "Refresh"
        Me.cbRefresh.GradientColor = System.Drawing.Color.Black
        Me.cbRefresh.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbRefresh.GradientEnable = True
        Me.cbRefresh.GradientStrength = 50
        Me.cbRefresh.Location = New System.Drawing.Point(10, 8)
        Me.cbRefresh.Name = "cbRefresh"
        Me.cbRefresh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbRefresh.RoundRadius = 8
        Me.cbRefresh.Size = New System.Drawing.Size(151, 40)
        Me.cbRefresh.TabIndex = 18
        Me.cbRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbRefresh.TextGlowColor = System.Drawing.Color.White
        Me.cbRefresh.TextGlowItensity = 1
        Me.cbRefresh.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cbRefresh.ThemeColor = System.Drawing.Color.White
        Me.cbRefresh.ThemeOpacity = 255
        Me.cbRefresh.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.cbRefresh.Toggled = False
        Me.cbRefresh.UseCompatibleTextRendering = True
        '
        'wb
        '
        Me.wb.AllowWebBrowserDrop = False
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.IsWebBrowserContextMenuEnabled = False
        Me.wb.Location = New System.Drawing.Point(0, 80)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = True
        Me.wb.Size = New System.Drawing.Size(584, 393)
        Me.wb.TabIndex = 0
        Me.wb.TabStop = False
        Me.wb.WebBrowserShortcutsEnabled = False
        '
        'p1
        '
        Me.p1.BackColor = System.Drawing.Color.Transparent
        Me.p1.Border = True
        Me.p1.BorderColor = System.Drawing.Color.Black
        Me.p1.BorderSize = 1
        Me.p1.Controls.Add(Me.logo)
        Me.p1.Controls.Add(Me.indicador_version)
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
        Me.p1.MaximumSize = New System.Drawing.Size(594, 80)
        Me.p1.MinimumSize = New System.Drawing.Size(594, 80)
        Me.p1.Moveable = False
        Me.p1.Name = "p1"
        Me.p1.RoundRadius = 0
        Me.p1.Size = New System.Drawing.Size(594, 80)
        Me.p1.SplitterH = 0
        Me.p1.SplitterV = 0
        Me.p1.TabIndex = 5
        '
        'logo
        '
        Me.logo.Cursor = System.Windows.Forms.Cursors.Default
        Me.logo.Image = CType(resources.GetObject("logo.Image"), System.Drawing.Image)
        Me.logo.Location = New System.Drawing.Point(0, 0)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(426, 80)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo.TabIndex = 4
        Me.logo.TabStop = False
        '
        'indicador_version
        '
        Me.indicador_version.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.indicador_version.ForeColor = System.Drawing.Color.Pink
        Me.indicador_version.Location = New System.Drawing.Point(434, 29)
        Me.indicador_version.Name = "indicador_version"
        Me.indicador_version.Size = New System.Drawing.Size(140, 22)
        Me.indicador_version.TabIndex = 3
        Me.indicador_version.Text = "Offline version"
        Me.indicador_version.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'p2
        '
        Me.p2.BackColor = System.Drawing.Color.Transparent
        Me.p2.Border = True
        Me.p2.BorderColor = System.Drawing.Color.Black
        Me.p2.BorderSize = 1
        Me.p2.Controls.Add(Me.lnkRequest)
        Me.p2.Controls.Add(Me.lnkWeb)
        Me.p2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.p2.DragMainForm = False
        Me.p2.DropShadow = False
        Me.p2.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.p2.DropShadowIntensity = 1
        Me.p2.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.p2.EmboseColor = System.Drawing.Color.White
        Me.p2.EmboseOpacity = 100
        Me.p2.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.p2.FillColor = System.Drawing.Color.DarkSlateBlue
        Me.p2.FillOpacity = 255
        Me.p2.GradientColor = System.Drawing.Color.Black
        Me.p2.GradientEnable = True
        Me.p2.GradientStrength = 50
        Me.p2.Location = New System.Drawing.Point(0, 473)
        Me.p2.Moveable = False
        Me.p2.Name = "p2"
        Me.p2.RoundRadius = 0
        Me.p2.Size = New System.Drawing.Size(584, 32)
        Me.p2.SplitterH = 0
        Me.p2.SplitterV = 0
        Me.p2.TabIndex = 6
        '
        'lnkRequest
        '
        Me.lnkRequest.ActiveLinkColor = System.Drawing.Color.GreenYellow
        Me.lnkRequest.AutoSize = True
        Me.lnkRequest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkRequest.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkRequest.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lnkRequest.LinkColor = System.Drawing.Color.White
        Me.lnkRequest.Location = New System.Drawing.Point(12, 9)
        Me.lnkRequest.Name = "lnkRequest"
        Me.lnkRequest.Size = New System.Drawing.Size(347, 14)
        Me.lnkRequest.TabIndex = 5
        Me.lnkRequest.TabStop = True
        Me.lnkRequest.Text = "If you have any suggestion or request, just click here."
        '
        'lnkWeb
        '
        Me.lnkWeb.ActiveLinkColor = System.Drawing.Color.GreenYellow
        Me.lnkWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkWeb.AutoSize = True
        Me.lnkWeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkWeb.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkWeb.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lnkWeb.LinkColor = System.Drawing.Color.White
        Me.lnkWeb.Location = New System.Drawing.Point(456, 9)
        Me.lnkWeb.Name = "lnkWeb"
        Me.lnkWeb.Size = New System.Drawing.Size(116, 14)
        Me.lnkWeb.TabIndex = 4
        Me.lnkWeb.TabStop = True
        Me.lnkWeb.Text = "www.vendor.example"
        '
        'changelog
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(584, 562)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.p1)
        Me.Controls.Add(Me.p2)
        Me.Controls.Add(Me.p3)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(600, 600)
        Me.MinimumSize = New System.Drawing.Size(600, 600)
        Me.Name = "changelog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "--"
        Me.p3.ResumeLayout(False)
        Me.p1.ResumeLayout(False)
        Me.p1.PerformLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p2.ResumeLayout(False)
        Me.p2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents p3 As GalnoTec.zPanel
    Friend WithEvents cbOk As GalnoTec.zButton
    Friend WithEvents cbRefresh As GalnoTec.zButton
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents p1 As GalnoTec.zPanel
    Friend WithEvents indicador_version As System.Windows.Forms.Label
    Friend WithEvents p2 As GalnoTec.zPanel
    Friend WithEvents lnkRequest As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkWeb As System.Windows.Forms.LinkLabel
    Friend WithEvents logo As System.Windows.Forms.PictureBox
End Class
