<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class tool_analyzer
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tool_analyzer))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.contenido = New GalnoTec.CustomRTB
        Me.ZPanel2 = New GalnoTec.zPanel
        Me.btnUpdate = New GalnoTec.zButton
        Me.btnLoad1 = New GalnoTec.zButton
        Me.Nf1 = New System.Windows.Forms.Label
        Me.barra_progreso = New System.Windows.Forms.ProgressBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lista3 = New System.Windows.Forms.ListBox
        Me.lista2 = New System.Windows.Forms.ListBox
        Me.lista1 = New System.Windows.Forms.ListBox
        Me.Panel2.SuspendLayout()
        Me.ZPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.contenido)
        Me.Panel2.Controls.Add(Me.ZPanel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(584, 251)
        Me.Panel2.TabIndex = 2
        '
        'contenido
        '
        Me.contenido.BackColor = System.Drawing.Color.White
        Me.contenido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.contenido.DetectUrls = False
        Me.contenido.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contenido.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contenido.ForeColor = System.Drawing.Color.Black
        Me.contenido.Location = New System.Drawing.Point(0, 38)
        Me.contenido.Name = "contenido"
        Me.contenido.ReadOnly = True
        Me.contenido.Size = New System.Drawing.Size(582, 211)
        Me.contenido.TabIndex = 0
        Me.contenido.Text = ""
        Me.contenido.WordWrap = False
        '
        'ZPanel2
        '
        Me.ZPanel2.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel2.Border = True
        Me.ZPanel2.BorderColor = System.Drawing.Color.Black
        Me.ZPanel2.BorderSize = 1
        Me.ZPanel2.Controls.Add(Me.btnUpdate)
        Me.ZPanel2.Controls.Add(Me.btnLoad1)
        Me.ZPanel2.Controls.Add(Me.Nf1)
        Me.ZPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ZPanel2.DragMainForm = False
        Me.ZPanel2.DropShadow = False
        Me.ZPanel2.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ZPanel2.DropShadowIntensity = 1
        Me.ZPanel2.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.ZPanel2.EmboseColor = System.Drawing.Color.White
        Me.ZPanel2.EmboseOpacity = 100
        Me.ZPanel2.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.ZPanel2.FillColor = System.Drawing.Color.White
        Me.ZPanel2.FillOpacity = 255
        Me.ZPanel2.GradientColor = System.Drawing.Color.Gray
        Me.ZPanel2.GradientEnable = True
        Me.ZPanel2.GradientStrength = 50
        Me.ZPanel2.Location = New System.Drawing.Point(0, 0)
        Me.ZPanel2.Moveable = False
        Me.ZPanel2.Name = "ZPanel2"
        Me.ZPanel2.RoundRadius = 0
        Me.ZPanel2.Size = New System.Drawing.Size(582, 38)
        Me.ZPanel2.SplitterH = 0
        Me.ZPanel2.SplitterV = 0
        Me.ZPanel2.TabIndex = 8
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdate.BackColor = System.Drawing.Color.Transparent
        Me.btnUpdate.BorderColor = System.Drawing.Color.Black
        Me.btnUpdate.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdate.FillRounded = True
        Me.btnUpdate.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.Black
        Me.btnUpdate.GlowAnimationSpeed = 50
        Me.btnUpdate.GlowColor = System.Drawing.Color.Black
        Me.btnUpdate.GlowText = "ACTUALIZAR"
        Me.btnUpdate.GradientColor = System.Drawing.Color.Black
        Me.btnUpdate.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnUpdate.GradientEnable = True
        Me.btnUpdate.GradientStrength = 50
        Me.btnUpdate.Location = New System.Drawing.Point(398, 3)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnUpdate.RoundRadius = 8
        Me.btnUpdate.Size = New System.Drawing.Size(108, 33)
        Me.btnUpdate.TabIndex = 27
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnUpdate.TextGlowColor = System.Drawing.Color.White
        Me.btnUpdate.TextGlowItensity = 1
        Me.btnUpdate.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnUpdate.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnUpdate.ThemeOpacity = 255
        Me.btnUpdate.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnUpdate.Toggled = False
        Me.btnUpdate.UseCompatibleTextRendering = True
        '
        'btnLoad1
        '
        Me.btnLoad1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLoad1.BackColor = System.Drawing.Color.Transparent
        Me.btnLoad1.BorderColor = System.Drawing.Color.Black
        Me.btnLoad1.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnLoad1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoad1.FillRounded = True
        Me.btnLoad1.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoad1.ForeColor = System.Drawing.Color.Black
        Me.btnLoad1.GlowAnimationSpeed = 50
        Me.btnLoad1.GlowColor = System.Drawing.Color.Black
        Me.btnLoad1.GlowText = "CARGAR"
        Me.btnLoad1.GradientColor = System.Drawing.Color.Black
        Me.btnLoad1.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnLoad1.GradientEnable = True
        Me.btnLoad1.GradientStrength = 50
        Me.btnLoad1.Location = New System.Drawing.Point(505, 3)
        Me.btnLoad1.Name = "btnLoad1"
        Me.btnLoad1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnLoad1.RoundRadius = 8
        Me.btnLoad1.Size = New System.Drawing.Size(73, 33)
        Me.btnLoad1.TabIndex = 26
        Me.btnLoad1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnLoad1.TextGlowColor = System.Drawing.Color.White
        Me.btnLoad1.TextGlowItensity = 1
        Me.btnLoad1.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnLoad1.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnLoad1.ThemeOpacity = 255
        Me.btnLoad1.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnLoad1.Toggled = False
        Me.btnLoad1.UseCompatibleTextRendering = True
        '
        'Nf1
        '
        Me.Nf1.AutoSize = True
        Me.Nf1.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nf1.ForeColor = System.Drawing.Color.Blue
        Me.Nf1.Location = New System.Drawing.Point(11, 10)
        Me.Nf1.Name = "Nf1"
        Me.Nf1.Size = New System.Drawing.Size(24, 18)
        Me.Nf1.TabIndex = 1
        Me.Nf1.Text = "--"
        Me.Nf1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'barra_progreso
        '
        Me.barra_progreso.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.barra_progreso.Location = New System.Drawing.Point(13, 12)
        Me.barra_progreso.Name = "barra_progreso"
        Me.barra_progreso.Size = New System.Drawing.Size(557, 21)
        Me.barra_progreso.TabIndex = 26
        Me.barra_progreso.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.barra_progreso)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 416)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 46)
        Me.Panel1.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lista3)
        Me.Panel3.Controls.Add(Me.lista2)
        Me.Panel3.Controls.Add(Me.lista1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 251)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(584, 165)
        Me.Panel3.TabIndex = 3
        '
        'lista3
        '
        Me.lista3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lista3.BackColor = System.Drawing.Color.LemonChiffon
        Me.lista3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista3.ForeColor = System.Drawing.Color.Black
        Me.lista3.FormattingEnabled = True
        Me.lista3.ItemHeight = 14
        Me.lista3.Location = New System.Drawing.Point(6, 110)
        Me.lista3.Name = "lista3"
        Me.lista3.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.lista3.Size = New System.Drawing.Size(571, 46)
        Me.lista3.TabIndex = 1
        '
        'lista2
        '
        Me.lista2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lista2.BackColor = System.Drawing.Color.Pink
        Me.lista2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista2.ForeColor = System.Drawing.Color.Black
        Me.lista2.FormattingEnabled = True
        Me.lista2.ItemHeight = 14
        Me.lista2.Location = New System.Drawing.Point(6, 58)
        Me.lista2.Name = "lista2"
        Me.lista2.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.lista2.Size = New System.Drawing.Size(571, 46)
        Me.lista2.TabIndex = 0
        '
        'lista1
        '
        Me.lista1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lista1.BackColor = System.Drawing.Color.PaleGreen
        Me.lista1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista1.ForeColor = System.Drawing.Color.Black
        Me.lista1.FormattingEnabled = True
        Me.lista1.ItemHeight = 14
        Me.lista1.Location = New System.Drawing.Point(6, 6)
        Me.lista1.Name = "lista1"
        Me.lista1.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.lista1.Size = New System.Drawing.Size(571, 46)
        Me.lista1.TabIndex = 0
        '
        'tool_analyzer
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(584, 462)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MinimumSize = New System.Drawing.Size(600, 500)
        Me.Name = "tool_analyzer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "--"
        Me.Panel2.ResumeLayout(False)
        Me.ZPanel2.ResumeLayout(False)
        Me.ZPanel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Nf1 As System.Windows.Forms.Label
    Friend WithEvents contenido As GalnoTec.CustomRTB
    Friend WithEvents ZPanel2 As GalnoTec.zPanel
    Friend WithEvents btnLoad1 As GalnoTec.zButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents barra_progreso As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnUpdate As GalnoTec.zButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lista2 As System.Windows.Forms.ListBox
    Friend WithEvents lista1 As System.Windows.Forms.ListBox
    Friend WithEvents lista3 As System.Windows.Forms.ListBox
End Class
