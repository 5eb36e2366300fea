' Runs the main window's startup, update check and basic input handling. The constructor starts a
' background update check, loads configuration and applies the chosen language. The Load event
' runs proceso_inicial, which restores the last project, the paths, the read-only mode and the
' date picker before it enables the timers. The check runs actualizar on its own thread and
' reports through mensaje_update, which hands each message back to the thread captured in
' inicializar_threads; the link's Tag then decides whether a click rechecks or downloads. The path
' boxes and date buttons ignore input while sistema.OCUPADO is set or before
' PROCESO_INICIAL_REALIZADO turns true.
Imports System.Threading
Partial Public Class main
    Inherits System.Windows.Forms.Form

    Public MAIN_ACTIVO As Boolean = False
    Public PROCESO_INICIAL_REALIZADO As Boolean = False
    Public PROCESO_ANALISIS_SOLICITADO As Boolean = False
    ''' <summary>
    ''' Set when the user confirms closing, so running processes can see the cancel request.
    ''' </summary>
    Public PROCESO_CANCELAR As Boolean = False

    Public MES_FILTRADO_1 As Integer = -1
    Public MES_FILTRADO_2 As Integer = -1
    Public AÑO_FILTRADO_1 As Integer = -1
    Public AÑO_FILTRADO_2 As Integer = -1

    ''' <summary>
    ''' Each row's background colour doubles as its status key: seleccionarIdioma rewrites the
    ''' status text by matching these colours, so the new, modified and equal colours must stay
    ''' distinct from each other.
    ''' </summary>
    Public COLOR_BG_NUEVO As Color = Color.PaleGreen
    Public COLOR_FC_NUEVO As Color = Color.Black
    Public COLOR_BG_MODIFICADO As Color = Color.MistyRose
    Public COLOR_FC_MODIFICADO As Color = Color.Black
    Public COLOR_BG_IGUAL As Color = Color.Lavender
    Public COLOR_FC_IGUAL As Color = Color.Black
    Public COLOR_BG_ERROR As Color = Color.White
    Public COLOR_FC_ERROR As Color = Color.Red
    Public COLOR_BG_SELECCION As Color = Color.Gainsboro
    Public COLOR_FC_SELECCION As Color = Color.Black
    ''' <summary>
    ''' Replaced with the translated words every time seleccionarIdioma runs.
    ''' </summary>
    Public STATUS_NUEVO As String = "NUEVO"
    Public STATUS_MODIFICADO As String = "MODIFICADO"
    Public STATUS_IGUAL As String = "IGUAL"
    Public CONT_NUEVOS As Integer = 0
    Public CONT_MODIFICADOS As Integer = 0
    Public CONT_IGUALES As Integer = 0
    Public MODO_SELECCION As String = "select"
    Public LOG_OPERACION_OK As New ArrayList
    Public LOG_OPERACION_ER As New ArrayList

    Public ARCHIVOS_MODIFICADOS As New ArrayList

    Public ROWSELECTED1 As Integer = -1
    Public ROWSELECTED2 As Integer = -1

    ''' <summary>
    ''' Set by a Yes in the closing dialog and never reset in this file, so once set, any later
    ''' close goes ahead whatever the answer.
    ''' </summary>
    Public SALIDA_AUTORIZADA As Boolean = False
    Public DIVISOR As Int32 = 15
    ''' <summary>
    ''' Counts tautostart ticks; the automatic analysis fires when it reaches 2.
    ''' </summary>
    Public kAutoStart As Integer = 0

    Public FLAG_WATCHER As Boolean = False
    Public ARCHIVOS_REVISION As New ArrayList

    Public Sub New()
        Me.InitializeComponent()
        ' The update thread starts before CargarCONFIG and seleccionarIdioma and runs alongside
        ' them; its messages reach the controls only when the UI thread processes the posted
        ' callbacks.
        Me.actualizarAsyn()
        Me.CargarCONFIG()
        Me.seleccionarIdioma()

    End Sub

    Public Sub CargarCONFIG()
        sistema.cargarCFG()
    End Sub

    Private Sub aviso_update_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles aviso_update.LinkClicked
        Me.lnkUpdate()
    End Sub

    ''' <summary>
    ''' The Tag is written only by mensaje_update: "off" starts a fresh check, "on" downloads the
    ''' update, and any other value (as before the first message) does nothing.
    ''' </summary>
    Public Sub lnkUpdate()
        If aviso_update.Tag = "off" Then

            Me.actualizarAsyn()

        ElseIf aviso_update.Tag = "on" Then

            sistema.descargarActualizacion()

        End If
    End Sub




    ''' <summary>
    ''' Must run on the UI thread, because hilo_ui records whichever thread calls it. Each call
    ''' makes a new thread object and a new context, replacing the previous ones, so a check that is
    ''' already running keeps going on its own.
    ''' </summary>
    Public Sub inicializar_threads()
        Control.CheckForIllegalCrossThreadCalls = False
        thread_updater = New System.Threading.Thread(AddressOf thread_update)
        hilo_ui = System.Threading.Thread.CurrentThread
        contexto_ui = New WindowsFormsSynchronizationContext()
    End Sub

    ''' <summary>
    ''' The thread that starts the checks, and its message queue, which mensaje_update hands the
    ''' notice to even before main has its window.
    ''' </summary>
    Private hilo_ui As System.Threading.Thread
    Private contexto_ui As System.Threading.SynchronizationContext

    Public Sub thread_update()
        Me.actualizar()
    End Sub

    Public Sub actualizarAsyn()
        ' A failure to create or start the thread is swallowed, so the form still opens without an
        ' update notice.
        Try
            Me.inicializar_threads()
            thread_updater.Start()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on thread_updater and ends after one of four notices: update available, up to date,
    ''' local version newer, or an error or no-network message.
    ''' </summary>
    Public Sub actualizar()

        mensaje_update(idioma.getVALOR(58), Color.DarkSlateBlue, False)

        If My.Computer.Network.IsAvailable Then
            Try
                ' The published version comes back as a Decimal such as 4.21.
                Dim data As Decimal = checkUpdates.GetSourceFile(sistema.s_f_actualizacion)
                Dim x() As String

                Dim flag_update As Boolean = False
                Dim flag_noupdate As Boolean = False
                Dim flag_actualizare As Boolean = False

                ' Commas are turned into dots so that a culture that formats decimals with a comma
                ' still splits in two; for example 4.21 gives x = {"4", "21"}, and a whole number
                ' such as 5 gives {"5"}.
                x = data.ToString.Replace(",", ".").Split(".")
                Dim xactual() As String = sistema.version_actual.ToString.Replace(",", ".").Split(".")

                ' The major parts are numbers, so 10 is newer than 9; the minor parts stay text,
                ' compared as the decimals they are (1.10 is older than 1.9).
                Dim vr1 As Integer = 0
                Dim vr2 As String = ""

                Dim va1 As Integer = 0
                Dim va2 As String = ""

                ' A version with no fractional part gets minor "0", so 5 against 5.0 counts as
                ' equal.
                If x.Length = 2 Then
                    ' The text is converted to Integer implicitly; a non-numeric part raises an
                    ' exception, and the Catch below reports it.
                    vr1 = x(0)
                    vr2 = x(1)
                Else
                    vr1 = x(0)
                    vr2 = "0"
                End If

                If xactual.Length = 2 Then
                    va1 = xactual(0)
                    va2 = xactual(1)
                Else
                    va1 = xactual(0)
                    va2 = "0"
                End If

                If vr1 > va1 Then ' 4 > 2
                    flag_update = True
                ElseIf vr1 = va1 And vr2 > va2 Then '4=4 21 > 20
                    flag_update = True
                ElseIf vr1 = va1 And vr2 = va2 Then 'igual / no hay actualizaciones
                    flag_noupdate = True
                ElseIf vr1 < va1 Then 'menor es que estamos aqui, peta / no hay actualizaciones
                    flag_actualizare = True
                ElseIf vr1 = va1 And vr2 < va2 Then ' 4=4 20 < 21
                    flag_actualizare = True
                Else
                    flag_actualizare = True
                End If

                ' Only one flag can be set, so exactly one notice is shown; only the update notice
                ' passes True, which makes the link download on its next click.
                If flag_update Then

                    Me.mensaje_update(idioma.getVALOR(59) + " (" + data.ToString.Replace(",", ".") + ") " + idioma.getVALOR(60), Color.RoyalBlue, True)

                ElseIf flag_noupdate Then

                    Me.mensaje_update(idioma.getVALOR(61), Color.YellowGreen, False)

                ElseIf flag_actualizare Then

                    Me.mensaje_update(idioma.getVALOR(62), Color.Firebrick, False)

                End If

            Catch ex As Exception

                ' Reached when fetching the version or converting it fails.
                Me.mensaje_update(idioma.getVALOR(159), Color.Firebrick, False)

            End Try
        Else
            Me.mensaje_update(idioma.getVALOR(65), Color.Firebrick, False)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Shows an update notice in the panel and link; activo sets the Tag that lnkUpdate reads.
    ''' </summary>
    Public Sub mensaje_update(ByVal mensaje As String, ByVal color_panel As Color, ByVal activo As Boolean)
        ' From the update thread the work is handed to main's UI thread, with or without its window.
        If System.Threading.Thread.CurrentThread IsNot hilo_ui Then contexto_ui.Post(Sub(s) mensaje_update(mensaje, color_panel, activo), Nothing) : Exit Sub
        ' Errors while setting the controls are ignored, so a failed notice never stops the check.
        Try
            pupdates.FillColor = color_panel
            ' Refresh repaints the panel colour at once instead of waiting for the next paint
            ' cycle.
            pupdates.Refresh()
            aviso_update.Text = mensaje

            If activo Then
                aviso_update.Tag = "on"
                aviso_update.Cursor = Cursors.Hand
            Else
                aviso_update.Tag = "off"
                aviso_update.Cursor = Cursors.Default
            End If
        Catch ex As Exception

        End Try
        ' Pumps pending messages so the new text and colour show immediately, even during long
        ' work on the UI thread.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs after the configuration dialog: it reloads the language, resets the date to today,
    ''' refreshes the notices and counter, starts a new update check and then analyses at once.
    ''' </summary>
    Public Sub verPanelCFG()
        sistema.verConfig()
        Me.seleccionarIdioma()
        fecha.Value = Today
        updateAvisoOpciones()
        actualizarContador()
        updateAviso()
        actualizarAsyn()
        AnalizarAhora()
    End Sub

    ''' <summary>
    ''' Relabels the option notices from the current configuration; turning the backups or comparer
    ''' option off shows its notice in red, while the evaluation notice stays green in both modes.
    ''' </summary>
    Public Sub updateAvisoOpciones()
        tEVALUACION.Text = idioma.getVALOR(51)
        tBACKUPS.Text = idioma.getVALOR(52)
        tCOMPARER.Text = idioma.getVALOR(53)

        If cfgParameters.USE_CONTENIDO Then
            AVISO_EVALUACION.Text = idioma.getVALOR(54)
            AVISO_EVALUACION.ForeColor = Color.Green
        Else
            AVISO_EVALUACION.Text = idioma.getVALOR(55)
            AVISO_EVALUACION.ForeColor = Color.Green
        End If

        If cfgParameters.USE_BACKUP Then
            AVISO_BACKUPS.Text = idioma.getVALOR(56)
            AVISO_BACKUPS.ForeColor = Color.Green
        Else
            AVISO_BACKUPS.Text = idioma.getVALOR(57)
            AVISO_BACKUPS.ForeColor = Color.Red
        End If

        If cfgParameters.USE_COMPARER Then
            AVISO_COMPARER.Text = idioma.getVALOR(56)
            AVISO_COMPARER.ForeColor = Color.Green
        Else
            AVISO_COMPARER.Text = idioma.getVALOR(57)
            AVISO_COMPARER.ForeColor = Color.Red
        End If

        ' The two exclude-directory notices appear only when DIRECTORIOS_NO holds any text.
        If Not (cfgParameters.DIRECTORIOS_NO = "") Then

            avisoExcludeDirs1.Visible = True
            avisoExcludeDirs2.Visible = True

        Else

            avisoExcludeDirs1.Visible = False
            avisoExcludeDirs2.Visible = False

        End If
    End Sub


    ''' <summary>
    ''' Close raises FormClosing, so the user is still asked to confirm.
    ''' </summary>
    Public Sub salida()
        Me.Close()
    End Sub

    Private Sub main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If MsgBox(idioma.getVALOR(104), MsgBoxStyle.YesNo, idioma.getVALOR(105)) = MsgBoxResult.Yes Then
            SALIDA_AUTORIZADA = True
        End If

        ' With exit authorised, the paths are saved as typed in the boxes, whether or not they
        ' exist, before the configuration is written.
        If SALIDA_AUTORIZADA Then

            PROCESO_CANCELAR = True 'Aborta los procesos
            cfgParameters.PATH_ORIGEN = origen.Text
            cfgParameters.PATH_DESTINO = destino.Text
            Me.guardarCFG() 'guarda la configuracion
        Else
            ' Cancelling keeps the form open, so nothing is saved and the demo-mode step below is
            ' skipped.
            e.Cancel = True
            Exit Sub
        End If

        ' In demo mode, this runs only after the configuration has been saved.
        If sistema.MODO_DEMO() Then
            sistema.cargarWebTienda()
        End If


    End Sub

    ''' <summary>
    ''' If the option is found unchecked, the user must confirm leaving read-only mode; No checks it
    ''' again and Yes leaves it off. Either way the banners and the stored setting follow the final
    ''' state.
    ''' </summary>
    Private Sub OPC_MODE_READONLY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPC_MODE_READONLY.Click
        If Not OPC_MODE_READONLY.Checked Then

            Select Case MsgBox(idioma.getVALOR(290), vbYesNo, idioma.getVALOR(105))

                Case MsgBoxResult.Yes

                Case MsgBoxResult.No

                    OPC_MODE_READONLY.Checked = True

            End Select
        End If
        Me.evalReadOnlyMode()
        sistema.SetReadOnlyMode(OPC_MODE_READONLY.Checked)
    End Sub

    Private Sub OPC_MODE_READONLY_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPC_MODE_READONLY.CheckedChanged

    End Sub

    ''' <summary>
    ''' Only the visibility of the two banners depends on the mode; the text colour is black either
    ''' way.
    ''' </summary>
    Public Sub evalReadOnlyMode()
        avisoreadonlymode_1.Text = idioma.getVALOR(274)
        avisoreadonlymode_2.Text = idioma.getVALOR(274)

        If OPC_MODE_READONLY.Checked Then

            OPC_MODE_READONLY.ForeColor = Color.Black
            pavisoreadonlymode_1.Visible = True
            pavisoreadonlymode_2.Visible = True

        Else
            OPC_MODE_READONLY.ForeColor = Color.Black
            pavisoreadonlymode_1.Visible = False
            pavisoreadonlymode_2.Visible = False
        End If
    End Sub

    Private Sub main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All startup work runs here rather than in the constructor, once the controls exist.
        Me.proceso_inicial()  'lanza proceso de analisis inicial
    End Sub

    Private Sub main_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.MAIN_ACTIVO = True
    End Sub

    Private Sub main_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Me.MAIN_ACTIVO = False
    End Sub

    ''' <summary>
    ''' Order matters: the project and configuration load first, then first-run and non-demo panels,
    ''' then on a first run the configuration dialog. That dialog (through verPanelCFG) already
    ''' analyses before PROCESO_INICIAL_REALIZADO is set. The timers are enabled last.
    ''' </summary>
    Public Sub proceso_inicial()

        If sistema.cargarUltimoProyecto() Then
            Me.show_proyecto_si_cargado()
        Else
            Me.show_proyecto_no_cargado()
        End If

        cargarTituloVentana()
        cargarConfigMain()
        Dim flag_inicial = sistema.FirstLoad()

        If Not sistema.MODO_DEMO() Then
            'Execució normal del programa

            'Si es primera execucio muestra el changelog
            If flag_inicial Then

                sistema.panelChangeLogs()

            End If

            'Si no hay panel de votación le pide votacio al user
            If Not My.Computer.FileSystem.FileExists(sistema.f_rate_file) Then

                sistema.panelVotacion()

            End If

        End If

        If flag_inicial Then

            Me.verPanelCFG()

        End If

        ' From here on, the path boxes and date buttons accept input.
        PROCESO_INICIAL_REALIZADO = True

    
        ' The boxes are reloaded because the configuration dialog shown on a first run may have
        ' changed the paths.
        origen.Text = cfgParameters.PATH_ORIGEN.ToUpper
        destino.Text = cfgParameters.PATH_DESTINO.ToUpper

        ' Setting Checked in code does not raise Click, so restoring read-only mode never triggers
        ' the confirmation prompt.
        If sistema.GetReadOnlyMode Then
            OPC_MODE_READONLY.Checked = True
        Else
            OPC_MODE_READONLY.Checked = False
        End If

        updateAvisoOpciones()
        actualizarContador()

        evalAutoCheck()

        cargarListasDirectorios()
        evalReadOnlyMode()

        ' tautostart is enabled only after everything above has finished, so its automatic
        ' analysis sees the loaded paths.
        tcontrol.Enabled = True
        tautostart.Enabled = True
    End Sub

    Public Sub cargarConfigMain()

        ' The custom format shows the day, month and year followed by the weekday name.
        fecha.Format = DateTimePickerFormat.Custom
        fecha.CustomFormat = "dd-MM-yyyy - dddd"
        ' MaxDate of today keeps the picker, and the next-day button, from moving into the future.
        fecha.MaxDate = Today
        fecha.Value = Today

        ' The three force buttons start with their Tag as the text "FALSE".
        forzarHastaHoy.Tag = "FALSE"
        forzarIntervalo.Tag = "FALSE"
        forzarTodos.Tag = "FALSE"

        LISTA_ORIGEN.ScrollBars = ScrollBars.Vertical
        LISTA_DESTINO.ScrollBars = ScrollBars.Vertical

        Me.setModeSeleccionar()

        'contenido de los textbox
        origen.Text = cfgParameters.PATH_ORIGEN.ToUpper
        destino.Text = cfgParameters.PATH_DESTINO.ToUpper
        'condiciones iniciales de exit y opcion de producción
        Me.evalGUI()

        ' The results of existeRuta are not used here.
        If Not sistema.NoHayProyectoCargado Then
            Me.show_proyecto_si_cargado()
            sistema.existeRuta(origen.Text)
            sistema.existeRuta(destino.Text)
        End If

        Me.updateAvisoOpciones()


    End Sub

    ''' <summary>
    ''' Applies the configured language to every label, button, column header, tooltip and menu; any
    ''' exception leaves the rest untranslated, with no message.
    ''' </summary>
    Public Sub seleccionarIdioma()
        Dim xIdioma As String = cfgParameters.IDIOMA_SELECTED

        Try

            ' An empty setting falls back to the Castellano file.
            If xIdioma = "" Then
                xIdioma = "Castellano"
            End If

            idioma.I_ACTUAL = idioma.cargarIdiomaConcreto(xIdioma)

            ' If the chosen file yields no entries, the built-in Spanish or English table is used
            ' according to idioma.general.
            If idioma.I_ACTUAL.Count = 0 Then
                If idioma.idioma_general = "ES" Then
                    idioma.I_ACTUAL = idioma.I_DEFECTO_ES
                Else
                    idioma.I_ACTUAL = idioma.I_DEFECTO_EN
                End If
            End If

            Me.mFILE.Text = idioma.getVALOR(1)

            Me.mEXIT.Text = idioma.getVALOR(2)
            Me.mTOOLS.Text = idioma.getVALOR(3)
            Me.mTOOLCOMPARER.Text = idioma.getVALOR(4)
            Me.mTOOLGENERATOR.Text = idioma.getVALOR(5)
            Me.mOPTIONS.Text = idioma.getVALOR(6)
            Me.mHELP.Text = idioma.getVALOR(7)
            Me.mABOUT.Text = idioma.getVALOR(8)
            Me.mUPDATE.Text = idioma.getVALOR(9)
            Me.mCHANGELOG.Text = idioma.getVALOR(10)
            Me.mWEB1.Text = idioma.getVALOR(11)
            Me.mWEB2.Text = idioma.getVALOR(12)
            Me.mWEB3.Text = idioma.getVALOR(13)
            Me.mRATE.Text = idioma.getVALOR(14)
            Me.mACTIVATION.Text = idioma.getVALOR(15)
            Me.mEULA.Text = idioma.getVALOR(16)
            Me.mDIRS.Text = idioma.getVALOR(232)
            Me.mDIR1.Text = idioma.getVALOR(233)
            Me.mDIR2.Text = idioma.getVALOR(234)
            Me.mDIR3.Text = idioma.getVALOR(235)
            Me.mCONFIG.Text = idioma.getVALOR(239)
            Me.mEXCLUDEDIRS.Text = idioma.getVALOR(240)

            l1.Text = idioma.getVALOR(17)
            l2.Text = idioma.getVALOR(18)
            l3.Text = idioma.getVALOR(19)

            ' The tab titles include the current row count of each grid, so they are accurate only
            ' at the moment this runs.
            Me.tp1.Text = idioma.getVALOR(17) & " (" & LISTA_ORIGEN.RowCount & ")"
            Me.tp2.Text = idioma.getVALOR(18) & " (" & LISTA_DESTINO.RowCount & ")"

            btnHoy.GlowText = idioma.getVALOR(20)
            btnHoy.Refresh()

            forzarHastaHoy.GlowText = idioma.getVALOR(21)
            forzarHastaHoy.Refresh()

            forzarIntervalo.GlowText = idioma.getVALOR(22)
            forzarIntervalo.Refresh()

            forzarTodos.GlowText = idioma.getVALOR(23)
            forzarTodos.Refresh()

            btnServer.GlowText = idioma.getVALOR(24)
            btnServer.Refresh()

            btnCancelar.GlowText = idioma.getVALOR(25)
            btnCancelar.Refresh()

            btnAnalizar.GlowText = idioma.getVALOR(26)
            btnAnalizar.Refresh()

            ccheck_imagen.HeaderText = idioma.getVALOR(212)
            clock_imagen.HeaderText = idioma.getVALOR(213)
            cestado_imagen.HeaderText = idioma.getVALOR(214)
            cestado.HeaderText = idioma.getVALOR(30)
            cruta.HeaderText = idioma.getVALOR(31)
            cname.HeaderText = idioma.getVALOR(32)
            csize.HeaderText = idioma.getVALOR(33)
            cdatemodorigen.HeaderText = idioma.getVALOR(34)
            cdatemoddestino.HeaderText = idioma.getVALOR(35)

            cestado_imagen2.HeaderText = idioma.getVALOR(214)
            cestado2.HeaderText = idioma.getVALOR(30)
            cruta2.HeaderText = idioma.getVALOR(31)
            cname2.HeaderText = idioma.getVALOR(32)
            csize2.HeaderText = idioma.getVALOR(33)
            ' The second grid's two date headers take labels 35 and 34, the reverse of the first
            ' grid.
            cdatemodorigen2.HeaderText = idioma.getVALOR(35)
            cdatemoddestino2.HeaderText = idioma.getVALOR(34)

            tLEYENDA.Text = idioma.getVALOR(36)
            tSELECT.Text = idioma.getVALOR(84)
            tACCIONES.Text = idioma.getVALOR(39)

            modoSELECCIONAR.GlowText = idioma.getVALOR(37)
            modoSELECCIONAR.Refresh()

            modoBLOQUEAR.GlowText = idioma.getVALOR(38)
            modoBLOQUEAR.Refresh()

            leyenda1.Text = idioma.getVALOR(40)
            leyenda2.Text = idioma.getVALOR(41)
            leyenda3.Text = idioma.getVALOR(42)

            btnSelAll.GlowText = idioma.getVALOR(43)
            btnSelAll.Refresh()

            btnSelNone.GlowText = idioma.getVALOR(44)
            btnSelNone.Refresh()

            btnSelInv.GlowText = idioma.getVALOR(45)
            btnSelInv.Refresh()

            btnSelNew.GlowText = idioma.getVALOR(46)
            btnSelNew.Refresh()

            btnSelMod.GlowText = idioma.getVALOR(47)
            btnSelMod.Refresh()

            btnOpAll.GlowText = idioma.getVALOR(48)
            btnOpAll.Refresh()

            btnBackUps.GlowText = idioma.getVALOR(49)
            btnBackUps.Refresh()

            ' The status words change with the language, so the loops below retranslate existing
            ' rows using the row colour, which does not change; rows in any other colour keep
            ' their text.
            STATUS_NUEVO = idioma.getVALOR(85)
            STATUS_MODIFICADO = idioma.getVALOR(86)
            STATUS_IGUAL = idioma.getVALOR(87)

            estado.Text = idioma.getVALOR(50)

            Me.mLISTARDIR.Text = idioma.getVALOR(66)

            Me.avisoExcludeDirs1.Text = idioma.getVALOR(241)
            Me.mPROJECTS.Text = idioma.getVALOR(243)
            Me.OPC_MODE_READONLY.Text = idioma.getVALOR(275)

            Me.help.SetToolTip(Me.btnSel1, idioma.getVALOR(276))
            Me.help.SetToolTip(Me.btnAddDir1, idioma.getVALOR(277))
            Me.help.SetToolTip(Me.btnDelDir1, idioma.getVALOR(278))
            Me.help.SetToolTip(Me.btnLoad1, idioma.getVALOR(279))
            Me.help.SetToolTip(Me.btnSel2, idioma.getVALOR(276))
            Me.help.SetToolTip(Me.btnAddDir2, idioma.getVALOR(277))
            Me.help.SetToolTip(Me.btnDelDir2, idioma.getVALOR(278))
            Me.help.SetToolTip(Me.btnLoad2, idioma.getVALOR(279))

            Me.avisoreadonlymode_1.Text = idioma.getVALOR(274)
            Me.avisoreadonlymode_2.Text = idioma.getVALOR(274)
            Me.cm_revisar_refs.Text = idioma.getVALOR(289)



            If sistema.NoHayProyectoCargado() Then

                Me.show_proyecto_no_cargado()

            End If

            Me.updateAvisoOpciones()

            ' When this is called from the constructor the grids are still empty, so both loops do
            ' nothing.
            Dim ir1, ir2 As Integer
            Dim tc1, tc2 As Color
            ir1 = 0
            Do While ir1 < LISTA_ORIGEN.Rows.Count
                tc1 = LISTA_ORIGEN.Rows(ir1).DefaultCellStyle.BackColor

                If tc1 = COLOR_BG_NUEVO Then

                    LISTA_ORIGEN.Item(cestado.Index, ir1).Value = STATUS_NUEVO

                ElseIf tc1 = COLOR_BG_MODIFICADO Then

                    LISTA_ORIGEN.Item(cestado.Index, ir1).Value = STATUS_MODIFICADO

                ElseIf tc1 = COLOR_BG_IGUAL Then

                    LISTA_ORIGEN.Item(cestado.Index, ir1).Value = STATUS_IGUAL

                End If

                ir1 = ir1 + 1
            Loop

            ir2 = 0
            Do While ir2 < LISTA_DESTINO.Rows.Count

                tc2 = LISTA_DESTINO.Rows(ir2).DefaultCellStyle.BackColor

                If tc2 = COLOR_BG_NUEVO Then

                    LISTA_DESTINO.Item(cestado2.Index, ir2).Value = STATUS_NUEVO

                ElseIf tc2 = COLOR_BG_MODIFICADO Then

                    LISTA_DESTINO.Item(cestado2.Index, ir2).Value = STATUS_MODIFICADO

                ElseIf tc2 = COLOR_BG_IGUAL Then

                    LISTA_DESTINO.Item(cestado2.Index, ir2).Value = STATUS_IGUAL

                End If

                ir2 = ir2 + 1
            Loop

            'MENUS DE CONTEXTO fichero

            If cfgParameters.USE_COMPARER Then
                cm_comparar.Text = idioma.getVALOR(207)
            Else
                cm_comparar.Text = idioma.getVALOR(208)
            End If

            cm_cargarubicacion.Text = idioma.getVALOR(209)
            cm_exclude.Text = idioma.getVALOR(210)
            cm_exclude_dir.Text = idioma.getVALOR(253)

            ' The tooltip embeds today's date at the time of the call and does not update until
            ' this method runs again.
            Me.help.SetToolTip(forzarHastaHoy, idioma.getVALOR(106) + Chr(13) + idioma.getVALOR(107) & Today & ").")
            Me.help.SetToolTip(forzarIntervalo, idioma.getVALOR(108) + Chr(13) + idioma.getVALOR(109))
            Me.help.SetToolTip(forzarTodos, idioma.getVALOR(111) + Chr(13) + idioma.getVALOR(112))
            Me.help.ToolTipTitle = idioma.getVALOR(113)

            estado.Text = idioma.getVALOR(50)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Counts ticks: the first two raise kAutoStart from 0 to 2, and the third runs FORZAR_HOY and
    ''' stops the timer. The counter is never reset in this file, so this happens once per run.
    ''' </summary>
    Private Sub tautostart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tautostart.Tick

        If kAutoStart = 2 Then

            PROCESO_ANALISIS_SOLICITADO = True
            FORZAR_HOY(True)
            tautostart.Enabled = False

        Else
            kAutoStart = kAutoStart + 1
        End If

    End Sub

    Private Sub btnSel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSel1.Click
        Me.seleccionarDir(1)
    End Sub

    Private Sub btnSel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSel2.Click
        Me.seleccionarDir(2)
    End Sub

    Private Sub btnLoad1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad1.Click
        Me.cargarDir(1)
    End Sub

    Private Sub btnLoad2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad2.Click
        Me.cargarDir(2)
    End Sub

    ''' <summary>
    ''' Enter checks both paths and analyses only when both exist; the origin is checked first, so
    ''' if both are missing only the origin is reported.
    ''' </summary>
    Public Sub origenKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        If sistema.OCUPADO Then Exit Sub

        If Not PROCESO_INICIAL_REALIZADO Then Exit Sub

        If e.KeyCode = Keys.Enter Then

            Dim vr, v2 As Boolean

            vr = sistema.existeRuta(origen.Text)
            v2 = sistema.existeRuta(destino.Text)

            If vr And v2 Then

                Me.PROCESO_ANALISIS_SOLICITADO = True
                ' OCUPADO is already False here, because the guard above returns while it is set.
                sistema.OCUPADO = False
                Me.AnalizarAhora()

            ElseIf Not vr Then

                ' The pink highlight lasts only while the modal message box is open.
                origen.BackColor = Color.Pink
                MsgBox(idioma.getVALOR(115), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, idioma.getVALOR(105))
                origen.BackColor = Color.White
            ElseIf Not v2 Then
                destino.BackColor = Color.Pink
                MsgBox(idioma.getVALOR(116), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, idioma.getVALOR(105))
                destino.BackColor = Color.White

            End If


        End If

    End Sub

    ''' <summary>
    ''' Works the same way as origenKeyDown: Enter in either box validates both paths.
    ''' </summary>
    Public Sub destinoKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)

        If sistema.OCUPADO Then Exit Sub
        If Not PROCESO_INICIAL_REALIZADO Then Exit Sub
        If e.KeyCode = Keys.Enter Then

            Dim vr, v2 As Boolean

            vr = sistema.existeRuta(origen.Text)
            v2 = sistema.existeRuta(destino.Text)

            If vr And v2 Then

                Me.PROCESO_ANALISIS_SOLICITADO = True
                sistema.OCUPADO = False
                Me.AnalizarAhora()

            ElseIf Not vr Then

                origen.BackColor = Color.Pink
                MsgBox(idioma.getVALOR(115), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, idioma.getVALOR(105))
                origen.BackColor = Color.White
            ElseIf Not v2 Then
                destino.BackColor = Color.Pink
                MsgBox(idioma.getVALOR(116), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, idioma.getVALOR(105))
                destino.BackColor = Color.White
            End If

        End If

    End Sub

    Private Sub btnAyer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAyer.Click

        If sistema.OCUPADO Then Exit Sub
        If Not PROCESO_INICIAL_REALIZADO Then Exit Sub
        Try
            ' Going below the picker's MinDate throws, and the empty Catch ignores it, so the date
            ' simply stays where it is.
            fecha.Value = fecha.Value.AddDays(-1)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnHoy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHoy.Click
        If sistema.OCUPADO Then Exit Sub
        If Not PROCESO_INICIAL_REALIZADO Then Exit Sub
        Try
            fecha.Value = Today
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMañana_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMañana.Click
        If sistema.OCUPADO Then Exit Sub
        If Not PROCESO_INICIAL_REALIZADO Then Exit Sub
        Try
            ' Past MaxDate (today) the assignment throws and is ignored, so the date cannot move
            ' beyond today.
            fecha.Value = fecha.Value.AddDays(1)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Unlike the date buttons, this and the analyse button do not check OCUPADO or
    ''' PROCESO_INICIAL_REALIZADO themselves.
    ''' </summary>
    Private Sub btnServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServer.Click
        Me.seleccionarDestino()
    End Sub

    Private Sub btnAnalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalizar.Click
        Me.AnalizarAhora()
    End Sub

End Class
