<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class backups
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(backups))
        Me.pmain = New System.Windows.Forms.Panel()
        Me.L3 = New System.Windows.Forms.ListBox()
        Me.L2 = New System.Windows.Forms.ListBox()
        Me.L1 = New System.Windows.Forms.ListBox()
        Me.ZPanel2 = New GalnoTec.zPanel()
        Me.cbDel2 = New GalnoTec.zButton()
        Me.cbDelAll = New GalnoTec.zButton()
        Me.cbUpdate = New GalnoTec.zButton()
        Me.cbDel1 = New GalnoTec.zButton()
        Me.cbLoadFolder = New GalnoTec.zButton()
        Me.ZPanel1 = New GalnoTec.zPanel()
        Me.titulo_seccion = New System.Windows.Forms.Label()
        Me.pmain.SuspendLayout()
        Me.ZPanel2.SuspendLayout()
        Me.ZPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pmain
        '
        Me.pmain.BackColor = System.Drawing.Color.White
        Me.pmain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pmain.Controls.Add(Me.L3)
        Me.pmain.Controls.Add(Me.L2)
        Me.pmain.Controls.Add(Me.L1)
        Me.pmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pmain.Location = New System.Drawing.Point(0, 38)
        Me.pmain.Name = "pmain"
        Me.pmain.Size = New System.Drawing.Size(994, 450)
        Me.pmain.TabIndex = 5
        '
        'L3
        '
        Me.L3.BackColor = System.Drawing.Color.White
        Me.L3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3.ForeColor = System.Drawing.Color.Black
        Me.L3.FormattingEnabled = True
        Me.L3.HorizontalScrollbar = True
        Me.L3.IntegralHeight = False
        Me.L3.Location = New System.Drawing.Point(276, 0)
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(716, 448)
        Me.L3.TabIndex = 2
        Me.L3.TabStop = False
        '
        'L2
        '
        Me.L2.BackColor = System.Drawing.Color.Honeydew
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L2.Dock = System.Windows.Forms.DockStyle.Left
        Me.L2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2.ForeColor = System.Drawing.Color.Black
        Me.L2.FormattingEnabled = True
        Me.L2.IntegralHeight = False
        Me.L2.Location = New System.Drawing.Point(157, 0)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(119, 448)
        Me.L2.TabIndex = 1
        Me.L2.TabStop = False
        '
        'L1
        '
        Me.L1.BackColor = System.Drawing.Color.Lavender
        Me.L1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.Dock = System.Windows.Forms.DockStyle.Left
        Me.L1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.ForeColor = System.Drawing.Color.Black
        Me.L1.FormattingEnabled = True
        Me.L1.IntegralHeight = False
        Me.L1.Location = New System.Drawing.Point(0, 0)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(157, 448)
        Me.L1.TabIndex = 0
        Me.L1.TabStop = False
        '
        'ZPanel2
        '
        Me.ZPanel2.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel2.Border = True
        Me.ZPanel2.BorderColor = System.Drawing.Color.Black
        Me.ZPanel2.BorderSize = 1
        Me.ZPanel2.Controls.Add(Me.cbDel2)
        Me.ZPanel2.Controls.Add(Me.cbDelAll)
        Me.ZPanel2.Controls.Add(Me.cbUpdate)
        Me.ZPanel2.Controls.Add(Me.cbDel1)
        Me.ZPanel2.Controls.Add(Me.cbLoadFolder)
        Me.ZPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ZPanel2.DragMainForm = False
        Me.ZPanel2.DropShadow = False
        Me.ZPanel2.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ZPanel2.DropShadowIntensity = 1
        Me.ZPanel2.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.ZPanel2.EmboseColor = System.Drawing.Color.White
        Me.ZPanel2.EmboseOpacity = 100
        Me.ZPanel2.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.ZPanel2.FillColor = System.Drawing.Color.Silver
        Me.ZPanel2.FillOpacity = 255
        Me.ZPanel2.GradientColor = System.Drawing.Color.Black
        Me.ZPanel2.GradientEnable = True
        Me.ZPanel2.GradientStrength = 50
        Me.ZPanel2.Location = New System.Drawing.Point(0, 488)
        Me.ZPanel2.Moveable = False
        Me.ZPanel2.Name = "ZPanel2"
        Me.ZPanel2.RoundRadius = 5
        Me.ZPanel2.Size = New System.Drawing.Size(994, 44)
        Me.ZPanel2.SplitterH = 0
        Me.ZPanel2.SplitterV = 0
        Me.ZPanel2.TabIndex = 25
        '
        'cbDel2
        '
        Me.cbDel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbDel2.BackColor = System.Drawing.Color.Transparent
        Me.cbDel2.BorderColor = System.Drawing.Color.Black
        Me.cbDel2.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cbDel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbDel2.FillRounded = True
        Me.cbDel2.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDel2.ForeColor = System.Drawing.Color.Black
        Me.cbDel2.GlowAnimationSpeed = 50
        Me.cbDel2.GlowColor = System.Drawing.Color.Black
        Me.cbDel2.GlowText = "BORRAR COPIA"
        Me.cbDel2.GradientColor = System.Drawing.Color.Black
        Me.cbDel2.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbDel2.GradientEnable = True
        Me.cbDel2.GradientStrength = 50
        Me.cbDel2.Location = New System.Drawing.Point(157, 5)
        Me.cbDel2.Name = "cbDel2"
        Me.cbDel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbDel2.RoundRadius = 8
        Me.cbDel2.Size = New System.Drawing.Size(117, 33)
        Me.cbDel2.TabIndex = 27
        Me.cbDel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbDel2.TextGlowColor = System.Drawing.Color.White
        Me.cbDel2.TextGlowItensity = 1
        Me.cbDel2.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cbDel2.ThemeColor = System.Drawing.Color.White
        Me.cbDel2.ThemeOpacity = 255
        Me.cbDel2.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.cbDel2.Toggled = False
        Me.cbDel2.UseCompatibleTextRendering = True
        '
        'cbDelAll
        '
        Me.cbDelAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbDelAll.BackColor = System.Drawing.Color.Transparent
        Me.cbDelAll.BorderColor = System.Drawing.Color.Black
        Me.cbDelAll.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cbDelAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbDelAll.FillRounded = True
        Me.cbDelAll.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDelAll.ForeColor = System.Drawing.Color.White
        Me.cbDelAll.GlowAnimationSpeed = 50
        Me.cbDelAll.GlowColor = System.Drawing.Color.Black
        Me.cbDelAll.GlowText = "BORRAR TODO"
        Me.cbDelAll.GradientColor = System.Drawing.Color.Black
        Me.cbDelAll.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbDelAll.GradientEnable = True
        Me.cbDelAll.GradientStrength = 50
        Me.cbDelAll.Location = New System.Drawing.Point(277, 5)
        Me.cbDelAll.Name = "cbDelAll"
        Me.cbDelAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbDelAll.RoundRadius = 8
        Me.cbDelAll.Size = New System.Drawing.Size(127, 33)
        Me.cbDelAll.TabIndex = 26
        Me.cbDelAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbDelAll.TextGlowColor = System.Drawing.Color.White
        Me.cbDelAll.TextGlowItensity = 1
        Me.cbDelAll.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cbDelAll.ThemeColor = System.Drawing.Color.Firebrick
        Me.cbDelAll.ThemeOpacity = 255
        Me.cbDelAll.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.cbDelAll.Toggled = False
        Me.cbDelAll.UseCompatibleTextRendering = True
        '
        'cbUpdate
        '
        Me.cbUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbUpdate.BackColor = System.Drawing.Color.Transparent
        Me.cbUpdate.BorderColor = System.Drawing.Color.Black
        Me.cbUpdate.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cbUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbUpdate.FillRounded = True
        Me.cbUpdate.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbUpdate.ForeColor = System.Drawing.Color.Black
        Me.cbUpdate.GlowAnimationSpeed = 50
        Me.cbUpdate.GlowColor = System.Drawing.Color.Black
        Me.cbUpdate.GlowText = "ACTUALIZAR LISTA"
        Me.cbUpdate.GradientColor = System.Drawing.Color.Black
        Me.cbUpdate.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbUpdate.GradientEnable = True
        Me.cbUpdate.GradientStrength = 50
        Me.cbUpdate.Location = New System.Drawing.Point(593, 5)
        Me.cbUpdate.Name = "cbUpdate"
        Me.cbUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbUpdate.RoundRadius = 8
        Me.cbUpdate.Size = New System.Drawing.Size(162, 33)
        Me.cbUpdate.TabIndex = 24
        Me.cbUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbUpdate.TextGlowColor = System.Drawing.Color.White
        Me.cbUpdate.TextGlowItensity = 1
        Me.cbUpdate.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cbUpdate.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.cbUpdate.ThemeOpacity = 255
        Me.cbUpdate.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.cbUpdate.Toggled = False
        Me.cbUpdate.UseCompatibleTextRendering = True
        '
        'cbDel1
        '
        Me.cbDel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbDel1.BackColor = System.Drawing.Color.Transparent
        Me.cbDel1.BorderColor = System.Drawing.Color.Black
        Me.cbDel1.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cbDel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbDel1.FillRounded = True
        Me.cbDel1.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDel1.ForeColor = System.Drawing.Color.Black
        Me.cbDel1.GlowAnimationSpeed = 50
        Me.cbDel1.GlowColor = System.Drawing.Color.Black
        Me.cbDel1.GlowText = "BORRAR DÍA"
        Me.cbDel1.GradientColor = System.Drawing.Color.Black
        Me.cbDel1.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbDel1.GradientEnable = True
        Me.cbDel1.GradientStrength = 50
        Me.cbDel1.Location = New System.Drawing.Point(5, 5)
        Me.cbDel1.Name = "cbDel1"
        Me.cbDel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbDel1.RoundRadius = 8
        Me.cbDel1.Size = New System.Drawing.Size(149, 33)
        Me.cbDel1.TabIndex = 25
        Me.cbDel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbDel1.TextGlowColor = System.Drawing.Color.White
        Me.cbDel1.TextGlowItensity = 1
        Me.cbDel1.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cbDel1.ThemeColor = System.Drawing.Color.White
        Me.cbDel1.ThemeOpacity = 255
        Me.cbDel1.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.cbDel1.Toggled = False
        Me.cbDel1.UseCompatibleTextRendering = True
        '
        'cbLoadFolder
        '
        Me.cbLoadFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbLoadFolder.BackColor = System.Drawing.Color.Transparent
        Me.cbLoadFolder.BorderColor = System.Drawing.Color.Black
        Me.cbLoadFolder.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cbLoadFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cbLoadFolder.FillRounded = True
        Me.cbLoadFolder.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLoadFolder.ForeColor = System.Drawing.Color.White
        Me.cbLoadFolder.GlowAnimationSpeed = 50
        Me.cbLoadFolder.GlowColor = System.Drawing.Color.Black
        Me.cbLoadFolder.GlowText = "CARGAR COPIA SELECCIONADA"
        Me.cbLoadFolder.GradientColor = System.Drawing.Color.Black
        Me.cbLoadFolder.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.cbLoadFolder.GradientEnable = True
        Me.cbLoadFolder.GradientStrength = 50
        Me.cbLoadFolder.Location = New System.Drawing.Point(753, 5)
        Me.cbLoadFolder.Name = "cbLoadFolder"
        Me.cbLoadFolder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cbLoadFolder.RoundRadius = 8
        Me.cbLoadFolder.Size = New System.Drawing.Size(231, 33)
        Me.cbLoadFolder.TabIndex = 23
        Me.cbLoadFolder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbLoadFolder.TextGlowColor = System.Drawing.Color.White
        Me.cbLoadFolder.TextGlowItensity = 1
        Me.cbLoadFolder.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.cbLoadFolder.ThemeColor = System.Drawing.Color.DodgerBlue
        Me.cbLoadFolder.ThemeOpacity = 255
        Me.cbLoadFolder.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.cbLoadFolder.Toggled = False
        Me.cbLoadFolder.UseCompatibleTextRendering = True
        '
        'ZPanel1
        '
        Me.ZPanel1.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel1.Border = True
        Me.ZPanel1.BorderColor = System.Drawing.Color.Black
        Me.ZPanel1.BorderSize = 1
        Me.ZPanel1.Controls.Add(Me.titulo_seccion)
        Me.ZPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ZPanel1.DragMainForm = False
        Me.ZPanel1.DropShadow = False
        Me.ZPanel1.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ZPanel1.DropShadowIntensity = 1
        Me.ZPanel1.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.ZPanel1.EmboseColor = System.Drawing.Color.White
        Me.ZPanel1.EmboseOpacity = 100
        Me.ZPanel1.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.ZPanel1.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ZPanel1.FillOpacity = 255
        Me.ZPanel1.GradientColor = System.Drawing.Color.Black
        Me.ZPanel1.GradientEnable = True
        Me.ZPanel1.GradientStrength = 50
        Me.ZPanel1.Location = New System.Drawing.Point(0, 0)
        Me.ZPanel1.Moveable = False
        Me.ZPanel1.Name = "ZPanel1"
        Me.ZPanel1.RoundRadius = 0
        Me.ZPanel1.Size = New System.Drawing.Size(994, 38)
        Me.ZPanel1.SplitterH = 0
        Me.ZPanel1.SplitterV = 0
        Me.ZPanel1.TabIndex = 26
        '
        'titulo_seccion
        '
        Me.titulo_seccion.AutoSize = True
        Me.titulo_seccion.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo_seccion.ForeColor = System.Drawing.Color.White
        Me.titulo_seccion.Location = New System.Drawing.Point(11, 11)
        Me.titulo_seccion.Name = "titulo_seccion"
        Me.titulo_seccion.Size = New System.Drawing.Size(274, 18)
        Me.titulo_seccion.TabIndex = 1
        Me.titulo_seccion.Text = "Copias de seguridad disponibles"
        '
        'backups
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(994, 532)
        Me.Controls.Add(Me.pmain)
        Me.Controls.Add(Me.ZPanel2)
        Me.Controls.Add(Me.ZPanel1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1000, 560)
        Me.Name = "backups"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "--"
        Me.pmain.ResumeLayout(False)
        Me.ZPanel2.ResumeLayout(False)
        Me.ZPanel1.ResumeLayout(False)
        Me.ZPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cbUpdate As GalnoTec.zButton
    Friend WithEvents cbLoadFolder As GalnoTec.zButton
    Friend WithEvents pmain As System.Windows.Forms.Panel
    Friend WithEvents L3 As System.Windows.Forms.ListBox
    Friend WithEvents L2 As System.Windows.Forms.ListBox
    Friend WithEvents L1 As System.Windows.Forms.ListBox
    Friend WithEvents cbDelAll As GalnoTec.zButton
    Friend WithEvents cbDel1 As GalnoTec.zButton
    Friend WithEvents ZPanel2 As GalnoTec.zPanel
    Friend WithEvents cbDel2 As GalnoTec.zButton
    Friend WithEvents ZPanel1 As GalnoTec.zPanel
    Friend WithEvents titulo_seccion As System.Windows.Forms.Label
End Class
