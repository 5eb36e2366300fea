''' <summary>
''' Shows a changelog page in an embedded browser and keeps a local copy of it for offline use.
''' Loading runs on open and on Refresh: the live page is loaded when a network is available,
''' otherwise the saved copy is loaded. Each completed page load is written back to that copy
''' through guardarLog. A flag set by an online load makes the completion handler refresh the
''' browser once more.
''' </summary>
Public Class changelog

    Private ReadOnly direccion As String = "http://www.vendor.example/envato/_changelogs/projectsync.html"
    Private forzar_actualizar As Boolean = False

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.Text = sistema.titulo_ventana
    End Sub

    Private Sub changelog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cargarLog()
    End Sub

    Private Sub cbRefresh_Click(sender As Object, e As EventArgs) Handles cbRefresh.Click
        cargarLog()
    End Sub

    Private Sub cbOk_Click(sender As Object, e As EventArgs) Handles cbOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Setting DialogResult to Abort closes the modal dialog when there is neither a network nor a
    ''' saved copy, so the caller can tell that nothing was shown.
    ''' </summary>
    Public Sub cargarLog()
        If My.Computer.Network.IsAvailable Then
            wb.Navigate(direccion)
            forzar_actualizar = True
            indicador_version.Text = "Online version"
            indicador_version.ForeColor = Color.GreenYellow
        Else
            If My.Computer.FileSystem.FileExists(sistema.f_log_file) Then
                wb.Navigate(sistema.f_log_file)
                indicador_version.Text = "Offline version"
                indicador_version.ForeColor = Color.Pink
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Abort
            End If
        End If
    End Sub

    ''' <summary>
    ''' The flag is cleared before refreshing, so completions caused by these refreshes do not start
    ''' another refresh.
    ''' </summary>
    Private Sub wb_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        guardarLog()
        If forzar_actualizar Then
            forzar_actualizar = False
            wb.Refresh()
            wb.Refresh()
        End If
    End Sub

    Public Sub guardarLog()
        Try
            Dim c As String = wb.DocumentText
            ' Only text containing the marker word is cached, so a page without it never replaces
            ' the saved copy.
            If c.ToLower.Contains("vendor") Then
                sistema.crearDirs()
                ' Two color names are swapped in the cached copy only; the page shown online keeps
                ' its own colors.
                c = c.Replace("HONEYDEW", "BEIGE")
                c = c.Replace("YELLOWGREEN", "GOLD")

                ' False overwrites the cache, written in UTF-8 with a byte order mark, so every
                ' character of the page survives and the browser reads it as UTF-8.
                Dim f As New System.IO.StreamWriter(sistema.f_log_file, False, System.Text.Encoding.UTF8)
                Try
                    f.WriteLine(c)
                Finally
                    f.Close()
                End Try
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lnkRequest_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkRequest.LinkClicked
        sistema.cargarWebSupport()
    End Sub

    Private Sub lnkWeb_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkWeb.LinkClicked
        sistema.cargarWebOficial()
    End Sub
End Class
