<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelconfig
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panelconfig))
        Me.pmain = New System.Windows.Forms.Panel()
        Me.ZPanel3 = New GalnoTec.zPanel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.CFG_ANALIZARDESTINO = New System.Windows.Forms.CheckBox()
        Me.t9 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.CFG_ORDER_DATE2 = New System.Windows.Forms.RadioButton()
        Me.CFG_ORDER_DATE1 = New System.Windows.Forms.RadioButton()
        Me.CFG_ORDER_DATE3 = New System.Windows.Forms.RadioButton()
        Me.t8 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CFG_AUTOANALIZAR = New System.Windows.Forms.CheckBox()
        Me.t7 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnClear2 = New GalnoTec.zButton()
        Me.CFG_EXTENSIONES_PREDEFINIDAS_OUT = New System.Windows.Forms.ComboBox()
        Me.CFG_EXTENSIONES_OUT = New System.Windows.Forms.RichTextBox()
        Me.t5b = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.CFG_COMPARER = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CFG_EXTENSIONES_PREDEFINIDAS_IN = New System.Windows.Forms.ComboBox()
        Me.CFG_EXTENSIONES_IN = New System.Windows.Forms.RichTextBox()
        Me.t4b = New System.Windows.Forms.Label()
        Me.btnClear1 = New GalnoTec.zButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.FLAG_ICO = New System.Windows.Forms.PictureBox()
        Me.CFG_IDIOMAS = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CFG_CONTENIDO = New System.Windows.Forms.RadioButton()
        Me.CFG_FECHA = New System.Windows.Forms.RadioButton()
        Me.pbackup = New System.Windows.Forms.Panel()
        Me.CFG_BACKUP = New System.Windows.Forms.CheckBox()
        Me.t6 = New System.Windows.Forms.Label()
        Me.t5 = New System.Windows.Forms.Label()
        Me.t4 = New System.Windows.Forms.Label()
        Me.t3 = New System.Windows.Forms.Label()
        Me.t2 = New System.Windows.Forms.Label()
        Me.t1 = New System.Windows.Forms.Label()
        Me.ZPanel1 = New GalnoTec.zPanel()
        Me.FLAG_EN = New System.Windows.Forms.PictureBox()
        Me.FLAG_ES = New System.Windows.Forms.PictureBox()
        Me.titulo_seccion = New System.Windows.Forms.Label()
        Me.ZPanel2 = New GalnoTec.zPanel()
        Me.btnExcludeDirs = New GalnoTec.zButton()
        Me.btnOK = New GalnoTec.zButton()
        Me.btnClose = New GalnoTec.zButton()
        Me.pmain.SuspendLayout()
        Me.ZPanel3.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.FLAG_ICO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pbackup.SuspendLayout()
        Me.ZPanel1.SuspendLayout()
        CType(Me.FLAG_EN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FLAG_ES, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pmain
        '
        Me.pmain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pmain.Controls.Add(Me.ZPanel3)
        Me.pmain.Controls.Add(Me.ZPanel1)
        Me.pmain.Controls.Add(Me.ZPanel2)
        Me.pmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pmain.Location = New System.Drawing.Point(0, 0)
        Me.pmain.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.pmain.Name = "pmain"
        Me.pmain.Size = New System.Drawing.Size(668, 717)
        Me.pmain.TabIndex = 1
        '
        'ZPanel3
        '
        Me.ZPanel3.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel3.Border = True
        Me.ZPanel3.BorderColor = System.Drawing.Color.Black
        Me.ZPanel3.BorderSize = 1
        Me.ZPanel3.Controls.Add(Me.Panel8)
        Me.ZPanel3.Controls.Add(Me.t9)
        Me.ZPanel3.Controls.Add(Me.Panel7)
        Me.ZPanel3.Controls.Add(Me.t8)
        Me.ZPanel3.Controls.Add(Me.Panel6)
        Me.ZPanel3.Controls.Add(Me.t7)
        Me.ZPanel3.Controls.Add(Me.Panel5)
        Me.ZPanel3.Controls.Add(Me.Panel4)
        Me.ZPanel3.Controls.Add(Me.Panel3)
        Me.ZPanel3.Controls.Add(Me.Panel2)
        Me.ZPanel3.Controls.Add(Me.Panel1)
        Me.ZPanel3.Controls.Add(Me.pbackup)
        Me.ZPanel3.Controls.Add(Me.t6)
        Me.ZPanel3.Controls.Add(Me.t5)
        Me.ZPanel3.Controls.Add(Me.t4)
        Me.ZPanel3.Controls.Add(Me.t3)
        Me.ZPanel3.Controls.Add(Me.t2)
        Me.ZPanel3.Controls.Add(Me.t1)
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
        Me.ZPanel3.Location = New System.Drawing.Point(0, 38)
        Me.ZPanel3.Moveable = False
        Me.ZPanel3.Name = "ZPanel3"
        Me.ZPanel3.RoundRadius = 0
        Me.ZPanel3.Size = New System.Drawing.Size(666, 633)
        Me.ZPanel3.SplitterH = 0
        Me.ZPanel3.SplitterV = 0
        Me.ZPanel3.TabIndex = 25
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel8.Controls.Add(Me.CFG_ANALIZARDESTINO)
        Me.Panel8.Location = New System.Drawing.Point(13, 237)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(641, 27)
        Me.Panel8.TabIndex = 34
        '
        'CFG_ANALIZARDESTINO
        '
        Me.CFG_ANALIZARDESTINO.AutoSize = True
        Me.CFG_ANALIZARDESTINO.Checked = True
        Me.CFG_ANALIZARDESTINO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CFG_ANALIZARDESTINO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CFG_ANALIZARDESTINO.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CFG_ANALIZARDESTINO.ForeColor = System.Drawing.Color.Green
        Me.CFG_ANALIZARDESTINO.Location = New System.Drawing.Point(13, 6)
        Me.CFG_ANALIZARDESTINO.Name = "CFG_ANALIZARDESTINO"
        Me.CFG_ANALIZARDESTINO.Size = New System.Drawing.Size(452, 18)
        Me.CFG_ANALIZARDESTINO.TabIndex = 26
        Me.CFG_ANALIZARDESTINO.TabStop = False
        Me.CFG_ANALIZARDESTINO.Text = "Analizar los cambios producidos en el destino respecto al origen."
        Me.CFG_ANALIZARDESTINO.UseVisualStyleBackColor = True
        '
        't9
        '
        Me.t9.AutoSize = True
        Me.t9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t9.ForeColor = System.Drawing.Color.Blue
        Me.t9.Location = New System.Drawing.Point(13, 216)
        Me.t9.Name = "t9"
        Me.t9.Size = New System.Drawing.Size(267, 18)
        Me.t9.TabIndex = 33
        Me.t9.Text = "Analizar cambios en el destino."
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel7.Controls.Add(Me.CFG_ORDER_DATE2)
        Me.Panel7.Controls.Add(Me.CFG_ORDER_DATE1)
        Me.Panel7.Controls.Add(Me.CFG_ORDER_DATE3)
        Me.Panel7.Location = New System.Drawing.Point(13, 288)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(641, 27)
        Me.Panel7.TabIndex = 34
        '
        'CFG_ORDER_DATE2
        '
        Me.CFG_ORDER_DATE2.AutoSize = True
        Me.CFG_ORDER_DATE2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CFG_ORDER_DATE2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CFG_ORDER_DATE2.ForeColor = System.Drawing.Color.DimGray
        Me.CFG_ORDER_DATE2.Location = New System.Drawing.Point(85, 3)
        Me.CFG_ORDER_DATE2.Name = "CFG_ORDER_DATE2"
        Me.CFG_ORDER_DATE2.Size = New System.Drawing.Size(113, 18)
        Me.CFG_ORDER_DATE2.TabIndex = 28
        Me.CFG_ORDER_DATE2.Text = "Fecha Origen"
        Me.CFG_ORDER_DATE2.UseVisualStyleBackColor = True
        '
        'CFG_ORDER_DATE1
        '
        Me.CFG_ORDER_DATE1.AutoSize = True
        Me.CFG_ORDER_DATE1.Checked = True
        Me.CFG_ORDER_DATE1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CFG_ORDER_DATE1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CFG_ORDER_DATE1.ForeColor = System.Drawing.Color.Green
        Me.CFG_ORDER_DATE1.Location = New System.Drawing.Point(13, 3)
        Me.CFG_ORDER_DATE1.Name = "CFG_ORDER_DATE1"
        Me.CFG_ORDER_DATE1.Size = New System.Drawing.Size(69, 18)
        Me.CFG_ORDER_DATE1.TabIndex = 27
        Me.CFG_ORDER_DATE1.TabStop = True
        Me.CFG_ORDER_DATE1.Text = "Estado"
        Me.CFG_ORDER_DATE1.UseVisualStyleBackColor = True
        '
        'CFG_ORDER_DATE3
        '
        Me.CFG_ORDER_DATE3.AutoSize = True
        Me.CFG_ORDER_DATE3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CFG_ORDER_DATE3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CFG_ORDER_DATE3.ForeColor = System.Drawing.Color.DimGray
        Me.CFG_ORDER_DATE3.Location = New System.Drawing.Point(201, 3)
        Me.CFG_ORDER_DATE3.Name = "CFG_ORDER_DATE3"
        Me.CFG_ORDER_DATE3.Size = New System.Drawing.Size(118, 18)
        Me.CFG_ORDER_DATE3.TabIndex = 27
        Me.CFG_ORDER_DATE3.Text = "Fecha Destino"
        Me.CFG_ORDER_DATE3.UseVisualStyleBackColor = True
        '
        't8
        '
        Me.t8.AutoSize = True
        Me.t8.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t8.ForeColor = System.Drawing.Color.Blue
        Me.t8.Location = New System.Drawing.Point(13, 267)
        Me.t8.Name = "t8"
        Me.t8.Size = New System.Drawing.Size(412, 18)
        Me.t8.TabIndex = 33
        Me.t8.Text = "Columna por la que ordernar después de analizar"
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.Controls.Add(Me.CFG_AUTOANALIZAR)
        Me.Panel6.Location = New System.Drawing.Point(13, 186)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(641, 27)
        Me.Panel6.TabIndex = 32
        '
        'CFG_AUTOANALIZAR
        '
        Me.CFG_AUTOANALIZAR.AutoSize = True
        Me.CFG_AUTOANALIZAR.Checked = True
        Me.CFG_AUTOANALIZAR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CFG_AUTOANALIZAR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CFG_AUTOANALIZAR.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CFG_AUTOANALIZAR.ForeColor = System.Drawing.Color.Green
        Me.CFG_AUTOANALIZAR.Location = New System.Drawing.Point(13, 6)
        Me.CFG_AUTOANALIZAR.Name = "CFG_AUTOANALIZAR"
        Me.CFG_AUTOANALIZAR.Size = New System.Drawing.Size(464, 18)
        Me.CFG_AUTOANALIZAR.TabIndex = 26
        Me.CFG_AUTOANALIZAR.TabStop = False
        Me.CFG_AUTOANALIZAR.Text = "Analizar archivos automaticamente al cambiar los filtros de fechas"
        Me.CFG_AUTOANALIZAR.UseVisualStyleBackColor = True
        '
        't7
        '
        Me.t7.AutoSize = True
        Me.t7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t7.ForeColor = System.Drawing.Color.Blue
        Me.t7.Location = New System.Drawing.Point(13, 165)
        Me.t7.Name = "t7"
        Me.t7.Size = New System.Drawing.Size(184, 18)
        Me.t7.TabIndex = 31
        Me.t7.Text = "Autoanalizar archivos"
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.Controls.Add(Me.btnClear2)
        Me.Panel5.Controls.Add(Me.CFG_EXTENSIONES_PREDEFINIDAS_OUT)
        Me.Panel5.Controls.Add(Me.CFG_EXTENSIONES_OUT)
        Me.Panel5.Controls.Add(Me.t5b)
        Me.Panel5.Location = New System.Drawing.Point(13, 455)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(641, 92)
        Me.Panel5.TabIndex = 30
        '
        'btnClear2
        '
        Me.btnClear2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear2.BackColor = System.Drawing.Color.Transparent
        Me.btnClear2.BorderColor = System.Drawing.Color.Black
        Me.btnClear2.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnClear2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClear2.FillRounded = True
        Me.btnClear2.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear2.ForeColor = System.Drawing.Color.White
        Me.btnClear2.GlowAnimationSpeed = 50
        Me.btnClear2.GlowColor = System.Drawing.Color.Black
        Me.btnClear2.GlowText = "NINGUNA"
        Me.btnClear2.GradientColor = System.Drawing.Color.Black
        Me.btnClear2.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnClear2.GradientEnable = True
        Me.btnClear2.GradientStrength = 50
        Me.btnClear2.Location = New System.Drawing.Point(549, 56)
        Me.btnClear2.Name = "btnClear2"
        Me.btnClear2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnClear2.RoundRadius = 8
        Me.btnClear2.Size = New System.Drawing.Size(88, 33)
        Me.btnClear2.TabIndex = 25
        Me.btnClear2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClear2.TextGlowColor = System.Drawing.Color.White
        Me.btnClear2.TextGlowItensity = 1
        Me.btnClear2.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnClear2.ThemeColor = System.Drawing.Color.Firebrick
        Me.btnClear2.ThemeOpacity = 255
        Me.btnClear2.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnClear2.Toggled = False
        Me.btnClear2.UseCompatibleTextRendering = True
        '
        'CFG_EXTENSIONES_PREDEFINIDAS_OUT
        '
        Me.CFG_EXTENSIONES_PREDEFINIDAS_OUT.BackColor = System.Drawing.Color.White
        Me.CFG_EXTENSIONES_PREDEFINIDAS_OUT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CFG_EXTENSIONES_PREDEFINIDAS_OUT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CFG_EXTENSIONES_PREDEFINIDAS_OUT.ForeColor = System.Drawing.Color.Black
        Me.CFG_EXTENSIONES_PREDEFINIDAS_OUT.FormattingEnabled = True
        Me.CFG_EXTENSIONES_PREDEFINIDAS_OUT.Location = New System.Drawing.Point(179, 62)
        Me.CFG_EXTENSIONES_PREDEFINIDAS_OUT.Name = "CFG_EXTENSIONES_PREDEFINIDAS_OUT"
        Me.CFG_EXTENSIONES_PREDEFINIDAS_OUT.Size = New System.Drawing.Size(357, 22)
        Me.CFG_EXTENSIONES_PREDEFINIDAS_OUT.TabIndex = 26
        '
        'CFG_EXTENSIONES_OUT
        '
        Me.CFG_EXTENSIONES_OUT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CFG_EXTENSIONES_OUT.BackColor = System.Drawing.Color.White
        Me.CFG_EXTENSIONES_OUT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CFG_EXTENSIONES_OUT.ForeColor = System.Drawing.Color.Black
        Me.CFG_EXTENSIONES_OUT.Location = New System.Drawing.Point(15, 7)
        Me.CFG_EXTENSIONES_OUT.Name = "CFG_EXTENSIONES_OUT"
        Me.CFG_EXTENSIONES_OUT.Size = New System.Drawing.Size(616, 48)
        Me.CFG_EXTENSIONES_OUT.TabIndex = 0
        Me.CFG_EXTENSIONES_OUT.TabStop = False
        Me.CFG_EXTENSIONES_OUT.Text = ""
        '
        't5b
        '
        Me.t5b.AutoSize = True
        Me.t5b.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t5b.ForeColor = System.Drawing.Color.Black
        Me.t5b.Location = New System.Drawing.Point(13, 66)
        Me.t5b.Name = "t5b"
        Me.t5b.Size = New System.Drawing.Size(162, 14)
        Me.t5b.TabIndex = 1
        Me.t5b.Text = "Extensiones predefinidas:"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.CFG_COMPARER)
        Me.Panel4.Location = New System.Drawing.Point(13, 135)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(641, 27)
        Me.Panel4.TabIndex = 30
        '
        'CFG_COMPARER
        '
        Me.CFG_COMPARER.AutoSize = True
        Me.CFG_COMPARER.Checked = True
        Me.CFG_COMPARER.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CFG_COMPARER.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CFG_COMPARER.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CFG_COMPARER.ForeColor = System.Drawing.Color.Green
        Me.CFG_COMPARER.Location = New System.Drawing.Point(13, 6)
        Me.CFG_COMPARER.Name = "CFG_COMPARER"
        Me.CFG_COMPARER.Size = New System.Drawing.Size(573, 18)
        Me.CFG_COMPARER.TabIndex = 26
        Me.CFG_COMPARER.TabStop = False
        Me.CFG_COMPARER.Text = "Activar el comparador de archivos al hacer doble clic sobre un elemento de la lis" & _
    "ta."
        Me.CFG_COMPARER.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.CFG_EXTENSIONES_PREDEFINIDAS_IN)
        Me.Panel3.Controls.Add(Me.CFG_EXTENSIONES_IN)
        Me.Panel3.Controls.Add(Me.t4b)
        Me.Panel3.Controls.Add(Me.btnClear1)
        Me.Panel3.Location = New System.Drawing.Point(13, 339)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(641, 92)
        Me.Panel3.TabIndex = 29
        '
        'CFG_EXTENSIONES_PREDEFINIDAS_IN
        '
        Me.CFG_EXTENSIONES_PREDEFINIDAS_IN.BackColor = System.Drawing.Color.White
        Me.CFG_EXTENSIONES_PREDEFINIDAS_IN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CFG_EXTENSIONES_PREDEFINIDAS_IN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CFG_EXTENSIONES_PREDEFINIDAS_IN.ForeColor = System.Drawing.Color.Black
        Me.CFG_EXTENSIONES_PREDEFINIDAS_IN.FormattingEnabled = True
        Me.CFG_EXTENSIONES_PREDEFINIDAS_IN.Location = New System.Drawing.Point(179, 62)
        Me.CFG_EXTENSIONES_PREDEFINIDAS_IN.Name = "CFG_EXTENSIONES_PREDEFINIDAS_IN"
        Me.CFG_EXTENSIONES_PREDEFINIDAS_IN.Size = New System.Drawing.Size(357, 22)
        Me.CFG_EXTENSIONES_PREDEFINIDAS_IN.TabIndex = 26
        '
        'CFG_EXTENSIONES_IN
        '
        Me.CFG_EXTENSIONES_IN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CFG_EXTENSIONES_IN.BackColor = System.Drawing.Color.White
        Me.CFG_EXTENSIONES_IN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CFG_EXTENSIONES_IN.ForeColor = System.Drawing.Color.Black
        Me.CFG_EXTENSIONES_IN.Location = New System.Drawing.Point(15, 7)
        Me.CFG_EXTENSIONES_IN.Name = "CFG_EXTENSIONES_IN"
        Me.CFG_EXTENSIONES_IN.Size = New System.Drawing.Size(616, 48)
        Me.CFG_EXTENSIONES_IN.TabIndex = 0
        Me.CFG_EXTENSIONES_IN.TabStop = False
        Me.CFG_EXTENSIONES_IN.Text = ""
        '
        't4b
        '
        Me.t4b.AutoSize = True
        Me.t4b.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t4b.ForeColor = System.Drawing.Color.Black
        Me.t4b.Location = New System.Drawing.Point(13, 66)
        Me.t4b.Name = "t4b"
        Me.t4b.Size = New System.Drawing.Size(162, 14)
        Me.t4b.TabIndex = 1
        Me.t4b.Text = "Extensiones predefinidas:"
        '
        'btnClear1
        '
        Me.btnClear1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClear1.BackColor = System.Drawing.Color.Transparent
        Me.btnClear1.BorderColor = System.Drawing.Color.Black
        Me.btnClear1.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnClear1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClear1.FillRounded = True
        Me.btnClear1.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear1.ForeColor = System.Drawing.Color.White
        Me.btnClear1.GlowAnimationSpeed = 50
        Me.btnClear1.GlowColor = System.Drawing.Color.Black
        Me.btnClear1.GlowText = "TODAS"
        Me.btnClear1.GradientColor = System.Drawing.Color.Black
        Me.btnClear1.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnClear1.GradientEnable = True
        Me.btnClear1.GradientStrength = 50
        Me.btnClear1.Location = New System.Drawing.Point(549, 56)
        Me.btnClear1.Name = "btnClear1"
        Me.btnClear1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnClear1.RoundRadius = 8
        Me.btnClear1.Size = New System.Drawing.Size(88, 33)
        Me.btnClear1.TabIndex = 25
        Me.btnClear1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClear1.TextGlowColor = System.Drawing.Color.White
        Me.btnClear1.TextGlowItensity = 1
        Me.btnClear1.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnClear1.ThemeColor = System.Drawing.Color.Firebrick
        Me.btnClear1.ThemeOpacity = 255
        Me.btnClear1.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnClear1.Toggled = False
        Me.btnClear1.UseCompatibleTextRendering = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.FLAG_ICO)
        Me.Panel2.Controls.Add(Me.CFG_IDIOMAS)
        Me.Panel2.Location = New System.Drawing.Point(13, 571)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(641, 47)
        Me.Panel2.TabIndex = 29
        '
        'FLAG_ICO
        '
        Me.FLAG_ICO.Location = New System.Drawing.Point(9, 7)
        Me.FLAG_ICO.MaximumSize = New System.Drawing.Size(33, 33)
        Me.FLAG_ICO.MinimumSize = New System.Drawing.Size(33, 33)
        Me.FLAG_ICO.Name = "FLAG_ICO"
        Me.FLAG_ICO.Size = New System.Drawing.Size(33, 33)
        Me.FLAG_ICO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FLAG_ICO.TabIndex = 31
        Me.FLAG_ICO.TabStop = False
        '
        'CFG_IDIOMAS
        '
        Me.CFG_IDIOMAS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CFG_IDIOMAS.BackColor = System.Drawing.Color.White
        Me.CFG_IDIOMAS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CFG_IDIOMAS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CFG_IDIOMAS.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CFG_IDIOMAS.ForeColor = System.Drawing.Color.Black
        Me.CFG_IDIOMAS.FormattingEnabled = True
        Me.CFG_IDIOMAS.Location = New System.Drawing.Point(50, 7)
        Me.CFG_IDIOMAS.Name = "CFG_IDIOMAS"
        Me.CFG_IDIOMAS.Size = New System.Drawing.Size(581, 33)
        Me.CFG_IDIOMAS.TabIndex = 27
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.CFG_CONTENIDO)
        Me.Panel1.Controls.Add(Me.CFG_FECHA)
        Me.Panel1.Location = New System.Drawing.Point(13, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(641, 27)
        Me.Panel1.TabIndex = 29
        '
        'CFG_CONTENIDO
        '
        Me.CFG_CONTENIDO.AutoSize = True
        Me.CFG_CONTENIDO.Checked = True
        Me.CFG_CONTENIDO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CFG_CONTENIDO.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CFG_CONTENIDO.ForeColor = System.Drawing.Color.Green
        Me.CFG_CONTENIDO.Location = New System.Drawing.Point(13, 5)
        Me.CFG_CONTENIDO.Name = "CFG_CONTENIDO"
        Me.CFG_CONTENIDO.Size = New System.Drawing.Size(166, 18)
        Me.CFG_CONTENIDO.TabIndex = 26
        Me.CFG_CONTENIDO.TabStop = True
        Me.CFG_CONTENIDO.Text = "Validar por contenido"
        Me.CFG_CONTENIDO.UseVisualStyleBackColor = True
        '
        'CFG_FECHA
        '
        Me.CFG_FECHA.AutoSize = True
        Me.CFG_FECHA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CFG_FECHA.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CFG_FECHA.ForeColor = System.Drawing.Color.DimGray
        Me.CFG_FECHA.Location = New System.Drawing.Point(185, 5)
        Me.CFG_FECHA.Name = "CFG_FECHA"
        Me.CFG_FECHA.Size = New System.Drawing.Size(138, 18)
        Me.CFG_FECHA.TabIndex = 25
        Me.CFG_FECHA.Text = "Validar por fecha"
        Me.CFG_FECHA.UseVisualStyleBackColor = True
        '
        'pbackup
        '
        Me.pbackup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbackup.Controls.Add(Me.CFG_BACKUP)
        Me.pbackup.Location = New System.Drawing.Point(13, 84)
        Me.pbackup.Name = "pbackup"
        Me.pbackup.Size = New System.Drawing.Size(641, 27)
        Me.pbackup.TabIndex = 29
        '
        'CFG_BACKUP
        '
        Me.CFG_BACKUP.AutoSize = True
        Me.CFG_BACKUP.Checked = True
        Me.CFG_BACKUP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CFG_BACKUP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CFG_BACKUP.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CFG_BACKUP.ForeColor = System.Drawing.Color.Green
        Me.CFG_BACKUP.Location = New System.Drawing.Point(13, 6)
        Me.CFG_BACKUP.Name = "CFG_BACKUP"
        Me.CFG_BACKUP.Size = New System.Drawing.Size(397, 18)
        Me.CFG_BACKUP.TabIndex = 26
        Me.CFG_BACKUP.TabStop = False
        Me.CFG_BACKUP.Text = "Hacer una copia de los archivos antes de reemplazarlos."
        Me.CFG_BACKUP.UseVisualStyleBackColor = True
        '
        't6
        '
        Me.t6.AutoSize = True
        Me.t6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t6.ForeColor = System.Drawing.Color.Blue
        Me.t6.Location = New System.Drawing.Point(13, 550)
        Me.t6.Name = "t6"
        Me.t6.Size = New System.Drawing.Size(66, 18)
        Me.t6.TabIndex = 1
        Me.t6.Text = "Idioma"
        '
        't5
        '
        Me.t5.AutoSize = True
        Me.t5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t5.ForeColor = System.Drawing.Color.Blue
        Me.t5.Location = New System.Drawing.Point(13, 434)
        Me.t5.Name = "t5"
        Me.t5.Size = New System.Drawing.Size(167, 18)
        Me.t5.TabIndex = 1
        Me.t5.Text = "Excluir extensiones"
        '
        't4
        '
        Me.t4.AutoSize = True
        Me.t4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t4.ForeColor = System.Drawing.Color.Blue
        Me.t4.Location = New System.Drawing.Point(13, 318)
        Me.t4.Name = "t4"
        Me.t4.Size = New System.Drawing.Size(166, 18)
        Me.t4.TabIndex = 1
        Me.t4.Text = "Incluir extensiones"
        '
        't3
        '
        Me.t3.AutoSize = True
        Me.t3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t3.ForeColor = System.Drawing.Color.Blue
        Me.t3.Location = New System.Drawing.Point(13, 114)
        Me.t3.Name = "t3"
        Me.t3.Size = New System.Drawing.Size(206, 18)
        Me.t3.TabIndex = 1
        Me.t3.Text = "Comparador de archivos"
        '
        't2
        '
        Me.t2.AutoSize = True
        Me.t2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t2.ForeColor = System.Drawing.Color.Blue
        Me.t2.Location = New System.Drawing.Point(13, 63)
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(175, 18)
        Me.t2.TabIndex = 1
        Me.t2.Text = "Copias de seguridad"
        '
        't1
        '
        Me.t1.AutoSize = True
        Me.t1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1.ForeColor = System.Drawing.Color.Blue
        Me.t1.Location = New System.Drawing.Point(13, 12)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(164, 18)
        Me.t1.TabIndex = 1
        Me.t1.Text = "Tipo de evaluación"
        '
        'ZPanel1
        '
        Me.ZPanel1.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel1.Border = True
        Me.ZPanel1.BorderColor = System.Drawing.Color.Black
        Me.ZPanel1.BorderSize = 1
        Me.ZPanel1.Controls.Add(Me.FLAG_EN)
        Me.ZPanel1.Controls.Add(Me.FLAG_ES)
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
        Me.ZPanel1.Size = New System.Drawing.Size(666, 38)
        Me.ZPanel1.SplitterH = 0
        Me.ZPanel1.SplitterV = 0
        Me.ZPanel1.TabIndex = 5
        '
        'FLAG_EN
        '
        Me.FLAG_EN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLAG_EN.Image = CType(resources.GetObject("FLAG_EN.Image"), System.Drawing.Image)
        Me.FLAG_EN.Location = New System.Drawing.Point(631, 8)
        Me.FLAG_EN.MaximumSize = New System.Drawing.Size(24, 24)
        Me.FLAG_EN.MinimumSize = New System.Drawing.Size(24, 24)
        Me.FLAG_EN.Name = "FLAG_EN"
        Me.FLAG_EN.Size = New System.Drawing.Size(24, 24)
        Me.FLAG_EN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FLAG_EN.TabIndex = 32
        Me.FLAG_EN.TabStop = False
        Me.FLAG_EN.Visible = False
        '
        'FLAG_ES
        '
        Me.FLAG_ES.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FLAG_ES.Image = CType(resources.GetObject("FLAG_ES.Image"), System.Drawing.Image)
        Me.FLAG_ES.Location = New System.Drawing.Point(601, 8)
        Me.FLAG_ES.MaximumSize = New System.Drawing.Size(24, 24)
        Me.FLAG_ES.MinimumSize = New System.Drawing.Size(24, 24)
        Me.FLAG_ES.Name = "FLAG_ES"
        Me.FLAG_ES.Size = New System.Drawing.Size(24, 24)
        Me.FLAG_ES.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FLAG_ES.TabIndex = 32
        Me.FLAG_ES.TabStop = False
        Me.FLAG_ES.Visible = False
        '
        'titulo_seccion
        '
        Me.titulo_seccion.AutoSize = True
        Me.titulo_seccion.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo_seccion.ForeColor = System.Drawing.Color.White
        Me.titulo_seccion.Location = New System.Drawing.Point(11, 10)
        Me.titulo_seccion.Name = "titulo_seccion"
        Me.titulo_seccion.Size = New System.Drawing.Size(195, 18)
        Me.titulo_seccion.TabIndex = 1
        Me.titulo_seccion.Text = "Panel de configuración"
        '
        'ZPanel2
        '
        Me.ZPanel2.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel2.Border = True
        Me.ZPanel2.BorderColor = System.Drawing.Color.Black
        Me.ZPanel2.BorderSize = 1
        Me.ZPanel2.Controls.Add(Me.btnExcludeDirs)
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
        Me.ZPanel2.Location = New System.Drawing.Point(0, 671)
        Me.ZPanel2.Moveable = False
        Me.ZPanel2.Name = "ZPanel2"
        Me.ZPanel2.RoundRadius = 0
        Me.ZPanel2.Size = New System.Drawing.Size(666, 44)
        Me.ZPanel2.SplitterH = 0
        Me.ZPanel2.SplitterV = 0
        Me.ZPanel2.TabIndex = 24
        '
        'btnExcludeDirs
        '
        Me.btnExcludeDirs.BackColor = System.Drawing.Color.Transparent
        Me.btnExcludeDirs.BorderColor = System.Drawing.Color.Black
        Me.btnExcludeDirs.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnExcludeDirs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcludeDirs.FillRounded = True
        Me.btnExcludeDirs.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcludeDirs.ForeColor = System.Drawing.Color.Black
        Me.btnExcludeDirs.GlowAnimationSpeed = 50
        Me.btnExcludeDirs.GlowColor = System.Drawing.Color.Black
        Me.btnExcludeDirs.GlowText = "VER DIRECTORIOS EXCLUIDOS"
        Me.btnExcludeDirs.GradientColor = System.Drawing.Color.Black
        Me.btnExcludeDirs.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnExcludeDirs.GradientEnable = True
        Me.btnExcludeDirs.GradientStrength = 50
        Me.btnExcludeDirs.Location = New System.Drawing.Point(119, 5)
        Me.btnExcludeDirs.Name = "btnExcludeDirs"
        Me.btnExcludeDirs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnExcludeDirs.RoundRadius = 8
        Me.btnExcludeDirs.Size = New System.Drawing.Size(218, 33)
        Me.btnExcludeDirs.TabIndex = 25
        Me.btnExcludeDirs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnExcludeDirs.TextGlowColor = System.Drawing.Color.White
        Me.btnExcludeDirs.TextGlowItensity = 1
        Me.btnExcludeDirs.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnExcludeDirs.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnExcludeDirs.ThemeOpacity = 255
        Me.btnExcludeDirs.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnExcludeDirs.Toggled = False
        Me.btnExcludeDirs.UseCompatibleTextRendering = True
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
        Me.btnOK.Location = New System.Drawing.Point(545, 5)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnOK.RoundRadius = 8
        Me.btnOK.Size = New System.Drawing.Size(110, 33)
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
        Me.btnClose.Location = New System.Drawing.Point(11, 5)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnClose.RoundRadius = 8
        Me.btnClose.Size = New System.Drawing.Size(110, 33)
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
        'panelconfig
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(668, 717)
        Me.Controls.Add(Me.pmain)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(684, 755)
        Me.MinimumSize = New System.Drawing.Size(684, 736)
        Me.Name = "panelconfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ProjectSync"
        Me.pmain.ResumeLayout(False)
        Me.ZPanel3.ResumeLayout(False)
        Me.ZPanel3.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.FLAG_ICO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pbackup.ResumeLayout(False)
        Me.pbackup.PerformLayout()
        Me.ZPanel1.ResumeLayout(False)
        Me.ZPanel1.PerformLayout()
        CType(Me.FLAG_EN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FLAG_ES, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pmain As System.Windows.Forms.Panel
    Friend WithEvents btnClose As GalnoTec.zButton
    Friend WithEvents ZPanel1 As GalnoTec.zPanel
    Friend WithEvents ZPanel2 As GalnoTec.zPanel
    Friend WithEvents titulo_seccion As System.Windows.Forms.Label
    Friend WithEvents ZPanel3 As GalnoTec.zPanel
    Friend WithEvents btnOK As GalnoTec.zButton
    Friend WithEvents t1 As System.Windows.Forms.Label
    Friend WithEvents CFG_FECHA As System.Windows.Forms.RadioButton
    Friend WithEvents CFG_CONTENIDO As System.Windows.Forms.RadioButton
    Friend WithEvents t3 As System.Windows.Forms.Label
    Friend WithEvents t2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pbackup As System.Windows.Forms.Panel
    Friend WithEvents CFG_BACKUP As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CFG_COMPARER As System.Windows.Forms.CheckBox
    Friend WithEvents t6 As System.Windows.Forms.Label
    Friend WithEvents t4 As System.Windows.Forms.Label
    Friend WithEvents CFG_EXTENSIONES_IN As System.Windows.Forms.RichTextBox
    Friend WithEvents CFG_EXTENSIONES_PREDEFINIDAS_IN As System.Windows.Forms.ComboBox
    Friend WithEvents t4b As System.Windows.Forms.Label
    Friend WithEvents t5 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CFG_EXTENSIONES_PREDEFINIDAS_OUT As System.Windows.Forms.ComboBox
    Friend WithEvents CFG_EXTENSIONES_OUT As System.Windows.Forms.RichTextBox
    Friend WithEvents t5b As System.Windows.Forms.Label
    Friend WithEvents btnClear2 As GalnoTec.zButton
    Friend WithEvents btnClear1 As GalnoTec.zButton
    Friend WithEvents CFG_IDIOMAS As System.Windows.Forms.ComboBox
    Friend WithEvents FLAG_ICO As System.Windows.Forms.PictureBox
    Friend WithEvents FLAG_EN As System.Windows.Forms.PictureBox
    Friend WithEvents FLAG_ES As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents CFG_AUTOANALIZAR As System.Windows.Forms.CheckBox
    Friend WithEvents t7 As System.Windows.Forms.Label
    Friend WithEvents btnExcludeDirs As GalnoTec.zButton
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents t8 As System.Windows.Forms.Label
    Friend WithEvents CFG_ORDER_DATE2 As System.Windows.Forms.RadioButton
    Friend WithEvents CFG_ORDER_DATE3 As System.Windows.Forms.RadioButton
    Friend WithEvents CFG_ORDER_DATE1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents CFG_ANALIZARDESTINO As System.Windows.Forms.CheckBox
    Friend WithEvents t9 As System.Windows.Forms.Label
End Class
