' Shows two text files side by side and marks, line by line, where they differ. Each side is
' filled by its selection button or, when the two-path constructor gets two existing files, by the
' auto-start timer. Either way, actualizarDetalles fills the size, character, line and MD5 labels,
' and then analizarArchivos colours the lines. analizarArchivos ends with colorearPaneles, which
' tints both header panels from the MD5 labels, so those labels must be current before a
' comparison runs. The two ARCHIVO_CARGADO fields are the state shared by the details, the timer
' and the open buttons, while the vScroll handlers keep both boxes scrolling together.
Imports System.IO

Public Class tool_comparar

    ''' <summary>
    ''' Full paths of the files shown in each box. They stay empty until a file is chosen, and while
    ''' empty actualizarDetalles falls back to its zero labels and the open buttons do nothing.
    ''' </summary>
    Private ARCHIVO_CARGADO_1 As String = ""
    Private ARCHIVO_CARGADO_2 As String = ""

    Private ARCHIVOS_MODIFICADOS As New ArrayList()

    ''' <summary>
    ''' Colour pairs used by analizarArchivos: the OK pair restores equal lines and empty boxes, and
    ''' the ER pair marks differing lines.
    ''' </summary>
    Private COLOR_BG_OK As Color = Color.White
    Private COLOR_FC_OK As Color = Color.Black

    Private COLOR_BG_ER As Color = Color.Maroon
    Private COLOR_FC_ER As Color = Color.White

    ''' <summary>
    ''' Counts timer ticks before the auto-load. The first two ticks raise it from 0 to 2, so the
    ''' files load on the third tick.
    ''' </summary>
    Private kAutoStart As Integer = 0

    ''' <summary>
    ''' Last folder chosen on each side, reused as that dialog's start folder. While it is empty or
    ''' no longer exists, the dialog starts at C:\.
    ''' </summary>
    Private lastdir1 As String = ""
    Private lastdir2 As String = ""

    Public Sub New()
        InitializeComponent()
        Me.Text = sistema.titulo_ventana & " - " & idioma.getVALOR(190)
    End Sub

    ''' <summary>
    ''' Opens the form for two given files. Auto-loading is enabled only when both paths exist; if
    ''' either is missing, the form opens empty and neither path is kept.
    ''' </summary>
    Public Sub New(ByVal f1 As String, ByVal f2 As String)
        InitializeComponent()
        Me.Text = sistema.titulo_ventana & " - " & idioma.getVALOR(190)

        If My.Computer.FileSystem.FileExists(f1) And My.Computer.FileSystem.FileExists(f2) Then

            ARCHIVO_CARGADO_1 = f1
            ARCHIVO_CARGADO_2 = f2

            ' activamos el temporizador de carga automática
            Me.tautostart.Enabled = True

        End If

    End Sub

    Private Sub tautostart_Tick(sender As Object, e As EventArgs) Handles tautostart.Tick

        If kAutoStart = 2 Then
            ' The timer is disabled first so the load runs only once.
            tautostart.Enabled = False

            'carga automática
            Try
                ' Reads with the system default code page unless a byte order mark names another
                ' encoding. A failed read leaves that side's box, name and details as they were.
                Dim myStreamReader As New StreamReader(ARCHIVO_CARGADO_1, System.Text.Encoding.Default, True)
                contenido1.Text = myStreamReader.ReadToEnd()
                myStreamReader.Close()
                Nf1.Text = Path.GetFileName(ARCHIVO_CARGADO_1)
                actualizarDetalles(1)
            Catch ex As Exception

            End Try

            '-----------------------------------------------

            Try
                Dim myStreamReader As New StreamReader(ARCHIVO_CARGADO_2, System.Text.Encoding.Default, True)
                contenido2.Text = myStreamReader.ReadToEnd()
                myStreamReader.Close()
                Nf2.Text = Path.GetFileName(ARCHIVO_CARGADO_2)
                actualizarDetalles(2)
            Catch ex As Exception

            End Try

            ' This runs even if a read failed; with an empty box it only resets the colours.
            analizarArchivos()

        Else
            kAutoStart += 1
        End If

    End Sub

    Private Sub me_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized
        ' seleccionamos el idioma
        seleccionarIdioma()
    End Sub

    Public Sub seleccionarIdioma()

        ' Falls back to Castellano when no language is configured. If the loaded table has no
        ' entries, it uses the built-in ES or EN table, chosen by idioma_general. Any error leaves
        ' the labels unchanged.
        Dim idioma_seleccionado As String = cfgParameters.IDIOMA_SELECTED
        Try
            If idioma_seleccionado = "" Then
                idioma_seleccionado = "Castellano"
            End If
            idioma.I_ACTUAL = idioma.cargarIdiomaConcreto(idioma_seleccionado)

            If idioma.I_ACTUAL.Count = 0 Then
                If idioma.idioma_general = "ES" Then
                    idioma.I_ACTUAL = idioma.I_DEFECTO_ES
                Else
                    idioma.I_ACTUAL = idioma.I_DEFECTO_EN
                End If
            End If

            'EQUIVALENCIAS

            Me.tF1.Text = idioma.getVALOR(192)
            Me.tF2.Text = idioma.getVALOR(192)

            Me.btnLoad1.GlowText = idioma.getVALOR(193)
            Me.btnLoad2.GlowText = idioma.getVALOR(193)

            ' Refresh forces a redraw so the new glow text shows at once.
            Me.btnLoad1.Refresh()
            Me.btnLoad2.Refresh()

            Me.btnSel1.GlowText = idioma.getVALOR(194)
            Me.btnSel2.GlowText = idioma.getVALOR(194)
            Me.btnSel1.Refresh()
            Me.btnSel2.Refresh()

            'actualizando los detalles
            actualizarDetalles(1)
            actualizarDetalles(2)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub tool_comparar_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        redimensionarPaneles()
    End Sub

    Public Sub redimensionarPaneles()
        Try
            ' Width / 2 is a Double converted to Integer with banker's rounding, so a width of
            ' 1001 gives 500.5, stored as 500. A value the split container rejects throws and is
            ' ignored.
            contenedor.SplitterDistance = Me.Width / 2
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnSel1_Click(sender As Object, e As EventArgs) Handles btnSel1.Click

        Dim dialog As New OpenFileDialog
        dialog.Title = idioma.getVALOR(191)
        dialog.Multiselect = False

        If My.Computer.FileSystem.DirectoryExists(lastdir1) Then
            dialog.InitialDirectory = lastdir1
        Else
            dialog.InitialDirectory = "C:\"
        End If

        If dialog.ShowDialog = DialogResult.OK Then
            'recuperando directorio
            lastdir1 = Path.GetDirectoryName(dialog.FileName)

            'obteniendo nombre de archivo
            Nf1.Text = Path.GetFileName(dialog.FileName)
            ' recuperarArchivo returns an empty string when the file cannot be read, so the box is
            ' cleared instead of keeping the earlier text.
            contenido1.Text = recuperarArchivo(dialog.FileName)

            ARCHIVO_CARGADO_1 = dialog.FileName
            actualizarDetalles(1)
        End If

        ' This also runs when the dialog is cancelled, re-comparing the current texts.
        analizarArchivos()

    End Sub

    Private Sub btnSel2_Click(sender As Object, e As EventArgs) Handles btnSel2.Click

        Dim dialog As New OpenFileDialog
        dialog.Title = idioma.getVALOR(191)
        dialog.Multiselect = False

        If My.Computer.FileSystem.DirectoryExists(lastdir2) Then
            dialog.InitialDirectory = lastdir2
        Else
            dialog.InitialDirectory = "C:\"
        End If

        If dialog.ShowDialog = DialogResult.OK Then
            'recuperando directorio
            lastdir2 = Path.GetDirectoryName(dialog.FileName)

            'obteniendo nombre de archivo
            Nf2.Text = Path.GetFileName(dialog.FileName)
            contenido2.Text = recuperarArchivo(dialog.FileName)

            ARCHIVO_CARGADO_2 = dialog.FileName
            actualizarDetalles(2)
        End If

        analizarArchivos()

    End Sub

    ''' <summary>
    ''' Fills one side's labels (id 1 or 2; any other id only recolours the sizes), then turns both
    ''' size labels red when their texts differ. The character and line counts come from the box's
    ''' text, not from the file bytes.
    ''' </summary>
    Public Sub actualizarDetalles(ByVal id As Integer)

        If id = 1 Then

            Try
                Dim infoF As New FileInfo(ARCHIVO_CARGADO_1)
                ' The size is a Double in KB with all its whole digits and at most 3 decimals. For
                ' example, 1000 bytes gives 0.9765625, shown as "0.977 KB", and 1536 bytes gives
                ' "1.5 KB".
                Dim SIZE As String = Format(infoF.Length / 1024, "0.###")

                SIZE += " KB"

                Dim MD5 As String = CheckMD5.getMD5CODEfromFILE(ARCHIVO_CARGADO_1)

                Dim chars As Integer = Me.contenido1.Text.Length
                Dim lines As Integer = Me.contenido1.Lines.Length

                Me.SIZE_F1.Text = SIZE
                Me.CHARS_F1.Text = idioma.getVALOR(188) & " " & chars.ToString("N0")
                Me.LINES_F1.Text = idioma.getVALOR(189) & " " & lines.ToString("N0")
                Me.MD5_F1.Text = "MD5: " & "[" & MD5 & "]"
            Catch ex As Exception

                ' Any failure, such as an empty path where FileInfo throws, resets this side to
                ' zero values and a bare MD5: label. Two failed sides therefore have equal MD5
                ' labels.
                Me.SIZE_F1.Text = "0 KB"
                Me.CHARS_F1.Text = idioma.getVALOR(188) & " " & "0"
                Me.LINES_F1.Text = idioma.getVALOR(189) & " " & "0"
                Me.MD5_F1.Text = "MD5:"

            End Try

        End If

        If id = 2 Then

            Try
                Dim infoF As New FileInfo(ARCHIVO_CARGADO_2)
                Dim SIZE As String = Format(infoF.Length / 1024, "0.###")

                SIZE += " KB"

                Dim MD5 As String = CheckMD5.getMD5CODEfromFILE(ARCHIVO_CARGADO_2)

                Dim chars As Integer = Me.contenido2.Text.Length
                Dim lines As Integer = Me.contenido2.Lines.Length

                Me.SIZE_F2.Text = SIZE
                Me.CHARS_F2.Text = idioma.getVALOR(188) & " " & chars.ToString("N0")
                Me.LINES_F2.Text = idioma.getVALOR(189) & " " & lines.ToString("N0")
                Me.MD5_F2.Text = "MD5: " & "[" & MD5 & "]"
            Catch ex As Exception

                Me.SIZE_F2.Text = "0 KB"
                Me.CHARS_F2.Text = idioma.getVALOR(188) & " " & "0"
                Me.LINES_F2.Text = idioma.getVALOR(189) & " " & "0"
                Me.MD5_F2.Text = "MD5:"

            End Try

        End If

        ' Sizes are compared as display text, so only the 3 kept decimals count.
        If Me.SIZE_F1.Text = Me.SIZE_F2.Text Then
            Me.SIZE_F1.ForeColor = Color.Black
            Me.SIZE_F2.ForeColor = Color.Black
        Else
            Me.SIZE_F1.ForeColor = Color.Red
            Me.SIZE_F2.ForeColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Reads a whole file the same way as the auto-load. It returns an empty string instead of
    ''' throwing when the file cannot be read.
    ''' </summary>
    Public Function recuperarArchivo(ByVal f As String) As String
        Dim retval As String = ""
        Try
            Dim myStreamReader As New StreamReader(f, System.Text.Encoding.Default, True)
            retval = myStreamReader.ReadToEnd()
            myStreamReader.Close()
        Catch ex As Exception

        End Try

        Return retval
    End Function

    ' selección y desplazamiento concurrente de eventos en paneles
    ' Captura el evento de desplazamiento para provocar el desplazamiento en el otro contendor
    Private Sub contenido1_vScroll(ByVal msg As System.Windows.Forms.Message) Handles contenido1.vScroll
        ' Retargets the scroll message at the other box and passes it to that box's PubWndProc so
        ' both scroll together. Errors are ignored.
        Try
            msg.HWnd = contenido2.Handle
            contenido2.PubWndProc(msg)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub contenido2_vScroll(ByVal msg As System.Windows.Forms.Message) Handles contenido2.vScroll
        Try
            msg.HWnd = contenido1.Handle
            contenido1.PubWndProc(msg)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Compares the boxes by line index, not by lining up matching lines, so one inserted line
    ''' marks every later line. For example, with text 1 as a,b,c and text 2 as a,x,b,c, text 2 is
    ''' longer. Index 0 matches, 1 (b against x) and 2 (c against b) are marked, and index 3 has no
    ''' line in text 1, so it is skipped.
    ''' </summary>
    Public Sub analizarArchivos()

        barra_progreso.Visible = True

        Dim longL1 As Integer
        Dim longL2 As Integer

        Dim count1 As Integer = contenido1.Lines.Count
        Dim count2 As Integer = contenido2.Lines.Count

        ' Both counts are taken once here, and the branch taken depends on which text has more
        ' lines.
        If count1 > 0 And count2 > 0 Then

            ' The loop walks the longer text. Past the end of the shorter one, its Lines index throws and
            ' the Catch skips that line, so no highlight is added.
            If count1 >= count2 Then

                Dim kline As Integer = 0

                For Each line As String In contenido1.Lines
                    Try

                        ' Línea contenido2
                        Dim linesin2 As String = contenido2.Lines(kline)

                        ' Buscar la línea en el texto 1
                        Dim i1 As Integer = contenido1.GetFirstCharIndexFromLine(kline)
                        ' Buscar la linea en el texto 2
                        Dim i2 As Integer = contenido2.GetFirstCharIndexFromLine(kline)

                        ' Longitud de las dos cadenas
                        longL1 = line.Length
                        longL2 = linesin2.Length

                        ' Seleccionar las mismas líneas usando la longitud de las dos cadenas (longL1 y longL2)
                        contenido1.Select(i1, longL1)
                        ' Each box selects its own line's length, so the colour covers the whole
                        ' line on both sides even when the two lengths differ.
                        contenido2.Select(i2, longL2)

                        ' Comparar
                        If Not line = linesin2 Then
                            ' Marca las líneas cuando el contenido es diferente
                            contenido1.SelectionBackColor = COLOR_BG_ER
                            contenido1.SelectionColor = COLOR_FC_ER
                            contenido2.SelectionBackColor = COLOR_BG_ER
                            contenido2.SelectionColor = COLOR_FC_ER
                        Else
                            ' Equal lines lose a mark left by an earlier comparison.
                            contenido1.SelectionBackColor = COLOR_BG_OK
                            contenido1.SelectionColor = COLOR_FC_OK
                            contenido2.SelectionBackColor = COLOR_BG_OK
                            contenido2.SelectionColor = COLOR_FC_OK
                        End If

                    Catch ex As Exception

                    End Try

                    kline += 1

                    ' Progress is set on every line except when kline is a multiple of 999.
                    ' Maximum is reset to the walked text's line count each time.
                    If kline Mod 999 <> 0 Then
                        barra_progreso.Maximum = contenido1.Lines.Length
                        barra_progreso.Value = kline
                    End If

                Next
            ElseIf count2 >= count1 Then

                Dim kline As Integer = 0

                For Each line As String In contenido2.Lines
                    Try

                        ' Línea contenido1
                        Dim linesin1 As String = contenido1.Lines(kline)

                        ' Buscar la línea en el texto 2
                        Dim i2 As Integer = contenido2.GetFirstCharIndexFromLine(kline)
                        ' Buscar la linea en el texto 1
                        Dim i1 As Integer = contenido1.GetFirstCharIndexFromLine(kline)

                        ' Longitud de las dos cadenas
                        longL2 = line.Length
                        longL1 = linesin1.Length

                        ' Seleccionar las mismas líneas usando la longitud de las dos cadenas (longL1 y longL2)
                        contenido2.Select(i2, longL2)
                        ' Same per-line selection as the first branch, with the roles of the two
                        ' boxes swapped.
                        contenido1.Select(i1, longL1)

                        ' Comparar
                        If Not line = linesin1 Then
                            ' Marca las líneas cuando el contenido es diferente
                            contenido1.SelectionBackColor = COLOR_BG_ER
                            contenido1.SelectionColor = COLOR_FC_ER
                            contenido2.SelectionBackColor = COLOR_BG_ER
                            contenido2.SelectionColor = COLOR_FC_ER
                        Else
                            contenido1.SelectionBackColor = COLOR_BG_OK
                            contenido1.SelectionColor = COLOR_FC_OK
                            contenido2.SelectionBackColor = COLOR_BG_OK
                            contenido2.SelectionColor = COLOR_FC_OK
                        End If

                    Catch ex As Exception

                    End Try

                    kline += 1

                    If kline Mod 999 <> 0 Then
                        barra_progreso.Maximum = contenido2.Lines.Length
                        barra_progreso.Value = kline
                    End If

                Next

            End If

            'Deseleccionar el elemento activo al cargar el formulario
            'Deselect currently selcted line/word
            Try
                ' Selecting an empty span at the start leaves no visible selection once the
                ' colouring is done.
                contenido1.Select(0, 0)
            Catch ex As Exception

            End Try
            Try
                contenido2.Select(0, 0)
            Catch ex As Exception

            End Try
            contenido1.SelectedText = ""
            contenido2.SelectedText = ""

        Else
            ' When either box has no lines, nothing is compared and both boxes' base colours are
            ' set to the OK pair.
            contenido1.SelectedText = ""
            contenido2.SelectedText = ""
            contenido1.BackColor = COLOR_BG_OK
            contenido1.ForeColor = COLOR_FC_OK
            contenido2.BackColor = COLOR_BG_OK
            contenido2.ForeColor = COLOR_FC_OK
        End If

        ' This runs on both branches, so the panels always follow the current MD5 labels.
        colorearPaneles()

        ' The bar is filled to the end before it is hidden.
        barra_progreso.Value = barra_progreso.Maximum

        barra_progreso.Visible = False

    End Sub

    ''' <summary>
    ''' Tints both header panels green when the MD5 label texts match and pink otherwise. It
    ''' compares the labels rather than the files, so actualizarDetalles must have run for both
    ''' sides first.
    ''' </summary>
    Public Sub colorearPaneles()

        If Me.MD5_F1.Text = Me.MD5_F2.Text Then
            Me.pfile1.FillColor = Color.PaleGreen
            Me.pfile2.FillColor = Color.PaleGreen

            Me.pfile1.GradientColor = Color.WhiteSmoke
            Me.pfile2.GradientColor = Color.WhiteSmoke

        Else

            Me.pfile1.FillColor = Color.Pink
            Me.pfile2.FillColor = Color.Pink

            Me.pfile1.GradientColor = Color.WhiteSmoke
            Me.pfile2.GradientColor = Color.WhiteSmoke

        End If

        Me.pfile1.Refresh()
        Me.pfile2.Refresh()

    End Sub

    Private Sub btnLoad1_Click(sender As Object, e As EventArgs) Handles btnLoad1.Click
        Try
            ' Opens the loaded file through the shell. With no file loaded, the empty path throws
            ' and nothing happens.
            Process.Start(ARCHIVO_CARGADO_1)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnLoad2_Click(sender As Object, e As EventArgs) Handles btnLoad2.Click
        Try
            ' Same as the first open button, for the second file.
            Process.Start(ARCHIVO_CARGADO_2)
        Catch ex As Exception

        End Try
    End Sub
End Class
