<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class destinos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(destinos))
        Me.lista = New System.Windows.Forms.ListBox()
        Me.pmain = New System.Windows.Forms.Panel()
        Me.ZPanel1 = New GalnoTec.zPanel()
        Me.titulo_seccion = New System.Windows.Forms.Label()
        Me.ZPanel2 = New GalnoTec.zPanel()
        Me.btnOK = New GalnoTec.zButton()
        Me.pmain.SuspendLayout()
        Me.ZPanel1.SuspendLayout()
        Me.ZPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lista
        '
        Me.lista.BackColor = System.Drawing.Color.White
        Me.lista.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lista.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lista.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lista.ForeColor = System.Drawing.Color.Black
        Me.lista.FormattingEnabled = True
        Me.lista.IntegralHeight = False
        Me.lista.ItemHeight = 14
        Me.lista.Location = New System.Drawing.Point(0, 38)
        Me.lista.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lista.Name = "lista"
        Me.lista.Size = New System.Drawing.Size(638, 201)
        Me.lista.TabIndex = 0
        '
        'pmain
        '
        Me.pmain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pmain.Controls.Add(Me.lista)
        Me.pmain.Controls.Add(Me.ZPanel1)
        Me.pmain.Controls.Add(Me.ZPanel2)
        Me.pmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pmain.Location = New System.Drawing.Point(0, 0)
        Me.pmain.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.pmain.Name = "pmain"
        Me.pmain.Size = New System.Drawing.Size(640, 285)
        Me.pmain.TabIndex = 1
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
        Me.ZPanel1.Size = New System.Drawing.Size(638, 38)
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
        Me.titulo_seccion.Size = New System.Drawing.Size(324, 18)
        Me.titulo_seccion.TabIndex = 1
        Me.titulo_seccion.Text = "Seleccione un destino predeterminado"
        '
        'ZPanel2
        '
        Me.ZPanel2.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel2.Border = True
        Me.ZPanel2.BorderColor = System.Drawing.Color.Black
        Me.ZPanel2.BorderSize = 1
        Me.ZPanel2.Controls.Add(Me.btnOK)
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
        Me.ZPanel2.Location = New System.Drawing.Point(0, 239)
        Me.ZPanel2.Moveable = False
        Me.ZPanel2.Name = "ZPanel2"
        Me.ZPanel2.RoundRadius = 5
        Me.ZPanel2.Size = New System.Drawing.Size(638, 44)
        Me.ZPanel2.SplitterH = 0
        Me.ZPanel2.SplitterV = 0
        Me.ZPanel2.TabIndex = 24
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
        Me.btnOK.Location = New System.Drawing.Point(264, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnOK.RoundRadius = 8
        Me.btnOK.Size = New System.Drawing.Size(110, 33)
        Me.btnOK.TabIndex = 25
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
        'destinos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(640, 285)
        Me.Controls.Add(Me.pmain)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "destinos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ProjectSync"
        Me.pmain.ResumeLayout(False)
        Me.ZPanel1.ResumeLayout(False)
        Me.ZPanel1.PerformLayout()
        Me.ZPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lista As System.Windows.Forms.ListBox
    Friend WithEvents pmain As System.Windows.Forms.Panel
    Friend WithEvents ZPanel1 As GalnoTec.zPanel
    Friend WithEvents ZPanel2 As GalnoTec.zPanel
    Friend WithEvents titulo_seccion As System.Windows.Forms.Label
    Friend WithEvents btnOK As GalnoTec.zButton
End Class
