<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tool_comparar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tool_comparar))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.barra_progreso = New System.Windows.Forms.ProgressBar()
        Me.btnSel2 = New GalnoTec.zButton()
        Me.btnSel1 = New GalnoTec.zButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.contenedor = New System.Windows.Forms.SplitContainer()
        Me.contenido1 = New GalnoTec.CustomRTB()
        Me.pfile1 = New GalnoTec.zPanel()
        Me.MD5_F1 = New System.Windows.Forms.Label()
        Me.LINES_F1 = New System.Windows.Forms.Label()
        Me.CHARS_F1 = New System.Windows.Forms.Label()
        Me.SIZE_F1 = New System.Windows.Forms.Label()
        Me.tF1 = New System.Windows.Forms.Label()
        Me.ZPanel2 = New GalnoTec.zPanel()
        Me.btnLoad1 = New GalnoTec.zButton()
        Me.Nf1 = New System.Windows.Forms.Label()
        Me.contenido2 = New GalnoTec.CustomRTB()
        Me.pfile2 = New GalnoTec.zPanel()
        Me.MD5_F2 = New System.Windows.Forms.Label()
        Me.SIZE_F2 = New System.Windows.Forms.Label()
        Me.LINES_F2 = New System.Windows.Forms.Label()
        Me.tF2 = New System.Windows.Forms.Label()
        Me.CHARS_F2 = New System.Windows.Forms.Label()
        Me.ZPanel3 = New GalnoTec.zPanel()
        Me.btnLoad2 = New GalnoTec.zButton()
        Me.Nf2 = New System.Windows.Forms.Label()
        Me.tautostart = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.contenedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contenedor.Panel1.SuspendLayout()
        Me.contenedor.Panel2.SuspendLayout()
        Me.contenedor.SuspendLayout()
        Me.pfile1.SuspendLayout()
        Me.ZPanel2.SuspendLayout()
        Me.pfile2.SuspendLayout()
        Me.ZPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.barra_progreso)
        Me.Panel1.Controls.Add(Me.btnSel2)
        Me.Panel1.Controls.Add(Me.btnSel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 616)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(984, 46)
        Me.Panel1.TabIndex = 1
        '
        'barra_progreso
        '
        Me.barra_progreso.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.barra_progreso.Location = New System.Drawing.Point(327, 12)
        Me.barra_progreso.Name = "barra_progreso"
        Me.barra_progreso.Size = New System.Drawing.Size(329, 21)
        Me.barra_progreso.TabIndex = 26
        Me.barra_progreso.Visible = False
        '
        'btnSel2
        '
        Me.btnSel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSel2.BackColor = System.Drawing.Color.Transparent
        Me.btnSel2.BorderColor = System.Drawing.Color.Black
        Me.btnSel2.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSel2.FillRounded = True
        Me.btnSel2.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSel2.ForeColor = System.Drawing.Color.Black
        Me.btnSel2.GlowAnimationSpeed = 50
        Me.btnSel2.GlowColor = System.Drawing.Color.Black
        Me.btnSel2.GlowText = "SELECCIONAR ARCHIVO"
        Me.btnSel2.GradientColor = System.Drawing.Color.Black
        Me.btnSel2.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnSel2.GradientEnable = True
        Me.btnSel2.GradientStrength = 50
        Me.btnSel2.Location = New System.Drawing.Point(795, 6)
        Me.btnSel2.Name = "btnSel2"
        Me.btnSel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSel2.RoundRadius = 8
        Me.btnSel2.Size = New System.Drawing.Size(176, 33)
        Me.btnSel2.TabIndex = 25
        Me.btnSel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSel2.TextGlowColor = System.Drawing.Color.White
        Me.btnSel2.TextGlowItensity = 1
        Me.btnSel2.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSel2.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnSel2.ThemeOpacity = 255
        Me.btnSel2.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnSel2.Toggled = False
        Me.btnSel2.UseCompatibleTextRendering = True
        '
        'btnSel1
        '
        Me.btnSel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSel1.BackColor = System.Drawing.Color.Transparent
        Me.btnSel1.BorderColor = System.Drawing.Color.Black
        Me.btnSel1.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSel1.FillRounded = True
        Me.btnSel1.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSel1.ForeColor = System.Drawing.Color.Black
        Me.btnSel1.GlowAnimationSpeed = 50
        Me.btnSel1.GlowColor = System.Drawing.Color.Black
        Me.btnSel1.GlowText = "SELECCIONAR ARCHIVO"
        Me.btnSel1.GradientColor = System.Drawing.Color.Black
        Me.btnSel1.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnSel1.GradientEnable = True
        Me.btnSel1.GradientStrength = 50
        Me.btnSel1.Location = New System.Drawing.Point(11, 6)
        Me.btnSel1.Name = "btnSel1"
        Me.btnSel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSel1.RoundRadius = 8
        Me.btnSel1.Size = New System.Drawing.Size(176, 33)
        Me.btnSel1.TabIndex = 24
        Me.btnSel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSel1.TextGlowColor = System.Drawing.Color.White
        Me.btnSel1.TextGlowItensity = 1
        Me.btnSel1.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSel1.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnSel1.ThemeOpacity = 255
        Me.btnSel1.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnSel1.Toggled = False
        Me.btnSel1.UseCompatibleTextRendering = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.contenedor)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(984, 616)
        Me.Panel2.TabIndex = 2
        '
        'contenedor
        '
        Me.contenedor.BackColor = System.Drawing.Color.DimGray
        Me.contenedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contenedor.Location = New System.Drawing.Point(0, 0)
        Me.contenedor.Name = "contenedor"
        '
        'contenedor.Panel1
        '
        Me.contenedor.Panel1.Controls.Add(Me.contenido1)
        Me.contenedor.Panel1.Controls.Add(Me.pfile1)
        Me.contenedor.Panel1.Controls.Add(Me.ZPanel2)
        '
        'contenedor.Panel2
        '
        Me.contenedor.Panel2.Controls.Add(Me.contenido2)
        Me.contenedor.Panel2.Controls.Add(Me.pfile2)
        Me.contenedor.Panel2.Controls.Add(Me.ZPanel3)
        Me.contenedor.Size = New System.Drawing.Size(982, 614)
        Me.contenedor.SplitterDistance = 489
        Me.contenedor.TabIndex = 0
        Me.contenedor.TabStop = False
        '
        'contenido1
        '
        Me.contenido1.BackColor = System.Drawing.Color.White
        Me.contenido1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.contenido1.DetectUrls = False
        Me.contenido1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contenido1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contenido1.ForeColor = System.Drawing.Color.Black
        Me.contenido1.Location = New System.Drawing.Point(0, 38)
        Me.contenido1.Name = "contenido1"
        Me.contenido1.ReadOnly = True
        Me.contenido1.Size = New System.Drawing.Size(489, 470)
        Me.contenido1.TabIndex = 0
        Me.contenido1.Text = ""
        Me.contenido1.WordWrap = False
        '
        'pfile1
        '
        Me.pfile1.BackColor = System.Drawing.Color.Transparent
        Me.pfile1.Border = True
        Me.pfile1.BorderColor = System.Drawing.Color.Black
        Me.pfile1.BorderSize = 1
        Me.pfile1.Controls.Add(Me.MD5_F1)
        Me.pfile1.Controls.Add(Me.LINES_F1)
        Me.pfile1.Controls.Add(Me.CHARS_F1)
        Me.pfile1.Controls.Add(Me.SIZE_F1)
        Me.pfile1.Controls.Add(Me.tF1)
        Me.pfile1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pfile1.DragMainForm = False
        Me.pfile1.DropShadow = False
        Me.pfile1.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pfile1.DropShadowIntensity = 1
        Me.pfile1.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.pfile1.EmboseColor = System.Drawing.Color.White
        Me.pfile1.EmboseOpacity = 100
        Me.pfile1.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.pfile1.FillColor = System.Drawing.Color.LightGray
        Me.pfile1.FillOpacity = 255
        Me.pfile1.GradientColor = System.Drawing.Color.White
        Me.pfile1.GradientEnable = True
        Me.pfile1.GradientStrength = 50
        Me.pfile1.Location = New System.Drawing.Point(0, 508)
        Me.pfile1.Moveable = False
        Me.pfile1.Name = "pfile1"
        Me.pfile1.RoundRadius = 0
        Me.pfile1.Size = New System.Drawing.Size(489, 106)
        Me.pfile1.SplitterH = 0
        Me.pfile1.SplitterV = 0
        Me.pfile1.TabIndex = 9
        '
        'MD5_F1
        '
        Me.MD5_F1.AutoSize = True
        Me.MD5_F1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD5_F1.ForeColor = System.Drawing.Color.Black
        Me.MD5_F1.Location = New System.Drawing.Point(21, 74)
        Me.MD5_F1.Name = "MD5_F1"
        Me.MD5_F1.Size = New System.Drawing.Size(42, 16)
        Me.MD5_F1.TabIndex = 3
        Me.MD5_F1.Text = "MD5:"
        Me.MD5_F1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LINES_F1
        '
        Me.LINES_F1.AutoSize = True
        Me.LINES_F1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LINES_F1.ForeColor = System.Drawing.Color.Black
        Me.LINES_F1.Location = New System.Drawing.Point(21, 53)
        Me.LINES_F1.Name = "LINES_F1"
        Me.LINES_F1.Size = New System.Drawing.Size(126, 16)
        Me.LINES_F1.TabIndex = 3
        Me.LINES_F1.Text = "Número de líneas:"
        Me.LINES_F1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CHARS_F1
        '
        Me.CHARS_F1.AutoSize = True
        Me.CHARS_F1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHARS_F1.ForeColor = System.Drawing.Color.Black
        Me.CHARS_F1.Location = New System.Drawing.Point(21, 32)
        Me.CHARS_F1.Name = "CHARS_F1"
        Me.CHARS_F1.Size = New System.Drawing.Size(160, 16)
        Me.CHARS_F1.TabIndex = 3
        Me.CHARS_F1.Text = "Número de caracteres:"
        Me.CHARS_F1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SIZE_F1
        '
        Me.SIZE_F1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SIZE_F1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SIZE_F1.ForeColor = System.Drawing.Color.Black
        Me.SIZE_F1.Location = New System.Drawing.Point(268, 10)
        Me.SIZE_F1.Name = "SIZE_F1"
        Me.SIZE_F1.Size = New System.Drawing.Size(211, 16)
        Me.SIZE_F1.TabIndex = 2
        Me.SIZE_F1.Text = "0 KB"
        Me.SIZE_F1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tF1
        '
        Me.tF1.AutoSize = True
        Me.tF1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tF1.ForeColor = System.Drawing.Color.Blue
        Me.tF1.Location = New System.Drawing.Point(9, 8)
        Me.tF1.Name = "tF1"
        Me.tF1.Size = New System.Drawing.Size(171, 18)
        Me.tF1.TabIndex = 1
        Me.tF1.Text = "Detalles del archivo"
        Me.tF1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ZPanel2
        '
        Me.ZPanel2.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel2.Border = True
        Me.ZPanel2.BorderColor = System.Drawing.Color.Black
        Me.ZPanel2.BorderSize = 1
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
        Me.ZPanel2.Size = New System.Drawing.Size(489, 38)
        Me.ZPanel2.SplitterH = 0
        Me.ZPanel2.SplitterV = 0
        Me.ZPanel2.TabIndex = 8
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
        Me.btnLoad1.Location = New System.Drawing.Point(412, 3)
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
        'contenido2
        '
        Me.contenido2.BackColor = System.Drawing.Color.White
        Me.contenido2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.contenido2.DetectUrls = False
        Me.contenido2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contenido2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contenido2.ForeColor = System.Drawing.Color.Black
        Me.contenido2.Location = New System.Drawing.Point(0, 38)
        Me.contenido2.Name = "contenido2"
        Me.contenido2.ReadOnly = True
        Me.contenido2.Size = New System.Drawing.Size(489, 470)
        Me.contenido2.TabIndex = 1
        Me.contenido2.Text = ""
        Me.contenido2.WordWrap = False
        '
        'pfile2
        '
        Me.pfile2.BackColor = System.Drawing.Color.Transparent
        Me.pfile2.Border = True
        Me.pfile2.BorderColor = System.Drawing.Color.Black
        Me.pfile2.BorderSize = 1
        Me.pfile2.Controls.Add(Me.MD5_F2)
        Me.pfile2.Controls.Add(Me.SIZE_F2)
        Me.pfile2.Controls.Add(Me.LINES_F2)
        Me.pfile2.Controls.Add(Me.tF2)
        Me.pfile2.Controls.Add(Me.CHARS_F2)
        Me.pfile2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pfile2.DragMainForm = False
        Me.pfile2.DropShadow = False
        Me.pfile2.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pfile2.DropShadowIntensity = 1
        Me.pfile2.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.pfile2.EmboseColor = System.Drawing.Color.White
        Me.pfile2.EmboseOpacity = 100
        Me.pfile2.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.pfile2.FillColor = System.Drawing.Color.LightGray
        Me.pfile2.FillOpacity = 255
        Me.pfile2.GradientColor = System.Drawing.Color.White
        Me.pfile2.GradientEnable = True
        Me.pfile2.GradientStrength = 50
        Me.pfile2.Location = New System.Drawing.Point(0, 508)
        Me.pfile2.Moveable = False
        Me.pfile2.Name = "pfile2"
        Me.pfile2.RoundRadius = 0
        Me.pfile2.Size = New System.Drawing.Size(489, 106)
        Me.pfile2.SplitterH = 0
        Me.pfile2.SplitterV = 0
        Me.pfile2.TabIndex = 10
        '
        'MD5_F2
        '
        Me.MD5_F2.AutoSize = True
        Me.MD5_F2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MD5_F2.ForeColor = System.Drawing.Color.Black
        Me.MD5_F2.Location = New System.Drawing.Point(19, 74)
        Me.MD5_F2.Name = "MD5_F2"
        Me.MD5_F2.Size = New System.Drawing.Size(42, 16)
        Me.MD5_F2.TabIndex = 3
        Me.MD5_F2.Text = "MD5:"
        Me.MD5_F2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SIZE_F2
        '
        Me.SIZE_F2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SIZE_F2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SIZE_F2.ForeColor = System.Drawing.Color.Black
        Me.SIZE_F2.Location = New System.Drawing.Point(268, 10)
        Me.SIZE_F2.Name = "SIZE_F2"
        Me.SIZE_F2.Size = New System.Drawing.Size(211, 16)
        Me.SIZE_F2.TabIndex = 4
        Me.SIZE_F2.Text = "0 KB"
        Me.SIZE_F2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LINES_F2
        '
        Me.LINES_F2.AutoSize = True
        Me.LINES_F2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LINES_F2.ForeColor = System.Drawing.Color.Black
        Me.LINES_F2.Location = New System.Drawing.Point(19, 53)
        Me.LINES_F2.Name = "LINES_F2"
        Me.LINES_F2.Size = New System.Drawing.Size(126, 16)
        Me.LINES_F2.TabIndex = 3
        Me.LINES_F2.Text = "Número de líneas:"
        Me.LINES_F2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tF2
        '
        Me.tF2.AutoSize = True
        Me.tF2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tF2.ForeColor = System.Drawing.Color.Blue
        Me.tF2.Location = New System.Drawing.Point(8, 8)
        Me.tF2.Name = "tF2"
        Me.tF2.Size = New System.Drawing.Size(171, 18)
        Me.tF2.TabIndex = 1
        Me.tF2.Text = "Detalles del archivo"
        Me.tF2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CHARS_F2
        '
        Me.CHARS_F2.AutoSize = True
        Me.CHARS_F2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHARS_F2.ForeColor = System.Drawing.Color.Black
        Me.CHARS_F2.Location = New System.Drawing.Point(19, 32)
        Me.CHARS_F2.Name = "CHARS_F2"
        Me.CHARS_F2.Size = New System.Drawing.Size(160, 16)
        Me.CHARS_F2.TabIndex = 3
        Me.CHARS_F2.Text = "Número de caracteres:"
        Me.CHARS_F2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ZPanel3
        '
        Me.ZPanel3.BackColor = System.Drawing.Color.Transparent
        Me.ZPanel3.Border = True
        Me.ZPanel3.BorderColor = System.Drawing.Color.Black
        Me.ZPanel3.BorderSize = 1
        Me.ZPanel3.Controls.Add(Me.btnLoad2)
        Me.ZPanel3.Controls.Add(Me.Nf2)
        Me.ZPanel3.Dock = System.Windows.Forms.DockStyle.Top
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
        Me.ZPanel3.GradientColor = System.Drawing.Color.Gray
        Me.ZPanel3.GradientEnable = True
        Me.ZPanel3.GradientStrength = 50
        Me.ZPanel3.Location = New System.Drawing.Point(0, 0)
        Me.ZPanel3.Moveable = False
        Me.ZPanel3.Name = "ZPanel3"
        Me.ZPanel3.RoundRadius = 0
        Me.ZPanel3.Size = New System.Drawing.Size(489, 38)
        Me.ZPanel3.SplitterH = 0
        Me.ZPanel3.SplitterV = 0
        Me.ZPanel3.TabIndex = 8
        '
        'btnLoad2
        '
        Me.btnLoad2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLoad2.BackColor = System.Drawing.Color.Transparent
        Me.btnLoad2.BorderColor = System.Drawing.Color.Black
        Me.btnLoad2.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnLoad2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoad2.FillRounded = True
        Me.btnLoad2.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoad2.ForeColor = System.Drawing.Color.Black
        Me.btnLoad2.GlowAnimationSpeed = 50
        Me.btnLoad2.GlowColor = System.Drawing.Color.Black
        Me.btnLoad2.GlowText = "CARGAR"
        Me.btnLoad2.GradientColor = System.Drawing.Color.Black
        Me.btnLoad2.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnLoad2.GradientEnable = True
        Me.btnLoad2.GradientStrength = 50
        Me.btnLoad2.Location = New System.Drawing.Point(410, 3)
        Me.btnLoad2.Name = "btnLoad2"
        Me.btnLoad2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnLoad2.RoundRadius = 8
        Me.btnLoad2.Size = New System.Drawing.Size(73, 33)
        Me.btnLoad2.TabIndex = 26
        Me.btnLoad2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnLoad2.TextGlowColor = System.Drawing.Color.White
        Me.btnLoad2.TextGlowItensity = 1
        Me.btnLoad2.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnLoad2.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnLoad2.ThemeOpacity = 255
        Me.btnLoad2.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnLoad2.Toggled = False
        Me.btnLoad2.UseCompatibleTextRendering = True
        '
        'Nf2
        '
        Me.Nf2.AutoSize = True
        Me.Nf2.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nf2.ForeColor = System.Drawing.Color.Blue
        Me.Nf2.Location = New System.Drawing.Point(12, 10)
        Me.Nf2.Name = "Nf2"
        Me.Nf2.Size = New System.Drawing.Size(24, 18)
        Me.Nf2.TabIndex = 2
        Me.Nf2.Text = "--"
        Me.Nf2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tautostart
        '
        '
        'tool_comparar
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(984, 662)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MinimumSize = New System.Drawing.Size(1000, 700)
        Me.Name = "tool_comparar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "--"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.contenedor.Panel1.ResumeLayout(False)
        Me.contenedor.Panel2.ResumeLayout(False)
        CType(Me.contenedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contenedor.ResumeLayout(False)
        Me.pfile1.ResumeLayout(False)
        Me.pfile1.PerformLayout()
        Me.ZPanel2.ResumeLayout(False)
        Me.ZPanel2.PerformLayout()
        Me.pfile2.ResumeLayout(False)
        Me.pfile2.PerformLayout()
        Me.ZPanel3.ResumeLayout(False)
        Me.ZPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Nf1 As Label
    Friend WithEvents contenedor As SplitContainer
    Friend WithEvents Nf2 As Label
    Friend WithEvents btnSel1 As zButton
    Friend WithEvents btnSel2 As zButton
    Friend WithEvents contenido1 As CustomRTB
    Friend WithEvents contenido2 As CustomRTB
    Friend WithEvents ZPanel2 As zPanel
    Friend WithEvents ZPanel3 As zPanel
    Friend WithEvents btnLoad1 As zButton
    Friend WithEvents btnLoad2 As zButton
    Friend WithEvents pfile1 As zPanel
    Friend WithEvents LINES_F1 As Label
    Friend WithEvents CHARS_F1 As Label
    Friend WithEvents SIZE_F1 As Label
    Friend WithEvents tF1 As Label
    Friend WithEvents pfile2 As zPanel
    Friend WithEvents LINES_F2 As Label
    Friend WithEvents tF2 As Label
    Friend WithEvents CHARS_F2 As Label
    Friend WithEvents SIZE_F2 As Label
    Friend WithEvents MD5_F1 As Label
    Friend WithEvents MD5_F2 As Label
    Friend WithEvents tautostart As Timer
    Friend WithEvents barra_progreso As ProgressBar
End Class
