''' <summary>
''' Splash window that, when constructed, treats a License.ini file beside the executable as proof
''' of acceptance, and otherwise shows the license dialog and writes that file once the user
''' accepts. On Load, a refused license ends the process at once. An accepted license instead makes
''' the form transparent and starts tcontrol1, which fades it in. At full opacity, tcontrol1 hands
''' over to tcontrol2, which advances the progress bar and eventually opens main modally. The
''' application exits when main closes.
''' </summary>
Public Class logo

    Private cont As Integer = 0
    Private MAX As Integer = 1
    Private LICENCIA_ACEPTADA As Boolean = False
    Private Readonly f_licencia As String = My.Application.Info.DirectoryPath & "\License.ini"

    Public Sub New()
        ' This call is required by the designer.
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Text = sistema.titulo_ventana

        estado.Text = "Initializing.."

        ' Only the file's existence is checked; its contents are never read.
        If Not My.Computer.FileSystem.FileExists(f_licencia) Then
            Dim l As New license(False)
            If (l.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                LICENCIA_ACEPTADA = True
                'Se aceptó la licencia, en caso de que no exista se crea un fichero y se inserta un rastro
                Try
                    ' Write errors are swallowed, so the license still counts as accepted for this
                    ' run but the dialog will appear again on the next start.
                    Dim rastroLicencia As New IO.StreamWriter(f_licencia, False, System.Text.Encoding.Default)

                    rastroLicencia.WriteLine("--------------------------------")
                    rastroLicencia.WriteLine(sistema.titulo_ventana)
                    rastroLicencia.WriteLine("--------------------------------")
                    rastroLicencia.WriteLine("End User Agreement (EULA) accepted at: " & Date.Now)
                    rastroLicencia.WriteLine("--------------------------------")
                    rastroLicencia.WriteLine("--------------------------------")

                    rastroLicencia.Close()
                Catch ex As Exception

                End Try
            Else
                LICENCIA_ACEPTADA = False
            End If
        Else
            LICENCIA_ACEPTADA = True
        End If

        versionPrograma.Text = "v." & sistema.version_actual_s


    End Sub

    Public Sub continuar()
        ' Both timers stop first so their ticks cannot call continuar again while main is shown
        ' modally.
        tcontrol1.Enabled = False
        tcontrol2.Enabled = False
        Try
            Dim principal As New main
            Me.Hide()
            principal.ShowDialog()
            salida()
        Catch ex As Exception
            MsgBox("There was an error loading the program components, the application will be closed now.", MsgBoxStyle.Exclamation, "Warning")
            salida()
        End Try
    End Sub

    Public Sub salida()
        Application.Exit()
    End Sub

    Private Sub logo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' End stops the process immediately, without the usual form closing events.
        If Not LICENCIA_ACEPTADA Then 'Se sale del programa
            End
        Else 'Se continua con la carga establecida
            registro_correcto()
        End If

    End Sub

    Public Sub registro_correcto()
        ' Starting at zero opacity lets the fade timer bring the form in from invisible.
        Me.Opacity = 0
        Me.TopMost = True
        tcontrol1.Enabled = True
    End Sub

    Private Sub tcontrol2_Tick(sender As Object, e As EventArgs) Handles tcontrol2.Tick
        estado.Text = "Loading program.."
        ' With cont starting at 0 and MAX at 1, continuar runs on the third tick, when cont is 2.
        If cont > MAX Then continuar()
        Try
            ' If the increment fails, the bar restarts at 0 instead of stopping the tick.
            barra.Value += 1
        Catch ex As Exception
            barra.Value = 0
        End Try
        cont = cont + 1

    End Sub

    Private Sub tcontrol1_Tick(sender As Object, e As EventArgs) Handles tcontrol1.Tick
        Try
            Me.Opacity += 0.1
        Catch ex As Exception
            ' If the opacity setter fails, the form is shown fully opaque and the fade ends.
            Me.Opacity = 1
            tcontrol1.Enabled = False
        End Try
        If Me.Opacity = 1 Then
            tcontrol1.Enabled = False
            tcontrol2.Enabled = True
        End If
    End Sub

    Private Sub lnkWeb_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkWeb.LinkClicked
        sistema.cargarWebOficial()
    End Sub

    Private Sub lnkWeb_MouseEnter(sender As Object, e As EventArgs) Handles lnkWeb.MouseEnter
        lnkWeb.LinkColor = Color.GreenYellow
    End Sub

    Private Sub lnkWeb_MouseLeave(sender As Object, e As EventArgs) Handles lnkWeb.MouseLeave
        lnkWeb.LinkColor = Color.White
    End Sub
End Class
