<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class selector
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(selector))
        Me.pmain = New System.Windows.Forms.Panel()
        Me.AÑO_2 = New System.Windows.Forms.ComboBox()
        Me.AÑO_1 = New System.Windows.Forms.ComboBox()
        Me.l2 = New System.Windows.Forms.Label()
        Me.MES_2 = New System.Windows.Forms.ComboBox()
        Me.l1 = New System.Windows.Forms.Label()
        Me.MES_1 = New System.Windows.Forms.ComboBox()
        Me.ZPanel1 = New GalnoTec.zPanel()
        Me.titulo_seccion = New System.Windows.Forms.Label()
        Me.ZPanel2 = New GalnoTec.zPanel()
        Me.btnOk = New GalnoTec.zButton()
        Me.btnClose = New GalnoTec.zButton()
        Me.pmain.SuspendLayout()
        Me.ZPanel1.SuspendLayout()
        Me.ZPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pmain
        '
        Me.pmain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pmain.Controls.Add(Me.AÑO_2)
        Me.pmain.Controls.Add(Me.AÑO_1)
        Me.pmain.Controls.Add(Me.l2)
        Me.pmain.Controls.Add(Me.MES_2)
        Me.pmain.Controls.Add(Me.l1)
        Me.pmain.Controls.Add(Me.MES_1)
        Me.pmain.Controls.Add(Me.ZPanel1)
        Me.pmain.Controls.Add(Me.ZPanel2)
        Me.pmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pmain.Location = New System.Drawing.Point(0, 0)
        Me.pmain.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.pmain.Name = "pmain"
        Me.pmain.Size = New System.Drawing.Size(574, 202)
        Me.pmain.TabIndex = 1
        '
        'AÑO_2
        '
        Me.AÑO_2.BackColor = System.Drawing.Color.White
        Me.AÑO_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AÑO_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AÑO_2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AÑO_2.ForeColor = System.Drawing.Color.Black
        Me.AÑO_2.FormattingEnabled = True
        Me.AÑO_2.Location = New System.Drawing.Point(291, 71)
        Me.AÑO_2.Name = "AÑO_2"
        Me.AÑO_2.Size = New System.Drawing.Size(267, 33)
        Me.AÑO_2.TabIndex = 29
        '
        'AÑO_1
        '
        Me.AÑO_1.BackColor = System.Drawing.Color.White
        Me.AÑO_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AÑO_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AÑO_1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AÑO_1.ForeColor = System.Drawing.Color.Black
        Me.AÑO_1.FormattingEnabled = True
        Me.AÑO_1.Location = New System.Drawing.Point(14, 71)
        Me.AÑO_1.Name = "AÑO_1"
        Me.AÑO_1.Size = New System.Drawing.Size(267, 33)
        Me.AÑO_1.TabIndex = 28
        '
        'l2
        '
        Me.l2.AutoSize = True
        Me.l2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l2.ForeColor = System.Drawing.Color.Black
        Me.l2.Location = New System.Drawing.Point(288, 50)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(63, 18)
        Me.l2.TabIndex = 26
        Me.l2.Text = "Hasta:"
        '
        'MES_2
        '
        Me.MES_2.BackColor = System.Drawing.Color.White
        Me.MES_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MES_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MES_2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MES_2.ForeColor = System.Drawing.Color.Black
        Me.MES_2.FormattingEnabled = True
        Me.MES_2.Location = New System.Drawing.Point(291, 110)
        Me.MES_2.Name = "MES_2"
        Me.MES_2.Size = New System.Drawing.Size(267, 33)
        Me.MES_2.TabIndex = 27
        '
        'l1
        '
        Me.l1.AutoSize = True
        Me.l1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l1.ForeColor = System.Drawing.Color.Black
        Me.l1.Location = New System.Drawing.Point(11, 50)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(66, 18)
        Me.l1.TabIndex = 1
        Me.l1.Text = "Desde:"
        '
        'MES_1
        '
        Me.MES_1.BackColor = System.Drawing.Color.White
        Me.MES_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MES_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MES_1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MES_1.ForeColor = System.Drawing.Color.Black
        Me.MES_1.FormattingEnabled = True
        Me.MES_1.Location = New System.Drawing.Point(14, 110)
        Me.MES_1.Name = "MES_1"
        Me.MES_1.Size = New System.Drawing.Size(267, 33)
        Me.MES_1.TabIndex = 25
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
        Me.ZPanel1.Size = New System.Drawing.Size(572, 38)
        Me.ZPanel1.SplitterH = 0
        Me.ZPanel1.SplitterV = 0
        Me.ZPanel1.TabIndex = 5
        '
        'titulo_seccion
        '
        Me.titulo_seccion.AutoSize = True
        Me.titulo_seccion.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo_seccion.ForeColor = System.Drawing.Color.White
        Me.titulo_seccion.Location = New System.Drawing.Point(11, 10)
        Me.titulo_seccion.Name = "titulo_seccion"
        Me.titulo_seccion.Size = New System.Drawing.Size(270, 18)
        Me.titulo_seccion.TabIndex = 1
        Me.titulo_seccion.Text = "Seleccione el intervalo deseado"
        '
        'ZPanel2
        '
        Me.ZPanel2.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel2.Border = True
        Me.ZPanel2.BorderColor = System.Drawing.Color.Black
        Me.ZPanel2.BorderSize = 1
        Me.ZPanel2.Controls.Add(Me.btnOk)
        Me.ZPanel2.Controls.Add(Me.btnClose)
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
        Me.ZPanel2.Location = New System.Drawing.Point(0, 156)
        Me.ZPanel2.Moveable = False
        Me.ZPanel2.Name = "ZPanel2"
        Me.ZPanel2.RoundRadius = 0
        Me.ZPanel2.Size = New System.Drawing.Size(572, 44)
        Me.ZPanel2.SplitterH = 0
        Me.ZPanel2.SplitterV = 0
        Me.ZPanel2.TabIndex = 24
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.BackColor = System.Drawing.Color.Transparent
        Me.btnOk.BorderColor = System.Drawing.Color.Black
        Me.btnOk.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOk.FillRounded = True
        Me.btnOk.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.ForeColor = System.Drawing.Color.White
        Me.btnOk.GlowAnimationSpeed = 50
        Me.btnOk.GlowColor = System.Drawing.Color.Black
        Me.btnOk.GlowText = "ACEPTAR"
        Me.btnOk.GradientColor = System.Drawing.Color.Black
        Me.btnOk.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnOk.GradientEnable = True
        Me.btnOk.GradientStrength = 50
        Me.btnOk.Location = New System.Drawing.Point(437, 5)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnOk.RoundRadius = 8
        Me.btnOk.Size = New System.Drawing.Size(122, 33)
        Me.btnOk.TabIndex = 24
        Me.btnOk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOk.TextGlowColor = System.Drawing.Color.White
        Me.btnOk.TextGlowItensity = 1
        Me.btnOk.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnOk.ThemeColor = System.Drawing.Color.DodgerBlue
        Me.btnOk.ThemeOpacity = 255
        Me.btnOk.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnOk.Toggled = False
        Me.btnOk.UseCompatibleTextRendering = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BorderColor = System.Drawing.Color.Black
        Me.btnClose.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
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
        Me.btnClose.Location = New System.Drawing.Point(13, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnClose.RoundRadius = 8
        Me.btnClose.Size = New System.Drawing.Size(122, 33)
        Me.btnClose.TabIndex = 23
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClose.TextGlowColor = System.Drawing.Color.White
        Me.btnClose.TextGlowItensity = 1
        Me.btnClose.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnClose.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnClose.ThemeOpacity = 255
        Me.btnClose.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnClose.Toggled = False
        Me.btnClose.UseCompatibleTextRendering = True
        '
        'selector
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(574, 202)
        Me.Controls.Add(Me.pmain)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(390, 175)
        Me.Name = "selector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ProjectSync"
        Me.pmain.ResumeLayout(False)
        Me.pmain.PerformLayout()
        Me.ZPanel1.ResumeLayout(False)
        Me.ZPanel1.PerformLayout()
        Me.ZPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pmain As System.Windows.Forms.Panel
    Friend WithEvents btnClose As GalnoTec.zButton
    Friend WithEvents ZPanel1 As GalnoTec.zPanel
    Friend WithEvents ZPanel2 As GalnoTec.zPanel
    Friend WithEvents titulo_seccion As System.Windows.Forms.Label
    Friend WithEvents MES_1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnOk As GalnoTec.zButton
    Friend WithEvents l2 As System.Windows.Forms.Label
    Friend WithEvents MES_2 As System.Windows.Forms.ComboBox
    Friend WithEvents l1 As System.Windows.Forms.Label
    Friend WithEvents AÑO_2 As System.Windows.Forms.ComboBox
    Friend WithEvents AÑO_1 As System.Windows.Forms.ComboBox
End Class
