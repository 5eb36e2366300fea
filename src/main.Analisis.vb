' Runs a file analysis for a partial form class and then acts on the row the user picks.
' analizarArchivos checks the project, activation and both folder paths, then walks every file
' under the source folder. Each file is filtered by allowed directory, extension, blocked
' directory and a date mode, and the ones that pass are listed in LISTA_ORIGEN. When
' cfgParameters.TARGET_ANALYZE is set, a second pass lists in LISTA_DESTINO the target files whose
' relative path matched no listed source file, using the same filters. Both passes share
' PROCESO_CANCELAR, the progress bar and the counters, and the form stays disabled between
' GUI(False) and GUI(True). buscarReferencias and cargarArchivoSeleccionado work on the selected
' row of either list afterwards.
Imports System.IO

Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "ACCIONES DE BUSQUEDA DE ANALISIS ..."

    ''' <summary>
    ''' avisar only controls the messages for a missing source or target folder. The same-path and
    ''' target-inside-source warnings are shown either way. Any Exit Sub before the end of the Try
    ''' leaves the method at once, so PROCESO_ANALISIS_SOLICITADO keeps its value and no paths are
    ''' saved.
    ''' </summary>
    Public Sub analizarArchivos(ByVal avisar As Boolean)
        If sistema.NoHayProyectoCargado Then Exit Sub
        If sistema.OCUPADO Then Exit Sub
        If Not PROCESO_INICIAL_REALIZADO Then Exit Sub
        ' A source given as a UNC path ("\\server\share") is not analyzed while the computer
        ' reports no network.
        If origen.Text.StartsWith("\\") And Not My.Computer.Network.IsAvailable Then Exit Sub

        ' Empty paths end the call before any other work; a source equal to the target is warned
        ' about below.
        If origen.Text = "" Or destino.Text = "" Then Exit Sub

        Try

            ' The cancel and busy flags are checked again after these two calls, because the run
            ' only continues if it is still requested and nothing else has taken over.
            procesarDirectorios()
            updateAviso()

            'Preguntar si se cancelo ....
            If Not PROCESO_ANALISIS_SOLICITADO Then Exit Sub
            If sistema.OCUPADO Then Exit Sub
            If Not PROCESO_INICIAL_REALIZADO Then Exit Sub
            If sistema.MOSTRANDO_AVISO_ACTIVACION Then Exit Sub

            ' Repeats until a project is loaded. Each time, the project manager opens; if it
            ' returns False the analysis is dropped. Otherwise the last project is reloaded and
            ' the form and config are refreshed, and the loop checks again.
            While True
                If sistema.NoHayProyectoCargado Then
                    If Not sistema.adminProyectos() Then
                        Exit Sub
                    Else

                        'Refrescar proyectos ....
                        If sistema.cargarUltimoProyecto() Then
                            Me.show_proyecto_si_cargado()
                        Else
                            Me.show_proyecto_no_cargado()
                        End If

                        LISTA_ORIGEN.Rows.Clear()
                        CargarCONFIG()
                        Me.cargarTituloVentana()
                        Me.cargarConfigMain()

                        Continue While

                    End If
                End If
                Exit While
            End While


            ' Outside demo mode, a failed activation check shows the activation panel.
            ' MOSTRANDO_AVISO_ACTIVACION stays True while it is shown, so a call that arrives
            ' meanwhile stops at the earlier check. The run goes on only if the panel returns
            ' True.
            If Not sistema.MODO_DEMO Then
                If Not activacion.sePuedeContinuar() Then
                    sistema.MOSTRANDO_AVISO_ACTIVACION = True
                    If Not sistema.panelActivacion Then
                        sistema.MOSTRANDO_AVISO_ACTIVACION = False
                        Exit Sub
                    End If
                End If
            End If
            sistema.MOSTRANDO_AVISO_ACTIVACION = False
            ' The years are copied once for the whole run. The months are read from the fields for
            ' each file and may be rewritten by the interval filter.
            Dim anio_filtrado_1 As Integer = AÑO_FILTRADO_1
            Dim anio_filtrado_2 As Integer = AÑO_FILTRADO_2
            Dim origenOK As Boolean = sistema.existeRuta(origen.Text)
            Dim destinoOK As Boolean = sistema.existeRuta(destino.Text)

            ' The field is tinted pink only while the message box is open, then set back to white.
            If Not origenOK Then
                If avisar Then
                    origen.BackColor = Color.Pink
                    MsgBox(idioma.getVALOR(115), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
                    origen.BackColor = Color.White
                End If
                Exit Sub
            End If


            If Not destinoOK Then
                If avisar Then
                    destino.BackColor = Color.Pink
                    MsgBox(idioma.getVALOR(116), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
                    destino.BackColor = Color.White
                End If
                Exit Sub
            End If


            ' The comparison ignores case, so "C:\Web" and "c:\web" count as the same folder.
            If origen.Text <> "" And origen.Text.ToLower = destino.Text.ToLower Then
                origen.BackColor = Color.Pink
                destino.BackColor = Color.Pink
                MsgBox(idioma.getVALOR(220), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
                origen.BackColor = Color.White
                destino.BackColor = Color.White
                Exit Sub
            End If

            If DestinoEnOrigen() Then
                destino.BackColor = Color.Pink
                MsgBox(idioma.getVALOR(261), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
                destino.BackColor = Color.White
                Exit Sub
            End If

            ' The flag is cleared before the run so that an earlier cancel does not stop this one
            ' at its first file.
            PROCESO_CANCELAR = False

            GUI(False)


            Dim dir_origen As System.IO.DirectoryInfo = New IO.DirectoryInfo(origen.Text)
            Dim ARCHIVOS_ORIGEN() As IO.FileInfo
            ' The whole recursive listing is read before the loop starts. An unreadable subfolder
            ' throws here, and the outer Catch handles it.
            ARCHIVOS_ORIGEN = dir_origen.GetFiles("*.*", SearchOption.AllDirectories)

            TBC.SelectedIndex = 0
            ' Lets the form repaint the tab switch before the long loop blocks the UI thread.
            Application.DoEvents()

            LISTA_ORIGEN.Rows.Clear()
            LISTA_DESTINO.Rows.Clear()

            ' The counters start from zero on every run and are shown through actualizarContador.
            CONT_NUEVOS = 0
            CONT_MODIFICADOS = 0
            CONT_IGUALES = 0

            ' Counts only files in permitted directories, so the shown "(n/total)" can end below
            ' the total, which includes skipped files.
            Dim cont_arch_origen As Integer = 0
            Dim NOMBRES_ORIGEN As New ArrayList

            For Each arch As IO.FileInfo In ARCHIVOS_ORIGEN

                Dim arch_path_origen As String = arch.FullName
                Dim arch_dir_origen As String = Path.GetDirectoryName(arch_path_origen).ToLower

                ' Files outside the permitted directories are skipped before they touch the
                ' counter, progress or cancel check.
                If Not DirectorioPermitido(arch_dir_origen) Then Continue For

                Try

                    cont_arch_origen += 1
                    estado.Text = idioma.getVALOR(123) & " " & idioma.getVALOR(265) & " (" & cont_arch_origen & "/" & ARCHIVOS_ORIGEN.Length & ").."
                    Progreso(cont_arch_origen, ARCHIVOS_ORIGEN.Length)

                    ' Clearing the flag here means the destination pass below still runs when it
                    ' is enabled, and a second cancel is needed to stop it.
                    If PROCESO_CANCELAR Then
                        PROCESO_CANCELAR = False
                        Exit For
                    End If


                    'FILTRAR EXTENSION

                    Dim ext As String = Path.GetExtension(arch.FullName).ToLower.Replace(".", "")

                    ' A file is listed only if its extension is included and not excluded. A file
                    ' without extension is tested with an empty string.
                    Dim inc As Boolean = sistema.extensionIncluida(ext)
                    Dim exc As Boolean = sistema.extensionExcluida(ext)


                    If inc Then
                        If Not exc Then

                            Try
                                Dim path_donde_esta_el_arch As String = Path.GetDirectoryName(arch.FullName).ToLower
                                ' The directory gets its final backslash added before the
                                ' blocked-directory lookup.
                                sistema.agregarBarraFinal(path_donde_esta_el_arch)

                                If cfgParameters.DirectorioBloqueado(path_donde_esta_el_arch) Then

                                Else


                                    Dim FECHA_INICIO As DateTime = fecha.Value.AddDays(-1)
                                    Dim FECHA_FINAL As DateTime = fecha.Value

                                    Dim hora_modificacion_archivo As DateTime = arch.LastWriteTime

                                    Dim COND1 As Boolean = False
                                    Dim COND2 As Boolean = False

                                    ' The date filter has four modes, chosen from the Tag text of
                                    ' three controls. Hasta hoy keeps files written after the
                                    ' moment in fecha, and nothing limits the upper end.
                                    If forzarHastaHoy.Tag = "TRUE" Then
                                        'HASTA HOY ...
                                        FECHA_INICIO = fecha.Value
                                        FECHA_FINAL = Today
                                        COND1 = hora_modificacion_archivo > FECHA_INICIO
                                        COND2 = True
                                    ElseIf forzarIntervalo.Tag = "TRUE" Then

                                        'Por cada MES_FILTRADO_1/MES_FILTRADO_2 ....

                                        If MES_FILTRADO_1 <= 0 Or MES_FILTRADO_1 > 12 Then MES_FILTRADO_1 = Now.Month
                                        ' A month outside 1..12 is replaced by the current month
                                        ' and stored back in the field, so later files and runs
                                        ' see the corrected value.
                                        If MES_FILTRADO_2 <= 0 Or MES_FILTRADO_2 > 12 Then MES_FILTRADO_2 = Now.Month

                                        ' Finds the last day of the end month by trying 31, 30, 29
                                        ' and then 28. For February 2023 the first three throw and
                                        ' 28 is used; for February 2024, 29 is used. If all four
                                        ' throw, FECHA_FINAL keeps the value of fecha.
                                        Try
                                            FECHA_FINAL = New Date(anio_filtrado_2, MES_FILTRADO_2, 31)
                                        Catch ex As Exception
                                            Try
                                                FECHA_FINAL = New Date(anio_filtrado_2, MES_FILTRADO_2, 30)
                                            Catch ex2 As Exception
                                                Try
                                                    FECHA_FINAL = New Date(anio_filtrado_2, MES_FILTRADO_2, 29)
                                                Catch ex3 As Exception
                                                    Try
                                                        FECHA_FINAL = New Date(anio_filtrado_2, MES_FILTRADO_2, 28)
                                                    Catch ex4 As Exception

                                                    End Try
                                                End Try
                                            End Try
                                        End Try

                                        ' If this date cannot be built, the exception is caught by
                                        ' the Try around the directory check, and the file is not
                                        ' listed.
                                        FECHA_INICIO = New Date(anio_filtrado_1, MES_FILTRADO_1, 1)

                                        ' Dropping the time of day lets a file written on the last
                                        ' day still pass. For example, with March to May 2023 the
                                        ' range is 2023-03-01 to 2023-05-31 00:00. A file written
                                        ' 2023-05-31 14:00 becomes 2023-05-31 00:00 and passes.
                                        hora_modificacion_archivo = New DateTime(hora_modificacion_archivo.Year, hora_modificacion_archivo.Month, hora_modificacion_archivo.Day)

                                        COND1 = hora_modificacion_archivo >= FECHA_INICIO
                                        COND2 = hora_modificacion_archivo <= FECHA_FINAL

                                    ElseIf forzarTodos.Tag = "TRUE" Then

                                        COND1 = True
                                        COND2 = True

                                    ElseIf forzarTodos.Tag = "FALSE" And forzarIntervalo.Tag = "FALSE" And forzarTodos.Tag = "FALSE" Then

                                        ' In the default mode, only files written on the same
                                        ' calendar day as fecha are kept. If a Tag holds neither
                                        ' "TRUE" nor "FALSE", both conditions stay False and the
                                        ' file is skipped.
                                        COND1 = hora_modificacion_archivo.Year = FECHA_FINAL.Year And hora_modificacion_archivo.Month = FECHA_FINAL.Month And hora_modificacion_archivo.Day = FECHA_FINAL.Day
                                        COND2 = COND1

                                    End If


                                    If COND1 And COND2 Then


                                        Dim arch_nombre_origen As String = arch.FullName
                                        Dim arch_dif_origen As Boolean = False


                                        Dim arch_inf_origen As New FileInfo(arch_nombre_origen)
                                        ' The Double keeps all its whole digits and at most 3
                                        ' decimals. 1536 bytes gives "1.5 KB", 126976 bytes (124
                                        ' exactly) gives "124 KB", and 104857600 bytes gives
                                        ' "102400 KB".
                                        Dim o_size As String = Format(arch_inf_origen.Length / 1024, "0.###")
                                        o_size = o_size & " KB"


                                        LISTA_ORIGEN.Rows.Add()
                                        With LISTA_ORIGEN

                                            ' The row just added is the last one, so its index is
                                            ' RowCount - 1.
                                            Dim lista_row As Integer = LISTA_ORIGEN.RowCount - 1

                                            .Item(clock_imagen.Index, lista_row).Value = iLCK0.Image
                                            ' The lock column is set from sistema.estaBloqueado
                                            ' for the full path. The selection check always starts
                                            ' unchecked.
                                            .Item(clock_check.Index, lista_row).Value = sistema.estaBloqueado(arch_nombre_origen)

                                            .Item(ccheck_imagen.Index, lista_row).Value = iCHECK0.Image
                                            .Item(ccheck.Index, lista_row).Value = arch_dif_origen

                                            .Item(cruta.Index, lista_row).Value = arch_nombre_origen
                                            .Item(cname.Index, lista_row).Value = Path.GetFileName(arch_nombre_origen)
                                            .Item(csize.Index, lista_row).Value = o_size

                                            .Item(cdatemodorigen.Index, lista_row).Value = arch_inf_origen.LastWriteTime

                                            .Item(cdiferencias.Index, lista_row).Value = iNULL.Image

                                            .Item(cdatemoddestino.Index, lista_row).Value = ""

                                            .Item(cestado_imagen.Index, lista_row).Value = iNULL.Image
                                            .Item(cestado.Index, lista_row).Value = ""

                                            ' The 1 here and the 2 in the destination pass tell
                                            ' colorearFila which list the row belongs to.
                                            colorearFila(lista_row, LISTA_ORIGEN, 1)

                                        End With

                                        ' The key is the lowercase path with the source folder
                                        ' text removed. For example, source "C:\Web" and file
                                        ' "C:\Web\css\a.css" give "\css\a.css". Only files that
                                        ' passed every filter are added, so a target file whose
                                        ' source twin was filtered out counts as not found.
                                        Dim REF As String = arch_nombre_origen.ToLower.Replace(origen.Text.ToLower, "")
                                        NOMBRES_ORIGEN.Add(REF)

                                    End If

                                    ' Runs for every file that reached the date filter, whether or
                                    ' not it was listed.
                                    actualizarContador()

                                End If

                            Catch ex As Exception

                            End Try

                        End If
                    End If

                Catch ex As Exception

                End Try


            Next

            ' The destination pass runs only when the setting is on. It lists nothing that the
            ' source pass already listed.
            If cfgParameters.TARGET_ANALYZE Then

                Dim dir_destino As System.IO.DirectoryInfo = New IO.DirectoryInfo(destino.Text)
                Dim ARCHIVOS_DESTINO() As IO.FileInfo
                ARCHIVOS_DESTINO = dir_destino.GetFiles("*.*", SearchOption.AllDirectories)

                TBC.SelectedIndex = 1
                Application.DoEvents()

                Dim cont_arch_destination As Integer = 0

                For Each arch2 As IO.FileInfo In ARCHIVOS_DESTINO

                    Dim arch_path_destino As String = arch2.FullName
                    Dim arch_dir_destino As String = Path.GetDirectoryName(arch_path_destino).ToLower

                    If Not DirectorioPermitido(arch_dir_destino) Then Continue For

                    Try

                        ' Built the same way as the source key. For example, target "D:\Pub" and
                        ' file "D:\Pub\css\a.css" give "\css\a.css", which matches the example
                        ' above, so that file is skipped.
                        Dim REF As String = arch2.FullName.ToLower.Replace(destino.Text.ToLower, "")

                        If NOMBRES_ORIGEN.Contains(REF) Then

                        Else
                            'NO ENCONTRADO EN EL ORIGEN ES NUEVO EN EL DESTINO ....

                            cont_arch_destination += 1
                            ' Only unmatched files move the counter, but the total shown is every
                            ' file in the target tree.
                            estado.Text = idioma.getVALOR(123) & " " & idioma.getVALOR(266) & " (" & cont_arch_destination & "/" & ARCHIVOS_DESTINO.Length & ").."
                            Progreso(cont_arch_destination, ARCHIVOS_DESTINO.Length)

                            If PROCESO_CANCELAR Then
                                PROCESO_CANCELAR = False
                                Exit For
                            End If


                            'FILTRAR EXTENSION
                            Dim ext As String = Path.GetExtension(arch2.FullName).ToLower.Replace(".", "")
                            Dim inc As Boolean = sistema.extensionIncluida(ext)
                            Dim exc As Boolean = sistema.extensionExcluida(ext)

                            If inc Then
                                If Not exc Then

                                    Try

                                        Dim path_donde_esta_el_arch As String = Path.GetDirectoryName(arch2.FullName).ToLower
                                        sistema.agregarBarraFinal(path_donde_esta_el_arch)

                                        If cfgParameters.DirectorioBloqueado(path_donde_esta_el_arch) Then

                                        Else

                                            Dim FECHA_INICIO As DateTime = fecha.Value.AddDays(-1)
                                            Dim FECHA_FINAL As DateTime = fecha.Value

                                            Dim hora_modificacion_archivo As DateTime = arch2.LastWriteTime

                                            Dim COND1 As Boolean = False
                                            Dim COND2 As Boolean = False

                                            If forzarHastaHoy.Tag = "TRUE" Then
                                                'HASTA HOY ...
                                                FECHA_INICIO = fecha.Value
                                                FECHA_FINAL = Today
                                                COND1 = hora_modificacion_archivo > FECHA_INICIO
                                                COND2 = True
                                            ElseIf forzarIntervalo.Tag = "TRUE" Then


                                                'Por cada MES_FILTRADO_1/MES_FILTRADO_2 ....

                                                If MES_FILTRADO_1 <= 0 Or MES_FILTRADO_1 > 12 Then MES_FILTRADO_1 = Now.Month
                                                If MES_FILTRADO_2 <= 0 Or MES_FILTRADO_2 > 12 Then MES_FILTRADO_2 = Now.Month

                                                Try
                                                    FECHA_FINAL = New Date(anio_filtrado_2, MES_FILTRADO_2, 31)
                                                Catch ex As Exception
                                                    Try
                                                        FECHA_FINAL = New Date(anio_filtrado_2, MES_FILTRADO_2, 30)
                                                    Catch ex2 As Exception
                                                        Try
                                                            FECHA_FINAL = New Date(anio_filtrado_2, MES_FILTRADO_2, 29)
                                                        Catch ex3 As Exception
                                                            Try
                                                                FECHA_FINAL = New Date(anio_filtrado_2, MES_FILTRADO_2, 28)
                                                            Catch ex4 As Exception

                                                            End Try
                                                        End Try
                                                    End Try
                                                End Try

                                                FECHA_INICIO = New Date(anio_filtrado_1, MES_FILTRADO_1, 1)

                                                hora_modificacion_archivo = New DateTime(hora_modificacion_archivo.Year, hora_modificacion_archivo.Month, hora_modificacion_archivo.Day)

                                                COND1 = hora_modificacion_archivo >= FECHA_INICIO
                                                COND2 = hora_modificacion_archivo <= FECHA_FINAL


                                            ElseIf forzarTodos.Tag = "TRUE" Then

                                                COND1 = True
                                                COND2 = True

                                            ElseIf forzarTodos.Tag = "FALSE" And forzarIntervalo.Tag = "FALSE" And forzarTodos.Tag = "FALSE" Then

                                                COND1 = hora_modificacion_archivo.Year = FECHA_FINAL.Year And hora_modificacion_archivo.Month = FECHA_FINAL.Month And hora_modificacion_archivo.Day = FECHA_FINAL.Day
                                                COND2 = COND1

                                            End If

                                            ' Destination rows get no lock or selection cells;
                                            ' they fill only the path, name, size, date and empty
                                            ' status columns.
                                            If COND1 And COND2 Then

                                                Dim arch_nombre_destino As String = arch2.FullName
                                                Dim arch_dif_destino As Boolean = False
                                                Dim arch_inf_destino As New FileInfo(arch_nombre_destino)
                                                Dim d_size As String = Format(arch_inf_destino.Length / 1024, "0.###")
                                                d_size = d_size & " KB"


                                                LISTA_DESTINO.Rows.Add()

                                                With LISTA_DESTINO

                                                    Dim lista_row As Integer = LISTA_DESTINO.RowCount - 1

                                                    .Item(cruta2.Index, lista_row).Value = arch_nombre_destino
                                                    .Item(cname2.Index, lista_row).Value = Path.GetFileName(arch_nombre_destino)
                                                    .Item(csize2.Index, lista_row).Value = d_size

                                                    .Item(cdatemodorigen2.Index, lista_row).Value = arch_inf_destino.LastWriteTime

                                                    .Item(cdiferencias2.Index, lista_row).Value = iNULL.Image
                                                    .Item(cdatemoddestino2.Index, lista_row).Value = ""
                                                    .Item(cestado_imagen2.Index, lista_row).Value = iNULL.Image
                                                    .Item(cestado2.Index, lista_row).Value = ""

                                                    colorearFila(lista_row, LISTA_DESTINO, 2)

                                                End With

                                            End If

                                            actualizarContador()

                                        End If


                                    Catch ex As Exception

                                    End Try


                                End If
                            End If

                        End If


                    Catch ex As Exception

                    End Try

                Next

            End If

        Catch ex As Exception
            ' For example a subfolder that cannot be read stops the listing; the lists stay partial.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, idioma.getVALOR(105))
        End Try

        ' Every Exit Sub in the Try comes before GUI(False), and every exception is shown and
        ' caught, so once the UI is disabled this block always runs and re-enables it.
        seleccionarFilaCompleta(0, False)

        ' Setting the scroll bars off and back to vertical makes each grid lay out its scroll bar
        ' again after the bulk insert.
        LISTA_ORIGEN.ScrollBars = ScrollBars.None
        LISTA_ORIGEN.ScrollBars = ScrollBars.Vertical

        LISTA_DESTINO.ScrollBars = ScrollBars.None
        LISTA_DESTINO.ScrollBars = ScrollBars.Vertical


        ' The destination tab is shown only when the source list is empty and the destination list
        ' has rows.
        If LISTA_ORIGEN.RowCount = 0 And LISTA_DESTINO.RowCount > 0 Then
            TBC.SelectedIndex = 1
        Else
            TBC.SelectedIndex = 0
        End If


        ' The rows are sorted and all selections cleared before the form is enabled again.
        ordenarLista(ComponentModel.ListSortDirection.Descending)
        seleccionar("none")
        deseleccionarLista(LISTA_ORIGEN)
        deseleccionarLista(LISTA_DESTINO)

        estado.Text = idioma.getVALOR(50)
        actualizarContador()
        Application.DoEvents()

        Me.Progreso(False)
        ' The request flag is cleared only on this path, and the paths just used are written to
        ' the config and saved.
        PROCESO_ANALISIS_SOLICITADO = False

        cfgParameters.PATH_ORIGEN = origen.Text
        cfgParameters.PATH_DESTINO = destino.Text

        guardarCFG()

        ' The form is enabled only after the config has been saved.
        Me.GUI(True)

    End Sub

    ''' <summary>
    ''' Opens the reference analyzer for the selected row of whichever list is active. The folder of
    ''' that list is passed as the project root: origen for the source list, destino for the
    ''' destination list.
    ''' </summary>
    Public Sub buscarReferencias()

        Dim seleccionado As Integer = getFila()


        ' getFila returns -1 when no row is selected, and then nothing happens.
        If seleccionado <> -1 Then

            Dim PROYECTO_ENCURSO As String = ""


            Dim existe As Boolean

            Dim ext As String

            Dim archivo_okey_para_visualizar As Boolean

            Dim ARCH_ORIGEN_PATH As String = ""

            If isListaOrigen() Then

                PROYECTO_ENCURSO = origen.Text
                ARCH_ORIGEN_PATH = LISTA_ORIGEN.Item(cruta.Index, seleccionado).Value

            Else

                PROYECTO_ENCURSO = destino.Text
                ARCH_ORIGEN_PATH = LISTA_DESTINO.Item(cruta2.Index, seleccionado).Value

            End If

            existe = My.Computer.FileSystem.FileExists(ARCH_ORIGEN_PATH)
            ext = IO.Path.GetExtension(ARCH_ORIGEN_PATH).ToLower.Replace(".", "")
            ' Only files with the "asp" extension, in any letter case, can be analyzed.
            archivo_okey_para_visualizar = (ext = "asp")

            ' A missing file is reported before the extension, so a missing .txt file gets message
            ' 287, not 288.
            If existe And archivo_okey_para_visualizar Then

                Dim ta As New tool_analyzer(PROYECTO_ENCURSO, ARCH_ORIGEN_PATH)
                ' The analyzer opens modally, so this method returns only after it is closed.
                ta.ShowDialog()

            ElseIf Not existe Then

                MsgBox(idioma.getVALOR(287), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
                Exit Sub

            ElseIf Not archivo_okey_para_visualizar Then

                MsgBox(idioma.getVALOR(288), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
                Exit Sub

            End If

        End If

    End Sub

#End Region

    ''' <summary>
    ''' Acts on the selected row in one of three ways: compare it with its counterpart, open the
    ''' file, or open its folder. The folder is chosen when forzar_cargar_directorio is True or Ctrl
    ''' is held at the time of the call.
    ''' </summary>
    Public Sub cargarArchivoSeleccionado(ByVal forzar_cargar_directorio As Boolean)

        Dim seleccionado As Integer = getFila()

        If seleccionado <> -1 Then

            Dim forzar_carga_directorio As Boolean = False

            If forzar_cargar_directorio Then

                forzar_carga_directorio = True

            Else

                forzar_carga_directorio = My.Computer.Keyboard.CtrlKeyDown

            End If

            Dim existeOrig As Boolean
            Dim existeDest As Boolean

            Dim usarComp As Boolean = cfgParameters.USE_COMPARER

            Dim ARCH_ORIGEN_PATH As String = ""
            Dim ARCH_DESTINO_PATH As String = ""


            If isListaOrigen() Then

                ARCH_ORIGEN_PATH = LISTA_ORIGEN.Item(cruta.Index, seleccionado).Value
                ' The counterpart path comes from getDestinationFileName, given the list number: 1
                ' for the source list, 2 for the destination list.
                ARCH_DESTINO_PATH = getDestinationFileName(ARCH_ORIGEN_PATH, 1)

            Else

                ARCH_ORIGEN_PATH = LISTA_DESTINO.Item(cruta2.Index, seleccionado).Value
                ARCH_DESTINO_PATH = getDestinationFileName(ARCH_ORIGEN_PATH, 2)

            End If

            existeOrig = My.Computer.FileSystem.FileExists(ARCH_ORIGEN_PATH)
            existeDest = My.Computer.FileSystem.FileExists(ARCH_DESTINO_PATH)


            If Not forzar_carga_directorio Then

                ' Comparing needs both files to exist, and either USE_COMPARER on or Shift held.
                ' With USE_COMPARER off and Shift held, both files still go to the built-in
                ' comparer.
                If (usarComp Or My.Computer.Keyboard.ShiftKeyDown) And existeOrig And existeDest Then

                    Dim WINMERGE_PATH As String = sistema.d_PROGRAMA & "TOOLS\WINMERGE\winmerge.exe"
                    Dim WINMERGEU_PATH As String = sistema.d_PROGRAMA & "TOOLS\WINMERGE\WinMergeU.exe"

                    Dim winmerge_argumentos As String = ""

                    ' Each path is wrapped in double quotes, so paths with spaces reach the
                    ' external tool as two arguments.
                    winmerge_argumentos = """" & ARCH_ORIGEN_PATH & """ """ & ARCH_DESTINO_PATH & """"


                    ' Holding Shift skips the external tool. Otherwise winmerge.exe is tried
                    ' first, and if starting it throws (for example because only WinMergeU.exe is
                    ' present), WinMergeU.exe is tried next. A successful start ends the method.
                    If Not My.Computer.Keyboard.ShiftKeyDown And (My.Computer.FileSystem.FileExists(WINMERGE_PATH) Or My.Computer.FileSystem.FileExists(WINMERGEU_PATH)) Then
                        Try
                            System.Diagnostics.Process.Start(WINMERGE_PATH, winmerge_argumentos)
                            Exit Sub
                        Catch ex As Exception
                            Try
                                System.Diagnostics.Process.Start(WINMERGEU_PATH, winmerge_argumentos)
                                Exit Sub
                            Catch ex2 As Exception

                            End Try
                        End Try
                    End If

                    ' Reached when Shift is held, when neither executable exists, or when both
                    ' fail to start.
                    Dim tc As New tool_comparar(ARCH_ORIGEN_PATH, ARCH_DESTINO_PATH)
                    tc.ShowDialog()


                ElseIf MsgBox(idioma.getVALOR(201), MsgBoxStyle.YesNo, idioma.getVALOR(105)) = MsgBoxResult.Yes Then

                    Try
                        System.Diagnostics.Process.Start(ARCH_ORIGEN_PATH)
                    Catch ex As Exception
                        ' If the associated program cannot be started and the file exists, it is
                        ' opened in Notepad instead. Message 202 covers a missing file.
                        If My.Computer.FileSystem.FileExists(ARCH_ORIGEN_PATH) Then
                            Try
                                System.Diagnostics.Process.Start("notepad.exe", ARCH_ORIGEN_PATH)
                            Catch ex2 As Exception
                                MsgBox(ex2.Message, MsgBoxStyle.Exclamation, idioma.getVALOR(105))
                            End Try
                        Else
                            MsgBox(idioma.getVALOR(202), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
                        End If
                    End Try

                End If

            Else

                Try
                    ' Opens the folder that holds the file from the selected row, even if the file
                    ' itself no longer exists.
                    System.Diagnostics.Process.Start(Path.GetDirectoryName(ARCH_ORIGEN_PATH))
                Catch ex As Exception
                    MsgBox(idioma.getVALOR(203), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
                End Try

            End If

            Exit Sub

        End If

    End Sub

End Class
