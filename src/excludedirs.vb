''' <summary>
''' Edits the excluded-directory setting, which is kept in cfgParameters.DIRECTORIOS_NO as entries
''' joined by "·". On load, the form applies the language texts. Then cargarDirectoriosExcluidos
''' filters the stored entries and shows them one per line in CFG_DIRS_OUT. The user edits that
''' text, and when OK is pressed guardar rebuilds DIRECTORIOS_NO from the lines. Both loading and
''' saving keep an entry only if it is an existing directory or an asterisk token with no slash, so
''' entries for directories that no longer exist vanish on the next save. OK ends the dialog with
''' DialogResult OK, and a confirmed Close ends it with Cancel.
''' </summary>
Public Class excludedirs

    Private Sub excludedirs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call seleccionarIdioma()
        Call cargarDirectoriosExcluidos()
        ' This runs after seleccionarIdioma so that entry 240 for the title comes from the active
        ' language.
        Me.Text = sistema.titulo_ventana & " - " & idioma.getVALOR(240)
    End Sub

    Public Sub seleccionarIdioma()
        '--------------------------------------------------------------
        'si jamas ha sido salvado el idioma, el cfgParameters.IDIOMA_SELECTED estará vacio
        'por lo tanto ponemos Castellano por defecto
        '--------------------------------------------------------------
        Dim SELECT_IDIOMA As String = cfgParameters.IDIOMA_SELECTED
        Try
            If SELECT_IDIOMA = "" Then SELECT_IDIOMA = "Castellano"
            '---------------------------------------------------------------------------
            idioma.I_ACTUAL = idioma.cargarIdiomaConcreto(SELECT_IDIOMA)
            ' An empty result means the chosen language gave no texts, so a built-in set is used
            ' instead: Spanish when idioma.idioma_general is "ES", English for any other value.
            If idioma.I_ACTUAL.Count = 0 Then
                If idioma.idioma_general = "ES" Then
                    idioma.I_ACTUAL = idioma.I_DEFECTO_ES
                Else
                    idioma.I_ACTUAL = idioma.I_DEFECTO_EN
                End If
            End If
            '==========================================================================================================
            t1.Text = idioma.getVALOR(240)
            t2.Text = idioma.getVALOR(270)
            t3.Text = idioma.getVALOR(271)
            btnClose.GlowText = idioma.getVALOR(81)
            ' Refresh follows each GlowText change so the button repaints with its new caption.
            btnClose.Refresh()
            btnDelete.GlowText = idioma.getVALOR(238)
            btnDelete.Refresh()
            btnOK.GlowText = idioma.getVALOR(82)
            btnOK.Refresh()
        Catch ex As Exception
        End Try
    End Sub


    Public Sub cargarDirectoriosExcluidos()
        Dim arraydirs As New ArrayList
        ' The text is cleared first so that a reload, which btnClose also triggers, replaces the
        ' list instead of appending to it.
        CFG_DIRS_OUT.Text = ""

        If cfgParameters.DIRECTORIOS_NO <> "" Then
            ' This lower-cases the stored setting itself, not only the entries read here.
            cfgParameters.DIRECTORIOS_NO = cfgParameters.DIRECTORIOS_NO.ToLower
            Dim DIRS() As String = cfgParameters.DIRECTORIOS_NO.Split("·")
            For Each directorio In DIRS
                '---------------------------------------------
                directorio = directorio.ToLower
                '---------------------------------------------
                Dim EXISTE_DIR As Boolean = My.Computer.FileSystem.DirectoryExists(directorio)
                Dim COMODIN As Boolean = directorio.Contains("*")
                Dim TIENE_BARRA_INVERTIDA As Boolean = directorio.Contains("\")
                Dim TIENE_BARRA As Boolean = directorio.Contains("/")
                ' A wildcard token is a name fragment with an asterisk and no separator, such as
                ' "*cache*". Anything containing a slash is kept only if it is an existing
                ' directory.
                Dim EXISTE_DIRMOD As Boolean = (Not EXISTE_DIR) And COMODIN And (Not TIENE_BARRA_INVERTIDA) And (Not TIENE_BARRA)
                If EXISTE_DIRMOD Then
                    Dim SIN_COMODIN As String = directorio
                    SIN_COMODIN = SIN_COMODIN.Replace("*", "") ' VERSION SIN ASTERISCOS
                    ' A token made only of asterisks, such as "**", has nothing left once they are
                    ' removed, so it is rejected.
                    If SIN_COMODIN = "" Then EXISTE_DIRMOD = False
                End If
                If EXISTE_DIR = True Or EXISTE_DIRMOD = True Then
                    ' Comparison is on lower-cased text, so "C:\Temp" and "c:\temp" end up as a
                    ' single entry.
                    If arraydirs.Contains(directorio) = False Then arraydirs.Add(directorio)
                End If
            Next
            '----------------------------------------------------------------------------
            For Each dirfinal As String In arraydirs
                If CFG_DIRS_OUT.Text = "" Then
                    CFG_DIRS_OUT.Text = dirfinal
                Else
                    CFG_DIRS_OUT.Text = CFG_DIRS_OUT.Text & vbLf & dirfinal
                End If
            Next
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        '-----------------------------
        If MsgBox(idioma.getVALOR(242), MsgBoxStyle.YesNo, idioma.getVALOR(105)) = MsgBoxResult.Yes Then
            ' Only Yes drops the edits, reloading the saved list, and closes the dialog; No leaves
            ' it open with the edits.
            Call cargarDirectoriosExcluidos()
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        '-----------------------------
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Call guardar()
    End Sub

    Public Sub guardar()
        '---------------------------------------------
        cfgParameters.DIRECTORIOS_NO = ""
        ' If any step throws, the loop stops, the entries gathered so far stay in the setting, and
        ' the dialog still closes with OK.
        Try
            '■ Every line is a DIR
            For Each directorio As String In CFG_DIRS_OUT.Lines
                directorio = directorio.ToLower
                '---------------------------------------------
                Dim EXISTE_DIR As Boolean = My.Computer.FileSystem.DirectoryExists(directorio)
                Dim COMODIN As Boolean = directorio.Contains("*")
                Dim TIENE_BARRA_INVERTIDA As Boolean = directorio.Contains("\")
                Dim TIENE_BARRA As Boolean = directorio.Contains("/")
                Dim EXISTE_DIRMOD As Boolean = (Not EXISTE_DIR) And COMODIN And (Not TIENE_BARRA_INVERTIDA) And (Not TIENE_BARRA)
                '---------------------------------------------
                If EXISTE_DIR = True Then
                    '■ Make sure that all dirs have an Ending slash !!
                    sistema.agregarBarraFinal(directorio)
                    '---------------------------------------------
                End If
                If EXISTE_DIRMOD Then
                    Dim SIN_COMODIN As String = directorio
                    SIN_COMODIN = SIN_COMODIN.Replace("*", "") ' VERSION SIN ASTERISCOS
                    If SIN_COMODIN = "" Then EXISTE_DIRMOD = False
                End If
                '---------------------------------------------
                If EXISTE_DIR Or EXISTE_DIRMOD Then
                    '----------------------------------------
                    If EXISTE_DIRMOD Then
                        ' Tokens are normalised to one asterisk at each end with none inside:
                        ' "temp*" and "te*mp" are both stored as "*temp*".
                        directorio = directorio.Replace("*", "")
                        directorio = "*" & directorio & "*"
                    End If
                    '----------------------------------------
                    cfgParameters.DIRECTORIOS_NO = cfgParameters.DIRECTORIOS_NO.ToLower
                    ' The check compares whole entries of the list built so far, so a line
                    ' repeated in the text box is stored once.
                    If Not cfgParameters.DIRECTORIOS_NO.Split("·"c).Contains(directorio) Then
                        If cfgParameters.DIRECTORIOS_NO = "" Then
                            cfgParameters.DIRECTORIOS_NO = directorio
                        Else
                            cfgParameters.DIRECTORIOS_NO = cfgParameters.DIRECTORIOS_NO & "·" & directorio
                        End If
                    End If
                    '----------------------------------------
                End If
                '---------------------------------------------
            Next
        Catch ex As Exception
        End Try
        '---------------------------------------------
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' This clears only the text. The configuration changes when OK runs guardar, which would
        ' then store an empty list, while Close with Yes reloads the saved entries.
        CFG_DIRS_OUT.Text = ""
    End Sub

End Class
