' Asks the user to rate the program. The yes button opens a downloads page and then the help page.
' When a network is available, it overwrites sistema.f_rate_file with the current time and closes
' with OK. The no button closes with Cancel.
Imports System.IO

Public Class rate

    ' Comenzamos el programa ---------------------------------------------------------
    Public Sub New()
        InitializeComponent()
        Me.Text = sistema.titulo_ventana
    End Sub
    ' Botón para cerrar la ventana
    Private Sub cbNO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNO.Click
        ' Setting DialogResult closes the form when shown modally.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    '  Botón para valorar el programa
    Private Sub cbSI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSI.Click
        Dim URL As String = "http://codecanyon.net/downloads"
        Try
            ' Launch errors are swallowed so the dialog stays usable.
            System.Diagnostics.Process.Start(URL)
        Catch ex As Exception
        End Try
        showHelp()
        ' Without a network nothing is written and the form stays open.
        If My.Computer.Network.IsAvailable Then
            Try
                ' False overwrites, so the file keeps only the latest time.
                Dim fichero_config = New StreamWriter(sistema.f_rate_file, False, System.Text.Encoding.Default)
                fichero_config.WriteLine(Date.Now)
                fichero_config.Close() '   Cerramos el fichero  
            Catch ex As Exception
            End Try
            ' OK is returned even if writing failed.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub
    ' Botón de ayuda
    Private Sub cbAyuda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAyuda.Click
        showHelp()
    End Sub
    '  Abrimos la guia de ayuda
    Public Sub showHelp()
        Dim URL As String = "http://software-vendor.example/envato/@ratesoftware/"
        Try
            System.Diagnostics.Process.Start(URL)
        Catch ex As Exception
        End Try
    End Sub
End Class
