''' <summary>
''' A WinForms dialog that collects a username and purchase code, asks activacion to verify them,
''' and reports each outcome in a colored notice panel. On load it checks whether activation already
''' allows continuing and either locks the fields or enables them. Clicking cb2 runs the online
''' check, which calls activacion.checkpurchase and then reads activacion.getEstado to choose a
''' message; on success it saves the data locally and closes with OK. Each notice starts the
''' tOcultarAviso timer, which later resets the notice to a not-activated text unless the state is
''' "ok" or "ok-sololocal".
''' </summary>
Public Class panel_activacion

    Private ReadOnly s_help As String = "http://www.softwarevendor.example/envato/@checkpurchasecode/"
    ''' <summary>
    ''' Counts timer ticks since the last notice; mostrar_aviso resets it to 0 and
    ''' tOcultarAviso_Tick advances it.
    ''' </summary>
    Private kOcultarAviso As Integer = 0

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.Text = sistema.titulo_ventana

    End Sub
    Private Sub activation_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Ckeck info
        checkLocal()

    End Sub


    'Ckeck if already activated
    Public Sub checkLocal()
        ' When activacion allows continuing, the fields are cleared and locked so no new code can
        ' be entered; otherwise they are unlocked and the notice is reset.
        If activacion.sePuedeContinuar() Then
            'Already activated
            t_username.Text = ""
            t_purchasecode.Text = ""
            t_username.Enabled = False
            t_purchasecode.Enabled = False
            mostrar_aviso(sistema.titulo_ventana & " has been successfully activated.", Color.YellowGreen)
        Else
            'Not activated, showing form
            t_username.Enabled = True
            t_purchasecode.Enabled = True
            t_username.Focus()
            ocultar_aviso()
        End If
    End Sub

    'Help
    Public Sub showHelp()
        ' Any failure to open the help address is swallowed, so the dialog keeps running.
        Try
            Process.Start(s_help)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub lnkHelp_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
        showHelp()
    End Sub
    Private Sub ico_help_Click(sender As Object, e As EventArgs)
        showHelp()
    End Sub

    'check when click on activate
    Public Sub checkLicenciaOnline(avisar As Boolean)
        ' Contains("ok") also matches states such as "ok-sololocal", so an already valid state
        ' skips the online check entirely.
        If activacion.getEstado().Contains("ok") Then
            t_username.Text = ""
            t_purchasecode.Text = ""
            t_username.Enabled = False
            t_purchasecode.Enabled = False
            mostrar_aviso(sistema.titulo_ventana & " has been successfully activated.", Color.YellowGreen)
        Else

            ' Username is checked before purchase code, so with both empty only the username
            ' message appears; with avisar False nothing is shown at all.
            If t_username.Text = "" Then
                'User didnt type USERNAME
                If avisar = True Then
                    mostrar_aviso("You must type your Envato's Username.", Color.Firebrick)
                End If
            ElseIf t_purchasecode.Text = "" Then
                'User didnt type Purchase Code
                If avisar = True Then
                    mostrar_aviso("You must type your application purchase code.", Color.Firebrick)
                End If
            Else
                'Check
                activacion.checkpurchase(t_username.Text, t_purchasecode.Text)
                ' The state is read after checkpurchase, so that call must update it before
                ' returning.
                Dim e As String = activacion.getEstado()
                If e.Contains("ok") Then
                    'El login fue correcto: han activado el producto
                    activacion.saveDatosLocal(t_username.Text, t_purchasecode.Text)
                    t_username.Enabled = False
                    t_purchasecode.Enabled = False
                    mostrar_aviso(sistema.titulo_ventana & " has been successfully activated.", Color.YellowGreen)
                    ' The two one-second pauses with DoEvents between them let the success notice
                    ' paint before setting DialogResult closes the modal dialog; the UI thread is
                    ' blocked for about two seconds.
                    System.Threading.Thread.Sleep(1000)
                    Application.DoEvents()
                    System.Threading.Thread.Sleep(1000)

                    Me.DialogResult = System.Windows.Forms.DialogResult.OK

                ElseIf e = "anulado" Then
                    'El login no fue correcto: ha sido anulado su purchase code

                    t_username.Enabled = True
                    t_purchasecode.Enabled = True

                    mostrar_aviso("This purchase code has been revoked.", Color.Firebrick)


                ElseIf e = "incorrect" Then
                    'El login no fue correcto: username o contraseña incorrectos
                    t_username.Enabled = True
                    t_purchasecode.Enabled = True

                    mostrar_aviso("Username or purchase code are incorrect.", Color.Firebrick)

                ElseIf e = "server" Then
                    'Hay conexión, pero el servidor se ha caido
                    t_username.Enabled = True
                    t_purchasecode.Enabled = True
                    mostrar_aviso("Unable to contact with official server.", Color.Firebrick)


                ElseIf e = "red" Then
                    'No hay conexión a Internet
                    t_username.Enabled = True
                    t_purchasecode.Enabled = True
                    mostrar_aviso("No network connection.", Color.Firebrick)

                End If


            End If
        End If
    End Sub

    'Buttons
    Private Sub cb1_Click(sender As Object, e As EventArgs) Handles cb1.Click

        ' Setting DialogResult closes the dialog when it was opened with ShowDialog.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub
    Private Sub cb2_Click(sender As Object, e As EventArgs) Handles cb2.Click

        ' Check Login
        checkLicenciaOnline(True)


    End Sub

    'Mostrar mensajes
    Public Sub mostrar_aviso(m As String, c As Color)
        taviso.Text = m
        paviso.FillColor = c
        paviso.BringToFront()
        paviso.Visible = True
        ' Resetting the counter restarts the hide countdown for every new message, even if the
        ' timer was already running.
        kOcultarAviso = 0
        tOcultarAviso.Enabled = True
    End Sub
    Private Sub tOcultarAviso_Tick(sender As Object, e As EventArgs) Handles tOcultarAviso.Tick
        ' Ticks one to three only increment the counter from 0; the fourth tick stops the timer
        ' and calls ocultar_aviso.
        If kOcultarAviso < 3 Then
            kOcultarAviso = kOcultarAviso + 1
        Else
            tOcultarAviso.Enabled = False
            kOcultarAviso = 0
            ocultar_aviso()
        End If

    End Sub
    Public Sub ocultar_aviso()
        ' Only the exact states "ok" and "ok-sololocal" leave the current message in place; any
        ' other state replaces it with the not-activated notice in dark slate blue.
        If activacion.getEstado() <> "ok" And activacion.getEstado() <> "ok-sololocal" Then
            taviso.Text = sistema.titulo_ventana & " is not activated."
            paviso.FillColor = Color.DarkSlateBlue
        End If
    End Sub
End Class
