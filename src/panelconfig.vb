''' <summary>
''' Settings dialog that loads stored options into its controls, lets the user edit them, and writes
''' them back to shared global settings only when OK is pressed. On load it fills the language list
''' and the two preset-extension lists, then copies the globals into the controls through
''' cargarCFGLocal, then relabels everything through seleccionarIdioma. Every checkbox or radio
''' change calls evalGUI, which recolours the options so the chosen ones show in green. The preset
''' lists append their words to the include and exclude text boxes. Changing the language is the one
''' exception to OK-only saving: guardarCFG runs at once and the form is relabelled immediately.
''' </summary>
Public Class panelconfig
    Private Sub panelconfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The two languages are added in this order so that index 0 is "Castellano", which
        ' seleccionarIdioma relies on.
        CFG_IDIOMAS.Items.Clear()
        CFG_IDIOMAS.Items.Add("Castellano")
        CFG_IDIOMAS.Items.Add("English")

        CFG_IDIOMAS.Text = IDIOMA_SELECTED

        ' The preset lists are filled before the stored settings are loaded; they do not depend on
        ' those settings.
        cargarEXTENSIONESPredefinidas()
        cargarCFGLocal()

        ' Language is applied after cargarCFGLocal so the captions replace the controls' designer
        ' text.
        seleccionarIdioma()
        Me.Text = titulo_ventana & " - " & getVALOR(67)


    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click

        ' Cancel leaves the globals untouched. A language change made in this dialog has already
        ' been saved by CFG_IDIOMAS_SelectedIndexChanged, so Cancel does not undo it.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click

        aceptar()
    End Sub

    ''' <summary>
    ''' Copies every control into the globals, saves them with guardarCFG, and closes the dialog
    ''' with OK. It is public, so other code can also commit the dialog this way.
    ''' </summary>
    Public Sub aceptar()
        USE_CONTENIDO = CFG_CONTENIDO.Checked
        USE_BACKUP = CFG_BACKUP.Checked
        USE_COMPARER = CFG_COMPARER.Checked
        IDIOMA_SELECTED = CFG_IDIOMAS.Text
        AUTO_ANALYZE = CFG_AUTOANALIZAR.Checked
        TARGET_ANALYZE = CFG_ANALIZARDESTINO.Checked

        ' ORDER_DATE is 2 or 3 for the second or third radio and 1 otherwise, so an unchecked
        ' group still stores 1.
        If CFG_ORDER_DATE2.Checked = True Then
            ORDER_DATE = 2
        ElseIf CFG_ORDER_DATE3.Checked = True Then
            ORDER_DATE = 3
        Else
            ORDER_DATE = 1
        End If

        Dim EXTno As String
        Dim EXTsi As String = ""

        EXTno = ""
        ' Excluding "*" would exclude everything, so asterisks are stripped from the exclusion
        ' text. The text box also shows the stripped value.
        CFG_EXTENSIONES_OUT.Text = CFG_EXTENSIONES_OUT.Text.Replace("*", "")


        ' An include list that is empty or contains "*" anywhere collapses to just "*". For
        ' example, "vb * txt" is stored as "*".
        If CFG_EXTENSIONES_IN.Text.Contains("*") Or CFG_EXTENSIONES_IN.Text = "" Then
            EXTsi = "*"
        Else
            EXTsi = CFG_EXTENSIONES_IN.Text
        End If

        If CFG_EXTENSIONES_OUT.Text <> "" Then
            EXTno = CFG_EXTENSIONES_OUT.Text
        Else
            EXTno = ""
        End If

        EXTENSIONES_SI = EXTsi
        EXTENSIONES_NO = EXTno

        guardarCFG()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Each of these change handlers only refreshes the colours; values are read from the controls
    ''' when OK is pressed.
    ''' </summary>
    Private Sub CFG_CONTENIDO_CheckedChanged(sender As Object, e As EventArgs) Handles CFG_CONTENIDO.CheckedChanged
        evalGUI()
    End Sub


    Private Sub CFG_FECHA_CheckedChanged(sender As Object, e As EventArgs) Handles CFG_FECHA.CheckedChanged
        evalGUI()
    End Sub

    Private Sub CFG_ORDER_DATE1_CheckedChanged(sender As Object, e As EventArgs) Handles CFG_ORDER_DATE1.CheckedChanged
        evalGUI()
    End Sub

    Private Sub CFG_ORDER_DATE2_CheckedChanged(sender As Object, e As EventArgs) Handles CFG_ORDER_DATE2.CheckedChanged
        evalGUI()
    End Sub

    Private Sub CFG_ORDER_DATE3_CheckedChanged(sender As Object, e As EventArgs) Handles CFG_ORDER_DATE3.CheckedChanged
        evalGUI()
    End Sub

    Private Sub CFG_BACKUP_CheckedChanged(sender As Object, e As EventArgs) Handles CFG_BACKUP.CheckedChanged
        evalGUI()
    End Sub

    Private Sub CFG_COMPARER_CheckedChanged(sender As Object, e As EventArgs) Handles CFG_COMPARER.CheckedChanged
        evalGUI()
    End Sub

    Private Sub CFG_AUTOANALIZAR_CheckedChanged(sender As Object, e As EventArgs) Handles CFG_AUTOANALIZAR.CheckedChanged
        evalGUI()
    End Sub

    Private Sub CFG_ANALIZARDESTINO_CheckedChanged(sender As Object, e As EventArgs) Handles CFG_ANALIZARDESTINO.CheckedChanged
        evalGUI()
    End Sub

    ''' <summary>
    ''' Separator used to skip tokens containing "=". Such tokens are never merged into the
    ''' extension text boxes, and in the preset lists they bypass the duplicate check.
    ''' </summary>
    Private ReadOnly IDSEP As String = "="
    Sub cargarEXTENSIONESPredefinidas()
        Dim PREDEFINIDAS As New ArrayList

        ' Sorting is switched off while items are added and back on at the end, so the lists show
        ' alphabetically.
        CFG_EXTENSIONES_PREDEFINIDAS_IN.Sorted = False
        CFG_EXTENSIONES_PREDEFINIDAS_OUT.Sorted = False


        CFG_EXTENSIONES_PREDEFINIDAS_IN.Items.Clear()
        CFG_EXTENSIONES_PREDEFINIDAS_OUT.Items.Clear()

        PREDEFINIDAS.Add("vb vbs cs resx")
        PREDEFINIDAS.Add("java jsl")
        PREDEFINIDAS.Add("wsf")
        PREDEFINIDAS.Add("txt ini cfg")
        PREDEFINIDAS.Add("mdf mdb")
        PREDEFINIDAS.Add("htm html hta")
        PREDEFINIDAS.Add("cd rpt")
        PREDEFINIDAS.Add("ascx asmx")
        PREDEFINIDAS.Add("asp aspx")
        PREDEFINIDAS.Add("exe bat com ")
        PREDEFINIDAS.Add("ico cur")

        PREDEFINIDAS.Add("jpg png bmp gif tiff")

        PREDEFINIDAS.Add("disco browser sitemap master")
        PREDEFINIDAS.Add("settings config")
        PREDEFINIDAS.Add("manifest cache myapp resources")
        PREDEFINIDAS.Add("asa asax ashx")
        PREDEFINIDAS.Add("js css json xml xsd xslt")
        PREDEFINIDAS.Add("skin wsf rdlc nupkg")

        PREDEFINIDAS.Add("dll")

        PREDEFINIDAS.Add("sln suo")
        PREDEFINIDAS.Add("ps1 psd1")
        PREDEFINIDAS.Add("targets transform")

        PREDEFINIDAS.Add("iso zip rar 7z ace")
        PREDEFINIDAS.Add("arj bz2 gzip cab jar")
        PREDEFINIDAS.Add("lzh tar uharc uue xz z")

        Dim token As String
        For Each token In PREDEFINIDAS
            ' Trim removes stray spaces, so "exe bat com " becomes "exe bat com". Duplicates are
            ' checked on the whole group string, so "wsf" alone and "skin wsf rdlc nupkg" both
            ' appear.
            token = Trim(token.ToLower)

            If Not token.Contains(IDSEP) Then
                If Not CFG_EXTENSIONES_PREDEFINIDAS_IN.Items.Contains(token) Then
                    CFG_EXTENSIONES_PREDEFINIDAS_IN.Items.Add(token)
                End If
                If Not CFG_EXTENSIONES_PREDEFINIDAS_OUT.Items.Contains(token) Then
                    CFG_EXTENSIONES_PREDEFINIDAS_OUT.Items.Add(token)
                End If
            Else
                CFG_EXTENSIONES_PREDEFINIDAS_IN.Items.Add(token)
                CFG_EXTENSIONES_PREDEFINIDAS_OUT.Items.Add(token)
            End If

        Next

        CFG_EXTENSIONES_PREDEFINIDAS_IN.Sorted = True
        CFG_EXTENSIONES_PREDEFINIDAS_OUT.Sorted = True


    End Sub
    ''' <summary>
    ''' cargarCFG runs first so the globals are current before they are copied into the controls.
    ''' </summary>
    Sub cargarCFGLocal()
        cargarCFG()

        If USE_CONTENIDO Then
            CFG_CONTENIDO.Checked = True
        Else
            ' When content mode is off, the date option is checked instead, so one of the two
            ' always ends up checked.
            CFG_FECHA.Checked = True
        End If


        If USE_BACKUP Then
            CFG_BACKUP.Checked = True
        Else
            CFG_BACKUP.Checked = False
        End If

        If USE_COMPARER Then
            CFG_COMPARER.Checked = True
        Else
            CFG_COMPARER.Checked = False
        End If

        If AUTO_ANALYZE Then
            CFG_AUTOANALIZAR.Checked = True
        Else
            CFG_AUTOANALIZAR.Checked = False
        End If
        If TARGET_ANALYZE Then
            CFG_ANALIZARDESTINO.Checked = True
        Else
            CFG_ANALIZARDESTINO.Checked = False
        End If

        If ORDER_DATE = 3 Then
            CFG_ORDER_DATE3.Checked = True
        ElseIf ORDER_DATE = 2 Then
            CFG_ORDER_DATE2.Checked = True
        Else
            ' Any stored ORDER_DATE other than 2 or 3, including 0 or out-of-range values, selects
            ' the first option.
            CFG_ORDER_DATE1.Checked = True
        End If

        CFG_EXTENSIONES_IN.Text = EXTENSIONES_SI
        CFG_EXTENSIONES_OUT.Text = EXTENSIONES_NO

        ' evalGUI is called explicitly because setting Checked to a value it already has raises no
        ' change event, so colours could otherwise stay stale.
        evalGUI()
    End Sub


    ''' <summary>
    ''' Checked options are green and unchecked ones dim gray. If none of the three order-date
    ''' radios is checked, their colours are left as they were.
    ''' </summary>
    Sub evalGUI()
        If CFG_CONTENIDO.Checked Then
            CFG_CONTENIDO.ForeColor = Color.Green
        Else
            CFG_CONTENIDO.ForeColor = Color.DimGray
        End If

        If CFG_FECHA.Checked Then
            CFG_FECHA.ForeColor = Color.Green
        Else
            CFG_FECHA.ForeColor = Color.DimGray
        End If

        If CFG_BACKUP.Checked Then
            CFG_BACKUP.ForeColor = Color.Green
        Else
            CFG_BACKUP.ForeColor = Color.DimGray
        End If

        If CFG_COMPARER.Checked Then
            CFG_COMPARER.ForeColor = Color.Green
        Else
            CFG_COMPARER.ForeColor = Color.DimGray
        End If


        If CFG_AUTOANALIZAR.Checked Then
            CFG_AUTOANALIZAR.ForeColor = Color.Green
        Else
            CFG_AUTOANALIZAR.ForeColor = Color.DimGray
        End If

        If CFG_ANALIZARDESTINO.Checked Then
            CFG_ANALIZARDESTINO.ForeColor = Color.Green
        Else
            CFG_ANALIZARDESTINO.ForeColor = Color.DimGray
        End If

        If CFG_ORDER_DATE1.Checked Then
            CFG_ORDER_DATE1.ForeColor = Color.Green
            CFG_ORDER_DATE2.ForeColor = Color.DimGray
            CFG_ORDER_DATE3.ForeColor = Color.DimGray
        ElseIf CFG_ORDER_DATE2.Checked Then
            CFG_ORDER_DATE1.ForeColor = Color.DimGray
            CFG_ORDER_DATE2.ForeColor = Color.Green
            CFG_ORDER_DATE3.ForeColor = Color.DimGray
        ElseIf CFG_ORDER_DATE3.Checked Then
            CFG_ORDER_DATE1.ForeColor = Color.DimGray
            CFG_ORDER_DATE2.ForeColor = Color.DimGray
            CFG_ORDER_DATE3.ForeColor = Color.Green
        End If
    End Sub

    Private Sub CFG_EXTENSIONES_PREDEFINIDAS_IN_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CFG_EXTENSIONES_PREDEFINIDAS_IN.SelectedIndexChanged
        ' Resetting SelectedIndex to -1 at the end re-raises this event; this guard ends that
        ' second call.
        If CFG_EXTENSIONES_PREDEFINIDAS_IN.SelectedIndex = -1 Then
            Exit Sub
        End If

        ' Normalises the include text into lowercase words separated by single spaces. For
        ' example, "VB, .TXT" becomes "vb,   txt" and then "vb txt". A lone "*" becomes "", so
        ' choosing a preset replaces include-all with an explicit list.
        CFG_EXTENSIONES_IN.Text = CFG_EXTENSIONES_IN.Text.ToLower
        CFG_EXTENSIONES_IN.Text = CFG_EXTENSIONES_IN.Text.Replace("*", " ")
        CFG_EXTENSIONES_IN.Text = CFG_EXTENSIONES_IN.Text.Replace(",", " ")
        CFG_EXTENSIONES_IN.Text = CFG_EXTENSIONES_IN.Text.Replace(".", " ")
        CFG_EXTENSIONES_IN.Text = Trim(CFG_EXTENSIONES_IN.Text)

        ' One pass of Replace can leave double spaces when there are three or more in a row, so
        ' the loop repeats until none remain.
        Do While CFG_EXTENSIONES_IN.Text.Contains("  ")
            CFG_EXTENSIONES_IN.Text = CFG_EXTENSIONES_IN.Text.Replace("  ", " ")
        Loop

        Dim entrada As String = CFG_EXTENSIONES_PREDEFINIDAS_IN.Text
        Dim palabras() As String = entrada.Split(" "c)
        Dim palabra As String

        For Each palabra In palabras
            If Not palabra.Contains("*") Then
                If Not palabra.Contains(IDSEP) Then
                    ' Words already present are skipped. With "vb txt" and the preset "txt ini
                    ' cfg", the result is "vb txt ini cfg".
                    If Not CFG_EXTENSIONES_IN.Text.Split(" "c).Contains(palabra) Then
                        If CFG_EXTENSIONES_IN.Text = "" Then
                            CFG_EXTENSIONES_IN.Text = palabra
                        Else
                            CFG_EXTENSIONES_IN.Text &= " " & palabra
                        End If
                    End If
                End If
            Else
                ' A preset word containing "*" replaces the whole include text with "*"; later
                ' words in the same group are then appended after it.
                CFG_EXTENSIONES_IN.Text = "*"
            End If
        Next
        ' Clearing the selection lets the same preset be clicked again to re-add its words.
        CFG_EXTENSIONES_PREDEFINIDAS_IN.SelectedIndex = -1
    End Sub

    Private Sub CFG_EXTENSIONES_PREDEFINIDAS_OUT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CFG_EXTENSIONES_PREDEFINIDAS_OUT.SelectedIndexChanged


        ' Same guard and the same merge as the include handler, applied to the exclusion text box.
        If CFG_EXTENSIONES_PREDEFINIDAS_OUT.SelectedIndex = -1 Then
            Exit Sub
        End If

        CFG_EXTENSIONES_OUT.Text = CFG_EXTENSIONES_OUT.Text.ToLower
        CFG_EXTENSIONES_OUT.Text = CFG_EXTENSIONES_OUT.Text.Replace("*", " ")
        CFG_EXTENSIONES_OUT.Text = CFG_EXTENSIONES_OUT.Text.Replace(",", " ")
        CFG_EXTENSIONES_OUT.Text = CFG_EXTENSIONES_OUT.Text.Replace(".", " ")
        CFG_EXTENSIONES_OUT.Text = Trim(CFG_EXTENSIONES_OUT.Text)

        Do While CFG_EXTENSIONES_OUT.Text.Contains("  ")
            CFG_EXTENSIONES_OUT.Text = CFG_EXTENSIONES_OUT.Text.Replace("  ", " ")
        Loop

        Dim entrada As String = CFG_EXTENSIONES_PREDEFINIDAS_OUT.Text
        Dim palabras() As String = entrada.Split(" "c)
        Dim palabra As String

        For Each palabra In palabras

            If Not palabra.Contains("*") Then
                If Not palabra.Contains(IDSEP) Then
                    If Not CFG_EXTENSIONES_OUT.Text.Split(" "c).Contains(palabra) Then
                        If CFG_EXTENSIONES_OUT.Text = "" Then
                            CFG_EXTENSIONES_OUT.Text = palabra
                        Else
                            CFG_EXTENSIONES_OUT.Text &= " " & palabra
                        End If
                    End If
                End If
            Else
                CFG_EXTENSIONES_OUT.Text = "*"
            End If

        Next
        CFG_EXTENSIONES_PREDEFINIDAS_OUT.SelectedIndex = -1
    End Sub

    Private Sub btnClear1_Click(sender As Object, e As System.EventArgs) Handles btnClear1.Click
        ' Resets the include list to "*", the value aceptar treats as all extensions.
        CFG_EXTENSIONES_IN.Text = "*"
    End Sub


    Private Sub btnClear2_Click(sender As Object, e As System.EventArgs) Handles btnClear2.Click
        ' Resets the exclusion list to empty, meaning nothing is excluded.
        CFG_EXTENSIONES_OUT.Text = ""
    End Sub

    Private Sub CFG_IDIOMAS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CFG_IDIOMAS.SelectedIndexChanged
        IDIOMA_SELECTED = CFG_IDIOMAS.Text
        ' The language choice is saved straight away, independently of OK or Cancel.
        guardarCFG()
        seleccionarIdioma()
    End Sub
    ''' <summary>
    ''' Sets the flag image, loads the string table for IDIOMA_SELECTED into I_ACTUAL, and writes
    ''' every caption from that table through getVALOR.
    ''' </summary>
    Sub seleccionarIdioma()

        Dim l As String = IDIOMA_SELECTED
        ' The flag comparison ignores case. Any other value, including an empty one, shows the
        ' English flag.
        If l.ToLower = "castellano" Then
            FLAG_ICO.Image = FLAG_ES.Image
        Else
            FLAG_ICO.Image = FLAG_EN.Image
        End If

        Try

            ' Index 0 is "Castellano" because of the Add order in panelconfig_Load.
            If l = "" Or l = "Castellano" Then
                ' Setting index 0 may raise CFG_IDIOMAS_SelectedIndexChanged, which calls back
                ' into this method. On that second call the index is already 0, so no further
                ' event is raised.
                CFG_IDIOMAS.SelectedIndex = 0
            End If

            If l = "" Then
                ' An empty setting is treated as Castellano when loading the table.
                l = "Castellano"
            End If

            I_ACTUAL = cargarIdiomaConcreto(l)
            ' If the requested table has no entries, the built-in table is chosen from
            ' idioma_general: "ES" selects the Spanish defaults and anything else the English
            ' ones.
            If I_ACTUAL.Count = 0 Then
                If idioma_general = "ES" Then
                    I_ACTUAL = I_DEFECTO_ES
                Else
                    I_ACTUAL = I_DEFECTO_EN
                End If
            End If

            titulo_seccion.Text = getVALOR(67)
            t1.Text = getVALOR(68)
            t2.Text = getVALOR(69)
            t3.Text = getVALOR(70)
            t4.Text = getVALOR(71)
            t4b.Text = getVALOR(74)
            t5.Text = getVALOR(72)
            t5b.Text = getVALOR(74)
            t6.Text = getVALOR(73)
            t7.Text = getVALOR(255)
            t8.Text = getVALOR(257)
            t9.Text = getVALOR(267)

            CFG_CONTENIDO.Text = getVALOR(75)
            CFG_FECHA.Text = getVALOR(76)
            CFG_BACKUP.Text = getVALOR(77)
            CFG_COMPARER.Text = getVALOR(78)
            CFG_ANALIZARDESTINO.Text = getVALOR(268)

            btnClear1.GlowText = getVALOR(79)
            btnClear2.GlowText = getVALOR(80)
            btnClose.GlowText = getVALOR(81)
            btnOK.GlowText = getVALOR(82)
            btnExcludeDirs.GlowText = getVALOR(237).ToUpper

            CFG_AUTOANALIZAR.Text = getVALOR(256)

            CFG_ORDER_DATE1.Text = getVALOR(260)
            CFG_ORDER_DATE2.Text = getVALOR(258)
            CFG_ORDER_DATE3.Text = getVALOR(259)


            ' The buttons are refreshed so the new GlowText is repainted at once.
            btnClear1.Refresh()
            btnClear2.Refresh()
            btnClose.Refresh()
            btnOK.Refresh()
            btnExcludeDirs.Refresh()

            Me.Text = titulo_ventana & " - " & getVALOR(67)

        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnExcludeDirs_Click(sender As Object, e As System.EventArgs) Handles btnExcludeDirs.Click
        panelExcludeDirs()
    End Sub
    ''' <summary>
    ''' Opens the excludedirs dialog modally and disposes it once it closes; its result is not read
    ''' here.
    ''' </summary>
    Sub panelExcludeDirs()
        Dim ed As New excludedirs
        ed.ShowDialog()
        ed.Dispose()
    End Sub

End Class
