<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class excludedirs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(excludedirs))
        Me.ZPanel2 = New GalnoTec.zPanel()
        Me.btnDelete = New GalnoTec.zButton()
        Me.btnOK = New GalnoTec.zButton()
        Me.btnClose = New GalnoTec.zButton()
        Me.ZPanel3 = New GalnoTec.zPanel()
        Me.t3 = New System.Windows.Forms.Label()
        Me.t2 = New System.Windows.Forms.Label()
        Me.CFG_DIRS_OUT = New System.Windows.Forms.RichTextBox()
        Me.t1 = New System.Windows.Forms.Label()
        Me.ZPanel2.SuspendLayout()
        Me.ZPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ZPanel2
        '
        Me.ZPanel2.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel2.Border = True
        Me.ZPanel2.BorderColor = System.Drawing.Color.Black
        Me.ZPanel2.BorderSize = 1
        Me.ZPanel2.Controls.Add(Me.btnDelete)
        Me.ZPanel2.Controls.Add(Me.btnOK)
        Me.ZPanel2.Controls.Add(Me.btnClose)
        Me.ZPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ZPanel2.DragMainForm = False
        Me.ZPanel2.DropShadow = False
        Me.ZPanel2.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ZPanel2.DropShadowIntensity = 1
        Me.ZPanel2.DropShadowPosition = zPanel.DropShadowPositions.All
        Me.ZPanel2.EmboseColor = System.Drawing.Color.White
        Me.ZPanel2.EmboseOpacity = 100
        Me.ZPanel2.EmboseType = zPanel.EmboseTypes.[Top]
        Me.ZPanel2.FillColor = System.Drawing.Color.Silver
        Me.ZPanel2.FillOpacity = 255
        Me.ZPanel2.GradientColor = System.Drawing.Color.Black
        Me.ZPanel2.GradientEnable = True
        Me.ZPanel2.GradientStrength = 50
        Me.ZPanel2.Location = New System.Drawing.Point(0, 465)
        Me.ZPanel2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ZPanel2.Moveable = False
        Me.ZPanel2.Name = "ZPanel2"
        Me.ZPanel2.RoundRadius = 0
        Me.ZPanel2.Size = New System.Drawing.Size(884, 47)
        Me.ZPanel2.SplitterH = 0
        Me.ZPanel2.SplitterV = 0
        Me.ZPanel2.TabIndex = 25
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.BackColor = System.Drawing.Color.Transparent
        Me.btnDelete.BorderColor = System.Drawing.Color.Black
        Me.btnDelete.BorderGlowType = zButton.GlowTypes.GlowOnMouseEnter
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.FillRounded = True
        Me.btnDelete.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.White
        Me.btnDelete.GlowAnimationSpeed = 50
        Me.btnDelete.GlowColor = System.Drawing.Color.Black
        Me.btnDelete.GlowText = "BORRAR"
        Me.btnDelete.GradientColor = System.Drawing.Color.Black
        Me.btnDelete.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnDelete.GradientEnable = True
        Me.btnDelete.GradientStrength = 50
        Me.btnDelete.Location = New System.Drawing.Point(615, 5)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDelete.RoundRadius = 8
        Me.btnDelete.Size = New System.Drawing.Size(110, 36)
        Me.btnDelete.TabIndex = 25
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDelete.TextGlowColor = System.Drawing.Color.White
        Me.btnDelete.TextGlowItensity = 1
        Me.btnDelete.TextGlowType = zButton.GlowTypes.GlowOnMouseEnter
        Me.btnDelete.ThemeColor = System.Drawing.Color.Firebrick
        Me.btnDelete.ThemeOpacity = 255
        Me.btnDelete.Toggle_State = zButton.ToggleState.None
        Me.btnDelete.Toggled = False
        Me.btnDelete.UseCompatibleTextRendering = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.BorderColor = System.Drawing.Color.Black
        Me.btnOK.BorderGlowType = zButton.GlowTypes.GlowOnMouseEnter
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.FillRounded = True
        Me.btnOK.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.White
        Me.btnOK.GlowAnimationSpeed = 50
        Me.btnOK.GlowColor = System.Drawing.Color.Black
        Me.btnOK.GlowText = "ACEPTAR"
        Me.btnOK.GradientColor = System.Drawing.Color.Black
        Me.btnOK.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnOK.GradientEnable = True
        Me.btnOK.GradientStrength = 50
        Me.btnOK.Location = New System.Drawing.Point(723, 5)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnOK.RoundRadius = 8
        Me.btnOK.Size = New System.Drawing.Size(147, 36)
        Me.btnOK.TabIndex = 24
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOK.TextGlowColor = System.Drawing.Color.White
        Me.btnOK.TextGlowItensity = 1
        Me.btnOK.TextGlowType = zButton.GlowTypes.GlowOnMouseEnter
        Me.btnOK.ThemeColor = System.Drawing.Color.DodgerBlue
        Me.btnOK.ThemeOpacity = 255
        Me.btnOK.Toggle_State = zButton.ToggleState.None
        Me.btnOK.Toggled = False
        Me.btnOK.UseCompatibleTextRendering = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BorderColor = System.Drawing.Color.Black
        Me.btnClose.BorderGlowType = zButton.GlowTypes.GlowOnMouseEnter
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FillRounded = True
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.GlowAnimationSpeed = 50
        Me.btnClose.GlowColor = System.Drawing.Color.Black
        Me.btnClose.GlowText = "CANCELAR"
        Me.btnClose.GradientColor = System.Drawing.Color.Black
        Me.btnClose.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnClose.GradientEnable = True
        Me.btnClose.GradientStrength = 50
        Me.btnClose.Location = New System.Drawing.Point(15, 5)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnClose.RoundRadius = 8
        Me.btnClose.Size = New System.Drawing.Size(147, 36)
        Me.btnClose.TabIndex = 23
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClose.TextGlowColor = System.Drawing.Color.White
        Me.btnClose.TextGlowItensity = 1
        Me.btnClose.TextGlowType = zButton.GlowTypes.GlowOnMouseEnter
        Me.btnClose.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnClose.ThemeOpacity = 255
        Me.btnClose.Toggle_State = zButton.ToggleState.None
        Me.btnClose.Toggled = False
        Me.btnClose.UseCompatibleTextRendering = True
        '
        'ZPanel3
        '
        Me.ZPanel3.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel3.Border = True
        Me.ZPanel3.BorderColor = System.Drawing.Color.Black
        Me.ZPanel3.BorderSize = 1
        Me.ZPanel3.Controls.Add(Me.t3)
        Me.ZPanel3.Controls.Add(Me.t2)
        Me.ZPanel3.Controls.Add(Me.CFG_DIRS_OUT)
        Me.ZPanel3.Controls.Add(Me.t1)
        Me.ZPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZPanel3.DragMainForm = False
        Me.ZPanel3.DropShadow = False
        Me.ZPanel3.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ZPanel3.DropShadowIntensity = 1
        Me.ZPanel3.DropShadowPosition = zPanel.DropShadowPositions.All
        Me.ZPanel3.EmboseColor = System.Drawing.Color.White
        Me.ZPanel3.EmboseOpacity = 100
        Me.ZPanel3.EmboseType = zPanel.EmboseTypes.[Top]
        Me.ZPanel3.FillColor = System.Drawing.Color.White
        Me.ZPanel3.FillOpacity = 255
        Me.ZPanel3.GradientColor = System.Drawing.Color.Gainsboro
        Me.ZPanel3.GradientEnable = True
        Me.ZPanel3.GradientStrength = 50
        Me.ZPanel3.Location = New System.Drawing.Point(0, 0)
        Me.ZPanel3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ZPanel3.Moveable = False
        Me.ZPanel3.Name = "ZPanel3"
        Me.ZPanel3.RoundRadius = 0
        Me.ZPanel3.Size = New System.Drawing.Size(884, 465)
        Me.ZPanel3.SplitterH = 0
        Me.ZPanel3.SplitterV = 0
        Me.ZPanel3.TabIndex = 26
        '
        't3
        '
        Me.t3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t3.AutoSize = True
        Me.t3.Location = New System.Drawing.Point(12, 438)
        Me.t3.Name = "t3"
        Me.t3.Size = New System.Drawing.Size(407, 14)
        Me.t3.TabIndex = 2
        Me.t3.Text = "Introduzca la palabra deseada de la siguiente forma:  *excluir*"
        '
        't2
        '
        Me.t2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.t2.AutoSize = True
        Me.t2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic)
        Me.t2.ForeColor = System.Drawing.Color.Blue
        Me.t2.Location = New System.Drawing.Point(12, 415)
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(207, 18)
        Me.t2.TabIndex = 2
        Me.t2.Text = "Comodines de exclusión"
        '
        'CFG_DIRS_OUT
        '
        Me.CFG_DIRS_OUT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CFG_DIRS_OUT.BackColor = System.Drawing.Color.White
        Me.CFG_DIRS_OUT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CFG_DIRS_OUT.DetectUrls = False
        Me.CFG_DIRS_OUT.ForeColor = System.Drawing.Color.Black
        Me.CFG_DIRS_OUT.Location = New System.Drawing.Point(15, 32)
        Me.CFG_DIRS_OUT.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.CFG_DIRS_OUT.Name = "CFG_DIRS_OUT"
        Me.CFG_DIRS_OUT.Size = New System.Drawing.Size(852, 374)
        Me.CFG_DIRS_OUT.TabIndex = 0
        Me.CFG_DIRS_OUT.TabStop = False
        Me.CFG_DIRS_OUT.Text = ""
        '
        't1
        '
        Me.t1.AutoSize = True
        Me.t1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1.ForeColor = System.Drawing.Color.Blue
        Me.t1.Location = New System.Drawing.Point(11, 10)
        Me.t1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(155, 18)
        Me.t1.TabIndex = 1
        Me.t1.Text = "Excluir directorios"
        '
        'excludedirs
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(884, 512)
        Me.Controls.Add(Me.ZPanel3)
        Me.Controls.Add(Me.ZPanel2)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 550)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(900, 550)
        Me.Name = "excludedirs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "---"
        Me.ZPanel2.ResumeLayout(False)
        Me.ZPanel3.ResumeLayout(False)
        Me.ZPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ZPanel2 As zPanel
    Friend WithEvents btnOK As zButton
    Friend WithEvents btnClose As zButton
    Friend WithEvents ZPanel3 As zPanel
    Friend WithEvents CFG_DIRS_OUT As System.Windows.Forms.RichTextBox
    Friend WithEvents t1 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As zButton
    Friend WithEvents t3 As System.Windows.Forms.Label
    Friend WithEvents t2 As System.Windows.Forms.Label

End Class
