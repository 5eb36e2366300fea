' A form that gathers a list of existing file paths in a text box and copies those files into a
' new timestamped folder, keeping each file's position below a base folder the user types. The
' list can be pasted from the clipboard, gathered from every subfolder of a chosen folder, or read
' line by line from a list file. Generation checks and tidies the list, writes it back, and stops
' if any path lies outside the base folder. It then copies the files, records the copied paths in
' a text file named after the base folder's last segment, and opens the target folder. Labels come
' from the language table that is loaded when the form loads.
Imports System.IO
Imports System.Text

Public Class tool_recopilar

    ''' <summary>
    ''' Holds the paths that still exist when generation begins; only generarArchivos fills it, and
    ''' it drives both the copying and the list file.
    ''' </summary>
    Dim ARCHIVOS_MODIFICADOS As New ArrayList


    Public Sub New()
        InitializeComponent()

        Me.Text = sistema.titulo_ventana & " - " & GalnoTec.idioma.getVALOR(5)
    End Sub

    Private Sub me_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' The language is loaded first, then word wrap is set to match the checkbox's initial
        ' state.
        seleccionarIdioma()
        evalWrap()

    End Sub


    Sub seleccionarIdioma()

        Dim idioma_seleccionado As String = GalnoTec.cfgParameters.IDIOMA_SELECTED

        ' Any exception ends the labelling silently, so every control after the failing step keeps
        ' its designer text.
        Try

            ' An empty saved choice falls back to "Castellano" before loading.
            If idioma_seleccionado = "" Then
                idioma_seleccionado = "Castellano"
            End If

            idioma.I_ACTUAL = GalnoTec.idioma.cargarIdiomaConcreto(idioma_seleccionado)
            ' An empty loaded table is replaced by a built-in default: "ES" in idioma_general
            ' picks the Spanish one, any other value the English one.
            If idioma.I_ACTUAL.Count = 0 Then
                If GalnoTec.idioma.idioma_general = "ES" Then
                    GalnoTec.idioma.I_ACTUAL = GalnoTec.idioma.I_DEFECTO_ES
                Else
                    GalnoTec.idioma.I_ACTUAL = GalnoTec.idioma.I_DEFECTO_EN
                End If
            End If

            CM_PEGAR.Text = idioma.getVALOR(221)
            t1.Text = idioma.getVALOR(216)
            t2.Text = idioma.getVALOR(217)

            btnGenFiles.GlowText = GalnoTec.idioma.getVALOR(5).ToUpper
            btnClose.GlowText = GalnoTec.idioma.getVALOR(25)

            wrap.Text = GalnoTec.idioma.getVALOR(264)

            btnGenFiles.Refresh()
            btnClose.Refresh()
            btnLoadDir.GlowText = GalnoTec.idioma.getVALOR(222)
            btnLoadFile.GlowText = GalnoTec.idioma.getVALOR(223)
            btnLoadDir.Refresh()
            btnLoadFile.Refresh()


        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        ' When the form is shown modally, setting DialogResult closes it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub


    Private Sub btnGenFiles_Click(sender As System.Object, e As System.EventArgs) Handles btnGenFiles.Click
        Me.generarArchivos()
    End Sub

    Sub generarArchivos()


        Dim dirCorte As String = dCORTE.Text


        ' Trim makes a list of only spaces count as empty.
        If Trim(lista.Text) = "" Then
            MsgBox(GalnoTec.idioma.getVALOR(217), MsgBoxStyle.Exclamation, GalnoTec.idioma.getVALOR(105))
            Exit Sub
        End If

        If Not My.Computer.FileSystem.DirectoryExists(dirCorte) Then

            ' The pink colour shows only while the message box is open.
            dCORTE.BackColor = Color.Pink
            MsgBox(GalnoTec.idioma.getVALOR(216), MsgBoxStyle.Exclamation, GalnoTec.idioma.getVALOR(105))
            dCORTE.BackColor = Color.White
            Exit Sub

        End If

        ' OBTENEMOS NOMBRE DIRECTORIO CABECERA
        Dim cabecera As String
        cabecera = System.IO.Path.GetFileName(dirCorte)

        ' A trailing separator leaves GetFileName empty, so the parent is used instead: "C:\proj\"
        ' gives "C:\proj", then "proj".
        If cabecera = "" Then
            cabecera = System.IO.Path.GetDirectoryName(dirCorte)
            cabecera = System.IO.Path.GetFileName(cabecera)
        End If


        ' A drive root such as "C:\" has no last segment and stops here.
        If cabecera = "" Then
            MsgBox(GalnoTec.idioma.getVALOR(218), MsgBoxStyle.Exclamation, GalnoTec.idioma.getVALOR(105))
            Exit Sub
        End If

        Dim COPIAR_ESTOS_ARCHIVOS As New ArrayList

        Dim nf As Integer = 0
        ' Blank lines fail FileExists and are dropped.
        For Each i As String In lista.Lines


            If My.Computer.FileSystem.FileExists(i) Then

                ' Contains compares case-sensitively, so the same file written in two cases is
                ' kept twice.
                If Not COPIAR_ESTOS_ARCHIVOS.Contains(i) Then
                    COPIAR_ESTOS_ARCHIVOS.Add(i)
                    ' This check ignores case and needs the path to start with the base folder and
                    ' a separator. Each path is counted once, as the list rebuilt below keeps it once.
                    If i.ToLower.Replace("/", "\").StartsWith(dirCorte.ToLower.Replace("/", "\").TrimEnd("\"c) & "\") Or (i = "") Then
                        nf += 1
                    End If
                End If

            End If


        Next

        ' The box is rewritten with only existing, de-duplicated paths, in first-seen order and
        ' joined by line feeds.
        lista.Text = ""

        If COPIAR_ESTOS_ARCHIVOS.Count = 0 Then
            MsgBox(GalnoTec.idioma.getVALOR(217), MsgBoxStyle.Exclamation, GalnoTec.idioma.getVALOR(105))
            Exit Sub
        End If

        For Each i As String In COPIAR_ESTOS_ARCHIVOS
            If lista.Text = "" Then
                lista.Text = i
            Else
                lista.Text &= vbLf & i
            End If
        Next



        ' Every kept path must lie below the base folder. Otherwise nothing is created or copied.
        If nf <> lista.Lines.Length Then
            ' The warning colours last only while the message is shown.
            dCORTE.BackColor = Color.Firebrick
            dCORTE.ForeColor = Color.White
            MsgBox(GalnoTec.idioma.getVALOR(219), MsgBoxStyle.Exclamation, GalnoTec.idioma.getVALOR(105))
            dCORTE.BackColor = Color.White
            dCORTE.ForeColor = Color.Black
            Exit Sub

        End If

        Dim d_ENVIO, dcab As String
        ' The target is d_RECOPILATION, then a folder made from the date and the current day, then
        ' an hour subfolder; the trailing separator lets cabecera be appended directly.
        d_ENVIO = sistema.d_RECOPILATION & sistema.getDate(True) & " - " & sistema.getDiaActual & "\" & sistema.getHour(True) & "\"

        dcab = d_ENVIO & cabecera

        ' Creating a folder that already exists does not fail, so a second run in the same hour
        ' reuses it.
        My.Computer.FileSystem.CreateDirectory(d_ENVIO)
        My.Computer.FileSystem.CreateDirectory(dcab)

        ' This field lives as long as the form, so it is emptied first: a second generation in the
        ' same window copies and lists only its own entries.
        ARCHIVOS_MODIFICADOS.Clear()
        For Each li As String In lista.Lines

            ' Each path is checked again, so a file removed since the list was rebuilt is left
            ' out.
            If My.Computer.FileSystem.FileExists(li) Then
                ARCHIVOS_MODIFICADOS.Add(li)
            End If
        Next


        ' The list file sits beside the cabecera folder, not inside it, and append False replaces
        ' it on a repeat run.
        Dim f As String = d_ENVIO & cabecera & ".txt"

        Try

            Dim w As New StreamWriter(f, False, Encoding.Default)
            For Each s As String In ARCHIVOS_MODIFICADOS
                Try

                    ' The relative path comes from cutting the base folder off the front, whatever
                    ' its case. For example, with base "C:\proj\", "C:\proj\src\a.vb" goes to dcab &
                    ' "\src\a.vb".
                    Dim ef As String = dcab & "\" & s.Substring(dirCorte.Length)
                    My.Computer.FileSystem.CopyFile(s, ef, True)

                    ' A path is written only after its copy succeeds; a failed copy is skipped
                    ' silently and is missing from the list file.
                    w.WriteLine(s)
                Catch ex As Exception
                End Try
            Next
            w.Close()

        Catch ex As Exception
            ' Without the list nothing was copied, so the folder is not opened.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, GalnoTec.idioma.getVALOR(105))
            Exit Sub
        End Try

        ' The folder opens even when copying a file failed.
        Process.Start(d_ENVIO)

    End Sub

    Private Sub CM_PEGAR_Click(sender As System.Object, e As System.EventArgs) Handles CM_PEGAR.Click

        Try

            ' When the clipboard holds no text, GetText returns an empty string and the box is
            ' cleared.
            Dim t As String = My.Computer.Clipboard.GetText
            lista.Text = ""
            lista.Text = t

        Catch ex As Exception

        End Try

    End Sub

    Sub evalWrap()

        ' The checkbox colour tracks the wrap state: green when on, black when off.
        If wrap.Checked Then
            lista.WordWrap = True
            wrap.ForeColor = Color.Green
        Else
            lista.WordWrap = False
            wrap.ForeColor = Color.Black
        End If

    End Sub

    Private Sub btnLoadDir_Click(sender As System.Object, e As System.EventArgs) Handles btnLoadDir.Click

        obtenerArchivosDesdeDirectorio()

    End Sub

    Private Sub btnLoadFile_Click(sender As System.Object, e As System.EventArgs) Handles btnLoadFile.Click

        obtenerArchivosDesdeArchivo()

    End Sub


    Sub obtenerArchivosDesdeDirectorio()

        If lista.Text <> "" Then

            ' "##CHR13" in text 229 becomes two carriage returns; Yes clears the box before the
            ' folder dialog opens, so cancelling that dialog still leaves it empty.
            If MsgBox(GalnoTec.idioma.getVALOR(229).Replace("##CHR13", vbCr & vbCr) & vbCr & vbCr & GalnoTec.idioma.getVALOR(230), MsgBoxStyle.YesNo, GalnoTec.idioma.getVALOR(105)) = MsgBoxResult.Yes Then

                lista.Text = ""
                Me.cargarDirectorio(True)
            Else
                Me.cargarDirectorio(False)
            End If

        Else
            Me.cargarDirectorio(False)
        End If

        ' Wrap is applied again after the box text changes.
        evalWrap()

    End Sub

    Sub obtenerArchivosDesdeArchivo()

        If lista.Text <> "" Then

            If MsgBox(GalnoTec.idioma.getVALOR(229).Replace("##CHR13", vbCr & vbCr) & vbCr & vbCr & GalnoTec.idioma.getVALOR(230), MsgBoxStyle.YesNo, GalnoTec.idioma.getVALOR(105)) = MsgBoxResult.Yes Then
                lista.Text = ""
                Me.cargarArchivo(True)
            Else
                Me.cargarArchivo(False)
            End If
        Else

            Me.cargarArchivo(False)

        End If

        evalWrap()


    End Sub

    Sub cargarDirectorio(ByVal borrar_antes As Boolean)

        Dim fbd As New FolderBrowserDialog
        fbd.Description = idioma.getVALOR(222)
        fbd.RootFolder = Environment.SpecialFolder.Desktop
        fbd.ShowNewFolderButton = False

        If fbd.ShowDialog = Windows.Forms.DialogResult.OK Then

            Try

                ' "*.*" with AllDirectories returns every file in the chosen folder and all its
                ' subfolders.
                Dim d As New DirectoryInfo(fbd.SelectedPath)
                ' An exception while reading any subfolder aborts the whole load, and the Catch
                ' below shows it.
                Dim fis As FileInfo() = d.GetFiles("*.*", SearchOption.AllDirectories)

                Dim files As New ArrayList

                For Each ff As FileInfo In fis
                    files.Add(ff.FullName)
                Next


                If borrar_antes Then
                    lista.Text = ""
                End If


                ' Paths are appended without a duplicate check; generation later drops repeats.
                For Each f As String In files
                    If My.Computer.FileSystem.FileExists(f) Then
                        If lista.Text = "" Then
                            lista.Text = f
                        Else
                            lista.Text &= vbLf & f
                        End If
                    End If
                Next


            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            End Try
        End If

    End Sub

    Sub cargarArchivo(ByVal borrar_antes As Boolean)

        Try

            Dim op As New OpenFileDialog
            op.FileName = ""
            op.Title = idioma.getVALOR(224)
            op.Multiselect = False

            op.Filter = idioma.getVALOR(225)

            If op.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim f As String = op.FileName

                Dim files As New ArrayList

                Dim x As String = ""
                ' The final True lets a byte order mark in the file override Encoding.Default.
                Dim sr As New StreamReader(f, System.Text.Encoding.Default, True)
                Do Until sr.EndOfStream
                    x = sr.ReadLine
                    ' A line that makes FileExists throw is skipped, as are lines naming no
                    ' existing file and repeats.
                    Try
                        If My.Computer.FileSystem.FileExists(x) Then
                            If Not files.Contains(x) Then
                                files.Add(x)
                            End If
                        End If
                    Catch ex As Exception
                    End Try

                Loop
                sr.Close()


                If files.Count > 0 Then

                    If borrar_antes Then
                        lista.Text = ""
                    End If

                    ' Only the new paths are sorted; lines already in the box keep their order.
                    files.Sort()

                    For Each ff As String In files
                        ' This is a line test, so "C:\p\a.vb" is added even if "C:\p\a.vbx" is
                        ' already listed.
                        If Not lista.Lines.Contains(ff) Then
                            ' When the box is empty the text starts with a line feed, leaving a
                            ' blank first line that generation later drops.
                            lista.Text &= vbLf & ff
                        End If
                    Next


                    ' The green colour shows only while the success message is open.
                    lista.BackColor = Color.PaleGreen
                    MsgBox(idioma.getVALOR(226), MsgBoxStyle.Information, idioma.getVALOR(105))
                    lista.BackColor = Color.White
                Else
                    ' Shown when no line of the chosen file names an existing file; by then a Yes
                    ' answer has already cleared the box.
                    MsgBox(idioma.getVALOR(227), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
                End If


            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, idioma.getVALOR(105))
        End Try


    End Sub

    Private Sub wrap_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles wrap.CheckedChanged
        ' Keeps the box's word wrap and the checkbox colour in step with each change of the
        ' checkbox.
        evalWrap()
    End Sub
End Class
