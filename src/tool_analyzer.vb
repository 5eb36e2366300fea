' A form that reads one text file into the rich text box `contenido` and scans each line for
' `<!--#include file="...">` and `<!--#include virtual="...">` directives. It highlights each
' matching line and sorts the includes into three lists: file includes whose resolved path exists
' (`lista1`), file includes whose path does not exist (`lista2`), and virtual includes (`lista3`).
' The two-argument constructor stores the root directory and the file path, then calls
' `analizarArchivo`, which loads the text and runs `analizarContenido`. `btnUpdate` reruns the
' scan on the text currently in the box. Double-clicking a list writes its include paths to a
' temporary file and opens that file in Notepad.
Partial Public Class tool_analyzer

    ' ----------------------------------
    '            VARIABLES 
    ' ----------------------------------
    Private DIRECTORIO_RAIZ As String = ""
    ''' <summary>
    ''' The directory of this path is the base for relative `file` includes; it stays empty unless
    ''' the two-argument constructor is used.
    ''' </summary>
    Private ARCHIVO_CARGADO As String = ""

    ' ----------------------------------
    '            COLORES
    ' ----------------------------------
    Dim COLOR_BG_OK As Color = Color.PaleGreen        ' OK / BODY
    Dim COLOR_FC_OK As Color = Color.Black            ' OK / TEXT
    Dim COLOR_BG_ER As Color = Color.Pink             ' Error / Bad
    Dim COLOR_FC_ER As Color = Color.Black            ' error / bad
    ''' <summary>
    ''' Virtual includes get their own colour pair because they are never checked against the disk.
    ''' </summary>
    Dim COLOR_BG_VI As Color = Color.LemonChiffon     ' Virtual
    Dim COLOR_FC_VI As Color = Color.Black            ' Virtual


    ' ------------------------------
    '         CONSTRUCTORES
    ' ------------------------------
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Text = titulo_ventana
    End Sub
    ''' <summary>
    ''' Only this constructor sets the paths and runs the analysis, which happens before `Load` and
    ''' therefore before the language texts are applied.
    ''' </summary>
    Public Sub New(ByVal raiz As String, ByVal f As String)
        InitializeComponent()
        Me.Text = titulo_ventana

        DIRECTORIO_RAIZ = raiz
        ARCHIVO_CARGADO = f
        Nf1.Text = IO.Path.GetFileName(ARCHIVO_CARGADO)

        analizarArchivo()
    End Sub
    Private Sub me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Maximized

        ' Texto Idioma / Defecto
        seleccionarIdioma()
    End Sub
    Public Sub seleccionarIdioma()
        Dim idioma_seleccionado As String = cfgParameters.IDIOMA_SELECTED
        Try

            If (idioma_seleccionado = "") Then
                idioma_seleccionado = "Castellano"
            End If

            ' If the chosen language yields no entries, the built-in table is picked from
            ' `idioma_general`; any exception leaves the button captions unchanged.
            I_ACTUAL = cargarIdiomaConcreto(idioma_seleccionado)

            If (I_ACTUAL.Count = 0) Then
                If (idioma_general = "ES") Then
                    I_ACTUAL = I_DEFECTO_ES
                Else
                    I_ACTUAL = I_DEFECTO_EN
                End If
            End If

            btnLoad1.GlowText = getVALOR(193)
            btnUpdate.GlowText = getVALOR(286)

            btnLoad1.Refresh()
            btnUpdate.Refresh()

        Catch ex As Exception

        End Try
    End Sub
    Private Sub contenido_vScroll(ByVal msg As Message) Handles contenido.vScroll
        Try
            ' The scroll message is retargeted to `contenido`'s own handle before being passed to
            ' its `PubWndProc`.
            msg.HWnd = contenido.Handle()
            Me.contenido.PubWndProc(msg)
        Catch ex As Exception
        End Try
    End Sub


    ' ------------------------------
    '     C A R G A   R.TBOX
    ' ------------------------------
    Public Function analizarArchivo() As Boolean
        Try
            contenido.Text = ""
            ' `Encoding.Default` is used unless the file starts with a byte order mark, because
            ' detection is enabled.
            Dim lec As New IO.StreamReader(ARCHIVO_CARGADO, System.Text.Encoding.Default, True)
            contenido.Text = lec.ReadToEnd()
            lec.Close()
            ' -----
            analizarContenido()
            ' -----
            Return True
        Catch ex As Exception
            ' The caller opens the form anyway, so the reason is shown here.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, getVALOR(105))
        End Try
        ' Reached only when reading or analysing threw, after the message box.
        Return False
    End Function
    Private Sub analizarContenido()
        barra_progreso.Visible = True

        Dim cont As String
        Dim cnt As Integer
        Dim lastVal As Integer = -1

        ' reasignar contenido
        cont = contenido.Text
        ' contar lineas
        cnt = contenido.Lines.Count

        'limpiar listas
        lista1.Items.Clear()
        lista2.Items.Clear()
        lista3.Items.Clear()

        ' conter  count sobre la BASE
        If (cnt > 0) Then

            ' `cur_iter` is the zero-based line index, so it matches `GetFirstCharIndexFromLine`
            ' for the current line.
            Dim cur_iter As Integer = 0

            ' POR CADA LINEA
            For Each linea As String In contenido.Lines

                Try
                    ' caracteristicas 
                    linea = linea.ToLower()
                    Dim es_file As Boolean = linea.Contains("<!--#include file=""")
                    Dim es_virt As Boolean = linea.Contains("<!--#include virtual=""")

                    Dim posi, leng As Integer
                    Dim ln_enlace() As String

                    If (es_file Or es_virt) Then
                        ' The selection spans the whole line, so the entire line is coloured, not
                        ' just the directive.
                        posi = contenido.GetFirstCharIndexFromLine(cur_iter)
                        leng = linea.Length

                        ' REEMPLAZO
                        linea = linea.Replace("<!--#include file=""", "·")
                        linea = linea.Replace("<!--#include virtual=""", "·")
                        linea = linea.Replace("""-->", "·")

                        ' comprobamos
                        ln_enlace = linea.Split("·"c)
                        If (ln_enlace.Length >= 2) Then
                            linea = ln_enlace(1)
                        Else
                            linea = ""
                        End If

                        ' OK
                        If (linea <> "") Then

                            ' SELECCIONAR LA CADENA
                            contenido.Select(posi, leng)
                            ' isolating
                            Dim strBase As String = linea
                            Dim numAtras As Integer = 0
                            Dim dirBase As String = ""

                            ' DESGLOSE
                            If (es_file) Then

                                Try
                                    ' eliminar TODAS las rutas -atras o repetidas
                                    While (strBase.StartsWith("../"))
                                        strBase = strBase.Substring(3)
                                        numAtras += 1
                                    End While
                                Catch ex As Exception
                                End Try

                                ' directorio 
                                Dim dirActual As String = IO.Path.GetDirectoryName(ARCHIVO_CARGADO) + "\"
                                ' mover
                                dirBase = dirActual
                                For i As Integer = 0 To numAtras - 1
                                    ' Because `dirBase` ends in `\`, the inner call only drops
                                    ' that separator and the outer call climbs one level:
                                    ' `C:\site\a\b\` becomes `C:\site\a\`.
                                    dirBase = IO.Path.GetDirectoryName(IO.Path.GetDirectoryName((dirBase))) + "\"
                                Next

                            ElseIf (es_virt) Then
                                ' mover
                                dirBase = DIRECTORIO_RAIZ
                            End If

                            ' comprimir
                            If (es_file) Then
                                Dim ruta_f As String = dirBase
                                ' condensar
                                If (ruta_f.Contains("\\")) Then
                                    ' A base containing `\\` gets backslashes in the include part,
                                    ' a base containing `:/` gets forward slashes, and otherwise
                                    ' the include part keeps its own separators.
                                    strBase = strBase.Replace("/", "\")
                                ElseIf (ruta_f.Contains(":/")) Then
                                    strBase = strBase.Replace("\", "/")
                                End If
                                ' - añadir
                                If (ruta_f.StartsWith("\\")) Then
                                    ' Doubled backslashes are collapsed, which would also damage a
                                    ' UNC prefix, so one `\` is put back: `\\srv\share\` becomes
                                    ' `\srv\share\` and then `\\srv\share\` again.
                                    ruta_f = ruta_f.Replace("\\", "\")
                                    ruta_f = "\" + ruta_f
                                Else
                                    ruta_f = ruta_f.Replace("\\", "\")
                                End If
                                ruta_f += strBase

                                ' Existence of the composed path alone decides between the green
                                ' list 1 and the pink list 2.
                                If (My.Computer.FileSystem.FileExists(ruta_f)) Then
                                    ' OK
                                    lista1.Items.Add(getVALOR(285) + " :: " + linea)

                                    contenido.SelectionBackColor = COLOR_BG_OK
                                    contenido.SelectionColor = COLOR_FC_OK

                                Else
                                    ' NO OK
                                    lista2.Items.Add(getVALOR(143) + " :: " + linea)

                                    contenido.SelectionBackColor = COLOR_BG_ER
                                    contenido.SelectionColor = COLOR_FC_ER
                                End If

                            ElseIf (es_virt) Then
                                ' VIRTUAL
                                lista3.Items.Add("VIRTUAL :: " + linea)

                                contenido.SelectionBackColor = COLOR_BG_VI
                                contenido.SelectionColor = COLOR_FC_VI
                            End If
                        End If

                    End If
                Catch ex As Exception

                End Try


                ' VALOR DE REFRESCO
                cur_iter += 1

                ' The bar is updated on every line except multiples of 999, and its maximum is
                ' reset each time from the current line count.
                If (cur_iter Mod 999 <> 0) Then
                    barra_progreso.Maximum = contenido.Lines.Length
                    barra_progreso.Value = cur_iter
                End If

            Next

            ' desseleccionar
            Try
                ' Collapsing the selection to the start puts the caret at the top while the
                ' coloured lines keep their colours.
                contenido.Select(0, 0)
            Catch ex As Exception
            End Try

            contenido.SelectedText = ""

        Else

            ' limpiar
            contenido.SelectedText = ""

            ' With no lines at all, the whole box is shown in the OK colours.
            contenido.BackColor = COLOR_BG_OK
            contenido.ForeColor = COLOR_FC_OK

        End If

        ' The bar is filled and then hidden on both paths.
        barra_progreso.Value = barra_progreso.Maximum
        barra_progreso.Visible = False
    End Sub
    Private Sub btnLoad1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad1.Click
        Try
            ' Opens the loaded file with its associated program; failures are ignored.
            Process.Start(ARCHIVO_CARGADO)
        Catch ex As Exception
            ' do nothing
        End Try
    End Sub
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        ' Reruns the scan on the text now in the box without rereading the file from disk.
        analizarContenido()
    End Sub


    ' ------------------------------
    '     L I S T A S
    Private kAutoStart As Integer = 0
    ''' <summary>
    ''' Each list's double-click passes its number to `cargarEnlace`.
    ''' </summary>
    Private Sub lista1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista1.MouseDoubleClick
        cargarEnlace(1)
    End Sub

    Private Sub lista2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista2.MouseDoubleClick
        cargarEnlace(2)
    End Sub

    Private Sub lista3_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista3.MouseDoubleClick
        cargarEnlace(3)
    End Sub

    ''' <summary>
    ''' Ids 1 to 3 select a list, and any other id returns before a temporary file is created.
    ''' </summary>
    Public Sub cargarEnlace(ByVal id As Integer)
        Dim lst As ListBox

        If (id = 1) Then
            lst = lista1
        ElseIf (id = 2) Then
            lst = lista2
        ElseIf (id = 3) Then
            lst = lista3
        Else
            Exit Sub
        End If

        Dim contador As Integer = 0

        ' generar archivo temporal de ENLACES
        Dim strArch_temp As String = My.Computer.FileSystem.GetTempFileName()
        Try
            If (lst.Items.Count > 0) Then

                ' alternativa
                Dim tw As New System.IO.StreamWriter(strArch_temp, False, System.Text.Encoding.Default)

                While (contador < lst.Items.Count)

                    Dim par As String = lst.Items(contador).ToString()

                    ' Entries are split on `" :: "`, so `OK :: inc/a.asp` writes `inc/a.asp`; an
                    ' entry whose label or path adds another separator gives more than two parts
                    ' and is skipped.
                    If (par.Contains(" :: ")) Then
                        par = par.Replace(" :: ", "·")
                        Dim itm As String() = par.Split("·"c)
                        If (itm.Length = 2) Then
                            tw.WriteLine(itm(1))
                        End If
                    End If
                    contador += 1
                End While

                tw.Close()

                Try
                    ' Notepad opens the written list; a failure to start it is ignored.
                    Process.Start("notepad.exe", strArch_temp)
                Catch ex As Exception

                End Try

            End If

        Catch ex As Exception

        End Try

    End Sub

End Class
