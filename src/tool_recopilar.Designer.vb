<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tool_recopilar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tool_recopilar))
        Me.lista = New System.Windows.Forms.RichTextBox()
        Me.CM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CM_PEGAR = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnGenFiles = New GalnoTec.zButton()
        Me.btnClose = New GalnoTec.zButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ZPanel1 = New GalnoTec.zPanel()
        Me.wrap = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.t1 = New System.Windows.Forms.Label()
        Me.ZPanel2 = New GalnoTec.zPanel()
        Me.btnLoadDir = New GalnoTec.zButton()
        Me.btnLoadFile = New GalnoTec.zButton()
        Me.help1 = New System.Windows.Forms.PictureBox()
        Me.t2 = New System.Windows.Forms.Label()
        Me.dCORTE = New System.Windows.Forms.TextBox()
        Me.ZPanel3 = New GalnoTec.zPanel()
        Me.CM.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.ZPanel1.SuspendLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.ZPanel2.SuspendLayout
        CType(Me.help1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.ZPanel3.SuspendLayout
        Me.SuspendLayout
        '
        'lista
        '
        Me.lista.BackColor = System.Drawing.Color.White
        Me.lista.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lista.ContextMenuStrip = Me.CM
        Me.lista.DetectUrls = false
        Me.lista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lista.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lista.ForeColor = System.Drawing.Color.Black
        Me.lista.Location = New System.Drawing.Point(0, 38)
        Me.lista.Name = "lista"
        Me.lista.Size = New System.Drawing.Size(1006, 394)
        Me.lista.TabIndex = 0
        Me.lista.Text = ""
        '
        'CM
        '
        Me.CM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CM_PEGAR})
        Me.CM.Name = "CM"
        Me.CM.Size = New System.Drawing.Size(152, 26)
        '
        'CM_PEGAR
        '
        Me.CM_PEGAR.Name = "CM_PEGAR"
        Me.CM_PEGAR.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V),System.Windows.Forms.Keys)
        Me.CM_PEGAR.Size = New System.Drawing.Size(151, 22)
        Me.CM_PEGAR.Text = "Pegar.."
        '
        'btnGenFiles
        '
        Me.btnGenFiles.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnGenFiles.BackColor = System.Drawing.Color.Transparent
        Me.btnGenFiles.BorderColor = System.Drawing.Color.Black
        Me.btnGenFiles.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnGenFiles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGenFiles.FillRounded = true
        Me.btnGenFiles.Font = New System.Drawing.Font("Segoe UI", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnGenFiles.ForeColor = System.Drawing.Color.White
        Me.btnGenFiles.GlowAnimationSpeed = 50
        Me.btnGenFiles.GlowColor = System.Drawing.Color.Black
        Me.btnGenFiles.GlowText = "GENERAR ARCHIVOS (PARA ENVIO)"
        Me.btnGenFiles.GradientColor = System.Drawing.Color.Black
        Me.btnGenFiles.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnGenFiles.GradientEnable = true
        Me.btnGenFiles.GradientStrength = 50
        Me.btnGenFiles.Location = New System.Drawing.Point(750, 7)
        Me.btnGenFiles.Name = "btnGenFiles"
        Me.btnGenFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnGenFiles.RoundRadius = 8
        Me.btnGenFiles.Size = New System.Drawing.Size(248, 33)
        Me.btnGenFiles.TabIndex = 25
        Me.btnGenFiles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGenFiles.TextGlowColor = System.Drawing.Color.White
        Me.btnGenFiles.TextGlowItensity = 1
        Me.btnGenFiles.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnGenFiles.ThemeColor = System.Drawing.Color.DodgerBlue
        Me.btnGenFiles.ThemeOpacity = 255
        Me.btnGenFiles.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnGenFiles.Toggled = false
        Me.btnGenFiles.UseCompatibleTextRendering = true
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BorderColor = System.Drawing.Color.Black
        Me.btnClose.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FillRounded = true
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.GlowAnimationSpeed = 50
        Me.btnClose.GlowColor = System.Drawing.Color.Black
        Me.btnClose.GlowText = "CERRAR"
        Me.btnClose.GradientColor = System.Drawing.Color.Black
        Me.btnClose.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnClose.GradientEnable = true
        Me.btnClose.GradientStrength = 50
        Me.btnClose.Location = New System.Drawing.Point(10, 7)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnClose.RoundRadius = 8
        Me.btnClose.Size = New System.Drawing.Size(94, 33)
        Me.btnClose.TabIndex = 23
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClose.TextGlowColor = System.Drawing.Color.White
        Me.btnClose.TextGlowItensity = 1
        Me.btnClose.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnClose.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnClose.ThemeOpacity = 255
        Me.btnClose.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnClose.Toggled = false
        Me.btnClose.UseCompatibleTextRendering = true
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.ZPanel1)
        Me.Panel2.Controls.Add(Me.lista)
        Me.Panel2.Controls.Add(Me.ZPanel2)
        Me.Panel2.Controls.Add(Me.dCORTE)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1008, 465)
        Me.Panel2.TabIndex = 2
        '
        'ZPanel1
        '
        Me.ZPanel1.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel1.Border = true
        Me.ZPanel1.BorderColor = System.Drawing.Color.Black
        Me.ZPanel1.BorderSize = 1
        Me.ZPanel1.Controls.Add(Me.wrap)
        Me.ZPanel1.Controls.Add(Me.PictureBox1)
        Me.ZPanel1.Controls.Add(Me.t1)
        Me.ZPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ZPanel1.DragMainForm = false
        Me.ZPanel1.DropShadow = false
        Me.ZPanel1.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.ZPanel1.DropShadowIntensity = 1
        Me.ZPanel1.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.ZPanel1.EmboseColor = System.Drawing.Color.White
        Me.ZPanel1.EmboseOpacity = 100
        Me.ZPanel1.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.ZPanel1.FillColor = System.Drawing.Color.White
        Me.ZPanel1.FillOpacity = 255
        Me.ZPanel1.GradientColor = System.Drawing.Color.Gray
        Me.ZPanel1.GradientEnable = true
        Me.ZPanel1.GradientStrength = 50
        Me.ZPanel1.Location = New System.Drawing.Point(0, 394)
        Me.ZPanel1.Moveable = false
        Me.ZPanel1.Name = "ZPanel1"
        Me.ZPanel1.RoundRadius = 0
        Me.ZPanel1.Size = New System.Drawing.Size(1006, 38)
        Me.ZPanel1.SplitterH = 0
        Me.ZPanel1.SplitterV = 0
        Me.ZPanel1.TabIndex = 6
        '
        'wrap
        '
        Me.wrap.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.wrap.AutoSize = true
        Me.wrap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.wrap.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.wrap.Location = New System.Drawing.Point(883, 10)
        Me.wrap.Name = "wrap"
        Me.wrap.Size = New System.Drawing.Size(112, 18)
        Me.wrap.TabIndex = 11
        Me.wrap.Text = "Ajustar texto"
        Me.wrap.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.wrap.UseVisualStyleBackColor = true
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"),System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(11, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = false
        '
        't1
        '
        Me.t1.AutoSize = true
        Me.t1.Font = New System.Drawing.Font("Verdana", 12!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.t1.ForeColor = System.Drawing.Color.Blue
        Me.t1.Location = New System.Drawing.Point(35, 10)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(36, 18)
        Me.t1.TabIndex = 1
        Me.t1.Text = "----"
        '
        'ZPanel2
        '
        Me.ZPanel2.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel2.Border = true
        Me.ZPanel2.BorderColor = System.Drawing.Color.Black
        Me.ZPanel2.BorderSize = 1
        Me.ZPanel2.Controls.Add(Me.btnLoadDir)
        Me.ZPanel2.Controls.Add(Me.btnLoadFile)
        Me.ZPanel2.Controls.Add(Me.help1)
        Me.ZPanel2.Controls.Add(Me.t2)
        Me.ZPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ZPanel2.DragMainForm = false
        Me.ZPanel2.DropShadow = false
        Me.ZPanel2.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.ZPanel2.DropShadowIntensity = 1
        Me.ZPanel2.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.ZPanel2.EmboseColor = System.Drawing.Color.White
        Me.ZPanel2.EmboseOpacity = 100
        Me.ZPanel2.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.ZPanel2.FillColor = System.Drawing.Color.White
        Me.ZPanel2.FillOpacity = 255
        Me.ZPanel2.GradientColor = System.Drawing.Color.Gray
        Me.ZPanel2.GradientEnable = true
        Me.ZPanel2.GradientStrength = 50
        Me.ZPanel2.Location = New System.Drawing.Point(0, 0)
        Me.ZPanel2.Moveable = false
        Me.ZPanel2.Name = "ZPanel2"
        Me.ZPanel2.RoundRadius = 0
        Me.ZPanel2.Size = New System.Drawing.Size(1006, 38)
        Me.ZPanel2.SplitterH = 0
        Me.ZPanel2.SplitterV = 0
        Me.ZPanel2.TabIndex = 7
        '
        'btnLoadDir
        '
        Me.btnLoadDir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnLoadDir.BackColor = System.Drawing.Color.Transparent
        Me.btnLoadDir.BorderColor = System.Drawing.Color.Black
        Me.btnLoadDir.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnLoadDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadDir.FillRounded = true
        Me.btnLoadDir.Font = New System.Drawing.Font("Segoe UI", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnLoadDir.ForeColor = System.Drawing.Color.Black
        Me.btnLoadDir.GlowAnimationSpeed = 50
        Me.btnLoadDir.GlowColor = System.Drawing.Color.Black
        Me.btnLoadDir.GlowText = "DESDE DIRECTORIO.."
        Me.btnLoadDir.GradientColor = System.Drawing.Color.FromArgb(CType(CType(25,Byte),Integer), CType(CType(25,Byte),Integer), CType(CType(25,Byte),Integer))
        Me.btnLoadDir.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnLoadDir.GradientEnable = true
        Me.btnLoadDir.GradientStrength = 50
        Me.btnLoadDir.Location = New System.Drawing.Point(701, 2)
        Me.btnLoadDir.Name = "btnLoadDir"
        Me.btnLoadDir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnLoadDir.RoundRadius = 8
        Me.btnLoadDir.Size = New System.Drawing.Size(150, 33)
        Me.btnLoadDir.TabIndex = 26
        Me.btnLoadDir.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnLoadDir.TextGlowColor = System.Drawing.Color.White
        Me.btnLoadDir.TextGlowItensity = 1
        Me.btnLoadDir.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnLoadDir.ThemeColor = System.Drawing.Color.White
        Me.btnLoadDir.ThemeOpacity = 255
        Me.btnLoadDir.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnLoadDir.Toggled = false
        Me.btnLoadDir.UseCompatibleTextRendering = true
        '
        'btnLoadFile
        '
        Me.btnLoadFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnLoadFile.BackColor = System.Drawing.Color.Transparent
        Me.btnLoadFile.BorderColor = System.Drawing.Color.Black
        Me.btnLoadFile.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnLoadFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadFile.FillRounded = true
        Me.btnLoadFile.Font = New System.Drawing.Font("Segoe UI", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnLoadFile.ForeColor = System.Drawing.Color.Black
        Me.btnLoadFile.GlowAnimationSpeed = 50
        Me.btnLoadFile.GlowColor = System.Drawing.Color.Black
        Me.btnLoadFile.GlowText = "DESDE ARCHIVO.."
        Me.btnLoadFile.GradientColor = System.Drawing.Color.FromArgb(CType(CType(25,Byte),Integer), CType(CType(25,Byte),Integer), CType(CType(25,Byte),Integer))
        Me.btnLoadFile.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnLoadFile.GradientEnable = true
        Me.btnLoadFile.GradientStrength = 50
        Me.btnLoadFile.Location = New System.Drawing.Point(849, 2)
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnLoadFile.RoundRadius = 8
        Me.btnLoadFile.Size = New System.Drawing.Size(150, 33)
        Me.btnLoadFile.TabIndex = 26
        Me.btnLoadFile.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnLoadFile.TextGlowColor = System.Drawing.Color.White
        Me.btnLoadFile.TextGlowItensity = 1
        Me.btnLoadFile.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnLoadFile.ThemeColor = System.Drawing.Color.White
        Me.btnLoadFile.ThemeOpacity = 255
        Me.btnLoadFile.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnLoadFile.Toggled = false
        Me.btnLoadFile.UseCompatibleTextRendering = true
        '
        'help1
        '
        Me.help1.BackColor = System.Drawing.Color.Transparent
        Me.help1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.help1.Image = CType(resources.GetObject("help1.Image"),System.Drawing.Image)
        Me.help1.Location = New System.Drawing.Point(11, 10)
        Me.help1.Name = "help1"
        Me.help1.Size = New System.Drawing.Size(18, 18)
        Me.help1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.help1.TabIndex = 10
        Me.help1.TabStop = false
        '
        't2
        '
        Me.t2.AutoSize = true
        Me.t2.Font = New System.Drawing.Font("Verdana", 12!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.t2.ForeColor = System.Drawing.Color.Blue
        Me.t2.Location = New System.Drawing.Point(35, 10)
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(36, 18)
        Me.t2.TabIndex = 1
        Me.t2.Text = "----"
        '
        'dCORTE
        '
        Me.dCORTE.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.dCORTE.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystemDirectories
        Me.dCORTE.BackColor = System.Drawing.Color.White
        Me.dCORTE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dCORTE.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dCORTE.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dCORTE.ForeColor = System.Drawing.Color.Black
        Me.dCORTE.Location = New System.Drawing.Point(0, 432)
        Me.dCORTE.Name = "dCORTE"
        Me.dCORTE.Size = New System.Drawing.Size(1006, 31)
        Me.dCORTE.TabIndex = 8
        Me.dCORTE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ZPanel3
        '
        Me.ZPanel3.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel3.Border = true
        Me.ZPanel3.BorderColor = System.Drawing.Color.Black
        Me.ZPanel3.BorderSize = 1
        Me.ZPanel3.Controls.Add(Me.btnClose)
        Me.ZPanel3.Controls.Add(Me.btnGenFiles)
        Me.ZPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ZPanel3.DragMainForm = false
        Me.ZPanel3.DropShadow = false
        Me.ZPanel3.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.ZPanel3.DropShadowIntensity = 1
        Me.ZPanel3.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.ZPanel3.EmboseColor = System.Drawing.Color.White
        Me.ZPanel3.EmboseOpacity = 100
        Me.ZPanel3.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.ZPanel3.FillColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.ZPanel3.FillOpacity = 255
        Me.ZPanel3.GradientColor = System.Drawing.Color.Black
        Me.ZPanel3.GradientEnable = true
        Me.ZPanel3.GradientStrength = 50
        Me.ZPanel3.Location = New System.Drawing.Point(0, 465)
        Me.ZPanel3.Moveable = false
        Me.ZPanel3.Name = "ZPanel3"
        Me.ZPanel3.RoundRadius = 0
        Me.ZPanel3.Size = New System.Drawing.Size(1008, 47)
        Me.ZPanel3.SplitterH = 0
        Me.ZPanel3.SplitterV = 0
        Me.ZPanel3.TabIndex = 7
        '
        'tool_recopilar
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1008, 512)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ZPanel3)
        Me.Font = New System.Drawing.Font("Verdana", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MinimumSize = New System.Drawing.Size(1024, 550)
        Me.Name = "tool_recopilar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "--"
        Me.CM.ResumeLayout(false)
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.ZPanel1.ResumeLayout(false)
        Me.ZPanel1.PerformLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ZPanel2.ResumeLayout(false)
        Me.ZPanel2.PerformLayout
        CType(Me.help1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ZPanel3.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents lista As System.Windows.Forms.RichTextBox
    Friend WithEvents btnClose As zButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ZPanel1 As zPanel
    Friend WithEvents t1 As System.Windows.Forms.Label
    Friend WithEvents btnGenFiles As zButton
    Friend WithEvents ZPanel2 As zPanel
    Friend WithEvents t2 As System.Windows.Forms.Label
    Friend WithEvents dCORTE As System.Windows.Forms.TextBox
    Friend WithEvents CM As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CM_PEGAR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZPanel3 As zPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents help1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnLoadFile As zButton
    Friend WithEvents btnLoadDir As zButton
    Friend WithEvents wrap As System.Windows.Forms.CheckBox
End Class
