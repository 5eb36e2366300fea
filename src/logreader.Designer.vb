<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class logreader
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(logreader))
        Me.log = New System.Windows.Forms.RichTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnGenFiles = New zButton()
        Me.btnLoadDir = New zButton()
        Me.btnClose = New zButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ZPanel1 = New zPanel()
        Me.titulo_seccion = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ZPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'log
        '
        Me.log.BackColor = System.Drawing.Color.White
        Me.log.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.log.Dock = System.Windows.Forms.DockStyle.Fill
        Me.log.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.log.ForeColor = System.Drawing.Color.Black
        Me.log.Location = New System.Drawing.Point(0, 38)
        Me.log.Name = "log"
        Me.log.ReadOnly = True
        Me.log.Size = New System.Drawing.Size(982, 426)
        Me.log.TabIndex = 0
        Me.log.Text = ""
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnGenFiles)
        Me.Panel1.Controls.Add(Me.btnLoadDir)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 466)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(984, 46)
        Me.Panel1.TabIndex = 1
        '
        'btnGenFiles
        '
        Me.btnGenFiles.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGenFiles.BackColor = System.Drawing.Color.Transparent
        Me.btnGenFiles.BorderColor = System.Drawing.Color.Black
        Me.btnGenFiles.BorderGlowType = zButton.GlowTypes.GlowOnMouseEnter
        Me.btnGenFiles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGenFiles.FillRounded = True
        Me.btnGenFiles.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenFiles.ForeColor = System.Drawing.Color.White
        Me.btnGenFiles.GlowAnimationSpeed = 50
        Me.btnGenFiles.GlowColor = System.Drawing.Color.Black
        Me.btnGenFiles.GlowText = "MOSTRAR ARCHIVOS MODIFICADOS"
        Me.btnGenFiles.GradientColor = System.Drawing.Color.Black
        Me.btnGenFiles.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnGenFiles.GradientEnable = True
        Me.btnGenFiles.GradientStrength = 50
        Me.btnGenFiles.Location = New System.Drawing.Point(259, 4)
        Me.btnGenFiles.Name = "btnGenFiles"
        Me.btnGenFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnGenFiles.RoundRadius = 8
        Me.btnGenFiles.Size = New System.Drawing.Size(276, 33)
        Me.btnGenFiles.TabIndex = 25
        Me.btnGenFiles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnGenFiles.TextGlowColor = System.Drawing.Color.White
        Me.btnGenFiles.TextGlowItensity = 1
        Me.btnGenFiles.TextGlowType = zButton.GlowTypes.GlowOnMouseEnter
        Me.btnGenFiles.ThemeColor = System.Drawing.Color.DodgerBlue
        Me.btnGenFiles.ThemeOpacity = 255
        Me.btnGenFiles.Toggle_State = zButton.ToggleState.None
        Me.btnGenFiles.Toggled = False
        Me.btnGenFiles.UseCompatibleTextRendering = True
        '
        'btnLoadDir
        '
        Me.btnLoadDir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLoadDir.BackColor = System.Drawing.Color.Transparent
        Me.btnLoadDir.BorderColor = System.Drawing.Color.Black
        Me.btnLoadDir.BorderGlowType = zButton.GlowTypes.GlowOnMouseEnter
        Me.btnLoadDir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadDir.FillRounded = True
        Me.btnLoadDir.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadDir.ForeColor = System.Drawing.Color.Black
        Me.btnLoadDir.GlowAnimationSpeed = 50
        Me.btnLoadDir.GlowColor = System.Drawing.Color.Black
        Me.btnLoadDir.GlowText = "CARGAR UBICACIÓN DEL REGISTRO"
        Me.btnLoadDir.GradientColor = System.Drawing.Color.Black
        Me.btnLoadDir.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnLoadDir.GradientEnable = True
        Me.btnLoadDir.GradientStrength = 50
        Me.btnLoadDir.Location = New System.Drawing.Point(7, 4)
        Me.btnLoadDir.Name = "btnLoadDir"
        Me.btnLoadDir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnLoadDir.RoundRadius = 8
        Me.btnLoadDir.Size = New System.Drawing.Size(252, 33)
        Me.btnLoadDir.TabIndex = 24
        Me.btnLoadDir.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnLoadDir.TextGlowColor = System.Drawing.Color.White
        Me.btnLoadDir.TextGlowItensity = 1
        Me.btnLoadDir.TextGlowType = zButton.GlowTypes.GlowOnMouseEnter
        Me.btnLoadDir.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnLoadDir.ThemeOpacity = 255
        Me.btnLoadDir.Toggle_State = zButton.ToggleState.None
        Me.btnLoadDir.Toggled = False
        Me.btnLoadDir.UseCompatibleTextRendering = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.BorderColor = System.Drawing.Color.Black
        Me.btnClose.BorderGlowType = zButton.GlowTypes.GlowOnMouseEnter
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FillRounded = True
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.GlowAnimationSpeed = 50
        Me.btnClose.GlowColor = System.Drawing.Color.Black
        Me.btnClose.GlowText = "CERRAR REGISTRO"
        Me.btnClose.GradientColor = System.Drawing.Color.Black
        Me.btnClose.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnClose.GradientEnable = True
        Me.btnClose.GradientStrength = 50
        Me.btnClose.Location = New System.Drawing.Point(809, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnClose.RoundRadius = 8
        Me.btnClose.Size = New System.Drawing.Size(162, 33)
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
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.log)
        Me.Panel2.Controls.Add(Me.ZPanel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(984, 466)
        Me.Panel2.TabIndex = 2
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
        Me.ZPanel1.DropShadowPosition = zPanel.DropShadowPositions.All
        Me.ZPanel1.EmboseColor = System.Drawing.Color.White
        Me.ZPanel1.EmboseOpacity = 100
        Me.ZPanel1.EmboseType = zPanel.EmboseTypes.Top
        Me.ZPanel1.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ZPanel1.FillOpacity = 255
        Me.ZPanel1.GradientColor = System.Drawing.Color.Black
        Me.ZPanel1.GradientEnable = True
        Me.ZPanel1.GradientStrength = 50
        Me.ZPanel1.Location = New System.Drawing.Point(0, 0)
        Me.ZPanel1.Moveable = False
        Me.ZPanel1.Name = "ZPanel1"
        Me.ZPanel1.RoundRadius = 0
        Me.ZPanel1.Size = New System.Drawing.Size(982, 38)
        Me.ZPanel1.SplitterH = 0
        Me.ZPanel1.SplitterV = 0
        Me.ZPanel1.TabIndex = 6
        '
        'titulo_seccion
        '
        Me.titulo_seccion.AutoSize = True
        Me.titulo_seccion.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo_seccion.ForeColor = System.Drawing.Color.White
        Me.titulo_seccion.Location = New System.Drawing.Point(11, 10)
        Me.titulo_seccion.Name = "titulo_seccion"
        Me.titulo_seccion.Size = New System.Drawing.Size(232, 18)
        Me.titulo_seccion.TabIndex = 1
        Me.titulo_seccion.Text = "Resultados de la operación"
        '
        'logreader
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(984, 512)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MinimumSize = New System.Drawing.Size(1000, 550)
        Me.Name = "logreader"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "--"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ZPanel1.ResumeLayout(False)
        Me.ZPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents log As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnLoadDir As zButton
    Friend WithEvents btnClose As zButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ZPanel1 As zPanel
    Friend WithEvents titulo_seccion As System.Windows.Forms.Label
    Friend WithEvents btnGenFiles As zButton
End Class
