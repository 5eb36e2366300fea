' Keeps a grid of source files in step with file-system change notifications, and manages the two
' lists of remembered directories. The change and rename handlers filter each event by extension
' and directory. For each event that passes, they add a t_FILE_WATCHER record to ARCHIVOS_REVISION
' and set FLAG_WATCHER while holding a lock on that list. The tautocheck timer later takes the
' same lock and replays every queued record against LISTA_ORIGEN by adding, refreshing or removing
' rows, then clears the queue and the flag. The add and delete buttons edit the origen and destino
' combo boxes, saving them to pathslist1.ini and pathslist2.ini, which cargarListasDirectorios
' reads back.
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One queued notification: the full path, the change type as text, the local time it was
    ''' queued as text, and for a rename the previous full path, which stays empty for other
    ''' changes.
    ''' </summary>
    Public Structure t_FILE_WATCHER
        Dim _1_FILE_WATCHER As String
        Dim _2_OPERATION_WATCHER As String
        Dim _3_DATE_WATCHER As String
        Dim _4_FILE_BEFORE As String
    End Structure

    Private Sub destino_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles destino.KeyDown
        Call destinoKeyDown(e)
    End Sub

    ''' <summary>
    ''' Upper-casing keeps the typed text in the same form as the stored list entries, which
    ''' btnAddDir2_Click and btnDelDir2_Click compare by exact string.
    ''' </summary>
    Private Sub destino_LostFocus(sender As Object, e As System.EventArgs) Handles destino.LostFocus
        destino.Text = destino.Text.ToUpper
    End Sub

    ''' <summary>
    ''' Handles a created, changed or deleted notification by touching only the locked queue and
    ''' leaving the grid to the timer. Any exception is swallowed, so that event is simply dropped.
    ''' </summary>
    Private Sub OnChanged(sender As Object, e As IO.FileSystemEventArgs)
        Try
            Dim O As t_FILE_WATCHER = Nothing
            Dim i_directory As String = IO.Path.GetDirectoryName(e.FullPath)
            ' The extension is lower-cased with its dot removed, so "C:\a\Doc.TXT" gives "txt",
            ' and a file with no extension gives an empty string.
            Dim i_extension As String = IO.Path.GetExtension(e.FullPath).ToLower.Replace(".", "")
            Dim b_incluido As Boolean = sistema.extensionIncluida(i_extension)
            Dim b_excluido As Boolean = sistema.extensionExcluida(i_extension)
            ' A file qualifies only when its extension is on the included list and not on the
            ' excluded one, so exclusion wins when both match.
            Dim b_permitido As Boolean = (b_incluido = True) And (b_excluido = False)
            Dim b_dirok As Boolean = (DirectorioPermitido(i_directory))
            If (b_dirok = True) And (b_permitido = True) Then
                O._1_FILE_WATCHER = e.FullPath
                O._2_OPERATION_WATCHER = e.ChangeType.ToString
                O._3_DATE_WATCHER = Date.Now.ToString
                ' An empty previous path tells the timer there is no old row to drop.
                O._4_FILE_BEFORE = ""
                ' Setting the flag inside the same lock as the Add means the timer never sees a
                ' record without the flag, nor clears the flag past a record it has not processed.
                SyncLock ARCHIVOS_REVISION
                    ARCHIVOS_REVISION.Add(O)
                    FLAG_WATCHER = True
                End SyncLock
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handles a rename. When the new name qualifies, the record carries the old path so the timer
    ''' can replace the old row. When it does not, the old name's row is removed at once, because
    ''' the file has left the watched set under that name.
    ''' </summary>
    Private Sub OnRenamed(ByVal sender As Object, ByVal e As System.IO.RenamedEventArgs)
        Try
            Dim O As t_FILE_WATCHER = Nothing
            Dim i_directory As String = IO.Path.GetDirectoryName(e.FullPath)
            Dim i_extension As String = IO.Path.GetExtension(e.FullPath).ToLower.Replace(".", "")
            Dim b_incluido As Boolean = sistema.extensionIncluida(i_extension)
            Dim b_excluido As Boolean = sistema.extensionExcluida(i_extension)
            Dim b_permitido As Boolean = (b_incluido = True) And (b_excluido = False)
            Dim b_dirok As Boolean = DirectorioPermitido(i_directory)

            If (b_dirok = True) And (b_permitido = True) Then
                O._1_FILE_WATCHER = e.FullPath
                O._2_OPERATION_WATCHER = e.ChangeType.ToString
                O._3_DATE_WATCHER = Date.Now.ToString
                O._4_FILE_BEFORE = e.OldFullPath
                SyncLock ARCHIVOS_REVISION
                    ARCHIVOS_REVISION.Add(O)
                    FLAG_WATCHER = True
                End SyncLock
            Else
                Dim NOMBRE_ANTERIOR As String = e.OldFullPath
                ' IIf evaluates both arguments, so the list search runs even when the old path is
                ' empty, but -1 is then chosen.
                Dim POSICION_ARCHIVO_ANTERIOR As Integer = CInt(IIf(NOMBRE_ANTERIOR <> "", existeArchivoEnLista(NOMBRE_ANTERIOR), -1))
                If POSICION_ARCHIVO_ANTERIOR <> (-1) Then
                    LISTA_ORIGEN.Rows.RemoveAt(POSICION_ARCHIVO_ANTERIOR)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Linear search of the cruta column of LISTA_ORIGEN, returning the first matching row index or
    ''' -1. A cell with no value throws inside the Try, which ends the search and returns -1.
    ''' </summary>
    Function existeArchivoEnLista(ByVal pathFile As String) As Integer
        Dim RESULTADO As Integer = -1
        Try
            Dim i As Integer = 0
            pathFile = pathFile.ToLower
            Do While i < LISTA_ORIGEN.RowCount
                ' Both sides are lower-cased, so "C:\A.TXT" matches a row holding "c:\a.txt".
                Dim pathLECTURA As String = LISTA_ORIGEN.Item(cruta.Index, i).Value.ToString.ToLower
                If pathLECTURA = pathFile Then
                    RESULTADO = i
                    Exit Do
                End If
                i += 1
            Loop
        Catch ex As Exception

        End Try
        Return RESULTADO
    End Function

    ''' <summary>
    ''' Does its work only when idle, after the initial pass, with a reachable network for UNC
    ''' sources, and when source and destination differ ignoring case. The timer is disabled during
    ''' the pass so a long pass is not re-entered.
    ''' </summary>
    Private Sub tautocheck_Tick(sender As System.Object, e As System.EventArgs) Handles tautocheck.Tick
        If OCUPADO = True Then Exit Sub
        If PROCESO_INICIAL_REALIZADO = False Then Exit Sub
        ' A path starting with two backslashes is a UNC share, so the tick is skipped while no
        ' network is available.
        If (origen.Text.StartsWith("\\") = True) And My.Computer.Network.IsAvailable = False Then Exit Sub
        If origen.Text.ToLower = destino.Text.ToLower Then Exit Sub
        tautocheck.Enabled = False
        ' The watcher's threads add to the queue under the same lock, so no event meets the Clear.
        Threading.Monitor.Enter(ARCHIVOS_REVISION)
        ' If anything throws inside the loop, the Clear and the flag reset are skipped. The whole
        ' queue, including records already applied, is then replayed on the next tick.
        Try
            If FLAG_WATCHER = True Then

                Dim i, posicionArchivoLista, posicionArchivoOrigen, posicionArchivoAntiguo As Integer
                Dim archivoRevision, nombreAntiguo As String

                i = 0
                ' Each record checks the file as it is now, not as it was when queued, so repeated
                ' events for one file all end at its current state.
                Do While i < ARCHIVOS_REVISION.Count
                    Dim ELEMENTO As t_FILE_WATCHER = ARCHIVOS_REVISION.Item(i)

                    archivoRevision = ELEMENTO._1_FILE_WATCHER
                    nombreAntiguo = ELEMENTO._4_FILE_BEFORE

                    posicionArchivoLista = -1
                    posicionArchivoOrigen = existeArchivoEnLista(archivoRevision)
                    posicionArchivoAntiguo = CInt(IIf(nombreAntiguo <> "", existeArchivoEnLista(nombreAntiguo), -1))

                    ' A rename queues the old path, and its row is dropped here so the file does
                    ' not appear under both names. The rows below it move up, so the new path's
                    ' row is looked up again.
                    If posicionArchivoAntiguo <> (-1) Then
                        LISTA_ORIGEN.Rows.RemoveAt(posicionArchivoAntiguo)
                        posicionArchivoOrigen = existeArchivoEnLista(archivoRevision)
                    End If

                    ' A file that exists gets a refreshed or new row; one that no longer exists,
                    ' such as after a delete, only has its row removed.
                    If My.Computer.FileSystem.FileExists(archivoRevision) = True Then

                        If posicionArchivoOrigen <> (-1) Then
                            ' Removing and reinserting at the same index leaves a blank row in the
                            ' file's old place, so every cell is written afresh below with no
                            ' leftover values.
                            LISTA_ORIGEN.Rows.RemoveAt(posicionArchivoOrigen)
                            LISTA_ORIGEN.Rows.Insert(posicionArchivoOrigen)
                            posicionArchivoLista = posicionArchivoOrigen
                        Else
                            LISTA_ORIGEN.Rows.Add()
                            posicionArchivoLista = LISTA_ORIGEN.RowCount - 1
                        End If

                        Dim LOCK_ORIGEN As Boolean = False
                        If estaBloqueado(archivoRevision) = True Then
                            LOCK_ORIGEN = True
                        End If

                        Dim ARCHIVOLECTURA As New System.IO.FileInfo(archivoRevision)
                        ' The size in KB keeps all its whole digits and at most 3 decimals. For
                        ' example, 10000 bytes is 9.765625, shown as "9.766 KB", 2048 bytes is "2 KB"
                        ' and 104857600 bytes "102400 KB". Format uses the current culture's decimal
                        ' separator.
                        Dim TAMANO As String = Format(ARCHIVOLECTURA.Length / 1024, "0.###") 'KB
                        TAMANO &= " KB"

                        LISTA_ORIGEN.Item(clock_imagen.Index, posicionArchivoLista).Value = iLCK0.Image
                        LISTA_ORIGEN.Item(clock_check.Index, posicionArchivoLista).Value = LOCK_ORIGEN

                        LISTA_ORIGEN.Item(ccheck_imagen.Index, posicionArchivoLista).Value = iCHECK0.Image
                        LISTA_ORIGEN.Item(ccheck.Index, posicionArchivoLista).Value = LOCK_ORIGEN

                        LISTA_ORIGEN.Item(cruta.Index, posicionArchivoLista).Value = archivoRevision
                        LISTA_ORIGEN.Item(cname.Index, posicionArchivoLista).Value = IO.Path.GetFileName(archivoRevision)
                        LISTA_ORIGEN.Item(csize.Index, posicionArchivoLista).Value = TAMANO
                        LISTA_ORIGEN.Item(cdatemodorigen.Index, posicionArchivoLista).Value = ARCHIVOLECTURA.LastWriteTime

                        ' The destination comparison cells are reset so the refreshed row carries
                        ' no result from an earlier comparison.
                        LISTA_ORIGEN.Item(cdiferencias.Index, posicionArchivoLista).Value = iNULL.Image
                        LISTA_ORIGEN.Item(cdatemoddestino.Index, posicionArchivoLista).Value = ""
                        LISTA_ORIGEN.Item(cestado_imagen.Index, posicionArchivoLista).Value = iNULL.Image
                        LISTA_ORIGEN.Item(cestado.Index, posicionArchivoLista).Value = ""

                        colorearFila(posicionArchivoLista, LISTA_ORIGEN, 1)

                        ' The row is kept only when both its path and name cells are non-empty;
                        ' otherwise it is removed and the grid has no entry for this file.
                        Dim ACTUALIZABLE As Boolean = (LISTA_ORIGEN.Item(cruta.Index, posicionArchivoLista).Value) <> ""
                        Dim COMPARABLE As Boolean = (LISTA_ORIGEN.Item(cname.Index, posicionArchivoLista).Value) <> ""
                        If (ACTUALIZABLE = True) And (COMPARABLE = True) Then
                        Else
                            LISTA_ORIGEN.Rows.RemoveAt(posicionArchivoLista)
                        End If
                    Else
                        If posicionArchivoOrigen <> (-1) Then
                            LISTA_ORIGEN.Rows.RemoveAt(posicionArchivoOrigen)
                        End If
                    End If
                    i += 1
                Loop
                ' Counter, sort order and selections are refreshed once per tick after all
                ' records, not once per record.
                Call actualizarContador()
                ordenarLista(ComponentModel.ListSortDirection.Descending)
                Call deseleccionarLista(LISTA_ORIGEN) '1
                Call deseleccionarLista(LISTA_DESTINO) '2
                ARCHIVOS_REVISION.Clear()
                FLAG_WATCHER = False
            End If
        Catch ex As Exception
        End Try
        ' Exit sits after a catch that takes every exception, so the lock taken at the top is
        ' released on every path through the tick.
        Threading.Monitor.Exit(ARCHIVOS_REVISION)
        tautocheck.Enabled = True
    End Sub

    ''' <summary>
    ''' Adds the upper-cased source path when it exists and is not yet listed, then saves both
    ''' lists. The colour shows only while the message box is open, because MsgBox blocks until
    ''' dismissed and the colour is reset right after.
    ''' </summary>
    Private Sub btnAddDir1_Click(sender As System.Object, e As System.EventArgs) Handles btnAddDir1.Click
        Dim directorio As String = origen.Text.ToUpper
        Dim EXISTE As Boolean = sistema.existeRuta(directorio)
        ' Contains compares exact strings, so keeping every entry upper-cased makes the duplicate
        ' check ignore case in effect.
        Dim NO_EN_LISTA As Boolean = Not origen.Items.Contains(directorio)
        If (EXISTE = True) And (NO_EN_LISTA = True) Then
            origen.Items.Add(directorio)
            origen.BackColor = Color.Honeydew
            MsgBox(idioma.getVALOR(284), MsgBoxStyle.Information, idioma.getVALOR(105))
            origen.BackColor = Color.White
            guardarListasDirectorios()
        ElseIf EXISTE = False Then
            origen.BackColor = Color.Pink
            MsgBox(idioma.getVALOR(280), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            origen.BackColor = Color.White
        ElseIf NO_EN_LISTA = False Then
            origen.BackColor = Color.Honeydew
            MsgBox(idioma.getVALOR(281), MsgBoxStyle.Information, idioma.getVALOR(105))
            origen.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Same steps as btnAddDir1_Click, applied to the destino list.
    ''' </summary>
    Private Sub btnAddDir2_Click(sender As System.Object, e As System.EventArgs) Handles btnAddDir2.Click
        Dim directorio As String = destino.Text.ToUpper
        Dim EXISTE As Boolean = sistema.existeRuta(directorio)
        Dim NO_EN_LISTA As Boolean = Not destino.Items.Contains(directorio)
        If (EXISTE = True) And (NO_EN_LISTA = True) Then
            destino.Items.Add(directorio)
            destino.BackColor = Color.Honeydew
            MsgBox(idioma.getVALOR(284), MsgBoxStyle.Information, idioma.getVALOR(105))
            destino.BackColor = Color.White
            guardarListasDirectorios()
        ElseIf EXISTE = False Then
            destino.BackColor = Color.Pink
            MsgBox(idioma.getVALOR(280), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            destino.BackColor = Color.White
        ElseIf NO_EN_LISTA = False Then
            destino.BackColor = Color.Honeydew
            MsgBox(idioma.getVALOR(281), MsgBoxStyle.Information, idioma.getVALOR(105))
            destino.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Removes the upper-cased source path when it is listed, then saves both lists. IndexOf gives
    ''' -1 for a path not listed, and that case only shows a message.
    ''' </summary>
    Private Sub btnDelDir1_Click(sender As System.Object, e As System.EventArgs) Handles btnDelDir1.Click
        Dim directorio As String = origen.Text.ToUpper
        Dim POSICION As Integer = origen.Items.IndexOf(directorio)
        If POSICION <> (-1) Then
            origen.Items.RemoveAt(POSICION)
            origen.BackColor = Color.Honeydew
            MsgBox(idioma.getVALOR(282), MsgBoxStyle.Information, idioma.getVALOR(105))
            origen.BackColor = Color.White
            guardarListasDirectorios()
        Else
            origen.BackColor = Color.Honeydew
            MsgBox(idioma.getVALOR(283), MsgBoxStyle.Information, idioma.getVALOR(105))
            origen.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Same steps as btnDelDir1_Click, applied to the destino list.
    ''' </summary>
    Private Sub btnDelDir2_Click(sender As System.Object, e As System.EventArgs) Handles btnDelDir2.Click
        Dim directorio As String = destino.Text.ToUpper
        Dim POSICION As Integer = destino.Items.IndexOf(directorio)
        If POSICION <> (-1) Then
            destino.Items.RemoveAt(POSICION)
            destino.BackColor = Color.Honeydew
            MsgBox(idioma.getVALOR(282), MsgBoxStyle.Information, idioma.getVALOR(105))
            destino.BackColor = Color.White
            guardarListasDirectorios()
        Else
            destino.BackColor = Color.Honeydew
            MsgBox(idioma.getVALOR(283), MsgBoxStyle.Information, idioma.getVALOR(105))
            destino.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Overwrites both list files from the combo boxes, one upper-cased path per line, using
    ''' Encoding.Default. Each file has its own Try, so a failure on the first still lets the second
    ''' be written.
    ''' </summary>
    Sub guardarListasDirectorios()
        Call crearDirs()
        Dim RUTA1 As String = d_CONFIG & "\pathslist1.ini"
        Dim RUTA2 As String = d_CONFIG & "\pathslist2.ini"
        ' The paths are built before this check, but nothing is written when d_CONFIG is empty.
        If d_CONFIG <> "" Then
            Try
                Dim i As Integer = 0
                Dim SW As New IO.StreamWriter(RUTA1, False, System.Text.Encoding.Default)
                Try
                    Do While i < origen.Items.Count
                        SW.WriteLine(origen.Items(i).ToString.ToUpper)
                        i += 1
                    Loop
                Finally
                    ' Closing in Finally flushes and releases the file even when a write fails.
                    SW.Close()
                End Try
            Catch ex As Exception
                ' The user was told the entry was kept, so a failed save is shown too.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            End Try
            Try
                Dim i As Integer = 0
                Dim SW As New IO.StreamWriter(RUTA2, False, System.Text.Encoding.Default)
                Try
                    Do While i < destino.Items.Count
                        SW.WriteLine(destino.Items(i).ToString.ToUpper)
                        i += 1
                    Loop
                Finally
                    SW.Close()
                End Try
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reloads both combo boxes from the two list files, upper-casing each line and skipping empty
    ''' lines and duplicates. A missing or unreadable file is ignored silently, leaving that list
    ''' empty or partly filled, since it was cleared first.
    ''' </summary>
    Sub cargarListasDirectorios()
        Call crearDirs()
        Dim RUTA1 As String = d_CONFIG & "\pathslist1.ini"
        Dim RUTA2 As String = d_CONFIG & "\pathslist2.ini"
        If d_CONFIG <> "" Then
            origen.Items.Clear()
            destino.Items.Clear()
            Try
                ' The final True lets a byte order mark override Encoding.Default, so a file saved
                ' with a BOM is read in its own encoding.
                Dim SR As New IO.StreamReader(RUTA1, System.Text.Encoding.Default, True)
                Do While SR.EndOfStream = False
                    Dim LINEA As String = SR.ReadLine.ToUpper
                    If (LINEA <> "") And (origen.Items.Contains(LINEA) = False) Then
                        origen.Items.Add(LINEA)
                    End If
                Loop
                SR.Close()
            Catch ex As Exception
            End Try
            Try
                Dim SR As New IO.StreamReader(RUTA2, System.Text.Encoding.Default, True)
                Do While SR.EndOfStream = False
                    Dim LINEA As String = SR.ReadLine.ToUpper
                    If (LINEA <> "") And (destino.Items.Contains(LINEA) = False) Then
                        destino.Items.Add(LINEA)
                    End If
                Loop
                SR.Close()
            Catch ex As Exception
            End Try
        End If
    End Sub
End Class
