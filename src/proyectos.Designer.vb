<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class proyectos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(proyectos))
        Me.ZPanel3 = New GalnoTec.zPanel()
        Me.TIPOS = New System.Windows.Forms.ComboBox()
        Me.titulo_tipos = New System.Windows.Forms.Label()
        Me.disponibles = New System.Windows.Forms.ComboBox()
        Me.titulo_seccion = New System.Windows.Forms.Label()
        Me.ZPanel2 = New GalnoTec.zPanel()
        Me.btnDelete = New GalnoTec.zButton()
        Me.btnOK = New GalnoTec.zButton()
        Me.btnClose = New GalnoTec.zButton()
        Me.ZPanel3.SuspendLayout()
        Me.ZPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ZPanel3
        '
        Me.ZPanel3.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel3.Border = True
        Me.ZPanel3.BorderColor = System.Drawing.Color.Black
        Me.ZPanel3.BorderSize = 1
        Me.ZPanel3.Controls.Add(Me.TIPOS)
        Me.ZPanel3.Controls.Add(Me.titulo_tipos)
        Me.ZPanel3.Controls.Add(Me.disponibles)
        Me.ZPanel3.Controls.Add(Me.titulo_seccion)
        Me.ZPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZPanel3.DragMainForm = False
        Me.ZPanel3.DropShadow = False
        Me.ZPanel3.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ZPanel3.DropShadowIntensity = 1
        Me.ZPanel3.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.ZPanel3.EmboseColor = System.Drawing.Color.White
        Me.ZPanel3.EmboseOpacity = 100
        Me.ZPanel3.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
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
        Me.ZPanel3.Size = New System.Drawing.Size(498, 150)
        Me.ZPanel3.SplitterH = 0
        Me.ZPanel3.SplitterV = 0
        Me.ZPanel3.TabIndex = 28
        '
        'TIPOS
        '
        Me.TIPOS.BackColor = System.Drawing.Color.White
        Me.TIPOS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TIPOS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TIPOS.Font = New System.Drawing.Font("Verdana", 15.75!)
        Me.TIPOS.ForeColor = System.Drawing.Color.Black
        Me.TIPOS.FormattingEnabled = True
        Me.TIPOS.Location = New System.Drawing.Point(14, 101)
        Me.TIPOS.Name = "TIPOS"
        Me.TIPOS.Size = New System.Drawing.Size(470, 33)
        Me.TIPOS.TabIndex = 4
        '
        'titulo_tipos
        '
        Me.titulo_tipos.AutoSize = True
        Me.titulo_tipos.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo_tipos.ForeColor = System.Drawing.Color.Blue
        Me.titulo_tipos.Location = New System.Drawing.Point(14, 80)
        Me.titulo_tipos.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.titulo_tipos.Name = "titulo_tipos"
        Me.titulo_tipos.Size = New System.Drawing.Size(50, 18)
        Me.titulo_tipos.TabIndex = 3
        Me.titulo_tipos.Text = "------"
        '
        'disponibles
        '
        Me.disponibles.BackColor = System.Drawing.Color.White
        Me.disponibles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.disponibles.Font = New System.Drawing.Font("Verdana", 15.75!)
        Me.disponibles.ForeColor = System.Drawing.Color.Black
        Me.disponibles.FormattingEnabled = True
        Me.disponibles.Location = New System.Drawing.Point(14, 35)
        Me.disponibles.Name = "disponibles"
        Me.disponibles.Size = New System.Drawing.Size(470, 33)
        Me.disponibles.TabIndex = 2
        '
        'titulo_seccion
        '
        Me.titulo_seccion.AutoSize = True
        Me.titulo_seccion.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo_seccion.ForeColor = System.Drawing.Color.Blue
        Me.titulo_seccion.Location = New System.Drawing.Point(14, 12)
        Me.titulo_seccion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.titulo_seccion.Name = "titulo_seccion"
        Me.titulo_seccion.Size = New System.Drawing.Size(50, 18)
        Me.titulo_seccion.TabIndex = 1
        Me.titulo_seccion.Text = "------"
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
        Me.ZPanel2.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.ZPanel2.EmboseColor = System.Drawing.Color.White
        Me.ZPanel2.EmboseOpacity = 100
        Me.ZPanel2.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.ZPanel2.FillColor = System.Drawing.Color.Silver
        Me.ZPanel2.FillOpacity = 255
        Me.ZPanel2.GradientColor = System.Drawing.Color.Black
        Me.ZPanel2.GradientEnable = True
        Me.ZPanel2.GradientStrength = 50
        Me.ZPanel2.Location = New System.Drawing.Point(0, 150)
        Me.ZPanel2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ZPanel2.Moveable = False
        Me.ZPanel2.Name = "ZPanel2"
        Me.ZPanel2.RoundRadius = 0
        Me.ZPanel2.Size = New System.Drawing.Size(498, 47)
        Me.ZPanel2.SplitterH = 0
        Me.ZPanel2.SplitterV = 0
        Me.ZPanel2.TabIndex = 27
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.BackColor = System.Drawing.Color.Transparent
        Me.btnDelete.BorderColor = System.Drawing.Color.Black
        Me.btnDelete.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.FillRounded = True
        Me.btnDelete.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.White
        Me.btnDelete.GlowAnimationSpeed = 50
        Me.btnDelete.GlowColor = System.Drawing.Color.Black
        Me.btnDelete.GlowText = "BORRAR PROYECTO"
        Me.btnDelete.GradientColor = System.Drawing.Color.Black
        Me.btnDelete.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnDelete.GradientEnable = True
        Me.btnDelete.GradientStrength = 50
        Me.btnDelete.Location = New System.Drawing.Point(227, 5)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDelete.RoundRadius = 8
        Me.btnDelete.Size = New System.Drawing.Size(151, 36)
        Me.btnDelete.TabIndex = 25
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDelete.TextGlowColor = System.Drawing.Color.White
        Me.btnDelete.TextGlowItensity = 1
        Me.btnDelete.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnDelete.ThemeColor = System.Drawing.Color.Firebrick
        Me.btnDelete.ThemeOpacity = 255
        Me.btnDelete.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnDelete.Toggled = False
        Me.btnDelete.UseCompatibleTextRendering = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.BorderColor = System.Drawing.Color.Black
        Me.btnOK.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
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
        Me.btnOK.Location = New System.Drawing.Point(375, 5)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnOK.RoundRadius = 8
        Me.btnOK.Size = New System.Drawing.Size(109, 36)
        Me.btnOK.TabIndex = 24
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOK.TextGlowColor = System.Drawing.Color.White
        Me.btnOK.TextGlowItensity = 1
        Me.btnOK.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnOK.ThemeColor = System.Drawing.Color.DodgerBlue
        Me.btnOK.ThemeOpacity = 255
        Me.btnOK.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnOK.Toggled = False
        Me.btnOK.UseCompatibleTextRendering = True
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
        Me.btnClose.Location = New System.Drawing.Point(15, 5)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnClose.RoundRadius = 8
        Me.btnClose.Size = New System.Drawing.Size(109, 36)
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
        'proyectos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(498, 197)
        Me.Controls.Add(Me.ZPanel3)
        Me.Controls.Add(Me.ZPanel2)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(514, 235)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(514, 235)
        Me.Name = "proyectos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "---"
        Me.ZPanel3.ResumeLayout(False)
        Me.ZPanel3.PerformLayout()
        Me.ZPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ZPanel3 As GalnoTec.zPanel
    Friend WithEvents titulo_seccion As System.Windows.Forms.Label
    Friend WithEvents ZPanel2 As GalnoTec.zPanel
    Friend WithEvents btnOK As GalnoTec.zButton
    Friend WithEvents btnClose As GalnoTec.zButton
    Friend WithEvents disponibles As ComboBox
    Friend WithEvents btnDelete As GalnoTec.zButton
    Friend WithEvents titulo_tipos As Label
    Friend WithEvents TIPOS As ComboBox
End Class
