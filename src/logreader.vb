Imports System.IO
Imports System.Text

Public Class logreader
    Dim ARCHIVOS_MODIFICADOS As New ArrayList
    Dim ORIGEN_PATH As String = "" 'DIRECTORIO ORIGEN CUANDO SE HA PRODUCIDO LA ACTUALIZACIÓN

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal f_log As String, ByVal ORIGEN_TXT As String, ByVal ARCHIVOS_MOD As ArrayList)
        InitializeComponent()

        log.Text = ""

        If My.Computer.FileSystem.FileExists(f_log) Then
            Dim leer As StreamReader
            Try
                leer = New StreamReader(f_log, System.Text.Encoding.Default, True)
                log.Text = leer.ReadToEnd
                leer.Close()

                ' The list and origin are stored only after the log was read without error.
                ARCHIVOS_MODIFICADOS = ARCHIVOS_MOD 'COPIAMOS EL ARRAY PARA PODER REGENERAR LOS ARCHIVOS DE SER NECESARIO
                ORIGEN_PATH = ORIGEN_TXT

            Catch ex As Exception
                ' An unreadable log leaves no list or origin either, so the actions are hidden.
                btnLoadDir.Visible = False
                btnGenFiles.Visible = False
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            End Try
        Else
            ' With no log file there is no list or origin to work with, so both actions are
            ' hidden.
            btnLoadDir.Visible = False
            btnGenFiles.Visible = False
            MsgBox(idioma.getVALOR(165), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
        End If
    End Sub

    Private Sub logreader_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        seleccionarIdioma()
        Me.Text = sistema.titulo_ventana & " - " & idioma.getVALOR(161)
    End Sub

    Public Sub seleccionarIdioma()
        Dim idioma_seleccionado As String = cfgParameters.IDIOMA_SELECTED
        Try
            If idioma_seleccionado = "" Then idioma_seleccionado = "Castellano"
            idioma.I_ACTUAL = idioma.cargarIdiomaConcreto(idioma_seleccionado)
            ' If the chosen language loads no entries, the built-in table is used instead.
            If idioma.I_ACTUAL.Count = 0 Then
                If idioma.idioma_general = "ES" Then idioma.I_ACTUAL = idioma.I_DEFECTO_ES Else idioma.I_ACTUAL = idioma.I_DEFECTO_EN
            End If

            titulo_seccion.Text = idioma.getVALOR(161)

            btnLoadDir.GlowText = idioma.getVALOR(162)
            btnLoadDir.Refresh()
            btnGenFiles.GlowText = idioma.getVALOR(163)
            btnGenFiles.Refresh()
            btnClose.GlowText = idioma.getVALOR(164)
            btnClose.Refresh()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnLoadDir_Click(sender As Object, e As EventArgs) Handles btnLoadDir.Click
        Try
            sistema.crearDirs()
            Process.Start(sistema.d_LOGS)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, idioma.getVALOR(105))
        End Try
    End Sub

    Private Sub btnGenFiles_Click(sender As Object, e As EventArgs) Handles btnGenFiles.Click
        generarArchivos()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Setting DialogResult closes the modal form and returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Public Sub generarArchivos()
        If MsgBox(idioma.getVALOR(167), MsgBoxStyle.YesNo, idioma.getVALOR(105)) = MsgBoxResult.No Then Exit Sub 'OPERACIÓN ABORTADA
        ' The origin is checked before any folder is created, so an abort leaves nothing behind.
        If Not My.Computer.FileSystem.DirectoryExists(ORIGEN_PATH) Then
            MsgBox(idioma.getVALOR(168), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            Exit Sub 'EL DIRECTORIO PRINCIPAL QUE SE USÒ COMO BASE PARA REALIZAR LAS COPIAS YA NO EXISTE
        End If

        Dim NOMBRE_PROYECTO As String = IO.Path.GetFileName(ORIGEN_PATH)

        ' Runs on the same date and weekday share one folder, with a subfolder for each time.
        Dim DIR_RECOPILATION As String = sistema.d_RECOPILATION & sistema.getDate(True) & " - " & sistema.getDiaActual & "\" & sistema.getHour(True) & "\"
        Dim DIR_NEW_PROJ = DIR_RECOPILATION & NOMBRE_PROYECTO

        sistema.crearDirs()
        My.Computer.FileSystem.CreateDirectory(DIR_RECOPILATION)
        My.Computer.FileSystem.CreateDirectory(DIR_NEW_PROJ) 'CARPETA CON EL NOMBRE DEL PROYECTO EN LA RECOPILACION DE WORK
        'GENERAMOS DE PASO EL ARCHIVO DE LOG
        Dim LOG_FILE As String = DIR_RECOPILATION & NOMBRE_PROYECTO & ".txt"

        'ESCRIBIMOS LOS FICHEROS QUE HAN SIDO ACTUALIZADOS EN UN ARCHIVO DE LOG
        Try
            ' Passing False replaces any list already at this path instead of appending to it.
            Dim log As New StreamWriter(LOG_FILE, False, System.Text.Encoding.Default)
            'PROCEDEMOS AHORA A COPIAR ARCHIVO A ARCHIVO EN EL DIRECTORIO RECOPILADOR DE PROYECTOS
            For Each archivo As String In ARCHIVOS_MODIFICADOS
                ' Removing ORIGEN_PATH keeps each file's path relative to the project root; for
                ' example, C:\proj\src\a.vb becomes DIR_NEW_PROJ & "\src\a.vb".
                Dim DEST As String = DIR_NEW_PROJ & archivo.Replace(ORIGEN_PATH, "")
                Try
                    My.Computer.FileSystem.CopyFile(archivo, DEST, True)
                    ' A file is listed only after its copy succeeded, so the text list names just
                    ' the files that reached the collection.
                    log.WriteLine(archivo)
                Catch ex As Exception

                End Try
            Next
            log.Close()
        Catch ex As Exception
            ' Without the list nothing was copied, so the folder is not opened.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            Exit Sub
        End Try

        Process.Start(DIR_RECOPILATION)
    End Sub
End Class
