' Manages the main form's file list: three mutually exclusive date-filter toggles, bulk selection
' and locking of rows, and copying of the checked rows. Each toggle keeps its on/off state in its
' Tag as the string "TRUE" or "FALSE"; evalGUI paints the toggles from those Tags and updateAviso
' writes the matching filter message. Changing a filter clears LISTA_ORIGEN and, when
' cfgParameters.AUTO_ANALYZE is on, starts a new analysis. copiar walks the checked, unlocked rows
' and hands each one to copiarArchivo with a backup path under a folder named by date and hour,
' then evalBackup removes backup folders that stayed empty. sistema.OCUPADO is the shared busy
' flag: GUI sets it while the controls are disabled, and the toggle and selection routines return
' early while it is set.
Imports System.IO
Imports System.Security.Permissions
Imports System.ComponentModel
Imports System.Threading

Partial Public Class main
    Inherits System.Windows.Forms.Form

    'VARIABLES

    'FUNCIONES

    Public Sub updateAviso()

        ' Each Tag is compared with the string "TRUE", so any other value counts as off.
        Dim forzarHoy As Boolean = If(forzarHastaHoy.Tag = "TRUE", True, False)
        Dim forzarInterv As Boolean = If(forzarIntervalo.Tag = "TRUE", True, False)
        Dim forzarT As Boolean = If(forzarTodos.Tag = "TRUE", True, False)

        ' The toggle routines leave at most one Tag set to "TRUE", so only one branch can match.
        ' With none set, the final default message is used.
        If forzarHoy Then
            aviso_listado.Text = idioma.getVALOR(127) & " (" & fecha.Value & ") " & idioma.getVALOR(128) & " (" & sistema.getDateOrdenES(True).Replace(".", "/") & ")"
        ElseIf forzarInterv Then

            ' Equal start and end month and year give the single-month wording, e.g. 3/2020 to
            ' 3/2020. Otherwise the range wording shows both ends, e.g. 3/2020 and 5/2020.
            If MES_FILTRADO_1 = MES_FILTRADO_2 And AÑO_FILTRADO_1 = AÑO_FILTRADO_2 Then
                aviso_listado.Text = idioma.getVALOR(129) & " (" & sistema.getMesActual(MES_FILTRADO_1) & idioma.getVALOR(130) & AÑO_FILTRADO_1 & ")"
            Else
                aviso_listado.Text = idioma.getVALOR(196) & " (" & sistema.getMesActual(MES_FILTRADO_1) & idioma.getVALOR(130) & AÑO_FILTRADO_1 & ") " & idioma.getVALOR(197) & " (" & sistema.getMesActual(MES_FILTRADO_2) & idioma.getVALOR(130) & AÑO_FILTRADO_2 & ")"
            End If

        ElseIf forzarT Then
            aviso_listado.Text = idioma.getVALOR(131)
        Else
            aviso_listado.Text = idioma.getVALOR(132) & " (" & fecha.Value & ")"
        End If
    End Sub

    ''' <summary>
    ''' True re-enables the menu, tabs and path fields and clears sistema.OCUPADO, while False does
    ''' the reverse. Every False must later be matched by a True, or the form stays locked and the
    ''' routines guarded by OCUPADO keep exiting at once.
    ''' </summary>
    Public Sub GUI(ByVal estado As Boolean)

        If estado Then
            'ACTIVADO
            sistema.OCUPADO = False

        Else
            'DESACTIVADO
            sistema.OCUPADO = True
        End If

        mainMenu.Enabled = estado
        TBC.Enabled = estado
        origen.Enabled = estado
        destino.Enabled = estado
    End Sub

    ''' <summary>
    ''' Reads only the Tags, so callers must change the Tags before calling it. A toggle that is on
    ''' is painted SlateBlue with white text, and one that is off is painted WhiteSmoke with black
    ''' text.
    ''' </summary>
    Public Sub evalGUI()

        'BOTONERIA FECHAS
        cestado.Visible = True

        If forzarHastaHoy.Tag = "TRUE" Then
            forzarHastaHoy.ThemeColor = Color.SlateBlue
            forzarHastaHoy.ForeColor = Color.White
        Else
            forzarHastaHoy.ThemeColor = Color.WhiteSmoke
            forzarHastaHoy.ForeColor = Color.Black
        End If

        If forzarIntervalo.Tag = "TRUE" Then
            forzarIntervalo.ThemeColor = Color.SlateBlue
            forzarIntervalo.ForeColor = Color.White
        Else
            forzarIntervalo.ThemeColor = Color.WhiteSmoke
            forzarIntervalo.ForeColor = Color.Black
        End If

        If forzarTodos.Tag = "TRUE" Then
            forzarTodos.ThemeColor = Color.SlateBlue
            forzarTodos.ForeColor = Color.White
        Else
            forzarTodos.ThemeColor = Color.WhiteSmoke
            forzarTodos.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' With True the "until today" toggle is forced on. With False its current state is flipped. In
    ''' both cases the other two toggles are switched off and the list is emptied before the toggles
    ''' are repainted.
    ''' </summary>
    Public Sub FORZAR_HOY(ByVal FORZAR_ESTADO As Boolean)

        If sistema.OCUPADO Then Exit Sub

        LISTA_ORIGEN.Rows.Clear()

        If FORZAR_ESTADO Then
            forzarHastaHoy.Tag = "TRUE"
            forzarIntervalo.Tag = "FALSE"
            forzarTodos.Tag = "FALSE"
        Else
            If forzarHastaHoy.Tag = "TRUE" Then
                forzarHastaHoy.Tag = "FALSE"
                forzarIntervalo.Tag = "FALSE"
                forzarTodos.Tag = "FALSE"
            Else
                forzarHastaHoy.Tag = "TRUE"
                forzarIntervalo.Tag = "FALSE"
                forzarTodos.Tag = "FALSE"
            End If
        End If

        evalGUI()

        'Si la lista ya ha sido generada y el auto analizador lo está, volver a analizar los archivos.
        If PROCESO_INICIAL_REALIZADO Then
            ' In a single-line If the statement after the colon belongs to the Then part, so the
            ' analysis request flag is set only when AUTO_ANALYZE is on.
            If cfgParameters.AUTO_ANALYZE Then PROCESO_ANALISIS_SOLICITADO = True : analizarArchivos(False)
        End If

    End Sub

    ''' <summary>
    ''' Flips the interval filter. Switching it on opens the selector dialog to pick a month range.
    ''' Switching it off resets the range to -1 after the user confirms.
    ''' </summary>
    Public Sub FORZAR_INTERVALO()

        'Si el sistema está OCUPADO, salir
        If sistema.OCUPADO Then Exit Sub

        'Si no se ha generado aún la lista, salir
        If Not PROCESO_INICIAL_REALIZADO Then Exit Sub

        If forzarIntervalo.Tag = "TRUE" Then

            ' The question is asked only when switching off. Declining leaves everything
            ' untouched, because no Tag or list has been changed yet.
            If MsgBox(idioma.getVALOR(269), MsgBoxStyle.YesNo, idioma.getVALOR(105)) <> MsgBoxResult.Yes Then
                Exit Sub
            End If

        End If

        PROCESO_ANALISIS_SOLICITADO = True

        LISTA_ORIGEN.Rows.Clear()

        If forzarIntervalo.Tag = "TRUE" Then
            forzarHastaHoy.Tag = "FALSE"
            forzarIntervalo.Tag = "FALSE"
            forzarTodos.Tag = "FALSE"
        Else
            forzarHastaHoy.Tag = "FALSE"
            forzarIntervalo.Tag = "TRUE"
            forzarTodos.Tag = "FALSE"
        End If

        ' Runs at most twice. Trace: a Tag of "TRUE" with OK stores the range and leaves the loop.
        ' With Cancel the Tag becomes "FALSE", so the second pass takes the clearing branch and
        ' exits. Switching off takes the clearing branch on the first pass.
        Do

            If forzarIntervalo.Tag = "FALSE" Then
                'FORZADO DE INTERVALO DESACTIVADO - Eliminamos los valores rango
                LISTA_ORIGEN.Rows.Clear()
                'Flags
                MES_FILTRADO_1 = -1
                ' -1 in all four month and year fields means that no interval is active.
                MES_FILTRADO_2 = -1
                AÑO_FILTRADO_1 = -1
                AÑO_FILTRADO_2 = -1

                evalGUI()
                Exit Sub

            Else
                'FORZADO DE INTERVALO ACTIVADO - Obtenemos los valores rango
                Dim selFecha As New selector
                If selFecha.ShowDialog() = DialogResult.OK Then

                    PROCESO_ANALISIS_SOLICITADO = True

                    LISTA_ORIGEN.Rows.Clear()

                    If forzarIntervalo.Tag = "TRUE" Then
                        forzarHastaHoy.Tag = "FALSE"
                        forzarTodos.Tag = "FALSE"
                    End If

                    ' SelectedIndex is zero-based, so index 0 gives month 1 and index 11 gives
                    ' month 12.
                    MES_FILTRADO_1 = (selFecha.MES_1.SelectedIndex + 1)
                    MES_FILTRADO_2 = (selFecha.MES_2.SelectedIndex + 1)

                    AÑO_FILTRADO_1 = selFecha.AÑO_1.Text
                    AÑO_FILTRADO_2 = selFecha.AÑO_2.Text

                    evalGUI()
                    ' The dialog's month and year values are read before Dispose, which is why it
                    ' comes after them.
                    selFecha.Dispose()

                    If cfgParameters.AUTO_ANALYZE Then
                        AnalizarAhora()
                    End If

                    Exit Do
                Else
                    ' Setting "FALSE" here makes the next pass through the loop clear the range
                    ' and repaint the toggles.
                    forzarIntervalo.Tag = "FALSE"
                    selFecha.Dispose()
                End If
            End If
        Loop

    End Sub

    ''' <summary>
    ''' Flips the "all files" filter. Switching it on asks for confirmation only when both the
    ''' origin and destination paths exist; if either is missing, it switches on without asking.
    ''' </summary>
    Public Sub FORZAR_TODOS()

        'Si el sistema está OCUPADO, salir
        If sistema.OCUPADO Then Exit Sub

        'Si no se ha generado aún la lista, salir
        If Not PROCESO_INICIAL_REALIZADO Then Exit Sub

        ' The analysis request is flagged before any branch, so it stays set even when the user
        ' later declines.
        PROCESO_ANALISIS_SOLICITADO = True

        If forzarTodos.Tag = "TRUE" Then
            forzarHastaHoy.Tag = "FALSE"
            forzarIntervalo.Tag = "FALSE"
            forzarTodos.Tag = "FALSE"
        Else
            'FORZAR CARGA COMPLETA DE DATOS
            Dim ESTADO_1 As Boolean = sistema.existeRuta(origen.Text)
            Dim ESTADO_2 As Boolean = sistema.existeRuta(destino.Text)

            If ESTADO_1 And ESTADO_2 Then
                ' Declining resets all three toggles and returns without clearing the list or
                ' starting an analysis.
                If MsgBox(idioma.getVALOR(133) & vbCr & vbCr & idioma.getVALOR(134), MsgBoxStyle.YesNo, idioma.getVALOR(105)) <> MsgBoxResult.Yes Then
                    forzarHastaHoy.Tag = "FALSE"
                    forzarIntervalo.Tag = "FALSE"
                    forzarTodos.Tag = "FALSE"
                    evalGUI()
                    Exit Sub
                Else
                    forzarHastaHoy.Tag = "FALSE"
                    forzarIntervalo.Tag = "FALSE"
                    forzarTodos.Tag = "TRUE"
                End If
            Else
                forzarHastaHoy.Tag = "FALSE"
                forzarIntervalo.Tag = "FALSE"
                forzarTodos.Tag = "TRUE"
            End If

        End If

        'Limpiando el contenido actual de la lista de archivos
        LISTA_ORIGEN.Rows.Clear()

        'Evaluando el GUI
        evalGUI()

        'LA OPCION ESTA ACTIVADA? SI/NO
        If cfgParameters.AUTO_ANALYZE Then
            AnalizarAhora()
        End If

    End Sub

    ''' <summary>
    ''' id is matched case-insensitively against "all", "none", "invert", "new" and "mod"; any other
    ''' value leaves every row unchanged. MODO_SELECCION chooses whether the check column ("select")
    ''' or the lock column and the file locks ("lock") are changed. The form is disabled for the
    ''' whole loop.
    ''' </summary>
    Public Sub seleccionar(ByVal id As String)

        'COMPROVAR SI EL SISTEMA ESTA OCUPADO
        If sistema.OCUPADO Then Exit Sub

        'COMPROVAR SI EL PROCESO INICIAL HA SIDO REALIZADO
        If Not PROCESO_INICIAL_REALIZADO Then Exit Sub

        ' An empty list returns before GUI(False), so the form is never left disabled here.
        If contarElementosLista(LISTA_ORIGEN) = 0 Then Exit Sub

        id = id.ToLower()

        'DESACTIVAR EL GUI
        GUI(False)

        'FORZAR PESTAÑA INICIAL
        TBC.SelectedIndex = 0

        For N_CORRIDA = 0 To LISTA_ORIGEN.RowCount - 1

            Dim RUTAUX As String = LISTA_ORIGEN(cruta.Index, N_CORRIDA).Value

            If id = "all" Then

                ' In select mode, rows whose file sistema.estaBloqueado reports as locked are
                ' skipped, so they never become checked.
                If MODO_SELECCION = "select" Then
                    'VERIFICAR SI EL ARCHIVO ESTA BLOQUEADO POR OTRO USUARIO
                    '>> SI >> VAMOS CON EL SIGUIENTE ARCHIVO
                    '>> NO >> SELECCIONAMOS EL ARCHIVO
                    If sistema.estaBloqueado(RUTAUX) Then
                        Continue For
                    Else
                        LISTA_ORIGEN(ccheck.Index, N_CORRIDA).Value = True
                        colorearSeleccion(LISTA_ORIGEN, N_CORRIDA, True)
                    End If
                End If

                ' Locking a row always clears its check first, so a row is never both checked and
                ' locked.
                If MODO_SELECCION = "lock" Then
                    LISTA_ORIGEN(ccheck.Index, N_CORRIDA).Value = False
                    colorearSeleccion(LISTA_ORIGEN, N_CORRIDA, False)

                    LISTA_ORIGEN(clock_check.Index, N_CORRIDA).Value = True
                    colorearBloqueo(LISTA_ORIGEN, N_CORRIDA, True)

                    sistema.bloquearArchivo(RUTAUX)
                End If


            ElseIf id = "none" Then

                ' "none" undoes only the active mode's column. In lock mode the removed locks do
                ' not bring back earlier checks.
                If MODO_SELECCION = "select" Then
                    LISTA_ORIGEN(ccheck.Index, N_CORRIDA).Value = False
                    colorearSeleccion(LISTA_ORIGEN, N_CORRIDA, False)
                End If

                If MODO_SELECCION = "lock" Then
                    LISTA_ORIGEN(clock_check.Index, N_CORRIDA).Value = False
                    colorearBloqueo(LISTA_ORIGEN, N_CORRIDA, False)

                    sistema.desbloquearArchivo(RUTAUX)
                End If

            ElseIf id = "invert" Then

                ' Trace for select mode: a checked row becomes unchecked, an unchecked free row
                ' becomes checked, and an unchecked locked row stays unchecked. In lock mode a
                ' locked row is unlocked, and any other row is unchecked and locked.
                Dim INTERRUPTORAUX As Boolean = False

                If MODO_SELECCION = "select" Then

                    INTERRUPTORAUX = LISTA_ORIGEN(ccheck.Index, N_CORRIDA).Value

                    If INTERRUPTORAUX Then
                        LISTA_ORIGEN(ccheck.Index, N_CORRIDA).Value = False
                        colorearSeleccion(LISTA_ORIGEN, N_CORRIDA, False)
                    Else
                        If sistema.estaBloqueado(RUTAUX) Then
                            Continue For
                        Else
                            LISTA_ORIGEN(ccheck.Index, N_CORRIDA).Value = True
                            colorearSeleccion(LISTA_ORIGEN, N_CORRIDA, True)
                        End If
                    End If

                End If


                If MODO_SELECCION = "lock" Then

                    INTERRUPTORAUX = LISTA_ORIGEN(clock_check.Index, N_CORRIDA).Value

                    If INTERRUPTORAUX Then
                        LISTA_ORIGEN(clock_check.Index, N_CORRIDA).Value = False
                        colorearBloqueo(LISTA_ORIGEN, N_CORRIDA, False)

                        sistema.desbloquearArchivo(RUTAUX)
                    Else
                        LISTA_ORIGEN(ccheck.Index, N_CORRIDA).Value = False
                        colorearSeleccion(LISTA_ORIGEN, N_CORRIDA, False)

                        LISTA_ORIGEN(clock_check.Index, N_CORRIDA).Value = True
                        colorearBloqueo(LISTA_ORIGEN, N_CORRIDA, True)
                        sistema.bloquearArchivo(RUTAUX)
                    End If

                End If

            ElseIf id = "new" Then

                Dim estadoArchivo As String = ""

                ' The status cell is upper-cased before it is compared with STATUS_NUEVO. Rows in
                ' any other state are left as they were and are not cleared.
                estadoArchivo = LISTA_ORIGEN(cestado.Index, N_CORRIDA).Value.ToString().ToUpper()

                If MODO_SELECCION = "select" Then
                    If estadoArchivo = STATUS_NUEVO Then
                        '>> VERIFICAR SI EL ARCHIVO ESTA BLOQUEADO
                        If sistema.estaBloqueado(RUTAUX) Then
                            Continue For
                        Else
                            LISTA_ORIGEN(ccheck.Index, N_CORRIDA).Value = True
                            colorearSeleccion(LISTA_ORIGEN, N_CORRIDA, True)
                        End If
                    End If
                End If

                If MODO_SELECCION = "lock" Then

                    If estadoArchivo = STATUS_NUEVO Then

                        LISTA_ORIGEN(ccheck.Index, N_CORRIDA).Value = False
                        colorearSeleccion(LISTA_ORIGEN, N_CORRIDA, False)

                        LISTA_ORIGEN(clock_check.Index, N_CORRIDA).Value = True
                        colorearBloqueo(LISTA_ORIGEN, N_CORRIDA, True)
                        sistema.bloquearArchivo(RUTAUX)

                    End If

                End If

            ElseIf id = "mod" Then
                Dim estadoArchivo As String = ""

                ' Works like the "new" branch, but acts only on rows whose upper-cased status
                ' equals STATUS_MODIFICADO.
                estadoArchivo = LISTA_ORIGEN(cestado.Index, N_CORRIDA).Value.ToString().ToUpper()

                If MODO_SELECCION = "select" Then

                    If estadoArchivo = STATUS_MODIFICADO Then

                        If sistema.estaBloqueado(RUTAUX) Then
                            Continue For
                        Else
                            LISTA_ORIGEN(ccheck.Index, N_CORRIDA).Value = True
                            colorearSeleccion(LISTA_ORIGEN, N_CORRIDA, True)
                        End If

                    End If

                End If

                If MODO_SELECCION = "lock" Then

                    If estadoArchivo = STATUS_MODIFICADO Then

                        LISTA_ORIGEN(ccheck.Index, N_CORRIDA).Value = False
                        colorearSeleccion(LISTA_ORIGEN, N_CORRIDA, False)

                        LISTA_ORIGEN(clock_check.Index, N_CORRIDA).Value = True
                        colorearBloqueo(LISTA_ORIGEN, N_CORRIDA, True)
                        sistema.bloquearArchivo(RUTAUX)

                    End If

                End If

            End If

        Next

        'ACTIVAR EL GUI
        GUI(True)

    End Sub

    ''' <summary>
    ''' Sets the check cell of row R only when isListaOrigen() is true. Any exception, such as an
    ''' out-of-range R, is swallowed, and then the row is left unchanged. The row colour is not
    ''' updated.
    ''' </summary>
    Public Sub seleccionarFilaCompleta(ByVal R As Integer, ByVal estado As Boolean)
        Try
            If isListaOrigen() Then LISTA_ORIGEN(ccheck.Index, R).Value = estado
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Counts every row, whatever its check or lock state.
    ''' </summary>
    Public Function contarElementosLista(ByRef LISTAAUX As DataGridView) As Integer
        Return LISTAAUX.RowCount
    End Function

    ''' <summary>
    ''' Counts the rows whose check cell is True. copiar uses this count as the total for its
    ''' progress display and final messages.
    ''' </summary>
    Public Function contarSeleccionados() As Integer

        Dim i As Integer = 0
        Dim seleccionado As Boolean
        Dim resultado As Integer = 0

        While i < LISTA_ORIGEN.RowCount
            seleccionado = LISTA_ORIGEN(ccheck.Index, i).Value
            If seleccionado Then resultado = resultado + 1
            i = i + 1
        End While

        Return resultado
    End Function

    ''' <summary>
    ''' Counts the rows whose lock-column cell is True.
    ''' </summary>
    Public Function contarBloqueados() As Integer
        Dim i As Integer = 0
        Dim bloqueado As Boolean
        Dim resultado As Integer = 0

        While i < LISTA_ORIGEN.RowCount
            bloqueado = LISTA_ORIGEN(clock_check.Index, i).Value
            If bloqueado Then resultado = resultado + 1
            i = i + 1
        End While

        Return resultado
    End Function

    Public Sub copiar()

        Dim ESTADO_1 As Boolean = sistema.existeRuta(origen.Text)
        Dim ESTADO_2 As Boolean = sistema.existeRuta(destino.Text)

        Dim SELECTED As Integer = contarSeleccionados()
        Dim COPIADOS As Integer = 0
        Dim LOCKED As Integer = 0
        ' The selected rows handled so far, shown against SELECTED.
        Dim PROCESADOS As Integer = 0

        ' Copying starts only when both paths exist. Otherwise a message reports the origin path
        ' when it is missing, and the destination path only when the origin exists.
        If ESTADO_1 And ESTADO_2 Then

            Dim filaIDX As Integer = 0
            LOG_OPERACION_OK.Clear()
            LOG_OPERACION_ER.Clear()

            ARCHIVOS_MODIFICADOS.Clear()

            ' The backup folder is sistema.d_BACKUPS plus the date, " - " and the current day,
            ' with the hour as a subfolder. CreateDirectory also creates any missing parent
            ' folders.
            Dim d_BACKUPS = sistema.d_BACKUPS & sistema.getDate(True) & " - " & sistema.getDiaActual() & "\"
            Dim d_BACKUPS_COPIA = d_BACKUPS & sistema.getHour(True) & "\"

            My.Computer.FileSystem.CreateDirectory(d_BACKUPS_COPIA)

            ' Sorting changes the row order, so it runs before the loop starts reading rows by
            ' index. Rows are then copied in ascending path order.
            LISTA_ORIGEN.Sort(cruta, ListSortDirection.Ascending)

            Do While filaIDX < LISTA_ORIGEN.RowCount

                Dim seleccionado As Boolean = LISTA_ORIGEN(ccheck.Index, filaIDX).Value
                Dim rutaMain As String = LISTA_ORIGEN(cruta.Index, filaIDX).Value

                If seleccionado Then

                    ' Example with origen "C:\A" and destino "D:\B": the row "C:\A\x\f.txt" maps
                    ' to "D:\B\x\f.txt". Its backup name becomes "x\f.txt", which is appended to
                    ' the hour folder. An empty name gives an empty backup path.
                    Dim nombreFicheroDestino = getBackUpFileName(getDestinationFileName(rutaMain, 1))
                    Dim rutaBackUp As String = ""

                    'GENERAR ALMACEN DE RUTAS
                    If nombreFicheroDestino <> "" Then
                        rutaBackUp = (d_BACKUPS_COPIA) & nombreFicheroDestino
                    Else
                        rutaBackUp = ""
                    End If


                    'SOLO SI EL ARCHIVO NO ESTA BLOQUEADO, SE PUEDE PROCESAR
                    If Not sistema.estaBloqueado(rutaMain) Then

                        'COPIAMOS
                        If copiarArchivo(rutaMain, rutaBackUp, True) Then
                            ' COPIADOS counts the selected, unlocked rows for which copiarArchivo
                            ' returned True. NO_COPIADOS and the choice of final message are all
                            ' derived from it.
                            COPIADOS = COPIADOS + 1
                        End If

                        ' Lets the form repaint during long copies, except on row indices that are
                        ' multiples of DIVISOR.
                        If filaIDX Mod DIVISOR <> 0 Then Application.DoEvents()

                        PROCESADOS += 1
                        estado.Text = idioma.getVALOR(195) & " (" & PROCESADOS & "/" & SELECTED & ").."

                        Progreso(PROCESADOS, SELECTED)
                    Else
                        ' Locked rows stay counted in SELECTED, so they are part of the SELECTED -
                        ' COPIADOS figure.
                        LOCKED = LOCKED + 1
                    End If
                End If

                filaIDX = filaIDX + 1
            Loop

            Application.DoEvents()

            ' Locked rows never increase PROCESADOS, so the display is set to full here. With 5
            ' selected and 1 locked, the loop stops at 4/5 and this line shows 5/5.
            estado.Text = idioma.getVALOR(195) & " (" & SELECTED & "/" & SELECTED & ").."
            Progreso(SELECTED, SELECTED)

            ' The log is skipped only when every selected row was locked. That includes the case
            ' of no selection at all, where 0 equals 0.
            If LOCKED <> SELECTED Then
                verLog()
            End If

            evalBackup(d_BACKUPS, d_BACKUPS_COPIA)

            ' Locked rows count as not copied. With 5 selected, 1 locked and 3 copied, NO_COPIADOS
            ' is 2.
            Dim NO_COPIADOS As Integer = SELECTED - COPIADOS

            ' The order of these checks matters. With nothing selected, LOCKED = SELECTED already
            ' holds, so the "all locked" message wins over the success branch. A full success
            ' re-runs the analysis instead of showing a message.
            If LOCKED = SELECTED Then
                MsgBox(idioma.getVALOR(135) & vbCr & vbCr & idioma.getVALOR(136), MsgBoxStyle.Exclamation, idioma.getVALOR(105))

            ElseIf COPIADOS = SELECTED Then
                PROCESO_ANALISIS_SOLICITADO = True
                sistema.OCUPADO = False
                analizarArchivos(False)
            ElseIf COPIADOS = 0 Then
                MsgBox(idioma.getVALOR(137) & vbCr & vbCr & idioma.getVALOR(138), MsgBoxStyle.Critical, idioma.getVALOR(105))
            Else
                MsgBox(idioma.getVALOR(139) & vbCr & vbCr & idioma.getVALOR(140) & " (" & NO_COPIADOS & ") " & idioma.getVALOR(141), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            End If

        Else
            If ESTADO_1 = False Then MsgBox(idioma.getVALOR(115), MsgBoxStyle.Exclamation, idioma.getVALOR(105)) Else If ESTADO_2 = False Then MsgBox(idioma.getVALOR(116), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
        End If

        ' Runs on both branches, so the status text and progress bar are reset even when a path
        ' was missing.
        estado.Text = idioma.getVALOR(50)
        Progreso(False)

    End Sub

    ''' <summary>
    ''' First deletes the hour folder if it holds no files at any depth. Then it deletes the day
    ''' folder if no subfolders are left in it. The hour folder must go first, so that a run which
    ''' copied nothing leaves no day folder behind. Errors in either step, such as a missing folder,
    ''' are ignored.
    ''' </summary>
    Public Sub evalBackup(d_BACKUP_DIA As String, d_BACKUP_COPIA As String)

        Try
            Dim BACKUP_COPIA As New DirectoryInfo(d_BACKUP_COPIA)
            Dim BACKUP_COPIA_GETFILES() As FileInfo = BACKUP_COPIA.GetFiles("*.*", SearchOption.AllDirectories)

            If BACKUP_COPIA_GETFILES.Length = 0 Then My.Computer.FileSystem.DeleteDirectory(d_BACKUP_COPIA, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception

        End Try

        Try
            Dim BACKUP_DIA As New DirectoryInfo(d_BACKUP_DIA)
            Dim BACKUP_DIA_GETDIRECTORYS() As DirectoryInfo = BACKUP_DIA.GetDirectories("*.*", SearchOption.TopDirectoryOnly)

            If BACKUP_DIA_GETDIRECTORYS.Length = 0 Then My.Computer.FileSystem.DeleteDirectory(d_BACKUP_DIA, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' idLista 1 maps from origen to destino, and any other value maps the reverse way. Returns ""
    ''' if an exception occurs.
    ''' </summary>
    Public Function getDestinationFileName(ByVal file As String, ByVal idLista As Integer) As String

        Try
            Dim FILENAME As String = Path.GetFileName(file)
            Dim FILEDIR As String
            Dim FILEPARENT As String
            Dim LINK_ORIGEN As String
            Dim LINK_DESTINO As String
            Dim FILEPATH_DEST As String
            Dim FILEDEST As String

            FILEPARENT = ""
            LINK_ORIGEN = ""
            LINK_DESTINO = ""
            FILEDEST = ""

            ' The platform's separator, as in the listed paths: "\" on Windows, "/" under Mono.
            Dim SEP As String = Path.DirectorySeparatorChar
            FILEPARENT = Path.GetFileName(Path.GetDirectoryName(file))
            FILEPATH_DEST = SEP & FILEPARENT & SEP & FILENAME

            If idLista = 1 Then
                LINK_ORIGEN = origen.Text
                LINK_DESTINO = destino.Text
            Else
                LINK_ORIGEN = destino.Text
                LINK_DESTINO = origen.Text
            End If

            ' Trace with origen "C:\A", destino "D:\B" and file "C:\A\x\f.txt": the tail
            ' "\x\f.txt" becomes "·", giving "C:\A·". Replacing the root and adding the name gives
            ' "D:\B·\f.txt". Putting "\x" back for "·" gives "D:\B\x\f.txt". The last Replace
            ' finds no origin text left.
            FILEDIR = file.Replace(FILEPATH_DEST, "·")
            FILEDEST = FILEDIR.Replace(LINK_ORIGEN, LINK_DESTINO) & SEP & FILENAME
            FILEDEST = FILEDEST.Replace("·", SEP & FILEPARENT)
            FILEDEST = FILEDEST.Replace(LINK_ORIGEN, LINK_DESTINO)

            Return FILEDEST

        Catch ex As Exception

        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Splits the file's folder on the name of the source root folder. The result is built only
    ''' when that name occurs exactly once. Example: root "C:\A" and file "C:\A\x\f.txt" give the
    ''' parts "C:\" and "\x\", so the result is destino &amp; "\x\" &amp; "f.txt". "C:\A\A\f.txt"
    ''' gives three parts and returns "".
    ''' </summary>
    Public Function getDestinationFileName2(ByVal file As String, ByVal idLista As Integer) As String

        Try

            Dim FILENAME As String = Path.GetFileName(file)
            Dim FILEDIR As String = Path.GetDirectoryName(file) & "\"
            Dim FILEPARENT As String
            Dim LINK_ORIGEN As String
            Dim LINK_DESTINO As String
            Dim FILEDEST As String

            Dim LIMITADOR As DirectoryInfo
            Dim FILEPATH_DEST As String
            Dim FILEPATH_DEST_REPLACE As String

            Dim fileStr() As String

            FILEPARENT = ""
            LINK_DESTINO = ""
            FILEPATH_DEST = ""
            FILEPATH_DEST_REPLACE = ""

            If idLista = 1 Then
                LINK_ORIGEN = origen.Text
            Else
                LINK_ORIGEN = destino.Text
            End If

            LIMITADOR = New DirectoryInfo(LINK_ORIGEN)
            FILEPARENT = Path.GetFileName(LIMITADOR.FullName)
            FILEPATH_DEST_REPLACE = FILEDIR.Replace(FILEPARENT, "·")

            fileStr = FILEPATH_DEST_REPLACE.Split("·")

            If fileStr.Length = 2 Then

                LINK_DESTINO = ""
                If idLista = 1 Then
                    LINK_DESTINO = destino.Text & fileStr(1) & FILENAME
                Else
                    LINK_DESTINO = origen.Text & fileStr(1) & FILENAME
                End If

                Return LINK_DESTINO
            Else
                Return ""
            End If

        Catch ex As Exception

        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Makes a destination path relative to destino for use inside the backup folder. Example:
    ''' "D:\B\x\f.txt" with destino "D:\B" becomes "\x\f.txt", which is then trimmed to "x\f.txt".
    ''' Returns "" if an exception occurs.
    ''' </summary>
    Public Function getBackUpFileName(ByVal file As String) As String

        Try

            Dim NN = file.Replace(destino.Text, "")
            ' Strips any number of leading separators or spaces, e.g. " \x\f.txt" becomes
            ' "x\f.txt". An empty string ends the loop, because it starts with neither.
            Do While (NN.StartsWith(Path.DirectorySeparatorChar) Or NN.StartsWith(" "))
                NN = NN.Substring(1)
            Loop
            ' VB strings have no escape sequences, so this turns each literal double backslash
            ' into one, e.g. "x\\f.txt" becomes "x\f.txt".
            NN = NN.Replace("\\", "\")
            Return NN
        Catch ex As Exception

        End Try
        Return ""
    End Function

End Class
