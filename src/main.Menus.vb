' Handles the main form's menus, its right-click list menu, the mode buttons and the front-panel
' state, and it prunes the source and destination result grids when the user excludes a folder or
' a file type. The visible tab decides which grid an action uses: tab 0 is the source list
' (LISTA_ORIGEN) and any other tab is the destination list (LISTA_DESTINO). Exclusions are kept as
' delimited strings in cfgParameters and are saved with guardarCFG before the grids are filtered.
' DirectorioPermitido and ExtensionPermitida then decide row by row which rows stay. The OCUPADO
' flag is set during the pruning loops and is checked by the mode buttons and the polling timer,
' and Progreso drives the shared progress bar. A FileSystemWatcher on the source folder is created
' or torn down whenever the auto-check option or the source path changes.
Imports System.IO
Imports GalnoTec.sistema
Imports System.Data.OleDb

Partial Public Class main
    Inherits Form


#Region " Funciones Main "


#Region " MENU PRINCIPAL "

    ''' <summary>
    ''' In demo mode the activation item opens the store page instead of the activation panel.
    ''' </summary>
    Private Sub mACTIVATION_Click(sender As Object, e As EventArgs) Handles mACTIVATION.Click

        If MODO_DEMO() = False Then
            sistema.panelActivacion()
        Else
            sistema.cargarWebTienda()
        End If

    End Sub

    Private Sub mEULA_Click(sender As Object, e As EventArgs) Handles mEULA.Click

        sistema.panelLicencia()

    End Sub

    ''' <summary>
    ''' Listing needs a loaded project, so without one the project manager opens instead of the
    ''' listing.
    ''' </summary>
    Private Sub mLISTARDIR_Click(sender As Object, e As EventArgs) Handles mLISTARDIR.Click

        If sistema.NoHayProyectoCargado Then
            mostrarAdminProyectos()
        Else
            obtenerArchivosDesdeDirectorio()
        End If

    End Sub


#End Region

#Region " CONTROLES FRONTPANEL "


    ''' <summary>
    ''' Switches to the source tab first, then marks the select button as active and stores
    ''' "select", which getMode returns to other code. Both buttons are refreshed so the highlight
    ''' changes at once.
    ''' </summary>
    Public Sub setModeSeleccionar()

        TBC.SelectedIndex = 0

        modoSELECCIONAR.ThemeColor = Color.DimGray
        modoSELECCIONAR.ForeColor = Color.White

        modoBLOQUEAR.ThemeColor = Color.WhiteSmoke
        modoBLOQUEAR.ForeColor = Color.Black

        modoSELECCIONAR.Refresh()
        modoBLOQUEAR.Refresh()

        MODO_SELECCION = "select"

    End Sub

    ''' <summary>
    ''' Mirror of setModeSeleccionar: it shows the source tab, highlights the lock button and stores
    ''' "lock" in MODO_SELECCION.
    ''' </summary>
    Public Sub setModeBloquear()

        TBC.SelectedIndex = 0

        modoBLOQUEAR.ThemeColor = Color.DimGray
        modoBLOQUEAR.ForeColor = Color.White

        modoSELECCIONAR.ThemeColor = Color.WhiteSmoke
        modoSELECCIONAR.ForeColor = Color.Black

        modoSELECCIONAR.Refresh()
        modoBLOQUEAR.Refresh()

        MODO_SELECCION = "lock"

    End Sub

    Private Sub modoSELECCIONAR_Click(sender As Object, e As EventArgs) Handles modoSELECCIONAR.Click

        ' The mode cannot change while OCUPADO is set, which is the case during the pruning loops
        ' below.
        If OCUPADO = True Then Exit Sub
        setModeSeleccionar()

    End Sub

    Private Sub modoBLOQUEAR_Click(sender As Object, e As EventArgs) Handles modoBLOQUEAR.Click

        If OCUPADO = True Then Exit Sub
        setModeBloquear()

    End Sub

    Public Function getMode() As String

        Return MODO_SELECCION

    End Function

    ' Forzar la comparación con la fecha de hoy
    Private Sub forzarHastaHoy_Click(sender As Object, e As EventArgs) Handles forzarHastaHoy.Click
        FORZAR_HOY(False)
    End Sub

    ' Forzar la comparación con fechas elegidas pos el usuario
    Private Sub forzarIntervalo_Click(sender As Object, e As EventArgs) Handles forzarIntervalo.Click
        FORZAR_INTERVALO()
    End Sub

    ' Forzar la comparación con todas las fechas de todos los archivos encontrados
    Private Sub forzarTodos_Click(sender As Object, e As EventArgs) Handles forzarTodos.Click
        FORZAR_TODOS()
    End Sub

    ''' <summary>
    ''' The Ctrl/Shift indicators and the hint only apply when the grid on the visible tab has rows.
    ''' With an empty grid the hint text is cleared and both indicators are hidden. The timer calls
    ''' this on every tick, so the display follows the live keyboard state.
    ''' </summary>
    Public Sub evalCambiosGUI()

        Dim EsPosibleCambiar1 As Boolean = TBC.SelectedIndex = 0 And LISTA_ORIGEN.RowCount > 0
        Dim EsPosibleCambiar2 As Boolean = TBC.SelectedIndex = 1 And LISTA_DESTINO.RowCount > 0

        If EsPosibleCambiar1 Or EsPosibleCambiar2 = True Then
            KeyCtrl.Visible = True : KeyShift.Visible = True
            ChangeSpecialKeys()
        Else
            aviso_carga.Text = ""
            KeyCtrl.Visible = False : KeyShift.Visible = False
        End If

    End Sub

    Public Sub ChangeSpecialKeys()

        ' Exactly one held modifier picks its own hint (Ctrl gives text 204, Shift gives text
        ' 273). Both held or neither held falls to the default hint, which depends on whether the
        ' external comparer is configured.
        If My.Computer.Keyboard.CtrlKeyDown = True And My.Computer.Keyboard.ShiftKeyDown = False Then
            aviso_carga.Text = idioma.getVALOR(204)
            aviso_carga.ForeColor = Color.Navy
            keyCtrlOn()
            keyShiftOff()
        ElseIf My.Computer.Keyboard.CtrlKeyDown = False And My.Computer.Keyboard.ShiftKeyDown = True Then
            aviso_carga.Text = idioma.getVALOR(273)
            aviso_carga.ForeColor = Color.Navy
            keyCtrlOff()
            keyShiftOn()
        Else
            If cfgParameters.USE_COMPARER = True Then
                aviso_carga.Text = idioma.getVALOR(205)
            Else
                aviso_carga.Text = idioma.getVALOR(206)
            End If
            aviso_carga.ForeColor = Color.DimGray
            keyCtrlOff()
            keyShiftOff()
        End If

    End Sub

    ''' <summary>
    ''' Tag records whether the indicator is lit ("1") or not ("0"), so the repaint and Refresh
    ''' happen only on a real change and not on every timer tick. The other three key methods use
    ''' the same scheme.
    ''' </summary>
    Public Sub keyCtrlOn()
        If KeyCtrl.Tag <> "1" Then
            KeyCtrl.ThemeColor = Color.DeepSkyBlue
            KeyCtrl.ForeColor = Color.White
            KeyCtrl.Refresh()
            KeyCtrl.Tag = "1"
        End If
    End Sub

    Public Sub keyCtrlOff()
        If KeyCtrl.Tag <> "0" Then
            KeyCtrl.ThemeColor = Color.WhiteSmoke
            KeyCtrl.ForeColor = Color.Black
            KeyCtrl.Refresh()
            KeyCtrl.Tag = "0"
        End If
    End Sub

    Public Sub keyShiftOn()
        If KeyShift.Tag <> "1" Then
            KeyShift.ThemeColor = Color.DeepSkyBlue
            KeyShift.ForeColor = Color.White
            KeyShift.Refresh()
            KeyShift.Tag = "1"
        End If
    End Sub

    Public Sub keyShiftOff()
        If KeyShift.Tag <> "0" Then
            KeyShift.ThemeColor = Color.WhiteSmoke
            KeyShift.ForeColor = Color.Black
            KeyShift.Refresh()
            KeyShift.Tag = "0"
        End If
    End Sub


    ''' <summary>
    ''' Polling timer that keeps the UI in step with the background state. The main menu is disabled
    ''' while sistema.OCUPADO is set, and the same flag also gates the context-menu items further
    ''' down.
    ''' </summary>
    Private Sub tcontrol_Tick(sender As Object, e As EventArgs) Handles tcontrol.Tick

        If MAIN_ACTIVO = True Then

            If sistema.OCUPADO = True Then
                mainMenu.Enabled = False
            Else
                mainMenu.Enabled = True
            End If

        End If

        If MAIN_ACTIVO = True Then

            Dim valor As Boolean, CONDICION1, CONDICION2 As Boolean
            Dim seleccionado As Integer = getFila()

            evalCambiosGUI() ' deteccion de controles especiales

            ' The context menu is available as soon as the visible grid has rows. Compare and
            ' load-location also need a selected row (getFila > -1) and no busy work. For example,
            ' 5 rows, row 2 selected and idle enables both items, while 5 rows with nothing
            ' selected leaves only the menu itself enabled.
            valor = getNumFilas() > 0
            CONDICION1 = seleccionado > -1
            CONDICION2 = sistema.OCUPADO = False
            If valor = True Then
                CM_LISTA.Enabled = True
                If valor = True And CONDICION1 = True And CONDICION2 = True Then
                    cm_comparar.Enabled = True : cm_cargarubicacion.Enabled = True
                Else
                    cm_comparar.Enabled = False : cm_cargarubicacion.Enabled = False
                End If
            Else
                CM_LISTA.Enabled = False
            End If

            ' The path boxes are restyled only on a change: they are disabled when no project is
            ' loaded and re-enabled once one is, so steady ticks do nothing here.
            If sistema.NoHayProyectoCargado = True Then
                If origen.Enabled = True Or destino.Enabled = True Then
                    show_proyecto_no_cargado()
                End If
            Else
                If origen.Enabled = False Or destino.Enabled = False Then
                    show_proyecto_si_cargado()
                End If
            End If


        End If

    End Sub

    ''' <summary>
    ''' Without a project both path boxes are emptied and locked, and a Firebrick text colour is set
    ''' for anything shown in them later.
    ''' </summary>
    Public Sub show_proyecto_no_cargado()

        origen.Enabled = False
        destino.Enabled = False
        origen.Text = ""
        destino.Text = ""
        origen.BackColor = Color.WhiteSmoke
        destino.BackColor = Color.WhiteSmoke
        origen.ForeColor = Color.Firebrick
        destino.ForeColor = Color.Firebrick

    End Sub

    Public Sub show_proyecto_si_cargado()

        origen.Enabled = True
        destino.Enabled = True

        existeRuta(origen.Text)
        existeRuta(destino.Text)

        origen.BackColor = Color.White
        destino.BackColor = Color.White
        origen.ForeColor = Color.Black
        destino.ForeColor = Color.Black

    End Sub


#End Region

#Region " MENU DESPLEGABLE "

    ''' <summary>
    ''' A right-click first moves the selection to the row under the pointer, then words the Compare
    ''' item by whether the file and its counterpart both exist.
    ''' </summary>
    Private Sub LISTA_ORIGEN_MouseDown(sender As Object, e As MouseEventArgs) Handles LISTA_ORIGEN.MouseDown

        Dim selectedR As Integer = getFila()

        If e.Button = MouseButtons.Right Then

            Try
                ' Clicking below the last row gives RowIndex -1. Rows(-1) then throws after the
                ' selection has been cleared, and the second block also throws on row -1, so the
                ' menu text keeps its previous wording.
                Dim row As DataGridView.HitTestInfo = LISTA_ORIGEN.HitTest(e.X, e.Y)
                selectedR = row.RowIndex
                LISTA_ORIGEN.ClearSelection()
                LISTA_ORIGEN.Rows(selectedR).Selected = True
            Catch ex As Exception

            End Try

            Try
                Dim ruta As String = LISTA_ORIGEN.Item(cruta.Index, selectedR).Value
                ' getDestinationFileName maps the source path to its counterpart, with list number
                ' 1 for the source grid.
                Dim rutaDestino As String = getDestinationFileName(ruta, 1)

                Dim EXISTE_RUTA1 As Boolean = My.Computer.FileSystem.FileExists(ruta)
                Dim EXISTE_RUTA2 As Boolean = My.Computer.FileSystem.FileExists(rutaDestino)

                ' Text 207 is used only when both files exist and the comparer is configured.
                ' Every other case, including a missing file on either side, uses text 208.
                If EXISTE_RUTA1 = True And EXISTE_RUTA2 = True Then
                    If cfgParameters.USE_COMPARER = True Then
                        cm_comparar.Text = idioma.getVALOR(207)
                    Else
                        cm_comparar.Text = idioma.getVALOR(208)
                    End If
                Else
                    cm_comparar.Text = idioma.getVALOR(208)
                End If

            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same as the source handler, but it reads the path column cruta2 and passes list number 2 to
    ''' getDestinationFileName.
    ''' </summary>
    Private Sub LISTA_DESTINO_MouseDown(sender As Object, e As MouseEventArgs) Handles LISTA_DESTINO.MouseDown

        Dim selectedR As Integer = getFila()

        If e.Button = MouseButtons.Right Then

            Try
                Dim row As DataGridView.HitTestInfo = LISTA_DESTINO.HitTest(e.X, e.Y)
                selectedR = row.RowIndex
                LISTA_DESTINO.ClearSelection()
                LISTA_DESTINO.Rows(selectedR).Selected = True
            Catch ex As Exception

            End Try

            Try
                Dim ruta As String = LISTA_DESTINO.Item(cruta2.Index, selectedR).Value
                Dim rutaDestino As String = getDestinationFileName(ruta, 2)

                Dim EXISTE_RUTA1 As Boolean = My.Computer.FileSystem.FileExists(ruta)
                Dim EXISTE_RUTA2 As Boolean = My.Computer.FileSystem.FileExists(rutaDestino)
                If EXISTE_RUTA1 = True And EXISTE_RUTA2 = True Then
                    If cfgParameters.USE_COMPARER = True Then
                        cm_comparar.Text = idioma.getVALOR(207)
                    Else
                        cm_comparar.Text = idioma.getVALOR(208)
                    End If
                Else
                    cm_comparar.Text = idioma.getVALOR(208)
                End If

            Catch ex As Exception

            End Try

        End If


    End Sub

    Private Sub cm_revisar_refs_Click(sender As Object, e As EventArgs) Handles cm_revisar_refs.Click

        buscarReferencias()

    End Sub

    ''' <summary>
    ''' Both menu items share cargarArchivoSeleccionado. The Boolean argument is False for the
    ''' compare item and True for the load-location item.
    ''' </summary>
    Private Sub cm_comparar_Click(sender As Object, e As EventArgs) Handles cm_comparar.Click
        cargarArchivoSeleccionado(False)
    End Sub

    Private Sub cm_cargarubicacion_Click(sender As Object, e As EventArgs) Handles cm_cargarubicacion.Click
        cargarArchivoSeleccionado(True)
    End Sub

    ''' <summary>
    ''' Adds the folder of the selected file to the excluded-folder list, saves the list and shows
    ''' the exclusion dialog. The grids are pruned only if that dialog returns OK. A missing
    ''' selection (row -1) throws into the empty Catch, and the cleanup at the end still runs.
    ''' </summary>
    Public Sub filtrarDirectorios()

        Dim selectedR As Integer = getFila()

        Try 'obtener directorio:

            Dim archivo As String = "" : Dim carpeta As String = ""
            If isListaOrigen() = True Then
                archivo = LISTA_ORIGEN.Item(cruta.Index, selectedR).Value
            Else
                archivo = LISTA_DESTINO.Item(cruta2.Index, selectedR).Value
            End If
            ' The folder is lowercased because DirectorioPermitido lowercases the stored list
            ' before it compares.
            carpeta = Path.GetDirectoryName(archivo).ToLower
            Dim mensajeAviso As String = idioma.getVALOR(236)

            ' The folder is appended only if it is not already excluded, so no duplicates are
            ' stored. Entries are separated by "·" and end in a backslash. For example,
            ' "c:\proj\obj" adds "·c:\proj\obj\".
            If DirectorioPermitido(carpeta) = True Then
                cfgParameters.DIRECTORIOS_NO = cfgParameters.DIRECTORIOS_NO & "·" & carpeta & "\"
            End If

            guardarCFG()

            If panelExcludeDirs() = True Then
                filtrarDirectoriosProceso()
            End If

        Catch ex As Exception

        End Try

        ' These steps run even after a caught error, so the progress bar is always hidden and the
        ' busy flag is always cleared.
        updateAvisoOpciones()
        actualizarContador()
        Progreso(False)
        OCUPADO = False

    End Sub

    ''' <summary>
    ''' Removes every row whose folder DirectorioPermitido now rejects, first from the source grid
    ''' and then from the destination grid, with OCUPADO set for the whole pass.
    ''' </summary>
    Public Sub filtrarDirectoriosProceso()

        Dim NUMELTOS As Integer = LISTA_ORIGEN.RowCount
        Dim conta As Integer = 0

        OCUPADO = True
        Try

            Dim ITEM As Integer = 0
            While ITEM < LISTA_ORIGEN.RowCount

                Dim archivo As String = LISTA_ORIGEN.Item(cruta.Index, ITEM).Value.ToString.ToLower ' carpeta completa
                Dim carpeta As String = Path.GetDirectoryName(archivo)

                If DirectorioPermitido(carpeta) = False Then
                    ' The row's background colour is the only record of its category (modified,
                    ' new or same), so it is read before RemoveAt. The matching counter is then
                    ' decremented and the displayed totals are updated.
                    Dim colorFila As Color = LISTA_ORIGEN.Rows(ITEM).DefaultCellStyle.BackColor
                    LISTA_ORIGEN.Rows.RemoveAt(ITEM)
                    If colorFila = COLOR_BG_MODIFICADO Then
                        CONT_MODIFICADOS = CONT_MODIFICADOS - 1
                    ElseIf colorFila = COLOR_BG_NUEVO Then
                        CONT_NUEVOS = CONT_NUEVOS - 1
                    ElseIf colorFila = COLOR_BG_IGUAL Then
                        CONT_IGUALES = CONT_IGUALES - 1
                    End If
                    actualizarContador()
                    ' After a removal the scan starts again from row 0 instead of continuing, so
                    ' the loop ends only after a full pass with no removal. Rows 0..2 with row 1
                    ' excluded are read as 0, 1 (removed), then 0, 1, 2.
                    ITEM = 0
                Else
                    ITEM = ITEM + 1
                End If

                conta = conta + 1
                ' conta wraps to 0 once it passes the original row count, because restarts can
                ' make the loop run longer than that count. The bar then cycles instead of
                ' sticking at full.
                If conta > NUMELTOS Then conta = 0
                Progreso(conta, NUMELTOS)

            End While

            ITEM = 0 : conta = 0
            ' The destination pass removes rows but leaves the counters unchanged. Its progress
            ' uses the source count as the maximum, and Progreso clamps any larger value.
            While ITEM < LISTA_DESTINO.RowCount

                Dim archivo As String = LISTA_DESTINO.Item(cruta2.Index, ITEM).Value.ToString.ToLower ' carpeta completa
                Dim carpeta As String = Path.GetDirectoryName(archivo)

                If DirectorioPermitido(carpeta) = False Then
                    LISTA_DESTINO.Rows.RemoveAt(ITEM)
                    ITEM = 0
                Else
                    ITEM = ITEM + 1
                End If

                conta = conta + 1
                If conta > NUMELTOS Then conta = 0
                Progreso(conta, NUMELTOS)

            End While

        Catch ex As Exception

        End Try


        OCUPADO = False

    End Sub

    ''' <summary>
    ''' Asks whether to exclude the selected file's extension. On Yes it adds the extension to
    ''' EXTENSIONES_NO, saves it and prunes both grids with the same restart-from-zero scan used for
    ''' folders.
    ''' </summary>
    Public Sub filtrarExtensiones()

        Try

            Dim selectedR As Integer = getFila()
            Dim archivo As String = "" : Dim extension As String = ""

            If isListaOrigen() = True Then
                archivo = LISTA_ORIGEN.Item(cruta.Index, selectedR).Value
            Else
                archivo = LISTA_DESTINO.Item(cruta2.Index, selectedR).Value
            End If

            ' Extension del archivo
            extension = Path.GetExtension(archivo).Replace(".", "").ToLower
            ' The extension is stored lowercase without its dot and shown in uppercase in the
            ' prompt. For example, "C:\a\Lib.DLL" gives "dll", and the prompt shows "DLL".
            Dim mensaje As String = idioma.getVALOR(211).Replace("$$TIPOARCHIVO", extension.ToUpper)

            If MsgBox(mensaje, MsgBoxStyle.YesNo, idioma.getVALOR(105)) = MsgBoxResult.Yes Then

                If ExtensionPermitida(extension) = True Then
                    ' Trim handles an empty list: "" & " " & "dll" becomes "dll". The
                    ' ExtensionPermitida check keeps an extension that is already excluded from
                    ' being added twice.
                    cfgParameters.EXTENSIONES_NO = (cfgParameters.EXTENSIONES_NO & " " & extension).Trim()
                End If
                guardarCFG()

                ' The busy flag is set only after the user confirms, so a No answer never blocks
                ' the UI.
                OCUPADO = True

                ' Elementos en la lista:
                Dim NUMELTOS As Integer = LISTA_ORIGEN.RowCount
                Dim conta As Integer = 0
                Dim item As Integer = 0
                While item < LISTA_ORIGEN.RowCount

                    Dim archivo2 As String = LISTA_ORIGEN.Item(cruta.Index, item).Value.ToString.ToLower ' carpeta completa
                    Dim ext_File_archivo2 As String = Path.GetExtension(archivo2).ToLower.Replace(".", "")

                    If ExtensionPermitida(ext_File_archivo2) = False Then
                        Dim colorFila As Color = LISTA_ORIGEN.Rows(item).DefaultCellStyle.BackColor
                        LISTA_ORIGEN.Rows.RemoveAt(item)
                        If colorFila = COLOR_BG_MODIFICADO Then
                            CONT_MODIFICADOS = CONT_MODIFICADOS - 1
                        ElseIf colorFila = COLOR_BG_NUEVO Then
                            CONT_NUEVOS = CONT_NUEVOS - 1
                        ElseIf colorFila = COLOR_BG_IGUAL Then
                            CONT_IGUALES = CONT_IGUALES - 1
                        End If
                        actualizarContador()
                        item = 0
                    Else
                        item = item + 1
                    End If


                    conta = conta + 1
                    If conta > NUMELTOS Then conta = 0
                    Progreso(conta, NUMELTOS)

                End While

                item = 0 : conta = 0
                ' As with folders, the destination grid is pruned without touching the counters,
                ' and progress is measured against the source row count.
                While item < LISTA_DESTINO.RowCount

                    Dim archivo2 As String = LISTA_DESTINO.Item(cruta2.Index, item).Value.ToString.ToLower ' carpeta completa
                    Dim ext_File_archivo2 As String = Path.GetExtension(archivo2).ToLower.Replace(".", "")

                    If ExtensionPermitida(ext_File_archivo2) = False Then
                        LISTA_DESTINO.Rows.RemoveAt(item)
                        item = 0
                    Else
                        item = item + 1
                    End If

                    conta = conta + 1
                    If conta > NUMELTOS Then conta = 0
                    Progreso(conta, NUMELTOS)

                End While

            End If

        Catch ex As Exception

        End Try


        ' This cleanup runs on every path, including No and a caught error.
        actualizarContador()
        Progreso(False)
        OCUPADO = False

    End Sub

    Private Sub cm_exclude_dir_Click(sender As Object, e As EventArgs) Handles cm_exclude_dir.Click
        excluir_directorio_seleccionado()
    End Sub

    ''' <summary>
    ''' Excludes the selected file's folder unless that folder is the source root itself, because
    ''' excluding the root would drop the whole project.
    ''' </summary>
    Public Sub excluir_directorio_seleccionado()

        Try

            Dim selectedR As Integer = getFila()
            Dim archivo As String = "" : Dim carpeta As String = ""

            If isListaOrigen() = True Then
                archivo = LISTA_ORIGEN.Item(cruta.Index, selectedR).Value
            Else
                archivo = LISTA_DESTINO.Item(cruta2.Index, selectedR).Value
            End If
            carpeta = Path.GetDirectoryName(archivo).ToLower
            Dim carpeta2 As String = Path.GetDirectoryName(archivo).ToLower & "\"
            Dim ruta_Check As String = origen.Text.ToLower

            ' The root is compared with and without a trailing backslash. If origen is "c:\proj\"
            ' and the file is "c:\proj\a.txt", then carpeta2 "c:\proj\" matches and a warning is
            ' shown instead.
            Dim CRITERIO1 As Boolean = ruta_Check = carpeta
            Dim CRITERIO2 As Boolean = ruta_Check = carpeta2

            If CRITERIO1 = True Or CRITERIO2 = True Then
                MsgBox(idioma.getVALOR(272), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            Else
                filtrarDirectorios()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub cm_exclude_Click(sender As Object, e As EventArgs) Handles cm_exclude.Click
        filtrarExtensiones()
    End Sub

#End Region


    ''' <summary>
    ''' Returns False when a folder is excluded, either by an exact listed folder that exists on
    ''' disk or by a wildcard name, and True otherwise. The list is parsed again on every call, so
    ''' changes to the config take effect at once.
    ''' </summary>
    Public Function DirectorioPermitido(ByVal directorio As String) As Boolean

        Dim carpetas_excluidas As New ArrayList
        Dim comodines As New ArrayList

        ' An empty exclusion list allows every folder.
        If DIRECTORIOS_NO = "" Then
            Return True
        Else

            directorio = directorio.ToLower
            Dim dirsNo As String = cfgParameters.DIRECTORIOS_NO.ToLower
            Dim dirs() As String = dirsNo.Split("·"c)
            Dim dir As String
            Dim es_dir As Boolean, es_catch_dir As Boolean
            For Each dir In dirs

                quitarBarraFinal(dir)

                es_dir = My.Computer.FileSystem.DirectoryExists(dir)

                ' An entry counts as a wildcard only if it is not an existing folder, contains
                ' "*", has no path separators and has something left once the asterisks are
                ' removed. "*bin*" qualifies, while "c:\old\*" and "**" do not. Entries that are
                ' neither kind are ignored.
                es_catch_dir = es_dir = False And dir.Contains("*") And dir.Contains("\") = False And dir.Contains("/") = False
                If es_catch_dir = True Then
                    Dim dir2 As String = dir
                    dir2 = dir2.Replace("*", "")
                    If dir2 = "" Then
                        es_catch_dir = False
                    End If
                End If

                If es_dir = True Then
                    If carpetas_excluidas.Contains(dir) = False Then
                        carpetas_excluidas.Add(dir)
                    End If
                ElseIf es_catch_dir = True Then
                    If comodines.Contains(dir) = False Then
                        comodines.Add(dir)
                    End If
                End If

            Next

            ' The queried folder goes through quitarBarraFinal just as the list entries do, so
            ' both sides are compared in the same form.
            quitarBarraFinal(directorio)

            ' This is an exact string match, so excluding "c:\proj\bin" does not exclude
            ' "c:\proj\bin\debug". Only wildcards reach subfolders.
            If carpetas_excluidas.Contains(directorio) = True Then
                Return False
            End If

            Dim exit_directorio As Boolean = False
            Dim i As Integer = 0
            While i < comodines.Count

                Dim dd1 As String = comodines.Item(i).ToString.Replace("*", "")
                Dim dd2 As String = comodines.Item(i).ToString.Replace("*", "")
                Dim dd3 As String = comodines.Item(i).ToString.Replace("*", "")

                ' "*bin*" gives "\bin\", "\bin" and "bin\" with the platform's separator, as in
                ' the listed folders. Matching is by substring, so "c:\proj\bin\debug",
                ' "c:\proj\binaries" and "c:\mybin\x" are all excluded.
                dd1 = Path.DirectorySeparatorChar & dd1 & Path.DirectorySeparatorChar
                dd2 = Path.DirectorySeparatorChar & dd2
                dd3 = dd3 & Path.DirectorySeparatorChar

                If directorio.Contains(dd1) = True Or directorio.Contains(dd2) = True Or directorio.Contains(dd3) = True Then
                    exit_directorio = True
                    Exit While
                End If

                i = i + 1

            End While

            If exit_directorio = True Then
                Return False
            End If

        End If

        Return True

    End Function

    ''' <summary>
    ''' Returns False when the given extension appears word for word in the space-separated
    ''' EXTENSIONES_NO list. The match is exact and case-sensitive, so callers pass the extension
    ''' lowercased and without its dot. With "rar dll", "dll" is rejected and "dl" is allowed.
    ''' </summary>
    Public Function ExtensionPermitida(ByVal extension As String) As Boolean

        Dim extensiones As New ArrayList
        If EXTENSIONES_NO <> "" Then

            Dim extensionesNo As String = cfgParameters.EXTENSIONES_NO

            Dim exte() As String = extensionesNo.Split(" "c) ' las extensiones se separan por espacios: rar dll exe txt...
            Dim ext As String

            For Each ext In exte
                extensiones.Add(ext)
            Next

            If extensiones.Contains(extension) Then
                Return False
            End If

        End If

        Return True

    End Function

    ''' <summary>
    ''' Normalises both path boxes with quitarBarraFinal, skipping any box that is empty.
    ''' </summary>
    Public Sub procesarDirectorios()

        If origen.Text <> "" Then quitarBarraFinal(origen.Text)
        If destino.Text <> "" Then quitarBarraFinal(destino.Text)

    End Sub

    ''' <summary>
    ''' Opens a folder in the shell. If the folder is missing and a project is loaded, it runs
    ''' crearDirs, creates the folder and then opens it. Without a project it shows the project
    ''' manager instead. Creation or launch errors are swallowed.
    ''' </summary>
    Public Sub mostrarDirectorio(ByVal path As String)

        Dim existe As Boolean = My.Computer.FileSystem.DirectoryExists(path)
        If existe = True Then
            System.Diagnostics.Process.Start(path)
        Else
            If sistema.NoHayProyectoCargado Then
                mostrarAdminProyectos()
            Else
                crearDirs()
                Try
                    My.Computer.FileSystem.CreateDirectory(path)
                    System.Diagnostics.Process.Start(path)
                Catch ex As Exception

                End Try
            End If
        End If

    End Sub

    Private Sub mDIR1_Click(sender As Object, e As EventArgs) Handles mDIR1.Click
        mostrarDirectorio(d_LOGS)
    End Sub

    Private Sub mDIR2_Click(sender As Object, e As EventArgs) Handles mDIR2.Click
        mostrarDirectorio(d_RECOPILATION)
    End Sub

    Private Sub mDIR3_Click(sender As Object, e As EventArgs) Handles mDIR3.Click
        mostrarDirectorio(d_BACKUPS)
    End Sub

    Private Sub mCONFIG_Click(sender As Object, e As EventArgs) Handles mCONFIG.Click
        verPanelCFG()
    End Sub

    ''' <summary>
    ''' Ignored while busy. When the dialog returns OK, a full re-analysis runs instead of an
    ''' in-place prune, and the options notice is refreshed in either case.
    ''' </summary>
    Public Sub mostrarPanelDirectoriosExcluidos()

        If OCUPADO = True Then Exit Sub

        If panelExcludeDirs() = True Then
            AnalizarAhora()
        End If
        updateAvisoOpciones()

    End Sub

    ''' <summary>
    ''' The path boxes are copied into PATH_ORIGEN and PATH_DESTINO first, so the saved settings
    ''' reflect what is on screen.
    ''' </summary>
    Public Sub guardarCFG()

        PATH_ORIGEN = origen.Text
        PATH_DESTINO = destino.Text
        sistema.guardarCFG()

    End Sub

    ''' <summary>
    ''' Saves the current paths before the manager opens, then reloads the project, the config, the
    ''' window title, the read-only state and the folder lists, in that order. Only a loaded project
    ''' triggers the initial today-comparison. Otherwise both grids are cleared.
    ''' </summary>
    Public Sub mostrarAdminProyectos()

        guardarCFG()

        ' If the manager reports a change, the old results are cleared before the new project
        ' loads.
        If adminProyectos() = True Then
            LISTA_ORIGEN.Rows.Clear()
            LISTA_DESTINO.Rows.Clear()
        End If

        If cargarUltimoProyecto() = True Then
            show_proyecto_si_cargado()
        Else
            show_proyecto_no_cargado()
        End If

        CargarCONFIG()
        cargarTituloVentana()
        cargarConfigMain()

        If sistema.GetReadOnlyMode = True Then
            OPC_MODE_READONLY.Checked = True
        Else
            OPC_MODE_READONLY.Checked = False
        End If
        evalReadOnlyMode()

        cargarListasDirectorios()

        If NoHayProyectoCargado() = False Then
            ' The initial-process flag is set and OCUPADO is cleared before FORZAR_HOY(True) runs.
            PROCESO_INICIAL_REALIZADO = True
            OCUPADO = False
            FORZAR_HOY(True)
        Else
            LISTA_ORIGEN.Rows.Clear()
            LISTA_DESTINO.Rows.Clear()
        End If

        ' Runs last, so the watcher follows the newly loaded source path.
        evalAutoCheck()
        actualizarContador()

    End Sub

    Public Sub cargarTituloVentana()

        Dim TITULO_PROYECTO As String = "" : Dim d_actual As String = sistema.d_CURRENT_PROJECT
        If My.Computer.FileSystem.DirectoryExists(d_actual) = True Then
            quitarBarraFinal(d_actual)
            ' The trailing separator must be removed first, because Path.GetFileName returns an
            ' empty string for a path ending in one. For example, "c:\projects\web\" becomes "web"
            ' and gives the title part " - [<text 244> web]".
            Dim NOMBRE_D_CURRENT_PROJECT As String = Path.GetFileName(d_actual)
            TITULO_PROYECTO = " - [" & idioma.getVALOR(244) & " " & NOMBRE_D_CURRENT_PROJECT & "]"
        Else
            TITULO_PROYECTO = ""
        End If

        If (MODO_DEMO()) Then
            Me.Text = titulo_ventana & " v." & version_actual_s & TITULO_PROYECTO & " - (DEMO VERSION)"
        Else
            Me.Text = titulo_ventana & " v." & version_actual_s & TITULO_PROYECTO
        End If


    End Sub


    Private Sub mEXCLUDEDIRS_Click(sender As Object, e As EventArgs) Handles mEXCLUDEDIRS.Click
        mostrarPanelDirectoriosExcluidos()
    End Sub

    ''' <summary>
    ''' Returns True only when the excluded-folders dialog closes with OK.
    ''' </summary>
    Public Function panelExcludeDirs() As Boolean

        Dim mostrar As Boolean = False
        Dim newform As New excludedirs

        If newform.ShowDialog = Windows.Forms.DialogResult.OK Then
            mostrar = True
        Else
            mostrar = False
        End If

        Return mostrar

    End Function

    Private Sub avisoExcludeDirs2_Click(sender As Object, e As EventArgs) Handles avisoExcludeDirs2.Click
        mostrarPanelDirectoriosExcluidos()
    End Sub

    Private Sub avisoExcludeDirs1_Click(sender As Object, e As EventArgs) Handles avisoExcludeDirs1.Click
        mostrarPanelDirectoriosExcluidos()
    End Sub

    Private Sub mPROJECTS_Click(sender As Object, e As EventArgs) Handles mPROJECTS.Click
        mostrarAdminProyectos()
    End Sub

#Region " BARRA DE PROGRESO "

    ''' <summary>
    ''' Shows the bar if needed, sets Maximum before Value and clamps actual to max, so Value never
    ''' goes past the maximum. For example, Progreso(7, 5) shows 5 of 5. Any remaining exception
    ''' from the bar is swallowed.
    ''' </summary>
    Public Sub Progreso(ByVal actual As Integer, ByVal max As Integer)

        If BARRA_PROGRESO.Visible = False Then BARRA_PROGRESO.Visible = True

        Try

            BARRA_PROGRESO.Maximum = max
            If actual > max Then actual = max
            BARRA_PROGRESO.Value = actual
            ' Pumping messages only when actual is a multiple of DIVISOR keeps the UI painting
            ' during long loops without paying for DoEvents on every row.
            If actual Mod DIVISOR = 0 Then Application.DoEvents()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Hiding the bar also resets it to 0 of 1, so the next use starts empty.
    ''' </summary>
    Public Sub Progreso(ByVal mostrar As Boolean)

        If mostrar = True Then
            BARRA_PROGRESO.Visible = True
        Else
            BARRA_PROGRESO.Visible = False
            BARRA_PROGRESO.Maximum = 1
            BARRA_PROGRESO.Value = 0
        End If

    End Sub

#End Region

#Region " BOTONES - CHECKS Y FUNCIONES GENERALES "

    ''' <summary>
    ''' The active grid follows the tab: index 0 is the source grid and any other index is the
    ''' destination grid. getFila, getNumFilas and isListaOrigen use the same rule.
    ''' </summary>
    Public Function getLista() As DataGridView

        Dim LD As DataGridView
        If TBC.SelectedIndex = 0 Then
            LD = LISTA_ORIGEN
        Else
            LD = LISTA_DESTINO
        End If
        Return LD

    End Function

    ''' <summary>
    ''' Returns the stored selected-row index for the visible tab instead of reading it from the
    ''' grid. Callers treat -1 as no selection.
    ''' </summary>
    Public Function getFila() As Integer

        Dim selectedR As Integer = -1
        If TBC.SelectedIndex = 0 Then
            selectedR = ROWSELECTED1
        Else
            selectedR = ROWSELECTED2
        End If
        Return selectedR

    End Function

    Public Function getNumFilas() As Integer

        Dim selectedR As Integer = -1
        If TBC.SelectedIndex = 0 Then
            selectedR = LISTA_ORIGEN.RowCount
        Else
            selectedR = LISTA_DESTINO.RowCount
        End If
        Return selectedR

    End Function

    Public Function isListaOrigen() As Boolean

        Dim selectedR As Boolean = False
        If TBC.SelectedIndex = 0 Then
            selectedR = True
        Else
            selectedR = False
        End If
        Return selectedR

    End Function

#End Region

#Region " EVENTOS Y COMPORTAMIENTOS "


    Private Sub OPC_AUTO_CHECK_Click(sender As Object, e As EventArgs) Handles OPC_AUTO_CHECK.Click
        evalAutoCheck()
    End Sub

    ''' <summary>
    ''' The auto-check option controls both the folder watcher and the tautocheck timer, starting
    ''' both or stopping both.
    ''' </summary>
    Public Sub evalAutoCheck()

        If OPC_AUTO_CHECK.Checked = True Then
            AnalisisON()
            tautocheck.Enabled = True
        Else
            AnalisisOFF()
            tautocheck.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Stops and disposes the watcher. The Catch absorbs the error when no watcher exists yet.
    ''' </summary>
    Public Sub AnalisisOFF()
        Try
            SYSTEM_WATCHER.EnableRaisingEvents = False
            SYSTEM_WATCHER.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Tears down any previous watcher first, so at most one watches the source. A new watcher is
    ''' created only when the source folder exists, so an invalid path leaves monitoring off.
    ''' </summary>
    Public Sub AnalisisON()

        AnalisisOFF()
        Try

            If My.Computer.FileSystem.DirectoryExists(origen.Text) = True Then

                SYSTEM_WATCHER = New FileSystemWatcher()
                SYSTEM_WATCHER.Filter = "*.*"
                SYSTEM_WATCHER.Path = origen.Text
                SYSTEM_WATCHER.IncludeSubdirectories = True
                ' Watches the whole tree for file and folder name changes and for writes. Renames
                ' go to OnRenamed because they carry old and new names, and the other three events
                ' share OnChanged.
                SYSTEM_WATCHER.NotifyFilter = IO.NotifyFilters.FileName Or IO.NotifyFilters.DirectoryName Or IO.NotifyFilters.LastWrite

                AddHandler SYSTEM_WATCHER.Changed, AddressOf OnChanged
                AddHandler SYSTEM_WATCHER.Created, AddressOf OnChanged
                AddHandler SYSTEM_WATCHER.Deleted, AddressOf OnChanged
                AddHandler SYSTEM_WATCHER.Renamed, AddressOf OnRenamed

                SYSTEM_WATCHER.EnableRaisingEvents = True

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub origen_KeyDown(sender As Object, e As KeyEventArgs) Handles origen.KeyDown
        origenKeyDown(e)
    End Sub

    Private Sub origen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles origen.SelectedIndexChanged
        evalAutoCheck()
    End Sub

    ''' <summary>
    ''' Every edit of the source path re-evaluates auto-check, so the watcher is rebuilt on each
    ''' keystroke and comes back to life once the text names an existing folder.
    ''' </summary>
    Private Sub origen_TextChanged(sender As Object, e As EventArgs) Handles origen.TextChanged
        evalAutoCheck()
    End Sub

    Private Sub origen_LostFocus(sender As Object, e As EventArgs) Handles origen.LostFocus

        ' The path is shown in uppercase. Path comparisons elsewhere in this file lowercase both
        ' sides, so the case change does not affect matching.
        origen.Text = origen.Text.ToUpper

    End Sub

#End Region


#End Region
End Class
