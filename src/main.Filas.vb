' Classifies each file row of the source and destination grids as new, modified or equal, paints
' it, copies files with an optional backup, and turns the copy log into a report. colorearFila
' works out the destination path and picks a state by MD5 or by last-write time. It writes the
' status cells and the row colors, then calls marcarDiferencias to mirror the colors into the
' differences column and to set a direction icon. actualizarContador later recounts the states
' from the row background colors, so those colors act as stored state. copiarArchivo appends
' blocks to LOG_OPERACION_OK, LOG_OPERACION_ER and ARCHIVOS_MODIFICADOS, and verLog reads those
' lists to build the report and the viewer.
Imports System.IO
Imports System.Text

Partial Public Class main
    Inherits Form

#Region "COLOREADOS"
    ''' <summary>
    ''' Classifies row k of a grid. An idLista of 1 selects the unsuffixed source columns and any
    ''' other value selects the columns ending in 2. The outer Try swallows every exception, so a
    ''' failure ends the method silently and keeps whatever cells were already written.
    ''' </summary>
    Public Sub colorearFila(ByVal k As Integer, ByRef LISTAAUX As DataGridView, ByVal idLista As Integer)
        Try
            Dim F1 As String = ""
            Dim F2 As String = ""

            If idLista = 1 Then
                F1 = LISTAAUX(cruta.Index, k).Value 'con la columna oculta con ruta del origen
            Else
                F1 = LISTAAUX(cruta2.Index, k).Value 'con la columna oculta con ruta del origen
            End If

            ' The destination path comes from the source path through the same mapping that
            ' copiarArchivo uses for list 1, so the grid state and the copy decision refer to the
            ' same file.
            F2 = getDestinationFileName(F1, idLista)

            Dim DATE_FECHA As String = ""
            ' The date display has its own Try, so a failure while reading the date shows "ERROR"
            ' in that cell instead of stopping the classification below.
            Try
                If My.Computer.FileSystem.FileExists(F2) Then
                    Dim info_f2 As FileInfo = New FileInfo(F2)
                    ' The DateTime is stored as text, because the same cell also holds the
                    ' not-found message.
                    DATE_FECHA = info_f2.LastWriteTime
                Else
                    DATE_FECHA = idioma.getVALOR(142) '"NO EXISTE"
                End If
            Catch ex As Exception
                DATE_FECHA = "ERROR"
            End Try

            'muestro la fecha de modificacion del ARCHIVO DESTINO
            If idLista = 1 Then
                LISTAAUX(cdatemoddestino.Index, k).Value = DATE_FECHA
            Else
                LISTAAUX(cdatemoddestino2.Index, k).Value = DATE_FECHA
            End If

            ' There are two modes. Content mode hashes both files, so files with identical bytes
            ' count as equal even when their dates differ. Date mode only compares LastWriteTime
            ' values.
            If cfgParameters.USE_CONTENIDO Then
                If My.Computer.FileSystem.FileExists(F2) Then

                    'determino si es igual o no analizando el contenido

                    Dim MD5_F1 As String = CheckMD5.getMD5CODEfromFILE(F1)
                    Dim MD5_F2 As String = CheckMD5.getMD5CODEfromFILE(F2)

                    ' Equal hash strings mean the contents match. Both files are read in full on
                    ' every call, so the cost grows with file size.
                    If MD5_F1 = MD5_F2 Then

                        '=== DETERMINADO QUE SON IGUALES

                        If idLista = 1 Then
                            LISTAAUX(cestado_imagen.Index, k).Value = auxStatusIgual.Image
                            LISTAAUX(cestado.Index, k).Value = STATUS_IGUAL
                        Else
                            LISTAAUX(cestado_imagen2.Index, k).Value = auxStatusIgual.Image
                            LISTAAUX(cestado2.Index, k).Value = STATUS_IGUAL
                        End If


                        ' The row BackColor is what actualizarContador counts later, so the
                        ' COLOR_BG_IGUAL, COLOR_BG_MODIFICADO and COLOR_BG_NUEVO values must stay
                        ' distinct from each other.
                        LISTAAUX.Rows.Item(k).DefaultCellStyle.BackColor = COLOR_BG_IGUAL
                        LISTAAUX.Rows.Item(k).DefaultCellStyle.ForeColor = COLOR_FC_IGUAL
                        LISTAAUX.Rows.Item(k).DefaultCellStyle.SelectionBackColor = COLOR_BG_SELECCION
                        LISTAAUX.Rows.Item(k).DefaultCellStyle.SelectionForeColor = COLOR_FC_SELECCION

                        ' This call runs after the row colors are set, and marcarDiferencias then
                        ' sets the direction icon from the dates even in content mode.
                        marcarDiferencias(F1, F2, k, idLista) 'colorea las dos columas

                        ' Only source rows (idLista = 1) add to the counters; destination rows are
                        ' painted but not counted.
                        If idLista = 1 Then
                            CONT_IGUALES += 1
                        End If

                    Else

                        '=== DETERMINADO QUE SON DIFERENTES

                        If idLista = 1 Then
                            LISTAAUX(cestado_imagen.Index, k).Value = auxStatusModificado.Image
                            LISTAAUX(cestado.Index, k).Value = STATUS_MODIFICADO
                        Else
                            LISTAAUX(cestado_imagen2.Index, k).Value = auxStatusModificado.Image
                            LISTAAUX(cestado2.Index, k).Value = STATUS_MODIFICADO
                        End If

                        LISTAAUX.Rows.Item(k).DefaultCellStyle.BackColor = COLOR_BG_MODIFICADO
                        LISTAAUX.Rows.Item(k).DefaultCellStyle.ForeColor = COLOR_FC_MODIFICADO
                        LISTAAUX.Rows.Item(k).DefaultCellStyle.SelectionBackColor = COLOR_BG_SELECCION
                        LISTAAUX.Rows.Item(k).DefaultCellStyle.SelectionForeColor = COLOR_FC_SELECCION

                        marcarDiferencias(F1, F2, k, idLista) 'colorea las dos columas

                        If idLista = 1 Then
                            CONT_MODIFICADOS += 1
                        End If

                    End If

                Else

                    ' The destination file does not exist, so the row is new and no hash is
                    ' computed.
                    If idLista = 1 Then
                        LISTAAUX(cestado_imagen.Index, k).Value = auxStatusNuevo.Image
                        LISTAAUX(cestado.Index, k).Value = STATUS_NUEVO
                    Else
                        LISTAAUX(cestado_imagen2.Index, k).Value = auxStatusNuevo.Image
                        LISTAAUX(cestado2.Index, k).Value = STATUS_NUEVO
                    End If

                    'no existe el archivo que se comparar
                    LISTAAUX.Rows.Item(k).DefaultCellStyle.BackColor = COLOR_BG_NUEVO
                    LISTAAUX.Rows.Item(k).DefaultCellStyle.ForeColor = COLOR_FC_NUEVO
                    LISTAAUX.Rows.Item(k).DefaultCellStyle.SelectionBackColor = COLOR_BG_SELECCION
                    LISTAAUX.Rows.Item(k).DefaultCellStyle.SelectionForeColor = COLOR_FC_SELECCION

                    marcarDiferencias(F1, F2, k, idLista) 'colorea las dos columas

                    If idLista = 1 Then
                        CONT_NUEVOS += 1
                    End If

                End If

            Else

                'solo usarmos la comparacion de fechas sin comparar el contenido

                Dim info_f1 As FileInfo = New FileInfo(F1)                  'cargo info del archivo origen
                Dim info_f2 As FileInfo = New FileInfo(F2)                  'cargo info del archivo destino

                Dim TIME_F1 As DateTime = info_f1.LastWriteTime             'fecha del origen ultima modificacion
                Dim TIME_F2 As DateTime = info_f2.LastWriteTime             'fecha del destino ultima modificacion

                Dim NUEVO As Boolean = Not My.Computer.FileSystem.FileExists(F2) 'no existe ARCHIVO DESTINO
                ' Equality is exact to the tick. For example, a source at 10:00:00.000 and a
                ' destination at 10:00:00.500 are DISTINTOS. A destination newer than the source
                ' is also marked modified here, and marcarDiferencias shows which side is newer.
                Dim DISTINTOS As Boolean = Not (TIME_F1 = TIME_F2)          'son distintos
                Dim IGUALES As Boolean = (TIME_F1 = TIME_F2)                'son iguales

                If NUEVO Then

                    '=== NUEVO

                    LISTAAUX.Rows.Item(k).DefaultCellStyle.BackColor = COLOR_BG_NUEVO
                    LISTAAUX.Rows.Item(k).DefaultCellStyle.ForeColor = COLOR_FC_NUEVO

                    LISTAAUX.Rows.Item(k).DefaultCellStyle.SelectionBackColor = COLOR_BG_SELECCION
                    LISTAAUX.Rows.Item(k).DefaultCellStyle.SelectionForeColor = COLOR_FC_SELECCION

                    If idLista = 1 Then
                        LISTAAUX(cestado_imagen.Index, k).Value = auxStatusNuevo.Image
                        LISTAAUX(cestado.Index, k).Value = STATUS_NUEVO
                    Else
                        LISTAAUX(cestado_imagen2.Index, k).Value = auxStatusNuevo.Image
                        LISTAAUX(cestado2.Index, k).Value = STATUS_NUEVO
                    End If

                    marcarDiferencias(F1, F2, k, idLista) 'colorea las dos columas

                    If idLista = 1 Then
                        CONT_NUEVOS += 1
                    End If

                ElseIf DISTINTOS Then

                    '=== MODIFICADO

                    LISTAAUX.Rows.Item(k).DefaultCellStyle.BackColor = COLOR_BG_MODIFICADO
                    LISTAAUX.Rows.Item(k).DefaultCellStyle.ForeColor = COLOR_FC_MODIFICADO

                    LISTAAUX.Rows.Item(k).DefaultCellStyle.SelectionBackColor = COLOR_BG_SELECCION
                    LISTAAUX.Rows.Item(k).DefaultCellStyle.SelectionForeColor = COLOR_FC_SELECCION

                    If idLista = 1 Then
                        LISTAAUX(cestado_imagen.Index, k).Value = auxStatusModificado.Image
                        LISTAAUX(cestado.Index, k).Value = STATUS_MODIFICADO
                    Else
                        LISTAAUX(cestado_imagen2.Index, k).Value = auxStatusModificado.Image
                        LISTAAUX(cestado2.Index, k).Value = STATUS_MODIFICADO
                    End If


                    marcarDiferencias(F1, F2, k, idLista) 'colorea las dos columas

                    If idLista = 1 Then
                        CONT_MODIFICADOS += 1
                    End If

                ElseIf IGUALES Then

                    '=== SON IDENTICOS

                    LISTAAUX.Rows.Item(k).DefaultCellStyle.BackColor = COLOR_BG_IGUAL
                    LISTAAUX.Rows.Item(k).DefaultCellStyle.ForeColor = COLOR_FC_IGUAL

                    LISTAAUX.Rows.Item(k).DefaultCellStyle.SelectionBackColor = COLOR_BG_SELECCION
                    LISTAAUX.Rows.Item(k).DefaultCellStyle.SelectionForeColor = COLOR_FC_SELECCION

                    If idLista = 1 Then
                        LISTAAUX(cestado_imagen.Index, k).Value = auxStatusIgual.Image
                        LISTAAUX(cestado.Index, k).Value = STATUS_IGUAL
                    Else
                        LISTAAUX(cestado_imagen2.Index, k).Value = auxStatusIgual.Image
                        LISTAAUX(cestado2.Index, k).Value = STATUS_IGUAL
                    End If

                    marcarDiferencias(F1, F2, k, idLista) 'colorea las dos columas

                    If idLista = 1 Then
                        CONT_IGUALES += 1
                    End If

                Else

                    '=== NO PROCESADO - NO PUEDE COMPARARSE

                    LISTAAUX.Rows.Item(k).DefaultCellStyle.BackColor = Color.White
                    LISTAAUX.Rows.Item(k).DefaultCellStyle.ForeColor = Color.Black

                    LISTAAUX.Rows.Item(k).DefaultCellStyle.SelectionBackColor = COLOR_BG_SELECCION
                    LISTAAUX.Rows.Item(k).DefaultCellStyle.SelectionForeColor = COLOR_FC_SELECCION

                    marcarDiferencias(F1, F2, k, idLista) 'colorea las dos columas

                    If idLista = 1 Then
                        LISTAAUX(cestado_imagen.Index, k).Value = iNULL.Image
                        LISTAAUX(cestado.Index, k).Value = ""
                    Else
                        LISTAAUX(cestado_imagen2.Index, k).Value = iNULL.Image
                        LISTAAUX(cestado2.Index, k).Value = ""
                    End If

                End If


            End If

            'limpio colores
            LISTAAUX(cestado_imagen.Index, k).Style.BackColor = Color.White
            LISTAAUX(cestado_imagen.Index, k).Style.ForeColor = Color.Black

            LISTAAUX(cestado_imagen.Index, k).Style.SelectionBackColor = Color.White
            LISTAAUX(cestado_imagen.Index, k).Style.SelectionForeColor = Color.Black

            ' The lock shading is recomputed on each call from the file's locked state in sistema,
            ' and it is applied to LISTA_ORIGEN at row k.
            If sistema.estaBloqueado(F1) Then
                colorearBloqueo(LISTA_ORIGEN, k, True)
            Else
                colorearBloqueo(LISTA_ORIGEN, k, False)
            End If

            ' On source rows the checkbox cell stays white whatever the row color.
            If idLista = 1 Then
                LISTAAUX(ccheck.Index, k).Style.BackColor = Color.White
                LISTAAUX(ccheck.Index, k).Style.SelectionBackColor = Color.White
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Chooses the grid from idLista, copies the name cell's colors onto the differences cell, and
    ''' chooses an icon from the imagenes list by comparing the two last-write times. The
    ''' PictureBoxes only hold images; they are never shown.
    ''' </summary>
    Public Sub marcarDiferencias(ByVal f1 As String, ByVal f2 As String, ByVal r As Integer, ByVal idLista As Integer)

        'analiza el contenido
        ' 1. calcula diferencias y las muestra sobre la columna DIFERENCIAS
        ' 2. muestra los colores correspondientes en el estado de la columna de diferencias

        Dim p_main As New PictureBox
        Dim p_new As New PictureBox
        Dim p_mod As New PictureBox
        Dim p_old As New PictureBox
        Dim p_null As New PictureBox

        p_main.Image = imagenes.Images.Item(0)
        p_new.Image = imagenes.Images.Item(1)
        p_mod.Image = imagenes.Images.Item(2)
        p_old.Image = imagenes.Images.Item(3)
        p_null.Image = imagenes.Images.Item(4)

        'determino veces el color que debo usar (de la columna NOMBRE) para aplicarlo a la columna DIFERENCIAS

        Dim listaAUX As DataGridView
        If idLista = 1 Then
            listaAUX = LISTA_ORIGEN
        Else
            listaAUX = LISTA_DESTINO
        End If

        Dim indiceColumnaNOMBRE As Integer = -1
        Dim indiceColumnaDIFERENCIAS As Integer = -1

        If idLista = 1 Then
            indiceColumnaNOMBRE = cname.Index
            indiceColumnaDIFERENCIAS = cdiferencias.Index
        Else
            indiceColumnaNOMBRE = cname2.Index
            indiceColumnaDIFERENCIAS = cdiferencias2.Index

        End If

        ' FileInfo and the date reads sit inside the Try, so a bad path ends in the error branch
        ' and not in colorearFila's silent catch.
        Try

            Dim INFO_ORIGEN As FileInfo = New FileInfo(f1)              'cargo info del archivo origen
            Dim INFO_DESTINO As FileInfo = New FileInfo(f2)             'cargo info del archivo destino

            Dim TIME_F1 As DateTime = INFO_ORIGEN.LastWriteTime         'fecha del origen ultima modificacion
            Dim TIME_F2 As DateTime = INFO_DESTINO.LastWriteTime        'fecha del destino ultima modificacion
            Dim DEBE_COMPARAR As Boolean = My.Computer.FileSystem.FileExists(f2)

            ' This reads the name cell's own Style, not the row DefaultCellStyle that colorearFila
            ' sets.
            Dim aColor As Color = listaAUX(indiceColumnaNOMBRE, r).Style.BackColor
            Dim sColor As Color = listaAUX(indiceColumnaNOMBRE, r).Style.ForeColor

            listaAUX(indiceColumnaDIFERENCIAS, r).Style.BackColor = aColor
            listaAUX(indiceColumnaDIFERENCIAS, r).Style.SelectionBackColor = aColor
            listaAUX(indiceColumnaDIFERENCIAS, r).Style.ForeColor = sColor
            listaAUX(indiceColumnaDIFERENCIAS, r).Style.SelectionForeColor = sColor

            If DEBE_COMPARAR Then

                ' Example: a source at 12:05 and a destination at 12:00 set MODIFICADO and show
                ' image 2. A source at 11:55 shows image 3. Equal times show image 1.
                Dim IGUALES As Boolean = TIME_F1 = TIME_F2
                Dim MODIFICADO As Boolean = (TIME_F1 > TIME_F2)
                Dim ORIGEN_MAYOR As Boolean = (TIME_F1 < TIME_F2) 'más antiguo

                'si la imagen se más reciente en el ORIGEN o en el DESTINO
                If IGUALES Then
                    listaAUX(indiceColumnaDIFERENCIAS, r).Value = p_new.Image
                ElseIf MODIFICADO Then
                    listaAUX(indiceColumnaDIFERENCIAS, r).Value = p_mod.Image
                ElseIf ORIGEN_MAYOR Then
                    listaAUX(indiceColumnaDIFERENCIAS, r).Value = p_old.Image 'más antiguo
                End If

            Else
                ' A missing destination gets the same icon as a newer source.
                listaAUX(indiceColumnaDIFERENCIAS, r).Value = p_mod.Image

            End If


            ' Tag holds the last error text, and clearing it on success stops an older error
            ' message from staying on the cell.
            listaAUX(indiceColumnaDIFERENCIAS, r).Tag = "" 'para los errores

        Catch ex As Exception

            ' On failure the error text goes into the Tag, the whole row takes the error colors,
            ' and the icon becomes image 4. After this, actualizarContador no longer counts the
            ' row under any state.
            listaAUX(indiceColumnaDIFERENCIAS, r).Tag = ex.Message

            listaAUX.Rows.Item(r).DefaultCellStyle.BackColor = COLOR_BG_ERROR
            listaAUX.Rows.Item(r).DefaultCellStyle.ForeColor = COLOR_FC_ERROR

            listaAUX(indiceColumnaDIFERENCIAS, r).Value = p_null.Image
        End Try

    End Sub

    ''' <summary>
    ''' Shows the check state as an image in ccheck_imagen and keeps both check cells white. The
    ''' caller sets the Boolean in ccheck itself.
    ''' </summary>
    Public Sub colorearSeleccion(ByRef LISTAAUX As DataGridView, ByVal k As Integer, ByVal estado As Boolean)
        LISTAAUX(ccheck.Index, k).Style.BackColor = Color.White
        LISTAAUX(ccheck.Index, k).Style.SelectionBackColor = Color.White

        LISTAAUX(ccheck_imagen.Index, k).Style.BackColor = Color.White
        LISTAAUX(ccheck_imagen.Index, k).Style.SelectionBackColor = Color.White

        If estado Then
            LISTAAUX(ccheck_imagen.Index, k).Value = iCHECK1.Image
        Else
            LISTAAUX(ccheck_imagen.Index, k).Value = iCHECK0.Image
        End If
    End Sub

    ''' <summary>
    ''' Only paints the clock_check cell grey when locked and sets the padlock image. The locking
    ''' itself is done through sistema by the caller.
    ''' </summary>
    Public Sub colorearBloqueo(ByRef LISTAAUX As DataGridView, ByVal k As Integer, ByVal estado As Boolean)
        If estado Then
            LISTAAUX(clock_check.Index, k).Style.BackColor = Color.Gray
            LISTAAUX(clock_check.Index, k).Style.SelectionBackColor = Color.Gray
        Else
            LISTAAUX(clock_check.Index, k).Style.BackColor = Color.White
            LISTAAUX(clock_check.Index, k).Style.SelectionBackColor = Color.White
        End If

        LISTAAUX(clock_imagen.Index, k).Style.BackColor = Color.White
        LISTAAUX(clock_imagen.Index, k).Style.SelectionBackColor = Color.White

        If estado Then
            LISTAAUX(clock_imagen.Index, k).Value = iLCK1.Image
        Else
            LISTAAUX(clock_imagen.Index, k).Value = iLCK0.Image
        End If
    End Sub

