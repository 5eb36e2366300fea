''' <summary>
''' Shows a license text in an embedded browser and asks the user to accept or decline it, reporting
''' OK or Cancel as the dialog result. The constructor fills placeholders in the text, copies it
''' into the browser, and sets the options and buttons from the initial accepted state. While the
''' form is open, a timer keeps the last http link seen in the browser's status text. When the
''' browser tries to open a new window, that window is cancelled and the kept link is started
''' instead.
''' </summary>
Public Class license

    '************************************************************************************************************************************

    Public Sub New(ByVal estado_inicial_aceptada As Boolean)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()


        Me.Text = Sistema.titulo_ventana

        ' Placeholders are replaced in the text box before its text is copied to the browser, so
        ' the browser only ever gets the finished text.
        currentLicense.Text = currentLicense.Text.Replace("$software_name", Sistema.titulo_ventana)
        currentLicense.Text = currentLicense.Text.Replace("$profile", "http://codecanyon.net/user/sampleauthor?ref=sampleauthor")
        currentLicense.Text = currentLicense.Text.Replace("$year1", Now.Year)
        ' The second year is the current year plus five.
        currentLicense.Text = currentLicense.Text.Replace("$year2", Now.Year + 5)

        licencia.DocumentText = currentLicense.Text


        ' When the license is already accepted, both options are locked on the accept choice and
        ' only OK can be used, so the dialog can only close as accepted.
        If (estado_inicial_aceptada) Then

            opc1.Checked = True
            opc2.Checked = False

            opc1.Enabled = False
            opc2.Enabled = False
            btnCancel.Enabled = False
            btnOk.Enabled = True
        Else


            ' Otherwise decline is preselected, so OK stays disabled until the user changes the
            ' choice.
            opc1.Checked = False
            opc2.Checked = True

            opc1.Enabled = True
            opc2.Enabled = True
            btnCancel.Enabled = True
            btnOk.Enabled = False
        End If

    End Sub

    '************************************************************************************************************************************

    Private Sub licencia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts the polling that fills LAST_URL; either button stops it.
        tcontrol.Enabled = True
    End Sub

    '************************************************************************************************************************************

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles opc2.CheckedChanged
        ' OK is enabled exactly when opc2 is not checked.
        If (opc2.Checked) Then
            btnOk.Enabled = False
        Else
            btnOk.Enabled = True
        End If
    End Sub

    '************************************************************************************************************************************

    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' The timer is stopped before DialogResult is set, and setting DialogResult closes the
        ' modal form.
        tcontrol.Enabled = False
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    '************************************************************************************************************************************

    Private Sub btn2_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        tcontrol.Enabled = False
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    '************************************************************************************************************************************

    Private Sub logo_Click(sender As Object, e As EventArgs) Handles logo.Click
        Sistema.cargarWebOficial()
    End Sub

    '************************************************************************************************************************************

    Private LAST_URL As String = ""

    Private Sub tcontrol_Tick(sender As Object, e As EventArgs) Handles tcontrol.Tick
        ' StatusText is Nothing where there is no browser engine; then there is no link to record.
        If (licencia.StatusText IsNot Nothing AndAlso licencia.StatusText.StartsWith("http://")) Then
            LAST_URL = licencia.StatusText
        End If
    End Sub

    '************************************************************************************************************************************

    Private Sub licencia_NewWindow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles licencia.NewWindow
        ' Cancelling keeps the browser from opening its own window; if no link has been recorded
        ' yet, nothing is opened.
        e.Cancel = True
        If (Not LAST_URL = "") Then
            System.Diagnostics.Process.Start(LAST_URL)
        End If
    End Sub

    '************************************************************************************************************************************


End Class
