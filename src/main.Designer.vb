Partial Class main
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.statusbar = New System.Windows.Forms.StatusStrip()
        Me.estado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BARRA_PROGRESO = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tEVALUACION = New System.Windows.Forms.ToolStripStatusLabel()
        Me.AVISO_EVALUACION = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tBACKUPS = New System.Windows.Forms.ToolStripStatusLabel()
        Me.AVISO_BACKUPS = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tCOMPARER = New System.Windows.Forms.ToolStripStatusLabel()
        Me.AVISO_COMPARER = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tautostart = New System.Windows.Forms.Timer(Me.components)
        Me.help = New System.Windows.Forms.ToolTip(Me.components)
        Me.imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.CM_LISTA = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cm_comparar = New System.Windows.Forms.ToolStripMenuItem()
        Me.cm_cargarubicacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.cm_revisar_refs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cm_exclude_dir = New System.Windows.Forms.ToolStripMenuItem()
        Me.cm_exclude = New System.Windows.Forms.ToolStripMenuItem()
        Me.tcontrol = New System.Windows.Forms.Timer(Me.components)
        Me.tautocheck = New System.Windows.Forms.Timer(Me.components)
        Me.pbottom = New GalnoTec.zPanel()
        Me.ledNuevo = New System.Windows.Forms.PictureBox()
        Me.ledModificado = New System.Windows.Forms.PictureBox()
        Me.ledIgual = New System.Windows.Forms.PictureBox()
        Me.tLEYENDA = New System.Windows.Forms.Label()
        Me.phide = New System.Windows.Forms.Panel()
        Me.iCHECK1 = New System.Windows.Forms.PictureBox()
        Me.iCHECK0 = New System.Windows.Forms.PictureBox()
        Me.iNULL = New System.Windows.Forms.PictureBox()
        Me.iLCK0 = New System.Windows.Forms.PictureBox()
        Me.iLCK1 = New System.Windows.Forms.PictureBox()
        Me.auxStatusNuevo = New System.Windows.Forms.PictureBox()
        Me.auxStatusModificado = New System.Windows.Forms.PictureBox()
        Me.auxStatusIgual = New System.Windows.Forms.PictureBox()
        Me.leyenda3 = New System.Windows.Forms.Label()
        Me.leyenda1 = New System.Windows.Forms.Label()
        Me.leyenda2 = New System.Windows.Forms.Label()
        Me.modoBLOQUEAR = New GalnoTec.zButton()
        Me.modoSELECCIONAR = New GalnoTec.zButton()
        Me.btnSelNew = New GalnoTec.zButton()
        Me.btnBackUps = New GalnoTec.zButton()
        Me.btnSelMod = New GalnoTec.zButton()
        Me.tSELECT = New System.Windows.Forms.Label()
        Me.tACCIONES = New System.Windows.Forms.Label()
        Me.btnSelAll = New GalnoTec.zButton()
        Me.btnSelNone = New GalnoTec.zButton()
        Me.btnOpAll = New GalnoTec.zButton()
        Me.btnSelInv = New GalnoTec.zButton()
        Me.pmain = New GalnoTec.zPanel()
        Me.btnAddDir1 = New GalnoTec.zButton()
        Me.btnAddDir2 = New GalnoTec.zButton()
        Me.btnDelDir1 = New GalnoTec.zButton()
        Me.btnDelDir2 = New GalnoTec.zButton()
        Me.destino = New System.Windows.Forms.ComboBox()
        Me.OPC_MODE_READONLY = New System.Windows.Forms.CheckBox()
        Me.origen = New System.Windows.Forms.ComboBox()
        Me.KeyShift = New GalnoTec.zButton()
        Me.KeyCtrl = New GalnoTec.zButton()
        Me.OPC_AUTO_CHECK = New System.Windows.Forms.CheckBox()
        Me.avisoExcludeDirs1 = New System.Windows.Forms.Label()
        Me.avisoExcludeDirs2 = New System.Windows.Forms.PictureBox()
        Me.aviso_carga = New System.Windows.Forms.Label()
        Me.forzarTodos = New GalnoTec.zButton()
        Me.forzarIntervalo = New GalnoTec.zButton()
        Me.forzarHastaHoy = New GalnoTec.zButton()
        Me.btnCancelar = New GalnoTec.zButton()
        Me.btnLoad2 = New GalnoTec.zButton()
        Me.l1 = New System.Windows.Forms.Label()
        Me.btnSel2 = New GalnoTec.zButton()
        Me.l2 = New System.Windows.Forms.Label()
        Me.btnLoad1 = New GalnoTec.zButton()
        Me.aviso_listado = New System.Windows.Forms.Label()
        Me.l3 = New System.Windows.Forms.Label()
        Me.btnSel1 = New GalnoTec.zButton()
        Me.btnAnalizar = New GalnoTec.zButton()
        Me.btnServer = New GalnoTec.zButton()
        Me.fecha = New System.Windows.Forms.DateTimePicker()
        Me.btnMañana = New GalnoTec.zButton()
        Me.btnHoy = New GalnoTec.zButton()
        Me.btnAyer = New GalnoTec.zButton()
        Me.pupdates = New GalnoTec.zPanel()
        Me.aviso_update = New System.Windows.Forms.LinkLabel()
        Me.plistas = New System.Windows.Forms.Panel()
        Me.TBC = New System.Windows.Forms.TabControl()
        Me.tp1 = New System.Windows.Forms.TabPage()
        Me.LISTA_ORIGEN = New System.Windows.Forms.DataGridView()
        Me.ccheck_imagen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ccheck = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.clock_imagen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.clock_check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cruta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.csize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdatemodorigen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdiferencias = New System.Windows.Forms.DataGridViewImageColumn()
        Me.cdatemoddestino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cestado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cestado_imagen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.pavisoreadonlymode_1 = New GalnoTec.zPanel()
        Me.avisoreadonlymode_1 = New System.Windows.Forms.Label()
        Me.icoreadonlymode_1 = New System.Windows.Forms.PictureBox()
        Me.tp2 = New System.Windows.Forms.TabPage()
        Me.LISTA_DESTINO = New System.Windows.Forms.DataGridView()
        Me.cruta2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cname2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.csize2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdatemodorigen2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cdiferencias2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.cdatemoddestino2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cestado2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cestado_imagen2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.pavisoreadonlymode_2 = New GalnoTec.zPanel()
        Me.icoreadonlymode_2 = New System.Windows.Forms.PictureBox()
        Me.avisoreadonlymode_2 = New System.Windows.Forms.Label()
        Me.ptop = New GalnoTec.zPanel()
        Me.mainMenu = New System.Windows.Forms.MenuStrip()
        Me.mFILE = New System.Windows.Forms.ToolStripMenuItem()
        Me.mEXIT = New System.Windows.Forms.ToolStripMenuItem()
        Me.mPROJECTS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mTOOLS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mTOOLCOMPARER = New System.Windows.Forms.ToolStripMenuItem()
        Me.mTOOLGENERATOR = New System.Windows.Forms.ToolStripMenuItem()
        Me.mLISTARDIR = New System.Windows.Forms.ToolStripMenuItem()
        Me.mDIRS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mDIR1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mDIR2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mDIR3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mOPTIONS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mCONFIG = New System.Windows.Forms.ToolStripMenuItem()
        Me.mEXCLUDEDIRS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mHELP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mABOUT = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mUPDATE = New System.Windows.Forms.ToolStripMenuItem()
        Me.mCHANGELOG = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mWEB1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mWEB2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mWEB3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.mRATE = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.mACTIVATION = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mEULA = New System.Windows.Forms.ToolStripMenuItem()
        Me.logo = New System.Windows.Forms.PictureBox()
        Me.statusbar.SuspendLayout()
        Me.CM_LISTA.SuspendLayout()
        Me.pbottom.SuspendLayout()
        CType(Me.ledNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledModificado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledIgual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.phide.SuspendLayout()
        CType(Me.iCHECK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iCHECK0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iNULL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iLCK0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iLCK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.auxStatusNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.auxStatusModificado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.auxStatusIgual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pmain.SuspendLayout()
        CType(Me.avisoExcludeDirs2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pupdates.SuspendLayout()
        Me.plistas.SuspendLayout()
        Me.TBC.SuspendLayout()
        Me.tp1.SuspendLayout()
        CType(Me.LISTA_ORIGEN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pavisoreadonlymode_1.SuspendLayout()
        CType(Me.icoreadonlymode_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp2.SuspendLayout()
        CType(Me.LISTA_DESTINO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pavisoreadonlymode_2.SuspendLayout()
        CType(Me.icoreadonlymode_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ptop.SuspendLayout()
        Me.mainMenu.SuspendLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'statusbar
        '
        Me.statusbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.estado, Me.BARRA_PROGRESO, Me.ToolStripStatusLabel1, Me.tEVALUACION, Me.AVISO_EVALUACION, Me.tBACKUPS, Me.AVISO_BACKUPS, Me.tCOMPARER, Me.AVISO_COMPARER})
        Me.statusbar.Location = New System.Drawing.Point(0, 675)
        Me.statusbar.Name = "statusbar"
        Me.statusbar.Size = New System.Drawing.Size(1008, 22)
        Me.statusbar.TabIndex = 20
        Me.statusbar.Text = "StatusStrip1"
        '
        'estado
        '
        Me.estado.BackColor = System.Drawing.Color.Transparent
        Me.estado.Name = "estado"
        Me.estado.Size = New System.Drawing.Size(32, 17)
        Me.estado.Text = "Listo"
        '
        'BARRA_PROGRESO
        '
        Me.BARRA_PROGRESO.Name = "BARRA_PROGRESO"
        Me.BARRA_PROGRESO.Size = New System.Drawing.Size(200, 16)
        Me.BARRA_PROGRESO.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(549, 17)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'tEVALUACION
        '
        Me.tEVALUACION.BackColor = System.Drawing.Color.Transparent
        Me.tEVALUACION.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tEVALUACION.ForeColor = System.Drawing.Color.Black
        Me.tEVALUACION.Name = "tEVALUACION"
        Me.tEVALUACION.Size = New System.Drawing.Size(68, 17)
        Me.tEVALUACION.Text = "Evaluación:"
        '
        'AVISO_EVALUACION
        '
        Me.AVISO_EVALUACION.BackColor = System.Drawing.Color.Transparent
        Me.AVISO_EVALUACION.ForeColor = System.Drawing.Color.Green
        Me.AVISO_EVALUACION.Name = "AVISO_EVALUACION"
        Me.AVISO_EVALUACION.Size = New System.Drawing.Size(75, 17)
        Me.AVISO_EVALUACION.Text = "CONTENIDO"
        '
        'tBACKUPS
        '
        Me.tBACKUPS.BackColor = System.Drawing.Color.Transparent
        Me.tBACKUPS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tBACKUPS.ForeColor = System.Drawing.Color.Black
        Me.tBACKUPS.Name = "tBACKUPS"
        Me.tBACKUPS.Size = New System.Drawing.Size(56, 17)
        Me.tBACKUPS.Text = "Backups:"
        '
        'AVISO_BACKUPS
        '
        Me.AVISO_BACKUPS.BackColor = System.Drawing.Color.Transparent
        Me.AVISO_BACKUPS.ForeColor = System.Drawing.Color.Green
        Me.AVISO_BACKUPS.Name = "AVISO_BACKUPS"
        Me.AVISO_BACKUPS.Size = New System.Drawing.Size(70, 17)
        Me.AVISO_BACKUPS.Text = "ACTIVADAS"
        '
        'tCOMPARER
        '
        Me.tCOMPARER.BackColor = System.Drawing.Color.Transparent
        Me.tCOMPARER.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tCOMPARER.ForeColor = System.Drawing.Color.Black
        Me.tCOMPARER.Name = "tCOMPARER"
        Me.tCOMPARER.Size = New System.Drawing.Size(78, 17)
        Me.tCOMPARER.Text = "Comparador:"
        '
        'AVISO_COMPARER
        '
        Me.AVISO_COMPARER.BackColor = System.Drawing.Color.Transparent
        Me.AVISO_COMPARER.ForeColor = System.Drawing.Color.Green
        Me.AVISO_COMPARER.Name = "AVISO_COMPARER"
        Me.AVISO_COMPARER.Size = New System.Drawing.Size(65, 17)
        Me.AVISO_COMPARER.Text = "ACTIVADO"
        '
        'help
        '
        Me.help.AutoPopDelay = 15000
        Me.help.BackColor = System.Drawing.Color.White
        Me.help.ForeColor = System.Drawing.Color.Black
        Me.help.InitialDelay = 500
        Me.help.ReshowDelay = 100
        Me.help.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.help.ToolTipTitle = "Ayuda adicional"
        '
        'imagenes
        '
        Me.imagenes.ImageStream = CType(resources.GetObject("imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.imagenes.Images.SetKeyName(0, "ok.png")
        Me.imagenes.Images.SetKeyName(1, "igual.png")
        Me.imagenes.Images.SetKeyName(2, "new.png")
        Me.imagenes.Images.SetKeyName(3, "old.png")
        Me.imagenes.Images.SetKeyName(4, "error.png")
        '
        'CM_LISTA
        '
        Me.CM_LISTA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cm_comparar, Me.cm_cargarubicacion, Me.cm_revisar_refs, Me.ToolStripSeparator2, Me.cm_exclude_dir, Me.cm_exclude})
        Me.CM_LISTA.Name = "CM_LISTA"
        Me.CM_LISTA.Size = New System.Drawing.Size(269, 120)
        '
        'cm_comparar
        '
        Me.cm_comparar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cm_comparar.ForeColor = System.Drawing.Color.Black
        Me.cm_comparar.Name = "cm_comparar"
        Me.cm_comparar.Size = New System.Drawing.Size(268, 22)
        Me.cm_comparar.Text = "Comparar.."
        '
        'cm_cargarubicacion
        '
        Me.cm_cargarubicacion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cm_cargarubicacion.ForeColor = System.Drawing.Color.Black
        Me.cm_cargarubicacion.Name = "cm_cargarubicacion"
        Me.cm_cargarubicacion.Size = New System.Drawing.Size(268, 22)
        Me.cm_cargarubicacion.Text = "Abrir ubicación.."
        '
        'cm_revisar_refs
        '
        Me.cm_revisar_refs.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cm_revisar_refs.ForeColor = System.Drawing.Color.Black
        Me.cm_revisar_refs.Name = "cm_revisar_refs"
        Me.cm_revisar_refs.Size = New System.Drawing.Size(268, 22)
        Me.cm_revisar_refs.Text = "Revisar referencias (.asp).."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(265, 6)
        '
        'cm_exclude_dir
        '
        Me.cm_exclude_dir.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cm_exclude_dir.Name = "cm_exclude_dir"
        Me.cm_exclude_dir.Size = New System.Drawing.Size(268, 22)
        Me.cm_exclude_dir.Text = "Excluir este directorio.."
        '
        'cm_exclude
        '
        Me.cm_exclude.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cm_exclude.ForeColor = System.Drawing.Color.Black
        Me.cm_exclude.Name = "cm_exclude"
        Me.cm_exclude.Size = New System.Drawing.Size(268, 22)
        Me.cm_exclude.Text = "Excluir este tipo de archivos.."
        '
        'pbottom
        '
        Me.pbottom.BackColor = System.Drawing.Color.Transparent
        Me.pbottom.Border = True
        Me.pbottom.BorderColor = System.Drawing.Color.Black
        Me.pbottom.BorderSize = 1
        Me.pbottom.Controls.Add(Me.ledNuevo)
        Me.pbottom.Controls.Add(Me.ledModificado)
        Me.pbottom.Controls.Add(Me.ledIgual)
        Me.pbottom.Controls.Add(Me.tLEYENDA)
        Me.pbottom.Controls.Add(Me.phide)
        Me.pbottom.Controls.Add(Me.leyenda3)
        Me.pbottom.Controls.Add(Me.leyenda1)
        Me.pbottom.Controls.Add(Me.leyenda2)
        Me.pbottom.Controls.Add(Me.modoBLOQUEAR)
        Me.pbottom.Controls.Add(Me.modoSELECCIONAR)
        Me.pbottom.Controls.Add(Me.btnSelNew)
        Me.pbottom.Controls.Add(Me.btnBackUps)
        Me.pbottom.Controls.Add(Me.btnSelMod)
        Me.pbottom.Controls.Add(Me.tSELECT)
        Me.pbottom.Controls.Add(Me.tACCIONES)
        Me.pbottom.Controls.Add(Me.btnSelAll)
        Me.pbottom.Controls.Add(Me.btnSelNone)
        Me.pbottom.Controls.Add(Me.btnOpAll)
        Me.pbottom.Controls.Add(Me.btnSelInv)
        Me.pbottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pbottom.DragMainForm = False
        Me.pbottom.DropShadow = False
        Me.pbottom.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pbottom.DropShadowIntensity = 1
        Me.pbottom.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.pbottom.EmboseColor = System.Drawing.Color.White
        Me.pbottom.EmboseOpacity = 100
        Me.pbottom.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.pbottom.FillColor = System.Drawing.Color.White
        Me.pbottom.FillOpacity = 255
        Me.pbottom.GradientColor = System.Drawing.Color.DarkGray
        Me.pbottom.GradientEnable = True
        Me.pbottom.GradientStrength = 50
        Me.pbottom.Location = New System.Drawing.Point(0, 569)
        Me.pbottom.Moveable = False
        Me.pbottom.Name = "pbottom"
        Me.pbottom.RoundRadius = 0
        Me.pbottom.Size = New System.Drawing.Size(1008, 106)
        Me.pbottom.SplitterH = 0
        Me.pbottom.SplitterV = 0
        Me.pbottom.TabIndex = 33
        '
        'ledNuevo
        '
        Me.ledNuevo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ledNuevo.Image = CType(resources.GetObject("ledNuevo.Image"), System.Drawing.Image)
        Me.ledNuevo.Location = New System.Drawing.Point(14, 76)
        Me.ledNuevo.Name = "ledNuevo"
        Me.ledNuevo.Size = New System.Drawing.Size(20, 20)
        Me.ledNuevo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ledNuevo.TabIndex = 38
        Me.ledNuevo.TabStop = False
        '
        'ledModificado
        '
        Me.ledModificado.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ledModificado.Image = CType(resources.GetObject("ledModificado.Image"), System.Drawing.Image)
        Me.ledModificado.Location = New System.Drawing.Point(14, 56)
        Me.ledModificado.Name = "ledModificado"
        Me.ledModificado.Size = New System.Drawing.Size(20, 20)
        Me.ledModificado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ledModificado.TabIndex = 39
        Me.ledModificado.TabStop = False
        '
        'ledIgual
        '
        Me.ledIgual.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ledIgual.Image = CType(resources.GetObject("ledIgual.Image"), System.Drawing.Image)
        Me.ledIgual.Location = New System.Drawing.Point(14, 36)
        Me.ledIgual.Name = "ledIgual"
        Me.ledIgual.Size = New System.Drawing.Size(20, 20)
        Me.ledIgual.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ledIgual.TabIndex = 40
        Me.ledIgual.TabStop = False
        '
        'tLEYENDA
        '
        Me.tLEYENDA.AutoSize = True
        Me.tLEYENDA.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tLEYENDA.ForeColor = System.Drawing.Color.Blue
        Me.tLEYENDA.Location = New System.Drawing.Point(14, 11)
        Me.tLEYENDA.Name = "tLEYENDA"
        Me.tLEYENDA.Size = New System.Drawing.Size(83, 18)
        Me.tLEYENDA.TabIndex = 34
        Me.tLEYENDA.Text = "LEYENDA"
        '
        'phide
        '
        Me.phide.BackColor = System.Drawing.Color.Navy
        Me.phide.Controls.Add(Me.iCHECK1)
        Me.phide.Controls.Add(Me.iCHECK0)
        Me.phide.Controls.Add(Me.iNULL)
        Me.phide.Controls.Add(Me.iLCK0)
        Me.phide.Controls.Add(Me.iLCK1)
        Me.phide.Controls.Add(Me.auxStatusNuevo)
        Me.phide.Controls.Add(Me.auxStatusModificado)
        Me.phide.Controls.Add(Me.auxStatusIgual)
        Me.phide.Location = New System.Drawing.Point(103, 6)
        Me.phide.Name = "phide"
        Me.phide.Size = New System.Drawing.Size(156, 60)
        Me.phide.TabIndex = 41
        Me.phide.Visible = False
        '
        'iCHECK1
        '
        Me.iCHECK1.Image = CType(resources.GetObject("iCHECK1.Image"), System.Drawing.Image)
        Me.iCHECK1.Location = New System.Drawing.Point(127, 34)
        Me.iCHECK1.Name = "iCHECK1"
        Me.iCHECK1.Size = New System.Drawing.Size(20, 20)
        Me.iCHECK1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.iCHECK1.TabIndex = 38
        Me.iCHECK1.TabStop = False
        '
        'iCHECK0
        '
        Me.iCHECK0.Image = CType(resources.GetObject("iCHECK0.Image"), System.Drawing.Image)
        Me.iCHECK0.Location = New System.Drawing.Point(105, 34)
        Me.iCHECK0.Name = "iCHECK0"
        Me.iCHECK0.Size = New System.Drawing.Size(20, 20)
        Me.iCHECK0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.iCHECK0.TabIndex = 37
        Me.iCHECK0.TabStop = False
        '
        'iNULL
        '
        Me.iNULL.Location = New System.Drawing.Point(79, 8)
        Me.iNULL.Name = "iNULL"
        Me.iNULL.Size = New System.Drawing.Size(20, 20)
        Me.iNULL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.iNULL.TabIndex = 36
        Me.iNULL.TabStop = False
        '
        'iLCK0
        '
        Me.iLCK0.Image = CType(resources.GetObject("iLCK0.Image"), System.Drawing.Image)
        Me.iLCK0.Location = New System.Drawing.Point(105, 8)
        Me.iLCK0.Name = "iLCK0"
        Me.iLCK0.Size = New System.Drawing.Size(20, 20)
        Me.iLCK0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.iLCK0.TabIndex = 35
        Me.iLCK0.TabStop = False
        '
        'iLCK1
        '
        Me.iLCK1.Image = CType(resources.GetObject("iLCK1.Image"), System.Drawing.Image)
        Me.iLCK1.Location = New System.Drawing.Point(126, 8)
        Me.iLCK1.Name = "iLCK1"
        Me.iLCK1.Size = New System.Drawing.Size(20, 20)
        Me.iLCK1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.iLCK1.TabIndex = 34
        Me.iLCK1.TabStop = False
        '
        'auxStatusNuevo
        '
        Me.auxStatusNuevo.Image = CType(resources.GetObject("auxStatusNuevo.Image"), System.Drawing.Image)
        Me.auxStatusNuevo.Location = New System.Drawing.Point(52, 8)
        Me.auxStatusNuevo.Name = "auxStatusNuevo"
        Me.auxStatusNuevo.Size = New System.Drawing.Size(20, 20)
        Me.auxStatusNuevo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.auxStatusNuevo.TabIndex = 33
        Me.auxStatusNuevo.TabStop = False
        '
        'auxStatusModificado
        '
        Me.auxStatusModificado.Image = CType(resources.GetObject("auxStatusModificado.Image"), System.Drawing.Image)
        Me.auxStatusModificado.Location = New System.Drawing.Point(32, 8)
        Me.auxStatusModificado.Name = "auxStatusModificado"
        Me.auxStatusModificado.Size = New System.Drawing.Size(20, 20)
        Me.auxStatusModificado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.auxStatusModificado.TabIndex = 33
        Me.auxStatusModificado.TabStop = False
        '
        'auxStatusIgual
        '
        Me.auxStatusIgual.Image = CType(resources.GetObject("auxStatusIgual.Image"), System.Drawing.Image)
        Me.auxStatusIgual.Location = New System.Drawing.Point(12, 8)
        Me.auxStatusIgual.Name = "auxStatusIgual"
        Me.auxStatusIgual.Size = New System.Drawing.Size(20, 20)
        Me.auxStatusIgual.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.auxStatusIgual.TabIndex = 33
        Me.auxStatusIgual.TabStop = False
        '
        'leyenda3
        '
        Me.leyenda3.AutoSize = True
        Me.leyenda3.ForeColor = System.Drawing.Color.Black
        Me.leyenda3.Location = New System.Drawing.Point(36, 77)
        Me.leyenda3.Name = "leyenda3"
        Me.leyenda3.Size = New System.Drawing.Size(166, 14)
        Me.leyenda3.TabIndex = 35
        Me.leyenda3.Text = "Los archivos son nuevos."
        '
        'leyenda1
        '
        Me.leyenda1.AutoSize = True
        Me.leyenda1.ForeColor = System.Drawing.Color.Black
        Me.leyenda1.Location = New System.Drawing.Point(36, 37)
        Me.leyenda1.Name = "leyenda1"
        Me.leyenda1.Size = New System.Drawing.Size(165, 14)
        Me.leyenda1.TabIndex = 36
        Me.leyenda1.Text = "Los archivos son iguales."
        '
        'leyenda2
        '
        Me.leyenda2.AutoSize = True
        Me.leyenda2.ForeColor = System.Drawing.Color.Black
        Me.leyenda2.Location = New System.Drawing.Point(36, 57)
        Me.leyenda2.Name = "leyenda2"
        Me.leyenda2.Size = New System.Drawing.Size(174, 14)
        Me.leyenda2.TabIndex = 37
        Me.leyenda2.Text = "Los archivos son distintos."
        '
        'modoBLOQUEAR
        '
        Me.modoBLOQUEAR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.modoBLOQUEAR.BackColor = System.Drawing.Color.Transparent
        Me.modoBLOQUEAR.BorderColor = System.Drawing.Color.Black
        Me.modoBLOQUEAR.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.modoBLOQUEAR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.modoBLOQUEAR.FillRounded = True
        Me.modoBLOQUEAR.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modoBLOQUEAR.ForeColor = System.Drawing.Color.Black
        Me.modoBLOQUEAR.GlowAnimationSpeed = 50
        Me.modoBLOQUEAR.GlowColor = System.Drawing.Color.Black
        Me.modoBLOQUEAR.GlowText = "BLOQUEAR"
        Me.modoBLOQUEAR.GradientColor = System.Drawing.Color.Black
        Me.modoBLOQUEAR.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.modoBLOQUEAR.GradientEnable = True
        Me.modoBLOQUEAR.GradientStrength = 50
        Me.modoBLOQUEAR.Location = New System.Drawing.Point(532, 33)
        Me.modoBLOQUEAR.Name = "modoBLOQUEAR"
        Me.modoBLOQUEAR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.modoBLOQUEAR.RoundRadius = 8
        Me.modoBLOQUEAR.Size = New System.Drawing.Size(294, 33)
        Me.modoBLOQUEAR.TabIndex = 32
        Me.modoBLOQUEAR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.modoBLOQUEAR.TextGlowColor = System.Drawing.Color.White
        Me.modoBLOQUEAR.TextGlowItensity = 1
        Me.modoBLOQUEAR.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.modoBLOQUEAR.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.modoBLOQUEAR.ThemeOpacity = 255
        Me.modoBLOQUEAR.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.modoBLOQUEAR.Toggled = False
        Me.modoBLOQUEAR.UseCompatibleTextRendering = True
        '
        'modoSELECCIONAR
        '
        Me.modoSELECCIONAR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.modoSELECCIONAR.BackColor = System.Drawing.Color.Transparent
        Me.modoSELECCIONAR.BorderColor = System.Drawing.Color.Black
        Me.modoSELECCIONAR.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.modoSELECCIONAR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.modoSELECCIONAR.FillRounded = True
        Me.modoSELECCIONAR.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modoSELECCIONAR.ForeColor = System.Drawing.Color.White
        Me.modoSELECCIONAR.GlowAnimationSpeed = 50
        Me.modoSELECCIONAR.GlowColor = System.Drawing.Color.Black
        Me.modoSELECCIONAR.GlowText = "SELECCIONAR"
        Me.modoSELECCIONAR.GradientColor = System.Drawing.Color.Black
        Me.modoSELECCIONAR.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.modoSELECCIONAR.GradientEnable = True
        Me.modoSELECCIONAR.GradientStrength = 50
        Me.modoSELECCIONAR.Location = New System.Drawing.Point(238, 33)
        Me.modoSELECCIONAR.Name = "modoSELECCIONAR"
        Me.modoSELECCIONAR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.modoSELECCIONAR.RoundRadius = 8
        Me.modoSELECCIONAR.Size = New System.Drawing.Size(294, 33)
        Me.modoSELECCIONAR.TabIndex = 32
        Me.modoSELECCIONAR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.modoSELECCIONAR.TextGlowColor = System.Drawing.Color.White
        Me.modoSELECCIONAR.TextGlowItensity = 1
        Me.modoSELECCIONAR.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.modoSELECCIONAR.ThemeColor = System.Drawing.Color.DimGray
        Me.modoSELECCIONAR.ThemeOpacity = 255
        Me.modoSELECCIONAR.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.modoSELECCIONAR.Toggled = False
        Me.modoSELECCIONAR.UseCompatibleTextRendering = True
        '
        'btnSelNew
        '
        Me.btnSelNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelNew.BackColor = System.Drawing.Color.Transparent
        Me.btnSelNew.BorderColor = System.Drawing.Color.Black
        Me.btnSelNew.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSelNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelNew.FillRounded = True
        Me.btnSelNew.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelNew.ForeColor = System.Drawing.Color.Black
        Me.btnSelNew.GlowAnimationSpeed = 50
        Me.btnSelNew.GlowColor = System.Drawing.Color.Black
        Me.btnSelNew.GlowText = "NUEVOS"
        Me.btnSelNew.GradientColor = System.Drawing.Color.Black
        Me.btnSelNew.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnSelNew.GradientEnable = True
        Me.btnSelNew.GradientStrength = 50
        Me.btnSelNew.Location = New System.Drawing.Point(532, 62)
        Me.btnSelNew.Name = "btnSelNew"
        Me.btnSelNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSelNew.RoundRadius = 8
        Me.btnSelNew.Size = New System.Drawing.Size(146, 33)
        Me.btnSelNew.TabIndex = 22
        Me.btnSelNew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSelNew.TextGlowColor = System.Drawing.Color.White
        Me.btnSelNew.TextGlowItensity = 1
        Me.btnSelNew.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSelNew.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnSelNew.ThemeOpacity = 255
        Me.btnSelNew.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnSelNew.Toggled = False
        Me.btnSelNew.UseCompatibleTextRendering = True
        '
        'btnBackUps
        '
        Me.btnBackUps.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBackUps.BackColor = System.Drawing.Color.Transparent
        Me.btnBackUps.BorderColor = System.Drawing.Color.Black
        Me.btnBackUps.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnBackUps.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBackUps.FillRounded = True
        Me.btnBackUps.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackUps.ForeColor = System.Drawing.Color.Black
        Me.btnBackUps.GlowAnimationSpeed = 50
        Me.btnBackUps.GlowColor = System.Drawing.Color.Black
        Me.btnBackUps.GlowText = "MOSTRAR BACKUPS"
        Me.btnBackUps.GradientColor = System.Drawing.Color.Black
        Me.btnBackUps.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnBackUps.GradientEnable = True
        Me.btnBackUps.GradientStrength = 50
        Me.btnBackUps.Location = New System.Drawing.Point(828, 62)
        Me.btnBackUps.Name = "btnBackUps"
        Me.btnBackUps.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnBackUps.RoundRadius = 8
        Me.btnBackUps.Size = New System.Drawing.Size(168, 33)
        Me.btnBackUps.TabIndex = 29
        Me.btnBackUps.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnBackUps.TextGlowColor = System.Drawing.Color.White
        Me.btnBackUps.TextGlowItensity = 1
        Me.btnBackUps.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnBackUps.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnBackUps.ThemeOpacity = 255
        Me.btnBackUps.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnBackUps.Toggled = False
        Me.btnBackUps.UseCompatibleTextRendering = True
        '
        'btnSelMod
        '
        Me.btnSelMod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelMod.BackColor = System.Drawing.Color.Transparent
        Me.btnSelMod.BorderColor = System.Drawing.Color.Black
        Me.btnSelMod.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSelMod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelMod.FillRounded = True
        Me.btnSelMod.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelMod.ForeColor = System.Drawing.Color.Black
        Me.btnSelMod.GlowAnimationSpeed = 50
        Me.btnSelMod.GlowColor = System.Drawing.Color.Black
        Me.btnSelMod.GlowText = "MODIFICADOS"
        Me.btnSelMod.GradientColor = System.Drawing.Color.Black
        Me.btnSelMod.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnSelMod.GradientEnable = True
        Me.btnSelMod.GradientStrength = 50
        Me.btnSelMod.Location = New System.Drawing.Point(676, 62)
        Me.btnSelMod.Name = "btnSelMod"
        Me.btnSelMod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSelMod.RoundRadius = 8
        Me.btnSelMod.Size = New System.Drawing.Size(150, 33)
        Me.btnSelMod.TabIndex = 22
        Me.btnSelMod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSelMod.TextGlowColor = System.Drawing.Color.White
        Me.btnSelMod.TextGlowItensity = 1
        Me.btnSelMod.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSelMod.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnSelMod.ThemeOpacity = 255
        Me.btnSelMod.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnSelMod.Toggled = False
        Me.btnSelMod.UseCompatibleTextRendering = True
        '
        'tSELECT
        '
        Me.tSELECT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tSELECT.AutoSize = True
        Me.tSELECT.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tSELECT.ForeColor = System.Drawing.Color.Blue
        Me.tSELECT.Location = New System.Drawing.Point(238, 11)
        Me.tSELECT.Name = "tSELECT"
        Me.tSELECT.Size = New System.Drawing.Size(196, 18)
        Me.tSELECT.TabIndex = 0
        Me.tSELECT.Text = "MODOS DE SELECCIÓN"
        '
        'tACCIONES
        '
        Me.tACCIONES.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tACCIONES.AutoSize = True
        Me.tACCIONES.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tACCIONES.ForeColor = System.Drawing.Color.Blue
        Me.tACCIONES.Location = New System.Drawing.Point(830, 11)
        Me.tACCIONES.Name = "tACCIONES"
        Me.tACCIONES.Size = New System.Drawing.Size(93, 18)
        Me.tACCIONES.TabIndex = 0
        Me.tACCIONES.Text = "ACCIONES"
        '
        'btnSelAll
        '
        Me.btnSelAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelAll.BackColor = System.Drawing.Color.Transparent
        Me.btnSelAll.BorderColor = System.Drawing.Color.Black
        Me.btnSelAll.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSelAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelAll.FillRounded = True
        Me.btnSelAll.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelAll.ForeColor = System.Drawing.Color.Black
        Me.btnSelAll.GlowAnimationSpeed = 50
        Me.btnSelAll.GlowColor = System.Drawing.Color.Black
        Me.btnSelAll.GlowText = "TODOS"
        Me.btnSelAll.GradientColor = System.Drawing.Color.Black
        Me.btnSelAll.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnSelAll.GradientEnable = True
        Me.btnSelAll.GradientStrength = 50
        Me.btnSelAll.Location = New System.Drawing.Point(238, 62)
        Me.btnSelAll.Name = "btnSelAll"
        Me.btnSelAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSelAll.RoundRadius = 8
        Me.btnSelAll.Size = New System.Drawing.Size(97, 33)
        Me.btnSelAll.TabIndex = 22
        Me.btnSelAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSelAll.TextGlowColor = System.Drawing.Color.White
        Me.btnSelAll.TextGlowItensity = 1
        Me.btnSelAll.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSelAll.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnSelAll.ThemeOpacity = 255
        Me.btnSelAll.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnSelAll.Toggled = False
        Me.btnSelAll.UseCompatibleTextRendering = True
        '
        'btnSelNone
        '
        Me.btnSelNone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelNone.BackColor = System.Drawing.Color.Transparent
        Me.btnSelNone.BorderColor = System.Drawing.Color.Black
        Me.btnSelNone.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSelNone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelNone.FillRounded = True
        Me.btnSelNone.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelNone.ForeColor = System.Drawing.Color.Black
        Me.btnSelNone.GlowAnimationSpeed = 50
        Me.btnSelNone.GlowColor = System.Drawing.Color.Black
        Me.btnSelNone.GlowText = "NINGUNO"
        Me.btnSelNone.GradientColor = System.Drawing.Color.Black
        Me.btnSelNone.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnSelNone.GradientEnable = True
        Me.btnSelNone.GradientStrength = 50
        Me.btnSelNone.Location = New System.Drawing.Point(337, 62)
        Me.btnSelNone.Name = "btnSelNone"
        Me.btnSelNone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSelNone.RoundRadius = 8
        Me.btnSelNone.Size = New System.Drawing.Size(97, 33)
        Me.btnSelNone.TabIndex = 22
        Me.btnSelNone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSelNone.TextGlowColor = System.Drawing.Color.White
        Me.btnSelNone.TextGlowItensity = 1
        Me.btnSelNone.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSelNone.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnSelNone.ThemeOpacity = 255
        Me.btnSelNone.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnSelNone.Toggled = False
        Me.btnSelNone.UseCompatibleTextRendering = True
        '
        'btnOpAll
        '
        Me.btnOpAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpAll.BackColor = System.Drawing.Color.Transparent
        Me.btnOpAll.BorderColor = System.Drawing.Color.Black
        Me.btnOpAll.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnOpAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOpAll.FillRounded = True
        Me.btnOpAll.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpAll.ForeColor = System.Drawing.Color.White
        Me.btnOpAll.GlowAnimationSpeed = 50
        Me.btnOpAll.GlowColor = System.Drawing.Color.Black
        Me.btnOpAll.GlowText = "COPIAR ARCHIVOS"
        Me.btnOpAll.GradientColor = System.Drawing.Color.Black
        Me.btnOpAll.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnOpAll.GradientEnable = True
        Me.btnOpAll.GradientStrength = 50
        Me.btnOpAll.Location = New System.Drawing.Point(828, 33)
        Me.btnOpAll.Name = "btnOpAll"
        Me.btnOpAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnOpAll.RoundRadius = 8
        Me.btnOpAll.Size = New System.Drawing.Size(167, 33)
        Me.btnOpAll.TabIndex = 0
        Me.btnOpAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnOpAll.TextGlowColor = System.Drawing.Color.White
        Me.btnOpAll.TextGlowItensity = 1
        Me.btnOpAll.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnOpAll.ThemeColor = System.Drawing.Color.DodgerBlue
        Me.btnOpAll.ThemeOpacity = 255
        Me.btnOpAll.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnOpAll.Toggled = False
        Me.btnOpAll.UseCompatibleTextRendering = True
        '
        'btnSelInv
        '
        Me.btnSelInv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelInv.BackColor = System.Drawing.Color.Transparent
        Me.btnSelInv.BorderColor = System.Drawing.Color.Black
        Me.btnSelInv.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSelInv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelInv.FillRounded = True
        Me.btnSelInv.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelInv.ForeColor = System.Drawing.Color.Black
        Me.btnSelInv.GlowAnimationSpeed = 50
        Me.btnSelInv.GlowColor = System.Drawing.Color.Black
        Me.btnSelInv.GlowText = "INVERTIR"
        Me.btnSelInv.GradientColor = System.Drawing.Color.Black
        Me.btnSelInv.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnSelInv.GradientEnable = True
        Me.btnSelInv.GradientStrength = 50
        Me.btnSelInv.Location = New System.Drawing.Point(435, 62)
        Me.btnSelInv.Name = "btnSelInv"
        Me.btnSelInv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSelInv.RoundRadius = 8
        Me.btnSelInv.Size = New System.Drawing.Size(97, 33)
        Me.btnSelInv.TabIndex = 22
        Me.btnSelInv.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnSelInv.TextGlowColor = System.Drawing.Color.White
        Me.btnSelInv.TextGlowItensity = 1
        Me.btnSelInv.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSelInv.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.btnSelInv.ThemeOpacity = 255
        Me.btnSelInv.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnSelInv.Toggled = False
        Me.btnSelInv.UseCompatibleTextRendering = True
        '
        'pmain
        '
        Me.pmain.BackColor = System.Drawing.Color.Transparent
        Me.pmain.Border = True
        Me.pmain.BorderColor = System.Drawing.Color.Black
        Me.pmain.BorderSize = 1
        Me.pmain.Controls.Add(Me.btnAddDir1)
        Me.pmain.Controls.Add(Me.btnAddDir2)
        Me.pmain.Controls.Add(Me.btnDelDir1)
        Me.pmain.Controls.Add(Me.btnDelDir2)
        Me.pmain.Controls.Add(Me.destino)
        Me.pmain.Controls.Add(Me.OPC_MODE_READONLY)
        Me.pmain.Controls.Add(Me.origen)
        Me.pmain.Controls.Add(Me.KeyShift)
        Me.pmain.Controls.Add(Me.KeyCtrl)
        Me.pmain.Controls.Add(Me.OPC_AUTO_CHECK)
        Me.pmain.Controls.Add(Me.avisoExcludeDirs1)
        Me.pmain.Controls.Add(Me.avisoExcludeDirs2)
        Me.pmain.Controls.Add(Me.aviso_carga)
        Me.pmain.Controls.Add(Me.forzarTodos)
        Me.pmain.Controls.Add(Me.forzarIntervalo)
        Me.pmain.Controls.Add(Me.forzarHastaHoy)
        Me.pmain.Controls.Add(Me.btnCancelar)
        Me.pmain.Controls.Add(Me.btnLoad2)
        Me.pmain.Controls.Add(Me.l1)
        Me.pmain.Controls.Add(Me.btnSel2)
        Me.pmain.Controls.Add(Me.l2)
        Me.pmain.Controls.Add(Me.btnLoad1)
        Me.pmain.Controls.Add(Me.aviso_listado)
        Me.pmain.Controls.Add(Me.l3)
        Me.pmain.Controls.Add(Me.btnSel1)
        Me.pmain.Controls.Add(Me.btnAnalizar)
        Me.pmain.Controls.Add(Me.btnServer)
        Me.pmain.Controls.Add(Me.fecha)
        Me.pmain.Controls.Add(Me.btnMañana)
        Me.pmain.Controls.Add(Me.btnHoy)
        Me.pmain.Controls.Add(Me.btnAyer)
        Me.pmain.Controls.Add(Me.pupdates)
        Me.pmain.Controls.Add(Me.plistas)
        Me.pmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pmain.DragMainForm = False
        Me.pmain.DropShadow = False
        Me.pmain.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pmain.DropShadowIntensity = 1
        Me.pmain.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.pmain.EmboseColor = System.Drawing.Color.White
        Me.pmain.EmboseOpacity = 100
        Me.pmain.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.pmain.FillColor = System.Drawing.Color.WhiteSmoke
        Me.pmain.FillOpacity = 255
        Me.pmain.GradientColor = System.Drawing.Color.WhiteSmoke
        Me.pmain.GradientEnable = True
        Me.pmain.GradientStrength = 50
        Me.pmain.Location = New System.Drawing.Point(0, 80)
        Me.pmain.Moveable = False
        Me.pmain.Name = "pmain"
        Me.pmain.RoundRadius = 5
        Me.pmain.Size = New System.Drawing.Size(1008, 617)
        Me.pmain.SplitterH = 0
        Me.pmain.SplitterV = 0
        Me.pmain.TabIndex = 32
        '
        'btnAddDir1
        '
        Me.btnAddDir1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddDir1.BackColor = System.Drawing.Color.Transparent
        Me.btnAddDir1.BorderColor = System.Drawing.Color.Black
        Me.btnAddDir1.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnAddDir1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddDir1.FillRounded = True
        Me.btnAddDir1.Font = New System.Drawing.Font("Segoe UI", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddDir1.ForeColor = System.Drawing.Color.White
        Me.btnAddDir1.GlowAnimationSpeed = 50
        Me.btnAddDir1.GlowColor = System.Drawing.Color.Black
        Me.btnAddDir1.GlowText = "+"
        Me.btnAddDir1.GradientColor = System.Drawing.Color.Black
        Me.btnAddDir1.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnAddDir1.GradientEnable = True
        Me.btnAddDir1.GradientStrength = 50
        Me.btnAddDir1.Location = New System.Drawing.Point(890, 28)
        Me.btnAddDir1.Name = "btnAddDir1"
        Me.btnAddDir1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnAddDir1.RoundRadius = 8
        Me.btnAddDir1.Size = New System.Drawing.Size(35, 33)
        Me.btnAddDir1.TabIndex = 51
        Me.btnAddDir1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAddDir1.TextGlowColor = System.Drawing.Color.White
        Me.btnAddDir1.TextGlowItensity = 1
        Me.btnAddDir1.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnAddDir1.ThemeColor = System.Drawing.Color.MediumAquamarine
        Me.btnAddDir1.ThemeOpacity = 255
        Me.btnAddDir1.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnAddDir1.Toggled = False
        Me.btnAddDir1.UseCompatibleTextRendering = True
        '
        'btnAddDir2
        '
        Me.btnAddDir2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddDir2.BackColor = System.Drawing.Color.Transparent
        Me.btnAddDir2.BorderColor = System.Drawing.Color.Black
        Me.btnAddDir2.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnAddDir2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddDir2.FillRounded = True
        Me.btnAddDir2.Font = New System.Drawing.Font("Segoe UI", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddDir2.ForeColor = System.Drawing.Color.White
        Me.btnAddDir2.GlowAnimationSpeed = 50
        Me.btnAddDir2.GlowColor = System.Drawing.Color.Black
        Me.btnAddDir2.GlowText = "+"
        Me.btnAddDir2.GradientColor = System.Drawing.Color.Black
        Me.btnAddDir2.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnAddDir2.GradientEnable = True
        Me.btnAddDir2.GradientStrength = 50
        Me.btnAddDir2.Location = New System.Drawing.Point(890, 58)
        Me.btnAddDir2.Name = "btnAddDir2"
        Me.btnAddDir2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnAddDir2.RoundRadius = 8
        Me.btnAddDir2.Size = New System.Drawing.Size(35, 33)
        Me.btnAddDir2.TabIndex = 50
        Me.btnAddDir2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAddDir2.TextGlowColor = System.Drawing.Color.White
        Me.btnAddDir2.TextGlowItensity = 1
        Me.btnAddDir2.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnAddDir2.ThemeColor = System.Drawing.Color.MediumAquamarine
        Me.btnAddDir2.ThemeOpacity = 255
        Me.btnAddDir2.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnAddDir2.Toggled = False
        Me.btnAddDir2.UseCompatibleTextRendering = True
        '
        'btnDelDir1
        '
        Me.btnDelDir1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelDir1.BackColor = System.Drawing.Color.Transparent
        Me.btnDelDir1.BorderColor = System.Drawing.Color.Black
        Me.btnDelDir1.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnDelDir1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelDir1.FillRounded = True
        Me.btnDelDir1.Font = New System.Drawing.Font("Segoe UI", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelDir1.ForeColor = System.Drawing.Color.White
        Me.btnDelDir1.GlowAnimationSpeed = 50
        Me.btnDelDir1.GlowColor = System.Drawing.Color.Black
        Me.btnDelDir1.GlowText = "-"
        Me.btnDelDir1.GradientColor = System.Drawing.Color.Black
        Me.btnDelDir1.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnDelDir1.GradientEnable = True
        Me.btnDelDir1.GradientStrength = 50
        Me.btnDelDir1.Location = New System.Drawing.Point(925, 28)
        Me.btnDelDir1.Name = "btnDelDir1"
        Me.btnDelDir1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDelDir1.RoundRadius = 8
        Me.btnDelDir1.Size = New System.Drawing.Size(35, 33)
        Me.btnDelDir1.TabIndex = 49
        Me.btnDelDir1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDelDir1.TextGlowColor = System.Drawing.Color.White
        Me.btnDelDir1.TextGlowItensity = 1
        Me.btnDelDir1.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnDelDir1.ThemeColor = System.Drawing.Color.Firebrick
        Me.btnDelDir1.ThemeOpacity = 255
        Me.btnDelDir1.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnDelDir1.Toggled = False
        Me.btnDelDir1.UseCompatibleTextRendering = True
        '
        'btnDelDir2
        '
        Me.btnDelDir2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelDir2.BackColor = System.Drawing.Color.Transparent
        Me.btnDelDir2.BorderColor = System.Drawing.Color.Black
        Me.btnDelDir2.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnDelDir2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelDir2.FillRounded = True
        Me.btnDelDir2.Font = New System.Drawing.Font("Segoe UI", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelDir2.ForeColor = System.Drawing.Color.White
        Me.btnDelDir2.GlowAnimationSpeed = 50
        Me.btnDelDir2.GlowColor = System.Drawing.Color.Black
        Me.btnDelDir2.GlowText = "-"
        Me.btnDelDir2.GradientColor = System.Drawing.Color.Black
        Me.btnDelDir2.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnDelDir2.GradientEnable = True
        Me.btnDelDir2.GradientStrength = 50
        Me.btnDelDir2.Location = New System.Drawing.Point(925, 58)
        Me.btnDelDir2.Name = "btnDelDir2"
        Me.btnDelDir2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDelDir2.RoundRadius = 8
        Me.btnDelDir2.Size = New System.Drawing.Size(35, 33)
        Me.btnDelDir2.TabIndex = 48
        Me.btnDelDir2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDelDir2.TextGlowColor = System.Drawing.Color.White
        Me.btnDelDir2.TextGlowItensity = 1
        Me.btnDelDir2.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnDelDir2.ThemeColor = System.Drawing.Color.Firebrick
        Me.btnDelDir2.ThemeOpacity = 255
        Me.btnDelDir2.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnDelDir2.Toggled = False
        Me.btnDelDir2.UseCompatibleTextRendering = True
        '
        'destino
        '
        Me.destino.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.destino.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.destino.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.AllUrl
        Me.destino.BackColor = System.Drawing.Color.White
        Me.destino.ForeColor = System.Drawing.Color.Black
        Me.destino.FormattingEnabled = True
        Me.destino.Location = New System.Drawing.Point(93, 62)
        Me.destino.Name = "destino"
        Me.destino.Size = New System.Drawing.Size(756, 22)
        Me.destino.Sorted = True
        Me.destino.TabIndex = 38
        '
        'OPC_MODE_READONLY
        '
        Me.OPC_MODE_READONLY.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OPC_MODE_READONLY.AutoSize = True
        Me.OPC_MODE_READONLY.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_MODE_READONLY.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_MODE_READONLY.Location = New System.Drawing.Point(846, 133)
        Me.OPC_MODE_READONLY.Name = "OPC_MODE_READONLY"
        Me.OPC_MODE_READONLY.Size = New System.Drawing.Size(143, 18)
        Me.OPC_MODE_READONLY.TabIndex = 0
        Me.OPC_MODE_READONLY.TabStop = False
        Me.OPC_MODE_READONLY.Text = "Modo sólo lectura"
        Me.OPC_MODE_READONLY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OPC_MODE_READONLY.UseVisualStyleBackColor = True
        '
        'origen
        '
        Me.origen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.origen.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.origen.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.AllUrl
        Me.origen.BackColor = System.Drawing.Color.White
        Me.origen.ForeColor = System.Drawing.Color.Black
        Me.origen.FormattingEnabled = True
        Me.origen.Location = New System.Drawing.Point(93, 32)
        Me.origen.Name = "origen"
        Me.origen.Size = New System.Drawing.Size(756, 22)
        Me.origen.Sorted = True
        Me.origen.TabIndex = 38
        '
        'KeyShift
        '
        Me.KeyShift.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KeyShift.BackColor = System.Drawing.Color.Transparent
        Me.KeyShift.BorderColor = System.Drawing.Color.Black
        Me.KeyShift.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.KeyShift.FillRounded = True
        Me.KeyShift.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyShift.ForeColor = System.Drawing.Color.Black
        Me.KeyShift.GlowAnimationSpeed = 50
        Me.KeyShift.GlowColor = System.Drawing.Color.Black
        Me.KeyShift.GlowText = "Shift"
        Me.KeyShift.GradientColor = System.Drawing.Color.Black
        Me.KeyShift.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.KeyShift.GradientEnable = True
        Me.KeyShift.GradientStrength = 50
        Me.KeyShift.Location = New System.Drawing.Point(44, 455)
        Me.KeyShift.Name = "KeyShift"
        Me.KeyShift.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.KeyShift.RoundRadius = 8
        Me.KeyShift.Size = New System.Drawing.Size(39, 29)
        Me.KeyShift.TabIndex = 47
        Me.KeyShift.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.KeyShift.TextGlowColor = System.Drawing.Color.White
        Me.KeyShift.TextGlowItensity = 1
        Me.KeyShift.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.KeyShift.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.KeyShift.ThemeOpacity = 255
        Me.KeyShift.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.KeyShift.Toggled = False
        Me.KeyShift.UseCompatibleTextRendering = True
        '
        'KeyCtrl
        '
        Me.KeyCtrl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.KeyCtrl.BackColor = System.Drawing.Color.Transparent
        Me.KeyCtrl.BorderColor = System.Drawing.Color.Black
        Me.KeyCtrl.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.KeyCtrl.FillRounded = True
        Me.KeyCtrl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyCtrl.ForeColor = System.Drawing.Color.Black
        Me.KeyCtrl.GlowAnimationSpeed = 50
        Me.KeyCtrl.GlowColor = System.Drawing.Color.Black
        Me.KeyCtrl.GlowText = "Ctrl"
        Me.KeyCtrl.GradientColor = System.Drawing.Color.Black
        Me.KeyCtrl.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.KeyCtrl.GradientEnable = True
        Me.KeyCtrl.GradientStrength = 50
        Me.KeyCtrl.Location = New System.Drawing.Point(14, 455)
        Me.KeyCtrl.Name = "KeyCtrl"
        Me.KeyCtrl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.KeyCtrl.RoundRadius = 8
        Me.KeyCtrl.Size = New System.Drawing.Size(33, 29)
        Me.KeyCtrl.TabIndex = 0
        Me.KeyCtrl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.KeyCtrl.TextGlowColor = System.Drawing.Color.White
        Me.KeyCtrl.TextGlowItensity = 1
        Me.KeyCtrl.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.KeyCtrl.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.KeyCtrl.ThemeOpacity = 255
        Me.KeyCtrl.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.KeyCtrl.Toggled = False
        Me.KeyCtrl.UseCompatibleTextRendering = True
        '
        'OPC_AUTO_CHECK
        '
        Me.OPC_AUTO_CHECK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OPC_AUTO_CHECK.AutoSize = True
        Me.OPC_AUTO_CHECK.Checked = True
        Me.OPC_AUTO_CHECK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OPC_AUTO_CHECK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_AUTO_CHECK.Enabled = False
        Me.OPC_AUTO_CHECK.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_AUTO_CHECK.ForeColor = System.Drawing.Color.Purple
        Me.OPC_AUTO_CHECK.Location = New System.Drawing.Point(676, 133)
        Me.OPC_AUTO_CHECK.Name = "OPC_AUTO_CHECK"
        Me.OPC_AUTO_CHECK.Size = New System.Drawing.Size(164, 18)
        Me.OPC_AUTO_CHECK.TabIndex = 0
        Me.OPC_AUTO_CHECK.TabStop = False
        Me.OPC_AUTO_CHECK.Text = "Revisión automática"
        Me.OPC_AUTO_CHECK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OPC_AUTO_CHECK.UseVisualStyleBackColor = True
        Me.OPC_AUTO_CHECK.Visible = False
        '
        'avisoExcludeDirs1
        '
        Me.avisoExcludeDirs1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.avisoExcludeDirs1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.avisoExcludeDirs1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.avisoExcludeDirs1.ForeColor = System.Drawing.Color.Red
        Me.avisoExcludeDirs1.Location = New System.Drawing.Point(696, 462)
        Me.avisoExcludeDirs1.Name = "avisoExcludeDirs1"
        Me.avisoExcludeDirs1.Size = New System.Drawing.Size(270, 14)
        Me.avisoExcludeDirs1.TabIndex = 44
        Me.avisoExcludeDirs1.Text = "Existen directorios excluidos"
        Me.avisoExcludeDirs1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.avisoExcludeDirs1.Visible = False
        '
        'avisoExcludeDirs2
        '
        Me.avisoExcludeDirs2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.avisoExcludeDirs2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.avisoExcludeDirs2.Image = CType(resources.GetObject("avisoExcludeDirs2.Image"), System.Drawing.Image)
        Me.avisoExcludeDirs2.Location = New System.Drawing.Point(969, 459)
        Me.avisoExcludeDirs2.Name = "avisoExcludeDirs2"
        Me.avisoExcludeDirs2.Size = New System.Drawing.Size(20, 20)
        Me.avisoExcludeDirs2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.avisoExcludeDirs2.TabIndex = 43
        Me.avisoExcludeDirs2.TabStop = False
        Me.avisoExcludeDirs2.Visible = False
        '
        'aviso_carga
        '
        Me.aviso_carga.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.aviso_carga.AutoSize = True
        Me.aviso_carga.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso_carga.ForeColor = System.Drawing.Color.DimGray
        Me.aviso_carga.Location = New System.Drawing.Point(85, 462)
        Me.aviso_carga.Name = "aviso_carga"
        Me.aviso_carga.Size = New System.Drawing.Size(449, 14)
        Me.aviso_carga.TabIndex = 42
        Me.aviso_carga.Text = "Haga doble clic en una fila para mostrar el comparador de archivos"
        '
        'forzarTodos
        '
        Me.forzarTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.forzarTodos.BackColor = System.Drawing.Color.Transparent
        Me.forzarTodos.BorderColor = System.Drawing.Color.Black
        Me.forzarTodos.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.forzarTodos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.forzarTodos.FillRounded = True
        Me.forzarTodos.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.forzarTodos.ForeColor = System.Drawing.Color.Black
        Me.forzarTodos.GlowAnimationSpeed = 50
        Me.forzarTodos.GlowColor = System.Drawing.Color.Black
        Me.forzarTodos.GlowText = "TODOS"
        Me.forzarTodos.GradientColor = System.Drawing.Color.Black
        Me.forzarTodos.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.forzarTodos.GradientEnable = True
        Me.forzarTodos.GradientStrength = 50
        Me.forzarTodos.Location = New System.Drawing.Point(613, 90)
        Me.forzarTodos.Name = "forzarTodos"
        Me.forzarTodos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.forzarTodos.RoundRadius = 8
        Me.forzarTodos.Size = New System.Drawing.Size(94, 33)
        Me.forzarTodos.TabIndex = 35
        Me.forzarTodos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.forzarTodos.TextGlowColor = System.Drawing.Color.White
        Me.forzarTodos.TextGlowItensity = 1
        Me.forzarTodos.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.forzarTodos.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.forzarTodos.ThemeOpacity = 255
        Me.forzarTodos.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.forzarTodos.Toggled = False
        Me.forzarTodos.UseCompatibleTextRendering = True
        '
        'forzarIntervalo
        '
        Me.forzarIntervalo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.forzarIntervalo.BackColor = System.Drawing.Color.Transparent
        Me.forzarIntervalo.BorderColor = System.Drawing.Color.Black
        Me.forzarIntervalo.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.forzarIntervalo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.forzarIntervalo.FillRounded = True
        Me.forzarIntervalo.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.forzarIntervalo.ForeColor = System.Drawing.Color.Black
        Me.forzarIntervalo.GlowAnimationSpeed = 50
        Me.forzarIntervalo.GlowColor = System.Drawing.Color.Black
        Me.forzarIntervalo.GlowText = "INTERVALO"
        Me.forzarIntervalo.GradientColor = System.Drawing.Color.Black
        Me.forzarIntervalo.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.forzarIntervalo.GradientEnable = True
        Me.forzarIntervalo.GradientStrength = 50
        Me.forzarIntervalo.Location = New System.Drawing.Point(522, 90)
        Me.forzarIntervalo.Name = "forzarIntervalo"
        Me.forzarIntervalo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.forzarIntervalo.RoundRadius = 8
        Me.forzarIntervalo.Size = New System.Drawing.Size(94, 33)
        Me.forzarIntervalo.TabIndex = 34
        Me.forzarIntervalo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.forzarIntervalo.TextGlowColor = System.Drawing.Color.White
        Me.forzarIntervalo.TextGlowItensity = 1
        Me.forzarIntervalo.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.forzarIntervalo.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.forzarIntervalo.ThemeOpacity = 255
        Me.forzarIntervalo.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.forzarIntervalo.Toggled = False
        Me.forzarIntervalo.UseCompatibleTextRendering = True
        '
        'forzarHastaHoy
        '
        Me.forzarHastaHoy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.forzarHastaHoy.BackColor = System.Drawing.Color.Transparent
        Me.forzarHastaHoy.BorderColor = System.Drawing.Color.Black
        Me.forzarHastaHoy.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.forzarHastaHoy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.forzarHastaHoy.FillRounded = True
        Me.forzarHastaHoy.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.forzarHastaHoy.ForeColor = System.Drawing.Color.Black
        Me.forzarHastaHoy.GlowAnimationSpeed = 50
        Me.forzarHastaHoy.GlowColor = System.Drawing.Color.Black
        Me.forzarHastaHoy.GlowText = "HASTA HOY"
        Me.forzarHastaHoy.GradientColor = System.Drawing.Color.Black
        Me.forzarHastaHoy.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.forzarHastaHoy.GradientEnable = True
        Me.forzarHastaHoy.GradientStrength = 50
        Me.forzarHastaHoy.Location = New System.Drawing.Point(431, 90)
        Me.forzarHastaHoy.Name = "forzarHastaHoy"
        Me.forzarHastaHoy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.forzarHastaHoy.RoundRadius = 8
        Me.forzarHastaHoy.Size = New System.Drawing.Size(94, 33)
        Me.forzarHastaHoy.TabIndex = 33
        Me.forzarHastaHoy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.forzarHastaHoy.TextGlowColor = System.Drawing.Color.White
        Me.forzarHastaHoy.TextGlowItensity = 1
        Me.forzarHastaHoy.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.forzarHastaHoy.ThemeColor = System.Drawing.Color.WhiteSmoke
        Me.forzarHastaHoy.ThemeOpacity = 255
        Me.forzarHastaHoy.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.forzarHastaHoy.Toggled = False
        Me.forzarHastaHoy.UseCompatibleTextRendering = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelar.BackColor = System.Drawing.Color.Transparent
        Me.btnCancelar.BorderColor = System.Drawing.Color.Black
        Me.btnCancelar.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelar.FillRounded = True
        Me.btnCancelar.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.White
        Me.btnCancelar.GlowAnimationSpeed = 50
        Me.btnCancelar.GlowColor = System.Drawing.Color.Black
        Me.btnCancelar.GlowText = "CANCELAR"
        Me.btnCancelar.GradientColor = System.Drawing.Color.Black
        Me.btnCancelar.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnCancelar.GradientEnable = True
        Me.btnCancelar.GradientStrength = 50
        Me.btnCancelar.Location = New System.Drawing.Point(794, 90)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnCancelar.RoundRadius = 8
        Me.btnCancelar.Size = New System.Drawing.Size(97, 33)
        Me.btnCancelar.TabIndex = 30
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnCancelar.TextGlowColor = System.Drawing.Color.White
        Me.btnCancelar.TextGlowItensity = 1
        Me.btnCancelar.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnCancelar.ThemeColor = System.Drawing.Color.Firebrick
        Me.btnCancelar.ThemeOpacity = 255
        Me.btnCancelar.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnCancelar.Toggled = False
        Me.btnCancelar.UseCompatibleTextRendering = True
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
        Me.btnLoad2.GlowText = ">"
        Me.btnLoad2.GradientColor = System.Drawing.Color.Black
        Me.btnLoad2.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnLoad2.GradientEnable = True
        Me.btnLoad2.GradientStrength = 50
        Me.btnLoad2.Location = New System.Drawing.Point(960, 58)
        Me.btnLoad2.Name = "btnLoad2"
        Me.btnLoad2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnLoad2.RoundRadius = 8
        Me.btnLoad2.Size = New System.Drawing.Size(34, 33)
        Me.btnLoad2.TabIndex = 25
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
        'l1
        '
        Me.l1.AutoSize = True
        Me.l1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l1.ForeColor = System.Drawing.Color.Black
        Me.l1.Location = New System.Drawing.Point(14, 36)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(61, 14)
        Me.l1.TabIndex = 0
        Me.l1.Text = "ORIGEN"
        '
        'btnSel2
        '
        Me.btnSel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSel2.BackColor = System.Drawing.Color.Transparent
        Me.btnSel2.BorderColor = System.Drawing.Color.Black
        Me.btnSel2.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSel2.FillRounded = True
        Me.btnSel2.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSel2.ForeColor = System.Drawing.Color.Black
        Me.btnSel2.GlowAnimationSpeed = 50
        Me.btnSel2.GlowColor = System.Drawing.Color.Black
        Me.btnSel2.GlowText = "..."
        Me.btnSel2.GradientColor = System.Drawing.Color.Black
        Me.btnSel2.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnSel2.GradientEnable = True
        Me.btnSel2.GradientStrength = 50
        Me.btnSel2.Location = New System.Drawing.Point(855, 58)
        Me.btnSel2.Name = "btnSel2"
        Me.btnSel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSel2.RoundRadius = 8
        Me.btnSel2.Size = New System.Drawing.Size(35, 33)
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
        'l2
        '
        Me.l2.AutoSize = True
        Me.l2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l2.ForeColor = System.Drawing.Color.Black
        Me.l2.Location = New System.Drawing.Point(14, 66)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(69, 14)
        Me.l2.TabIndex = 0
        Me.l2.Text = "DESTINO"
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
        Me.btnLoad1.GlowText = ">"
        Me.btnLoad1.GradientColor = System.Drawing.Color.Black
        Me.btnLoad1.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnLoad1.GradientEnable = True
        Me.btnLoad1.GradientStrength = 50
        Me.btnLoad1.Location = New System.Drawing.Point(960, 28)
        Me.btnLoad1.Name = "btnLoad1"
        Me.btnLoad1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnLoad1.RoundRadius = 8
        Me.btnLoad1.Size = New System.Drawing.Size(34, 33)
        Me.btnLoad1.TabIndex = 25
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
        'aviso_listado
        '
        Me.aviso_listado.AutoSize = True
        Me.aviso_listado.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso_listado.ForeColor = System.Drawing.Color.Blue
        Me.aviso_listado.Location = New System.Drawing.Point(13, 128)
        Me.aviso_listado.Name = "aviso_listado"
        Me.aviso_listado.Size = New System.Drawing.Size(212, 23)
        Me.aviso_listado.TabIndex = 0
        Me.aviso_listado.Text = "Archivos modificados"
        '
        'l3
        '
        Me.l3.AutoSize = True
        Me.l3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l3.ForeColor = System.Drawing.Color.Black
        Me.l3.Location = New System.Drawing.Point(14, 96)
        Me.l3.Name = "l3"
        Me.l3.Size = New System.Drawing.Size(51, 14)
        Me.l3.TabIndex = 0
        Me.l3.Text = "FECHA"
        '
        'btnSel1
        '
        Me.btnSel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSel1.BackColor = System.Drawing.Color.Transparent
        Me.btnSel1.BorderColor = System.Drawing.Color.Black
        Me.btnSel1.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnSel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSel1.FillRounded = True
        Me.btnSel1.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSel1.ForeColor = System.Drawing.Color.Black
        Me.btnSel1.GlowAnimationSpeed = 50
        Me.btnSel1.GlowColor = System.Drawing.Color.Black
        Me.btnSel1.GlowText = "..."
        Me.btnSel1.GradientColor = System.Drawing.Color.Black
        Me.btnSel1.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnSel1.GradientEnable = True
        Me.btnSel1.GradientStrength = 50
        Me.btnSel1.Location = New System.Drawing.Point(855, 28)
        Me.btnSel1.Name = "btnSel1"
        Me.btnSel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSel1.RoundRadius = 8
        Me.btnSel1.Size = New System.Drawing.Size(35, 33)
        Me.btnSel1.TabIndex = 25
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
        'btnAnalizar
        '
        Me.btnAnalizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnalizar.BackColor = System.Drawing.Color.Transparent
        Me.btnAnalizar.BorderColor = System.Drawing.Color.Black
        Me.btnAnalizar.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnAnalizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAnalizar.FillRounded = True
        Me.btnAnalizar.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnalizar.ForeColor = System.Drawing.Color.White
        Me.btnAnalizar.GlowAnimationSpeed = 50
        Me.btnAnalizar.GlowColor = System.Drawing.Color.Black
        Me.btnAnalizar.GlowText = "ANALIZAR"
        Me.btnAnalizar.GradientColor = System.Drawing.Color.Black
        Me.btnAnalizar.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnAnalizar.GradientEnable = True
        Me.btnAnalizar.GradientStrength = 50
        Me.btnAnalizar.Location = New System.Drawing.Point(888, 90)
        Me.btnAnalizar.Name = "btnAnalizar"
        Me.btnAnalizar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnAnalizar.RoundRadius = 8
        Me.btnAnalizar.Size = New System.Drawing.Size(106, 33)
        Me.btnAnalizar.TabIndex = 25
        Me.btnAnalizar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAnalizar.TextGlowColor = System.Drawing.Color.White
        Me.btnAnalizar.TextGlowItensity = 1
        Me.btnAnalizar.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnAnalizar.ThemeColor = System.Drawing.Color.DodgerBlue
        Me.btnAnalizar.ThemeOpacity = 255
        Me.btnAnalizar.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnAnalizar.Toggled = False
        Me.btnAnalizar.UseCompatibleTextRendering = True
        '
        'btnServer
        '
        Me.btnServer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnServer.BackColor = System.Drawing.Color.Transparent
        Me.btnServer.BorderColor = System.Drawing.Color.Black
        Me.btnServer.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnServer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnServer.FillRounded = True
        Me.btnServer.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServer.ForeColor = System.Drawing.Color.White
        Me.btnServer.GlowAnimationSpeed = 50
        Me.btnServer.GlowColor = System.Drawing.Color.Black
        Me.btnServer.GlowText = "DESTINOS"
        Me.btnServer.GradientColor = System.Drawing.Color.Black
        Me.btnServer.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnServer.GradientEnable = True
        Me.btnServer.GradientStrength = 50
        Me.btnServer.Location = New System.Drawing.Point(704, 90)
        Me.btnServer.Name = "btnServer"
        Me.btnServer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnServer.RoundRadius = 8
        Me.btnServer.Size = New System.Drawing.Size(94, 33)
        Me.btnServer.TabIndex = 25
        Me.btnServer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnServer.TextGlowColor = System.Drawing.Color.White
        Me.btnServer.TextGlowItensity = 1
        Me.btnServer.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnServer.ThemeColor = System.Drawing.Color.DimGray
        Me.btnServer.ThemeOpacity = 255
        Me.btnServer.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnServer.Toggled = False
        Me.btnServer.UseCompatibleTextRendering = True
        '
        'fecha
        '
        Me.fecha.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fecha.CalendarForeColor = System.Drawing.Color.Black
        Me.fecha.CalendarMonthBackground = System.Drawing.Color.White
        Me.fecha.CalendarTitleBackColor = System.Drawing.Color.LightBlue
        Me.fecha.CalendarTitleForeColor = System.Drawing.Color.Black
        Me.fecha.CalendarTrailingForeColor = System.Drawing.Color.Gray
        Me.fecha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fecha.CustomFormat = ""
        Me.fecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.fecha.Location = New System.Drawing.Point(88, 95)
        Me.fecha.Name = "fecha"
        Me.fecha.Size = New System.Drawing.Size(203, 22)
        Me.fecha.TabIndex = 6
        '
        'btnMañana
        '
        Me.btnMañana.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMañana.BackColor = System.Drawing.Color.Transparent
        Me.btnMañana.BorderColor = System.Drawing.Color.Black
        Me.btnMañana.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnMañana.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMañana.FillRounded = True
        Me.btnMañana.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMañana.ForeColor = System.Drawing.Color.White
        Me.btnMañana.GlowAnimationSpeed = 50
        Me.btnMañana.GlowColor = System.Drawing.Color.Black
        Me.btnMañana.GlowText = ">"
        Me.btnMañana.GradientColor = System.Drawing.Color.Black
        Me.btnMañana.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnMañana.GradientEnable = True
        Me.btnMañana.GradientStrength = 50
        Me.btnMañana.Location = New System.Drawing.Point(392, 90)
        Me.btnMañana.Name = "btnMañana"
        Me.btnMañana.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnMañana.RoundRadius = 8
        Me.btnMañana.Size = New System.Drawing.Size(39, 33)
        Me.btnMañana.TabIndex = 25
        Me.btnMañana.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnMañana.TextGlowColor = System.Drawing.Color.White
        Me.btnMañana.TextGlowItensity = 1
        Me.btnMañana.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnMañana.ThemeColor = System.Drawing.Color.Gray
        Me.btnMañana.ThemeOpacity = 255
        Me.btnMañana.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnMañana.Toggled = False
        Me.btnMañana.UseCompatibleTextRendering = True
        '
        'btnHoy
        '
        Me.btnHoy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHoy.BackColor = System.Drawing.Color.Transparent
        Me.btnHoy.BorderColor = System.Drawing.Color.Black
        Me.btnHoy.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnHoy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHoy.FillRounded = True
        Me.btnHoy.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHoy.ForeColor = System.Drawing.Color.White
        Me.btnHoy.GlowAnimationSpeed = 50
        Me.btnHoy.GlowColor = System.Drawing.Color.Black
        Me.btnHoy.GlowText = "HOY"
        Me.btnHoy.GradientColor = System.Drawing.Color.Black
        Me.btnHoy.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnHoy.GradientEnable = True
        Me.btnHoy.GradientStrength = 50
        Me.btnHoy.Location = New System.Drawing.Point(331, 90)
        Me.btnHoy.Name = "btnHoy"
        Me.btnHoy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnHoy.RoundRadius = 8
        Me.btnHoy.Size = New System.Drawing.Size(65, 33)
        Me.btnHoy.TabIndex = 25
        Me.btnHoy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnHoy.TextGlowColor = System.Drawing.Color.White
        Me.btnHoy.TextGlowItensity = 1
        Me.btnHoy.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnHoy.ThemeColor = System.Drawing.Color.Gray
        Me.btnHoy.ThemeOpacity = 255
        Me.btnHoy.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnHoy.Toggled = False
        Me.btnHoy.UseCompatibleTextRendering = True
        '
        'btnAyer
        '
        Me.btnAyer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAyer.BackColor = System.Drawing.Color.Transparent
        Me.btnAyer.BorderColor = System.Drawing.Color.Black
        Me.btnAyer.BorderGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnAyer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAyer.FillRounded = True
        Me.btnAyer.Font = New System.Drawing.Font("Segoe UI", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAyer.ForeColor = System.Drawing.Color.White
        Me.btnAyer.GlowAnimationSpeed = 50
        Me.btnAyer.GlowColor = System.Drawing.Color.Black
        Me.btnAyer.GlowText = "<"
        Me.btnAyer.GradientColor = System.Drawing.Color.Black
        Me.btnAyer.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnAyer.GradientEnable = True
        Me.btnAyer.GradientStrength = 50
        Me.btnAyer.Location = New System.Drawing.Point(296, 90)
        Me.btnAyer.Name = "btnAyer"
        Me.btnAyer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnAyer.RoundRadius = 8
        Me.btnAyer.Size = New System.Drawing.Size(39, 33)
        Me.btnAyer.TabIndex = 25
        Me.btnAyer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAyer.TextGlowColor = System.Drawing.Color.White
        Me.btnAyer.TextGlowItensity = 1
        Me.btnAyer.TextGlowType = GalnoTec.zButton.GlowTypes.GlowOnMouseEnter
        Me.btnAyer.ThemeColor = System.Drawing.Color.Gray
        Me.btnAyer.ThemeOpacity = 255
        Me.btnAyer.Toggle_State = GalnoTec.zButton.ToggleState.None
        Me.btnAyer.Toggled = False
        Me.btnAyer.UseCompatibleTextRendering = True
        '
        'pupdates
        '
        Me.pupdates.BackColor = System.Drawing.Color.Transparent
        Me.pupdates.Border = True
        Me.pupdates.BorderColor = System.Drawing.Color.Black
        Me.pupdates.BorderSize = 1
        Me.pupdates.Controls.Add(Me.aviso_update)
        Me.pupdates.Dock = System.Windows.Forms.DockStyle.Top
        Me.pupdates.DragMainForm = False
        Me.pupdates.DropShadow = False
        Me.pupdates.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pupdates.DropShadowIntensity = 1
        Me.pupdates.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.pupdates.EmboseColor = System.Drawing.Color.White
        Me.pupdates.EmboseOpacity = 100
        Me.pupdates.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.pupdates.FillColor = System.Drawing.Color.DarkSlateBlue
        Me.pupdates.FillOpacity = 255
        Me.pupdates.GradientColor = System.Drawing.Color.Black
        Me.pupdates.GradientEnable = True
        Me.pupdates.GradientStrength = 50
        Me.pupdates.Location = New System.Drawing.Point(0, 0)
        Me.pupdates.Moveable = False
        Me.pupdates.Name = "pupdates"
        Me.pupdates.RoundRadius = 0
        Me.pupdates.Size = New System.Drawing.Size(1008, 25)
        Me.pupdates.SplitterH = 0
        Me.pupdates.SplitterV = 0
        Me.pupdates.TabIndex = 32
        '
        'aviso_update
        '
        Me.aviso_update.ActiveLinkColor = System.Drawing.Color.White
        Me.aviso_update.AutoSize = True
        Me.aviso_update.BackColor = System.Drawing.Color.Transparent
        Me.aviso_update.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aviso_update.DisabledLinkColor = System.Drawing.Color.White
        Me.aviso_update.ForeColor = System.Drawing.Color.White
        Me.aviso_update.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.aviso_update.LinkColor = System.Drawing.Color.White
        Me.aviso_update.Location = New System.Drawing.Point(14, 5)
        Me.aviso_update.Name = "aviso_update"
        Me.aviso_update.Size = New System.Drawing.Size(22, 14)
        Me.aviso_update.TabIndex = 2
        Me.aviso_update.TabStop = True
        Me.aviso_update.Text = "---"
        Me.aviso_update.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'plistas
        '
        Me.plistas.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.plistas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.plistas.Controls.Add(Me.TBC)
        Me.plistas.Location = New System.Drawing.Point(17, 154)
        Me.plistas.Name = "plistas"
        Me.plistas.Size = New System.Drawing.Size(974, 299)
        Me.plistas.TabIndex = 46
        '
        'TBC
        '
        Me.TBC.Controls.Add(Me.tp1)
        Me.TBC.Controls.Add(Me.tp2)
        Me.TBC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBC.Location = New System.Drawing.Point(0, 0)
        Me.TBC.Name = "TBC"
        Me.TBC.SelectedIndex = 0
        Me.TBC.Size = New System.Drawing.Size(974, 299)
        Me.TBC.TabIndex = 45
        '
        'tp1
        '
        Me.tp1.Controls.Add(Me.LISTA_ORIGEN)
        Me.tp1.Controls.Add(Me.pavisoreadonlymode_1)
        Me.tp1.Location = New System.Drawing.Point(4, 23)
        Me.tp1.Name = "tp1"
        Me.tp1.Padding = New System.Windows.Forms.Padding(3)
        Me.tp1.Size = New System.Drawing.Size(966, 272)
        Me.tp1.TabIndex = 0
        Me.tp1.Text = "ORIGEN"
        Me.tp1.UseVisualStyleBackColor = True
        '
        'LISTA_ORIGEN
        '
        Me.LISTA_ORIGEN.AllowUserToAddRows = False
        Me.LISTA_ORIGEN.AllowUserToDeleteRows = False
        Me.LISTA_ORIGEN.AllowUserToResizeColumns = False
        Me.LISTA_ORIGEN.AllowUserToResizeRows = False
        Me.LISTA_ORIGEN.BackgroundColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LISTA_ORIGEN.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.LISTA_ORIGEN.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LISTA_ORIGEN.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ccheck_imagen, Me.ccheck, Me.clock_imagen, Me.clock_check, Me.cruta, Me.cname, Me.csize, Me.cdatemodorigen, Me.cdiferencias, Me.cdatemoddestino, Me.cestado, Me.cestado_imagen})
        Me.LISTA_ORIGEN.ContextMenuStrip = Me.CM_LISTA
        Me.LISTA_ORIGEN.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LISTA_ORIGEN.DefaultCellStyle = DataGridViewCellStyle2
        Me.LISTA_ORIGEN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LISTA_ORIGEN.Location = New System.Drawing.Point(3, 28)
        Me.LISTA_ORIGEN.MultiSelect = False
        Me.LISTA_ORIGEN.Name = "LISTA_ORIGEN"
        Me.LISTA_ORIGEN.ReadOnly = True
        Me.LISTA_ORIGEN.RowHeadersVisible = False
        Me.LISTA_ORIGEN.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.LISTA_ORIGEN.Size = New System.Drawing.Size(960, 241)
        Me.LISTA_ORIGEN.TabIndex = 36
        Me.LISTA_ORIGEN.TabStop = False
        '
        'ccheck_imagen
        '
        Me.ccheck_imagen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ccheck_imagen.HeaderText = "S"
        Me.ccheck_imagen.Name = "ccheck_imagen"
        Me.ccheck_imagen.ReadOnly = True
        Me.ccheck_imagen.Width = 5
        '
        'ccheck
        '
        Me.ccheck.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ccheck.HeaderText = "S novisible"
        Me.ccheck.Name = "ccheck"
        Me.ccheck.ReadOnly = True
        Me.ccheck.Visible = False
        '
        'clock_imagen
        '
        Me.clock_imagen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.clock_imagen.HeaderText = "B"
        Me.clock_imagen.Name = "clock_imagen"
        Me.clock_imagen.ReadOnly = True
        Me.clock_imagen.Width = 5
        '
        'clock_check
        '
        Me.clock_check.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.clock_check.HeaderText = "B novisible"
        Me.clock_check.Name = "clock_check"
        Me.clock_check.ReadOnly = True
        Me.clock_check.Visible = False
        '
        'cruta
        '
        Me.cruta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cruta.HeaderText = "Ruta"
        Me.cruta.Name = "cruta"
        Me.cruta.ReadOnly = True
        '
        'cname
        '
        Me.cname.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cname.HeaderText = "Nombre"
        Me.cname.Name = "cname"
        Me.cname.ReadOnly = True
        Me.cname.Width = 81
        '
        'csize
        '
        Me.csize.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.csize.HeaderText = "Tamaño"
        Me.csize.Name = "csize"
        Me.csize.ReadOnly = True
        Me.csize.Width = 82
        '
        'cdatemodorigen
        '
        Me.cdatemodorigen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cdatemodorigen.HeaderText = "Fecha-Origen"
        Me.cdatemodorigen.Name = "cdatemodorigen"
        Me.cdatemodorigen.ReadOnly = True
        Me.cdatemodorigen.Width = 116
        '
        'cdiferencias
        '
        Me.cdiferencias.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.cdiferencias.HeaderText = ""
        Me.cdiferencias.Name = "cdiferencias"
        Me.cdiferencias.ReadOnly = True
        Me.cdiferencias.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cdiferencias.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cdiferencias.Width = 5
        '
        'cdatemoddestino
        '
        Me.cdatemoddestino.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cdatemoddestino.HeaderText = "Fecha-Destino"
        Me.cdatemoddestino.Name = "cdatemoddestino"
        Me.cdatemoddestino.ReadOnly = True
        Me.cdatemoddestino.Width = 122
        '
        'cestado
        '
        Me.cestado.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cestado.HeaderText = "Estado"
        Me.cestado.Name = "cestado"
        Me.cestado.ReadOnly = True
        Me.cestado.Visible = False
        '
        'cestado_imagen
        '
        Me.cestado_imagen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cestado_imagen.HeaderText = "E"
        Me.cestado_imagen.Name = "cestado_imagen"
        Me.cestado_imagen.ReadOnly = True
        Me.cestado_imagen.Width = 21
        '
        'pavisoreadonlymode_1
        '
        Me.pavisoreadonlymode_1.BackColor = System.Drawing.Color.Transparent
        Me.pavisoreadonlymode_1.Border = True
        Me.pavisoreadonlymode_1.BorderColor = System.Drawing.Color.Black
        Me.pavisoreadonlymode_1.BorderSize = 1
        Me.pavisoreadonlymode_1.Controls.Add(Me.avisoreadonlymode_1)
        Me.pavisoreadonlymode_1.Controls.Add(Me.icoreadonlymode_1)
        Me.pavisoreadonlymode_1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pavisoreadonlymode_1.DragMainForm = False
        Me.pavisoreadonlymode_1.DropShadow = False
        Me.pavisoreadonlymode_1.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pavisoreadonlymode_1.DropShadowIntensity = 1
        Me.pavisoreadonlymode_1.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.pavisoreadonlymode_1.EmboseColor = System.Drawing.Color.White
        Me.pavisoreadonlymode_1.EmboseOpacity = 100
        Me.pavisoreadonlymode_1.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.pavisoreadonlymode_1.FillColor = System.Drawing.Color.White
        Me.pavisoreadonlymode_1.FillOpacity = 255
        Me.pavisoreadonlymode_1.GradientColor = System.Drawing.Color.Silver
        Me.pavisoreadonlymode_1.GradientEnable = True
        Me.pavisoreadonlymode_1.GradientStrength = 50
        Me.pavisoreadonlymode_1.Location = New System.Drawing.Point(3, 3)
        Me.pavisoreadonlymode_1.Moveable = False
        Me.pavisoreadonlymode_1.Name = "pavisoreadonlymode_1"
        Me.pavisoreadonlymode_1.RoundRadius = 0
        Me.pavisoreadonlymode_1.Size = New System.Drawing.Size(960, 25)
        Me.pavisoreadonlymode_1.SplitterH = 0
        Me.pavisoreadonlymode_1.SplitterV = 0
        Me.pavisoreadonlymode_1.TabIndex = 37
        Me.pavisoreadonlymode_1.Visible = False
        '
        'avisoreadonlymode_1
        '
        Me.avisoreadonlymode_1.AutoSize = True
        Me.avisoreadonlymode_1.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.avisoreadonlymode_1.ForeColor = System.Drawing.Color.Red
        Me.avisoreadonlymode_1.Location = New System.Drawing.Point(26, 4)
        Me.avisoreadonlymode_1.Name = "avisoreadonlymode_1"
        Me.avisoreadonlymode_1.Size = New System.Drawing.Size(261, 16)
        Me.avisoreadonlymode_1.TabIndex = 1
        Me.avisoreadonlymode_1.Text = "El modo solo lectura esta activado."
        '
        'icoreadonlymode_1
        '
        Me.icoreadonlymode_1.Image = CType(resources.GetObject("icoreadonlymode_1.Image"), System.Drawing.Image)
        Me.icoreadonlymode_1.Location = New System.Drawing.Point(7, 4)
        Me.icoreadonlymode_1.Name = "icoreadonlymode_1"
        Me.icoreadonlymode_1.Size = New System.Drawing.Size(16, 16)
        Me.icoreadonlymode_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.icoreadonlymode_1.TabIndex = 36
        Me.icoreadonlymode_1.TabStop = False
        '
        'tp2
        '
        Me.tp2.Controls.Add(Me.LISTA_DESTINO)
        Me.tp2.Controls.Add(Me.pavisoreadonlymode_2)
        Me.tp2.Location = New System.Drawing.Point(4, 23)
        Me.tp2.Name = "tp2"
        Me.tp2.Padding = New System.Windows.Forms.Padding(3)
        Me.tp2.Size = New System.Drawing.Size(966, 272)
        Me.tp2.TabIndex = 1
        Me.tp2.Text = "DESTINO"
        Me.tp2.UseVisualStyleBackColor = True
        '
        'LISTA_DESTINO
        '
        Me.LISTA_DESTINO.AllowUserToAddRows = False
        Me.LISTA_DESTINO.AllowUserToDeleteRows = False
        Me.LISTA_DESTINO.AllowUserToResizeColumns = False
        Me.LISTA_DESTINO.AllowUserToResizeRows = False
        Me.LISTA_DESTINO.BackgroundColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LISTA_DESTINO.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.LISTA_DESTINO.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.LISTA_DESTINO.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cruta2, Me.cname2, Me.csize2, Me.cdatemodorigen2, Me.cdiferencias2, Me.cdatemoddestino2, Me.cestado2, Me.cestado_imagen2})
        Me.LISTA_DESTINO.ContextMenuStrip = Me.CM_LISTA
        Me.LISTA_DESTINO.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LISTA_DESTINO.DefaultCellStyle = DataGridViewCellStyle4
        Me.LISTA_DESTINO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LISTA_DESTINO.Location = New System.Drawing.Point(3, 28)
        Me.LISTA_DESTINO.MultiSelect = False
        Me.LISTA_DESTINO.Name = "LISTA_DESTINO"
        Me.LISTA_DESTINO.ReadOnly = True
        Me.LISTA_DESTINO.RowHeadersVisible = False
        Me.LISTA_DESTINO.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.LISTA_DESTINO.Size = New System.Drawing.Size(960, 241)
        Me.LISTA_DESTINO.TabIndex = 37
        Me.LISTA_DESTINO.TabStop = False
        '
        'cruta2
        '
        Me.cruta2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cruta2.HeaderText = "Ruta"
        Me.cruta2.Name = "cruta2"
        Me.cruta2.ReadOnly = True
        '
        'cname2
        '
        Me.cname2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cname2.HeaderText = "Nombre"
        Me.cname2.Name = "cname2"
        Me.cname2.ReadOnly = True
        Me.cname2.Width = 81
        '
        'csize2
        '
        Me.csize2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.csize2.HeaderText = "Tamaño"
        Me.csize2.Name = "csize2"
        Me.csize2.ReadOnly = True
        Me.csize2.Width = 82
        '
        'cdatemodorigen2
        '
        Me.cdatemodorigen2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cdatemodorigen2.HeaderText = "Fecha-Origen"
        Me.cdatemodorigen2.Name = "cdatemodorigen2"
        Me.cdatemodorigen2.ReadOnly = True
        Me.cdatemodorigen2.Width = 116
        '
        'cdiferencias2
        '
        Me.cdiferencias2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.cdiferencias2.HeaderText = ""
        Me.cdiferencias2.Name = "cdiferencias2"
        Me.cdiferencias2.ReadOnly = True
        Me.cdiferencias2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cdiferencias2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cdiferencias2.Width = 5
        '
        'cdatemoddestino2
        '
        Me.cdatemoddestino2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cdatemoddestino2.HeaderText = "Fecha-Destino"
        Me.cdatemoddestino2.Name = "cdatemoddestino2"
        Me.cdatemoddestino2.ReadOnly = True
        Me.cdatemoddestino2.Width = 122
        '
        'cestado2
        '
        Me.cestado2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cestado2.HeaderText = "Estado"
        Me.cestado2.Name = "cestado2"
        Me.cestado2.ReadOnly = True
        Me.cestado2.Visible = False
        '
        'cestado_imagen2
        '
        Me.cestado_imagen2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cestado_imagen2.HeaderText = "E"
        Me.cestado_imagen2.Name = "cestado_imagen2"
        Me.cestado_imagen2.ReadOnly = True
        Me.cestado_imagen2.Width = 21
        '
        'pavisoreadonlymode_2
        '
        Me.pavisoreadonlymode_2.BackColor = System.Drawing.Color.Transparent
        Me.pavisoreadonlymode_2.Border = True
        Me.pavisoreadonlymode_2.BorderColor = System.Drawing.Color.Black
        Me.pavisoreadonlymode_2.BorderSize = 1
        Me.pavisoreadonlymode_2.Controls.Add(Me.icoreadonlymode_2)
        Me.pavisoreadonlymode_2.Controls.Add(Me.avisoreadonlymode_2)
        Me.pavisoreadonlymode_2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pavisoreadonlymode_2.DragMainForm = False
        Me.pavisoreadonlymode_2.DropShadow = False
        Me.pavisoreadonlymode_2.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pavisoreadonlymode_2.DropShadowIntensity = 1
        Me.pavisoreadonlymode_2.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.pavisoreadonlymode_2.EmboseColor = System.Drawing.Color.White
        Me.pavisoreadonlymode_2.EmboseOpacity = 100
        Me.pavisoreadonlymode_2.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.pavisoreadonlymode_2.FillColor = System.Drawing.Color.White
        Me.pavisoreadonlymode_2.FillOpacity = 255
        Me.pavisoreadonlymode_2.GradientColor = System.Drawing.Color.Silver
        Me.pavisoreadonlymode_2.GradientEnable = True
        Me.pavisoreadonlymode_2.GradientStrength = 50
        Me.pavisoreadonlymode_2.Location = New System.Drawing.Point(3, 3)
        Me.pavisoreadonlymode_2.Moveable = False
        Me.pavisoreadonlymode_2.Name = "pavisoreadonlymode_2"
        Me.pavisoreadonlymode_2.RoundRadius = 0
        Me.pavisoreadonlymode_2.Size = New System.Drawing.Size(960, 25)
        Me.pavisoreadonlymode_2.SplitterH = 0
        Me.pavisoreadonlymode_2.SplitterV = 0
        Me.pavisoreadonlymode_2.TabIndex = 38
        Me.pavisoreadonlymode_2.Visible = False
        '
        'icoreadonlymode_2
        '
        Me.icoreadonlymode_2.Image = CType(resources.GetObject("icoreadonlymode_2.Image"), System.Drawing.Image)
        Me.icoreadonlymode_2.Location = New System.Drawing.Point(7, 4)
        Me.icoreadonlymode_2.Name = "icoreadonlymode_2"
        Me.icoreadonlymode_2.Size = New System.Drawing.Size(16, 16)
        Me.icoreadonlymode_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.icoreadonlymode_2.TabIndex = 37
        Me.icoreadonlymode_2.TabStop = False
        '
        'avisoreadonlymode_2
        '
        Me.avisoreadonlymode_2.AutoSize = True
        Me.avisoreadonlymode_2.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.avisoreadonlymode_2.ForeColor = System.Drawing.Color.Red
        Me.avisoreadonlymode_2.Location = New System.Drawing.Point(26, 4)
        Me.avisoreadonlymode_2.Name = "avisoreadonlymode_2"
        Me.avisoreadonlymode_2.Size = New System.Drawing.Size(261, 16)
        Me.avisoreadonlymode_2.TabIndex = 0
        Me.avisoreadonlymode_2.Text = "El modo solo lectura esta activado."
        '
        'ptop
        '
        Me.ptop.BackColor = System.Drawing.Color.Transparent
        Me.ptop.Border = True
        Me.ptop.BorderColor = System.Drawing.Color.Black
        Me.ptop.BorderSize = 1
        Me.ptop.Controls.Add(Me.mainMenu)
        Me.ptop.Controls.Add(Me.logo)
        Me.ptop.Dock = System.Windows.Forms.DockStyle.Top
        Me.ptop.DragMainForm = False
        Me.ptop.DropShadow = False
        Me.ptop.DropShadowColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ptop.DropShadowIntensity = 1
        Me.ptop.DropShadowPosition = GalnoTec.zPanel.DropShadowPositions.All
        Me.ptop.EmboseColor = System.Drawing.Color.White
        Me.ptop.EmboseOpacity = 100
        Me.ptop.EmboseType = GalnoTec.zPanel.EmboseTypes.Top
        Me.ptop.FillColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ptop.FillOpacity = 255
        Me.ptop.GradientColor = System.Drawing.Color.Black
        Me.ptop.GradientEnable = True
        Me.ptop.GradientStrength = 50
        Me.ptop.Location = New System.Drawing.Point(0, 0)
        Me.ptop.Moveable = False
        Me.ptop.Name = "ptop"
        Me.ptop.RoundRadius = 0
        Me.ptop.Size = New System.Drawing.Size(1008, 80)
        Me.ptop.SplitterH = 0
        Me.ptop.SplitterV = 0
        Me.ptop.TabIndex = 31
        '
        'mainMenu
        '
        Me.mainMenu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mainMenu.BackColor = System.Drawing.Color.Transparent
        Me.mainMenu.Dock = System.Windows.Forms.DockStyle.None
        Me.mainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mFILE, Me.mPROJECTS, Me.mTOOLS, Me.mDIRS, Me.mOPTIONS, Me.mHELP})
        Me.mainMenu.Location = New System.Drawing.Point(491, 9)
        Me.mainMenu.Name = "mainMenu"
        Me.mainMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mainMenu.Size = New System.Drawing.Size(504, 28)
        Me.mainMenu.TabIndex = 9
        '
        'mFILE
        '
        Me.mFILE.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mEXIT})
        Me.mFILE.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mFILE.ForeColor = System.Drawing.Color.White
        Me.mFILE.Name = "mFILE"
        Me.mFILE.Size = New System.Drawing.Size(71, 24)
        Me.mFILE.Text = "Archivo"
        '
        'mEXIT
        '
        Me.mEXIT.Name = "mEXIT"
        Me.mEXIT.Size = New System.Drawing.Size(208, 24)
        Me.mEXIT.Text = "Salir del programa.."
        '
        'mPROJECTS
        '
        Me.mPROJECTS.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mPROJECTS.ForeColor = System.Drawing.Color.White
        Me.mPROJECTS.Name = "mPROJECTS"
        Me.mPROJECTS.Size = New System.Drawing.Size(85, 24)
        Me.mPROJECTS.Text = "Proyectos"
        '
        'mTOOLS
        '
        Me.mTOOLS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mTOOLCOMPARER, Me.mTOOLGENERATOR, Me.mLISTARDIR})
        Me.mTOOLS.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mTOOLS.ForeColor = System.Drawing.Color.White
        Me.mTOOLS.Name = "mTOOLS"
        Me.mTOOLS.Size = New System.Drawing.Size(110, 24)
        Me.mTOOLS.Text = "Herramientas"
        '
        'mTOOLCOMPARER
        '
        Me.mTOOLCOMPARER.Name = "mTOOLCOMPARER"
        Me.mTOOLCOMPARER.Size = New System.Drawing.Size(358, 24)
        Me.mTOOLCOMPARER.Text = "Comparar archivos.."
        '
        'mTOOLGENERATOR
        '
        Me.mTOOLGENERATOR.Name = "mTOOLGENERATOR"
        Me.mTOOLGENERATOR.Size = New System.Drawing.Size(358, 24)
        Me.mTOOLGENERATOR.Text = "Recopilar archivos desde lista.."
        '
        'mLISTARDIR
        '
        Me.mLISTARDIR.Name = "mLISTARDIR"
        Me.mLISTARDIR.Size = New System.Drawing.Size(358, 24)
        Me.mLISTARDIR.Text = "Obtener lista de archivos de un directorio.."
        '
        'mDIRS
        '
        Me.mDIRS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mDIR1, Me.mDIR2, Me.mDIR3})
        Me.mDIRS.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mDIRS.ForeColor = System.Drawing.Color.White
        Me.mDIRS.Name = "mDIRS"
        Me.mDIRS.Size = New System.Drawing.Size(94, 24)
        Me.mDIRS.Text = "Directorios"
        '
        'mDIR1
        '
        Me.mDIR1.Name = "mDIR1"
        Me.mDIR1.Size = New System.Drawing.Size(166, 24)
        Me.mDIR1.Text = "Registros.."
        '
        'mDIR2
        '
        Me.mDIR2.Name = "mDIR2"
        Me.mDIR2.Size = New System.Drawing.Size(166, 24)
        Me.mDIR2.Text = "Recopilados.."
        '
        'mDIR3
        '
        Me.mDIR3.Name = "mDIR3"
        Me.mDIR3.Size = New System.Drawing.Size(166, 24)
        Me.mDIR3.Text = "Backup.."
        '
        'mOPTIONS
        '
        Me.mOPTIONS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mCONFIG, Me.mEXCLUDEDIRS})
        Me.mOPTIONS.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mOPTIONS.ForeColor = System.Drawing.Color.White
        Me.mOPTIONS.Name = "mOPTIONS"
        Me.mOPTIONS.Size = New System.Drawing.Size(83, 24)
        Me.mOPTIONS.Text = "Opciones"
        '
        'mCONFIG
        '
        Me.mCONFIG.Name = "mCONFIG"
        Me.mCONFIG.Size = New System.Drawing.Size(240, 24)
        Me.mCONFIG.Text = "Configuración.."
        '
        'mEXCLUDEDIRS
        '
        Me.mEXCLUDEDIRS.Name = "mEXCLUDEDIRS"
        Me.mEXCLUDEDIRS.Size = New System.Drawing.Size(240, 24)
        Me.mEXCLUDEDIRS.Text = "Directorios bloqueados.."
        '
        'mHELP
        '
        Me.mHELP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mABOUT, Me.ToolStripSeparator5, Me.mUPDATE, Me.mCHANGELOG, Me.ToolStripSeparator12, Me.mWEB1, Me.mWEB2, Me.mWEB3, Me.ToolStripSeparator15, Me.mRATE, Me.ToolStripSeparator17, Me.mACTIVATION, Me.ToolStripSeparator3, Me.mEULA})
        Me.mHELP.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mHELP.ForeColor = System.Drawing.Color.White
        Me.mHELP.Name = "mHELP"
        Me.mHELP.Size = New System.Drawing.Size(53, 24)
        Me.mHELP.Text = "Help"
        '
        'mABOUT
        '
        Me.mABOUT.Name = "mABOUT"
        Me.mABOUT.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mABOUT.Size = New System.Drawing.Size(252, 24)
        Me.mABOUT.Text = "About.."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(249, 6)
        '
        'mUPDATE
        '
        Me.mUPDATE.Name = "mUPDATE"
        Me.mUPDATE.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.mUPDATE.Size = New System.Drawing.Size(252, 24)
        Me.mUPDATE.Text = "Check for updates.."
        '
        'mCHANGELOG
        '
        Me.mCHANGELOG.Name = "mCHANGELOG"
        Me.mCHANGELOG.Size = New System.Drawing.Size(252, 24)
        Me.mCHANGELOG.Text = "Change log.."
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(249, 6)
        '
        'mWEB1
        '
        Me.mWEB1.Name = "mWEB1"
        Me.mWEB1.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mWEB1.Size = New System.Drawing.Size(252, 24)
        Me.mWEB1.Text = "Official Website.."
        '
        'mWEB2
        '
        Me.mWEB2.Name = "mWEB2"
        Me.mWEB2.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.mWEB2.Size = New System.Drawing.Size(252, 24)
        Me.mWEB2.Text = "CodeCanyon Profile.."
        '
        'mWEB3
        '
        Me.mWEB3.Name = "mWEB3"
        Me.mWEB3.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mWEB3.Size = New System.Drawing.Size(252, 24)
        Me.mWEB3.Text = "More programs.."
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(249, 6)
        '
        'mRATE
        '
        Me.mRATE.Name = "mRATE"
        Me.mRATE.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.mRATE.Size = New System.Drawing.Size(252, 24)
        Me.mRATE.Text = "Rate software.."
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(249, 6)
        '
        'mACTIVATION
        '
        Me.mACTIVATION.Name = "mACTIVATION"
        Me.mACTIVATION.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.mACTIVATION.Size = New System.Drawing.Size(252, 24)
        Me.mACTIVATION.Text = "Activation.."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(249, 6)
        '
        'mEULA
        '
        Me.mEULA.Name = "mEULA"
        Me.mEULA.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.mEULA.Size = New System.Drawing.Size(252, 24)
        Me.mEULA.Text = "End User Agreement.."
        '
        'logo
        '
        Me.logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.logo.Image = CType(resources.GetObject("logo.Image"), System.Drawing.Image)
        Me.logo.Location = New System.Drawing.Point(0, 0)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(426, 80)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo.TabIndex = 0
        Me.logo.TabStop = False
        '
        'main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1008, 697)
        Me.Controls.Add(Me.pbottom)
        Me.Controls.Add(Me.statusbar)
        Me.Controls.Add(Me.pmain)
        Me.Controls.Add(Me.ptop)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1024, 730)
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Galvaria ProjectSync"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.statusbar.ResumeLayout(False)
        Me.statusbar.PerformLayout()
        Me.CM_LISTA.ResumeLayout(False)
        Me.pbottom.ResumeLayout(False)
        Me.pbottom.PerformLayout()
        CType(Me.ledNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledModificado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledIgual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.phide.ResumeLayout(False)
        Me.phide.PerformLayout()
        CType(Me.iCHECK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iCHECK0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iNULL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iLCK0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iLCK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.auxStatusNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.auxStatusModificado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.auxStatusIgual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pmain.ResumeLayout(False)
        Me.pmain.PerformLayout()
        CType(Me.avisoExcludeDirs2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pupdates.ResumeLayout(False)
        Me.pupdates.PerformLayout()
        Me.plistas.ResumeLayout(False)
        Me.TBC.ResumeLayout(False)
        Me.tp1.ResumeLayout(False)
        CType(Me.LISTA_ORIGEN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pavisoreadonlymode_1.ResumeLayout(False)
        Me.pavisoreadonlymode_1.PerformLayout()
        CType(Me.icoreadonlymode_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tp2.ResumeLayout(False)
        CType(Me.LISTA_DESTINO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pavisoreadonlymode_2.ResumeLayout(False)
        Me.pavisoreadonlymode_2.PerformLayout()
        CType(Me.icoreadonlymode_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ptop.ResumeLayout(False)
        Me.ptop.PerformLayout()
        Me.mainMenu.ResumeLayout(False)
        Me.mainMenu.PerformLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