#End Region

#Region "CONTROL DE VARIABLES GLOBALES"
    ''' <summary>
    ''' Returns False when the file is locked, when no destination can be worked out, or when an
    ''' exception occurs, and True otherwise. copyAll copies without any date test; otherwise only a
    ''' source newer than its destination is copied.
    ''' </summary>
    Public Function copiarArchivo(ByVal f As String, ByVal f_backup As String, ByVal copyAll As Boolean) As Boolean
        'antes chequear todo: nulas, bloqueos, etc..

        If sistema.estaBloqueado(f) Then
            Return False
        End If

        Dim F1 As String = f 'origen
        Dim F2 As String = getDestinationFileName(f, 1) 'destino

        ' An empty destination means the path mapping failed. Like every log block, this one ends
        ' with an empty line, which separates the entries in the report.
        If F2 = "" Then
            LOG_OPERACION_ER.Add(idioma.getVALOR(145)) '"COPIAR ARCHIVO:"
            LOG_OPERACION_ER.Add(idioma.getVALOR(146) & F1) '"    [ORIGEN]:  "
            LOG_OPERACION_ER.Add(idioma.getVALOR(147) & "¿?") '"      [DESTINO]:  "
            LOG_OPERACION_ER.Add(idioma.getVALOR(148)) '"      [RESULTADO]:  NO COPIADO"
            LOG_OPERACION_ER.Add(idioma.getVALOR(149)) '"      [MOTIVO]:  NO PUEDE DETERMINAR RUTA DESTINO"
            LOG_OPERACION_ER.Add("")
            Return False
        Else
            ' The source path is recorded before any copy is attempted. verLog passes this list to
            ' the viewer, so it also holds files that the date test later skips or whose copy
            ' throws.
            ARCHIVOS_MODIFICADOS.Add(F1)
        End If

        Try
            Dim INFO_ORIGEN As FileInfo = New FileInfo(F1)              'cargo info del archivo origen
            Dim INFO_DESTINO As FileInfo = New FileInfo(F2)             'cargo info del archivo destino

            If copyAll Then

                LOG_OPERACION_OK.Add(idioma.getVALOR(145)) '"      [COPIAR ARCHIVO]:"
                LOG_OPERACION_OK.Add(idioma.getVALOR(146) & F1) '"    [ORIGEN]:  "
                LOG_OPERACION_OK.Add(idioma.getVALOR(147) & F2) '"      [DESTINO]:  "

                ' Existence is read before copying, because afterwards the destination always
                ' exists. This value picks the overwritten or copied result message.
                Dim sobrescribir As Boolean = My.Computer.FileSystem.FileExists(F2)
                ' The current destination is copied to f_backup before it is overwritten. Any
                ' backup error, such as a destination that does not exist yet, is swallowed and
                ' the copy goes ahead.
                If cfgParameters.USE_BACKUP AndAlso Not f_backup = "" Then
                    Try
                        My.Computer.FileSystem.CopyFile(F2, f_backup, True) 'realiza el backup
                    Catch EEx As Exception
                    End Try
                End If
                ' The third argument, True, lets CopyFile replace an existing destination.
                My.Computer.FileSystem.CopyFile(F1, F2, True) 'hace la copia

                If sobrescribir Then
                    LOG_OPERACION_OK.Add(idioma.getVALOR(150)) '"      [RESULTADO]:  SOBREESCRITO"
                Else
                    LOG_OPERACION_OK.Add(idioma.getVALOR(151)) '"      [RESULTADO]:  COPIADO"
                End If

                LOG_OPERACION_OK.Add("")

            Else

                'anilizo si fecha destino es menor o mayor

                Dim TIME_Origen As DateTime = INFO_ORIGEN.LastWriteTime        'fecha del origen ultima modificacion
                Dim TIME_Destino As DateTime = INFO_DESTINO.LastWriteTime        'fecha del destino ultima modificacion

                ' Only a source newer than its destination is copied; a missing destination reads as
                ' 1601, so it always is.
                Dim RESTA_FECHAS = TIME_Origen - TIME_Destino
                ' Any positive difference counts. For example, a source at 10:00 and a destination
                ' at 09:59 differ by about 0.000694 days, so the file is copied; equal times give
                ' 0, so it is not copied.
                Dim CONDICION As Boolean = (RESTA_FECHAS.TotalDays > 0)

                If CONDICION Then

                    LOG_OPERACION_OK.Add(idioma.getVALOR(145)) '"      [COPIAR ARCHIVO]:"
                    LOG_OPERACION_OK.Add(idioma.getVALOR(146) & F1) '"      [ORIGEN]: "
                    LOG_OPERACION_OK.Add(idioma.getVALOR(147) & F2) '"      [DESTINO]: "

                    Dim sobrescribir As Boolean = My.Computer.FileSystem.FileExists(F2)

                    If cfgParameters.USE_BACKUP AndAlso Not f_backup = "" Then
                        Try
                            My.Computer.FileSystem.CopyFile(F2, f_backup, True) 'realiza el backup
                        Catch EEx As Exception
                        End Try
                    End If

                    My.Computer.FileSystem.CopyFile(F1, F2, True)
                    If sobrescribir Then
                        LOG_OPERACION_OK.Add(idioma.getVALOR(150)) '"      [RESULTADO]:  SOBREESCRITO"
                    Else
                        LOG_OPERACION_OK.Add(idioma.getVALOR(151)) '"      [RESULTADO]:  COPIADO"
                    End If
                    LOG_OPERACION_OK.Add("")
                Else
                    'si el archivo ORIGEN es menor no se actualiza el archivo destinos
                    LOG_OPERACION_ER.Add(idioma.getVALOR(145)) '"COPIAR ARCHIVO:"
                    LOG_OPERACION_ER.Add(idioma.getVALOR(146) & F1) '"    [ORIGEN]:  "
                    LOG_OPERACION_ER.Add(idioma.getVALOR(147) & F2) '"      [DESTINO]:  "
                    ' The skip is logged in the error list, yet the method still reaches Return
                    ' True below.
                    LOG_OPERACION_ER.Add(idioma.getVALOR(152)) '"      [RESULTADO]:  NO COPIADO (NO ES MAS NUEVO EL ORIGEN)"
                    LOG_OPERACION_ER.Add("")
                End If
            End If

            ' True covers both the copied path and the skipped-as-not-newer path; it only means no
            ' exception occurred.
            Return True
        Catch ex As Exception
            ' If CopyFile throws after the header lines were added to LOG_OPERACION_OK, those
            ' lines stay there and a full failure block is also added to LOG_OPERACION_ER.
            LOG_OPERACION_ER.Add(idioma.getVALOR(145)) '"COPIAR ARCHIVO:"
            LOG_OPERACION_ER.Add(idioma.getVALOR(146) & F1) '"    [ORIGEN]:  "
            LOG_OPERACION_ER.Add(idioma.getVALOR(147) & F2) '"      [DESTINO]:  "
            LOG_OPERACION_ER.Add(idioma.getVALOR(148)) '"      [RESULTADO]:  NO COPIADO"
            LOG_OPERACION_ER.Add(idioma.getVALOR(153) & ex.Message) '"      [MOTIVO]:  "
            LOG_OPERACION_ER.Add("")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes a report from the accumulated lists into a log file named with the current date and
    ''' time, then opens the logreader viewer as a modal dialog.
    ''' </summary>
    Public Sub verLog()
        'muestra el archivo de log

        Dim F_LOG As String = sistema.d_LOGS & "LOG." & sistema.getDateFull & ".txt"
        ' The directories are created before the writer opens a file under d_LOGS.
        sistema.crearDirs()

        Try
            ' The False argument overwrites any file with the same name instead of appending to
            ' it.
            Dim LogWriter As StreamWriter = New StreamWriter(F_LOG, False, Encoding.Default)
            LogWriter.WriteLine("")
            LogWriter.WriteLine("------------------------------------------------------------------")
            LogWriter.WriteLine(idioma.getVALOR(154) & " - [" & Date.Now & "]") '"LOG DE ..."
            LogWriter.WriteLine("------------------------------------------------------------------")


            'LISTA DE CAMBIOS ..... ARCHIVOS COPIADOS! copiados (nuevos o sobrescritos)
            If LOG_OPERACION_OK.Count > 0 Then
                LogWriter.WriteLine("------------------------------------------------------------------")
                LogWriter.WriteLine(idioma.getVALOR(155)) '"LISTA DE CAMBIOS: "
                LogWriter.WriteLine("------------------------------------------------------------------")
            End If

            ' This first section keeps only the lines that contain the destination label and
            ' removes the label. For example, "[DESTINO]: X\a.txt" becomes "X\a.txt", so the
            ' section lists only the destination paths that were written.
            For Each reg In LOG_OPERACION_OK
                Dim LINEA As String = reg
                LINEA = Trim(LINEA) 'limpio
                If LINEA.Contains(idioma.getVALOR(147)) Then
                    LINEA = LINEA.Replace(idioma.getVALOR(147), "")
                    LINEA = Trim(LINEA) 'limpio
                    LogWriter.WriteLine(LINEA)
                End If
            Next

            'ARCHIVOS MODIFICADOS  
            If LOG_OPERACION_OK.Count > 0 Or LOG_OPERACION_ER.Count > 0 Then
                LogWriter.WriteLine("------------------------------------------------------------------")
                LogWriter.WriteLine(idioma.getVALOR(156)) '"ARCHIVOS MODIFICADOS:"
                LogWriter.WriteLine("------------------------------------------------------------------")
            End If

            'ARCHIVOS ACTUALIZADAS (COPIADAS)
            If LOG_OPERACION_OK.Count > 0 Then
                LogWriter.WriteLine("------------------------------------------------------------------")
                LogWriter.WriteLine(idioma.getVALOR(157)) '"ARCHIVOS ACTUALIZADOS O NUEVAS A LA VERSION MAS RECIENTE"
                LogWriter.WriteLine("------------------------------------------------------------------")
            End If

            ' The complete OK blocks follow with their indentation trimmed, including the empty
            ' separator lines.
            For Each reg In LOG_OPERACION_OK
                Dim LINEA As String = reg
                LINEA = Trim(LINEA) 'limpio
                LogWriter.WriteLine(LINEA)
            Next

            'ARCHIVOS ERRONEOS
            If LOG_OPERACION_ER.Count > 0 Then
                LogWriter.WriteLine("------------------------------------------------------------------")
                LogWriter.WriteLine(idioma.getVALOR(158)) '"ARCHIVOS NO ACTUALIZADOS POR ALGUN ERROR"
                LogWriter.WriteLine("------------------------------------------------------------------")
            End If
            For Each reg In LOG_OPERACION_ER
                Dim LINEA As String = reg
                LINEA = Trim(LINEA) 'limpio
                LogWriter.WriteLine(LINEA)
            Next


            LogWriter.WriteLine("------------------------------------------------------------------")
            LogWriter.WriteLine("------------------------------------------------------------------")
            LogWriter.WriteLine("")

            ' The writer is closed before the viewer opens, so the viewer reads a file that has
            ' been fully flushed.
            LogWriter.Close()

            'muestro el archivo de LOG LEIDO
            Dim visorLOG As logreader = New logreader(F_LOG, origen.Text, ARCHIVOS_MODIFICADOS)
            visorLOG.ShowDialog()


        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the counters from the source row background colors instead of relying on the
    ''' increments made in colorearFila. Example: rows colored IGUAL, NUEVO and ERROR give
    ''' CONT_IGUALES 1, CONT_NUEVOS 1 and CONT_MODIFICADOS 0. White and error rows are not counted
    ''' under any state.
    ''' </summary>
    Public Sub actualizarContador()

        CONT_IGUALES = 0
        CONT_MODIFICADOS = 0
        CONT_NUEVOS = 0

        For K = 0 To LISTA_ORIGEN.RowCount - 1

            Dim colorFila As Drawing.Color = LISTA_ORIGEN.Rows.Item(K).DefaultCellStyle.BackColor

            If colorFila = COLOR_BG_IGUAL Then '            ' IGUAL
                CONT_IGUALES += 1
            ElseIf colorFila = COLOR_BG_MODIFICADO Then '   ' MODIFICADO
                CONT_MODIFICADOS += 1
            ElseIf colorFila = COLOR_BG_NUEVO Then '        ' NUEVO
                CONT_NUEVOS += 1
            End If

        Next

        btnSelAll.GlowText = idioma.getVALOR(43)
        ' The count is appended to the label, for example "(2)" when two rows are new.
        btnSelNew.GlowText = idioma.getVALOR(46) & " (" & CONT_NUEVOS & ")"
        btnSelMod.GlowText = idioma.getVALOR(47) & " (" & CONT_MODIFICADOS & ")"

        ' The new and modified buttons are highlighted only when there is at least one matching
        ' row; otherwise they return to the neutral look.
        If CONT_NUEVOS > 0 Then
            btnSelNew.ThemeColor = Color.Green
            btnSelNew.ForeColor = Color.White
        Else
            btnSelNew.ThemeColor = Color.WhiteSmoke
            btnSelNew.ForeColor = Color.Black
        End If

        If CONT_MODIFICADOS > 0 Then
            btnSelMod.ThemeColor = Color.Firebrick
            btnSelMod.ForeColor = Color.White
        Else
            btnSelMod.ThemeColor = Color.WhiteSmoke
            btnSelMod.ForeColor = Color.Black
        End If

        ' The tab titles show the total row count of each grid, whatever the state of each row.
        tp1.Text = idioma.getVALOR(17) & " (" & LISTA_ORIGEN.RowCount & ")" '"ORIGEN"
        tp2.Text = idioma.getVALOR(18) & " (" & LISTA_DESTINO.RowCount & ")" '"DESTINO"

        ' The buttons are refreshed explicitly so the new text and colors are painted right away.
        btnSelAll.Refresh()
        btnSelNew.Refresh()
        btnSelMod.Refresh()

    End Sub

#End Region

#Region "SELECT FILES"

    ''' <summary>
    ''' Clears the grid's row highlight only; the check marks in ccheck are left as they are.
    ''' </summary>
    Public Sub deseleccionarLista(ByRef LISTAAUX As DataGridView)
        For K = 0 To LISTAAUX.RowCount - 1
            LISTAAUX.Rows.Item(K).Selected = False
        Next
    End Sub

    ''' <summary>
    ''' Handles a click on cell (C, R) of the source grid and reacts only to the check-image column
    ''' or the lock-image column.
    ''' </summary>
    Public Sub seleccionar_fila(ByVal C As Integer, ByVal R As Integer)

        If R = -1 Then Exit Sub 'error generado por la creacion de menus emergentes

        'SELECCIONAR LOS CHKBOX
        If C = ccheck_imagen.Index Then

            'si esta bloqueado no se puede acceder
            Dim F1 As String = LISTA_ORIGEN(cruta.Index, R).Value
            ' The new check state is the negation of the current one, so each click toggles it.
            Dim estado As Boolean = Not LISTA_ORIGEN(ccheck.Index, R).Value

            ' A locked file cannot be checked: the click forces the check to False instead of
            ' toggling it.
            If sistema.estaBloqueado(F1) Then
                LISTA_ORIGEN(ccheck.Index, R).Value = False
                colorearSeleccion(LISTA_ORIGEN, R, False)
            Else
                LISTA_ORIGEN(ccheck.Index, R).Value = estado
                colorearSeleccion(LISTA_ORIGEN, R, estado)
            End If


        End If

        'BLOQUEAR ARCHIVO ' no visible
        If C = clock_imagen.Index Then

            Dim F As String = LISTA_ORIGEN(cruta.Index, R).Value
            ' Toggles the lock. Locking also clears the row's check mark, and the lock state on
            ' disk is updated through sistema after the cells change.
            Dim estado_bloqueo As Boolean = Not LISTA_ORIGEN(clock_check.Index, R).Value
            LISTA_ORIGEN(clock_check.Index, R).Value = estado_bloqueo
            colorearBloqueo(LISTA_ORIGEN, R, estado_bloqueo)

            If estado_bloqueo = False Then
                sistema.desbloquearArchivo(F)
            Else
                LISTA_ORIGEN(ccheck.Index, R).Value = False
                colorearSeleccion(LISTA_ORIGEN, R, False)

                sistema.bloquearArchivo(F)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Each selection button passes a keyword to seleccionar, which does the actual row selection.
    ''' </summary>
    Private Sub btnSelMod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelMod.Click
        seleccionar("mod")
    End Sub
    Private Sub btnSelNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelNew.Click
        seleccionar("new")
    End Sub
    Private Sub btnSelAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelAll.Click
        seleccionar("all")
    End Sub
    Private Sub btnSelNone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelNone.Click
        seleccionar("none")
    End Sub
    Private Sub btnSelInv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelInv.Click
        seleccionar("invert")
    End Sub
#End Region

#Region "TOOLS"

    Private Sub SalirDelProgramaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mEXIT.Click
        salida()
    End Sub

    Private Sub RecopilarArchivosSegunListaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mTOOLGENERATOR.Click
        herramienta("recopilar")
    End Sub

    Private Sub CompararArchivosToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mTOOLCOMPARER.Click
        herramienta("comparar")
    End Sub

    ''' <summary>
    ''' The tools run only when a project is loaded; otherwise the project manager opens and nothing
    ''' else happens.
    ''' </summary>
    Public Sub herramienta(ByVal id As String)
        If sistema.NoHayProyectoCargado Then
            mostrarAdminProyectos()
            Exit Sub
        End If

        ' The id is lowercased, so "Recopilar" and "recopilar" start the same tool. An unknown id
        ' does nothing.
        id = id.ToLower

        If id = "recopilar" Then
            tools.recopilar()
        End If

        If id = "comparar" Then
            tools.comparador()
        End If

    End Sub

#End Region

#Region "MAIN MENU OPTIONS"
    Private Sub logo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles logo.Click
        ' Only the logo click checks the busy flag; the About menu opens the same credits panel
        ' without that check.
        If sistema.OCUPADO Then Return

        sistema.panelCreditos()
    End Sub
    Private Sub mABOUT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mABOUT.Click
        sistema.panelCreditos()
    End Sub
    Private Sub mUPDATE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mUPDATE.Click
        actualizarAsyn()
    End Sub
    Private Sub mCHANGELOG_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mCHANGELOG.Click
        ' The update check is started before the change-log panel is shown.
        actualizarAsyn()
        sistema.panelChangeLogs()
    End Sub
    Private Sub mWEB1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mWEB1.Click
        sistema.cargarWebOficial()
    End Sub
    Private Sub mWEB2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mWEB2.Click
        sistema.cargarwebPerfil()
    End Sub
    Private Sub mWEB3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mWEB3.Click
        sistema.cargarwebPortfolio()
    End Sub
    Private Sub mRATE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mRATE.Click
        ' In demo mode the store page opens; otherwise the voting panel is shown.
        If sistema.MODO_DEMO() Then
            sistema.cargarWebTienda()
        Else
            sistema.panelVotacion()
        End If
    End Sub

#End Region


End Class
