<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class license
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(license))
        Me.cabecera = New System.Windows.Forms.Label()
        Me.opc1 = New System.Windows.Forms.RadioButton()
        Me.opc2 = New System.Windows.Forms.RadioButton()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.G = New System.Windows.Forms.GroupBox()
        Me.p1 = New System.Windows.Forms.Panel()
        Me.licencia = New System.Windows.Forms.WebBrowser()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.logo = New System.Windows.Forms.PictureBox()
        Me.currentLicense = New System.Windows.Forms.RichTextBox()
        Me.tcontrol = New System.Windows.Forms.Timer(Me.components)
        Me.G.SuspendLayout()
        Me.p1.SuspendLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cabecera
        '
        Me.cabecera.AutoSize = True
        Me.cabecera.ForeColor = System.Drawing.Color.Black
        Me.cabecera.Location = New System.Drawing.Point(20, 20)
        Me.cabecera.Name = "cabecera"
        Me.cabecera.Size = New System.Drawing.Size(213, 13)
        Me.cabecera.TabIndex = 0
        Me.cabecera.Text = "Read carefully the following license:"
        '
        'opc1
        '
        Me.opc1.AutoSize = True
        Me.opc1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc1.ForeColor = System.Drawing.Color.Black
        Me.opc1.Location = New System.Drawing.Point(24, 405)
        Me.opc1.Name = "opc1"
        Me.opc1.Size = New System.Drawing.Size(266, 17)
        Me.opc1.TabIndex = 2
        Me.opc1.Text = "I accept all the terms of use of the license"
        Me.opc1.UseVisualStyleBackColor = True
        '
        'opc2
        '
        Me.opc2.AutoSize = True
        Me.opc2.Checked = True
        Me.opc2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc2.ForeColor = System.Drawing.Color.Black
        Me.opc2.Location = New System.Drawing.Point(24, 429)
        Me.opc2.Name = "opc2"
        Me.opc2.Size = New System.Drawing.Size(306, 17)
        Me.opc2.TabIndex = 3
        Me.opc2.TabStop = True
        Me.opc2.Text = "I do not accept all the terms of use of the license"
        Me.opc2.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOk.ForeColor = System.Drawing.Color.Black
        Me.btnOk.Image = CType(resources.GetObject("btnOk.Image"), System.Drawing.Image)
        Me.btnOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOk.Location = New System.Drawing.Point(231, 464)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(100, 31)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "  Accept"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'G
        '
        Me.G.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.G.Controls.Add(Me.p1)
        Me.G.Controls.Add(Me.btnCancel)
        Me.G.Controls.Add(Me.cabecera)
        Me.G.Controls.Add(Me.btnOk)
        Me.G.Controls.Add(Me.opc1)
        Me.G.Controls.Add(Me.opc2)
        Me.G.Location = New System.Drawing.Point(146, -1)
        Me.G.Name = "G"
        Me.G.Size = New System.Drawing.Size(887, 509)
        Me.G.TabIndex = 5
        Me.G.TabStop = False
        '
        'p1
        '
        Me.p1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p1.Controls.Add(Me.licencia)
        Me.p1.Location = New System.Drawing.Point(23, 36)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(841, 354)
        Me.p1.TabIndex = 7
        '
        'licencia
        '
        Me.licencia.AllowWebBrowserDrop = False
        Me.licencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.licencia.IsWebBrowserContextMenuEnabled = False
        Me.licencia.Location = New System.Drawing.Point(0, 0)
        Me.licencia.MinimumSize = New System.Drawing.Size(20, 20)
        Me.licencia.Name = "licencia"
        Me.licencia.ScriptErrorsSuppressed = True
        Me.licencia.Size = New System.Drawing.Size(839, 352)
        Me.licencia.TabIndex = 6
        Me.licencia.TabStop = False
        '
        'btnCancel
        '
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(24, 464)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 31)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "  Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'logo
        '
        Me.logo.BackColor = System.Drawing.Color.Black
        Me.logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.logo.Dock = System.Windows.Forms.DockStyle.Left
        Me.logo.Image = CType(resources.GetObject("logo.Image"), System.Drawing.Image)
        Me.logo.Location = New System.Drawing.Point(0, 0)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(140, 520)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.logo.TabIndex = 1
        Me.logo.TabStop = False
        '
        'currentLicense
        '
        Me.currentLicense.Location = New System.Drawing.Point(9, 24)
        Me.currentLicense.Name = "currentLicense"
        Me.currentLicense.Size = New System.Drawing.Size(120, 13)
        Me.currentLicense.TabIndex = 7
        Me.currentLicense.Text = resources.GetString("currentLicense.Text")
        Me.currentLicense.Visible = False
        '
        'tcontrol
        '
        '
        'license
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1045, 520)
        Me.Controls.Add(Me.currentLicense)
        Me.Controls.Add(Me.logo)
        Me.Controls.Add(Me.G)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(568, 348)
        Me.Name = "license"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "--"
        Me.G.ResumeLayout(False)
        Me.G.PerformLayout()
        Me.p1.ResumeLayout(False)
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cabecera As System.Windows.Forms.Label
    Friend WithEvents opc1 As System.Windows.Forms.RadioButton
    Friend WithEvents opc2 As System.Windows.Forms.RadioButton
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents G As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents logo As System.Windows.Forms.PictureBox
    Friend WithEvents licencia As System.Windows.Forms.WebBrowser
    Friend WithEvents currentLicense As System.Windows.Forms.RichTextBox
    Friend WithEvents p1 As System.Windows.Forms.Panel
    Friend WithEvents tcontrol As System.Windows.Forms.Timer
End Class
