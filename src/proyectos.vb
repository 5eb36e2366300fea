''' <summary>
''' Dialog for choosing, creating or deleting a project, where each project is a top-level folder
''' under d_PROJECTS and is listed in upper case in the disponibles combo. On load it fills that
''' list, or locks it in demo mode, then fills the type list, sets captions for the chosen language
''' and runs evalTipos. The text in disponibles drives everything else: ExisteProyectoActual checks
''' it against the list, and evalTipos enables TIPOS only for a new name. Picking a type writes
''' EXTENSIONES_PRECONFIGURADAS, and Aceptar closes with OK after a confirmation.
''' </summary>
Public Class proyectos

    ''' <summary>
    ''' evalDemo must run before evalTipos, because ExisteProyectoActual needs the list to be
    ''' filled.
    ''' </summary>
    Private Sub proyectos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        evalDemo()
        cargarTipos()
        seleccionarIdioma()
        evalTipos()
    End Sub


    ''' <summary>
    ''' Holds a lower-case, space-separated list of extensions, or "*" when no type set one;
    ''' duplicates are kept, so "C/C++/C#" gives "c h cpp cxx h hpp hxx".
    ''' </summary>
    Public EXTENSIONES_PRECONFIGURADAS As String = ""
    Public Sub evalDemo()
        If MODO_DEMO() Then
            disponibles.Items.Clear()
            disponibles.Enabled = False
            disponibles.Text = "DEMO_PROJECT"
        Else
            cargarProyectos()
        End If
    End Sub
    Public Sub seleccionarIdioma()

        Dim idiomaelegido As String = IDIOMA_SELECTED
        Try
            ' An empty selection falls back to "Castellano", and an empty result falls back to the
            ' default table for idioma_general; any exception is swallowed and leaves the captions
            ' set so far.
            If idiomaelegido = "" Then idiomaelegido = "Castellano"
            I_ACTUAL = cargarIdiomaConcreto(idiomaelegido)
            If I_ACTUAL.Count = 0 Then
                If (idioma_general = "ES") Then
                    I_ACTUAL = I_DEFECTO_ES
                Else
                    I_ACTUAL = I_DEFECTO_EN
                End If
            End If

            Me.Text = titulo_ventana

            titulo_seccion.Text = getVALOR(243)
            titulo_tipos.Text = getVALOR(262)

            btnClose.GlowText = getVALOR(81)
            btnClose.Refresh()

            btnDelete.GlowText = getVALOR(245)
            btnDelete.Refresh()

            btnOK.GlowText = getVALOR(82)
            btnOK.Refresh()

        Catch ex As Exception

        End Try
    End Sub
    Public Sub cargarTipos()
        TIPOS.Items.Clear()
        TIPOS.Items.Add("C/C++/C#")
        TIPOS.Items.Add("JAVA")
        TIPOS.Items.Add("VISUAL BASIC NET")
        TIPOS.Items.Add("ASP Classic")
        TIPOS.Items.Add("ASP Net")
        TIPOS.Items.Add("SQL")
        TIPOS.Items.Add("Python")
        TIPOS.Items.Add("Proyecto Web")
        ' Sorting after the adds changes only the display order, since seleccionarTipo matches on
        ' the item text.
        TIPOS.Sorted = True
    End Sub
    Public Sub seleccionarTipo()
        Dim tipodeproyecto As String = TIPOS.Text
        ' With empty text the Select is skipped and the previous list is kept; only when it was
        ' still empty does it become "*".
        If tipodeproyecto <> "" Then
            Select Case tipodeproyecto
                Case "C/C++/C#"
                    EXTENSIONES_PRECONFIGURADAS = "c h cpp cxx h hpp hxx"
                Case "JAVA"
                    EXTENSIONES_PRECONFIGURADAS = "java jsl"
                Case "VISUAL BASIC NET"
                    EXTENSIONES_PRECONFIGURADAS = "vb resx pdb xml dll exe txt ini ico resources myapp manifest settings vbproj sln suo"
                Case "ASP Classic"
                    EXTENSIONES_PRECONFIGURADAS = "asp"
                Case "ASP Net"
                    EXTENSIONES_PRECONFIGURADAS = "aspx"
                Case "SQL"
                    EXTENSIONES_PRECONFIGURADAS = "sql"
                Case "Python"
                    EXTENSIONES_PRECONFIGURADAS = "py pyc pyd pyo pyw"
                Case "Proyecto Web"
                    EXTENSIONES_PRECONFIGURADAS = "htm html xml json js css txt ini ico jpg jpeg gif png"
                Case Else
                    EXTENSIONES_PRECONFIGURADAS = ""
            End Select
        End If

        ' Normalising example: ".C,  .H" becomes ".c,  .h", then ".c  .h", then "c  h", and the
        ' loop collapses the spaces to "c h".
        If EXTENSIONES_PRECONFIGURADAS = "" Then
            EXTENSIONES_PRECONFIGURADAS = "*"
        Else
            EXTENSIONES_PRECONFIGURADAS = EXTENSIONES_PRECONFIGURADAS.ToLower
            EXTENSIONES_PRECONFIGURADAS = EXTENSIONES_PRECONFIGURADAS.Replace(",", "")
            EXTENSIONES_PRECONFIGURADAS = EXTENSIONES_PRECONFIGURADAS.Replace(".", "")
            While EXTENSIONES_PRECONFIGURADAS.Contains("  ")
                EXTENSIONES_PRECONFIGURADAS = EXTENSIONES_PRECONFIGURADAS.Replace("  ", " ")
            End While
        End If


    End Sub
    ''' <summary>
    ''' Folder names are upper-cased and deduplicated, so folders that differ only in case appear
    ''' once.
    ''' </summary>
    Public Sub cargarProyectos()
        If MODO_DEMO() Then Exit Sub
        disponibles.Text = ""
        ' This runs before d_CURRENT_PROJECT is read below.
        cargarUltimoProyecto()
        ' The folder is created first so GetDirectories has something to enumerate on first use.
        My.Computer.FileSystem.CreateDirectory(d_PROJECTS)
        disponibles.Items.Clear()
        Try

            Dim DIR_PROYECTOS As New IO.DirectoryInfo(d_PROJECTS)
            Dim di As IO.DirectoryInfo
            Dim subDirs() As System.IO.DirectoryInfo = DIR_PROYECTOS.GetDirectories("*.*", IO.SearchOption.TopDirectoryOnly)
            Dim nombre As String
            For Each di In subDirs
                nombre = System.IO.Path.GetFileName(di.FullName).ToUpper
                If Not disponibles.Items.Contains(nombre) Then disponibles.Items.Add(nombre)
            Next

            If disponibles.Items.Count > 0 Then

                Dim dato As String = d_CURRENT_PROJECT
                quitarBarraFinal(dato)
                ' The current project is preselected only if its last path segment equals an
                ' upper-cased item exactly; a path ending in a separator gives an empty name,
                ' which never matches.
                nombre = System.IO.Path.GetFileName(dato)
                If disponibles.Items.Contains(nombre) Then
                    disponibles.Text = nombre
                    Exit Sub
                End If
            Else
                disponibles.Text = ""
            End If
        Catch ex As Exception
        End Try



    End Sub
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Aceptar()
    End Sub
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If disponibles.Text <> "" Then
            ' The path is built by concatenation, so d_PROJECTS must already end with a separator.
            Dim proyectopath As String = d_PROJECTS & disponibles.Text & "\"
            ' Only a folder directly below d_PROJECTS is a project; a name such as ".." would reach
            ' a folder outside it.
            If My.Computer.FileSystem.DirectoryExists(proyectopath) AndAlso IO.Path.GetDirectoryName(IO.Path.GetFullPath(proyectopath).TrimEnd("\"c, "/"c)) = IO.Path.GetFullPath(d_PROJECTS).TrimEnd("\"c, "/"c) Then
                Dim resultado As MsgBoxResult = MsgBox(getVALOR(249) & vbCr & vbCr & getVALOR(250), vbYesNo, getVALOR(105))
                If resultado = MsgBoxResult.Yes Then
                    Try
                        Me.Enabled = False
                        My.Computer.FileSystem.DeleteDirectory(proyectopath, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)
                        evalDemo()
                        MsgBox(getVALOR(251), vbInformation + vbOKOnly, getVALOR(105))
                    Catch ex As Exception
                        MsgBox(getVALOR(252), vbExclamation + vbOKOnly, getVALOR(105))
                    End Try
                End If
            Else
                MsgBox(getVALOR(248), vbExclamation + vbOKOnly, getVALOR(105))
            End If
        End If
        ' This also runs when nothing is selected or the delete fails.
        Me.Enabled = True
    End Sub

    Private Sub disponibles_KeyDown(sender As Object, e As KeyEventArgs) Handles disponibles.KeyDown
        If (e.KeyCode = Keys.Enter) Then Aceptar()
    End Sub

    Public Sub Aceptar()

        ' The name goes through adecuarNombreProyecto before the empty check, so the checks below
        ' see the adjusted text.
        adecuarNombreProyecto(disponibles.Text)
        If disponibles.Text <> "" Then

            ' Existing and new projects get different confirmations, and declining either one
            ' leaves the dialog open without a result.
            If ExisteProyectoActual() Then
                Dim resultado As MsgBoxResult = MsgBox(getVALOR(246), vbYesNo, getVALOR(105))
                If resultado <> MsgBoxResult.Yes Then Exit Sub
            Else
                Dim resultado As MsgBoxResult = MsgBox(getVALOR(247), vbYesNo, getVALOR(105))
                If resultado <> MsgBoxResult.Yes Then Exit Sub
            End If

            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If


    End Sub

    Private Sub disponibles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles disponibles.SelectedIndexChanged
        evalTipos()
    End Sub
    Private Sub disponibles_TextChanged(sender As Object, e As EventArgs) Handles disponibles.TextChanged
        evalTipos()
    End Sub
    Public Sub evalTipos()
        ' Clearing the selection can raise TIPOS_SelectedIndexChanged and re-enter
        ' seleccionarTipo, which keeps the previous extension list when the text is empty.
        TIPOS.SelectedIndex = -1
        If (Not ExisteProyectoActual()) Then
            TIPOS.Enabled = True
        Else
            TIPOS.Enabled = False
        End If
    End Sub
    Public Function ExisteProyectoActual() As Boolean
        ' Both operands are always evaluated. Contains compares strings case-sensitively, so a
        ' lower-case name typed for an upper-case folder counts as a new project.
        If disponibles.Items.Contains(disponibles.Text) And disponibles.Text <> "" Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub TIPOS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TIPOS.SelectedIndexChanged
        seleccionarTipo()
    End Sub
End Class
