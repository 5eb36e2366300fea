''' <summary>
''' Dialog for choosing a period from a start month and year (MES_1, AÑO_1) to an end month and year
''' (MES_2, AÑO_2). On load it applies the configured language, fills the month lists with localized
''' names, and fills the year lists with the current year and the ten before it. It then preselects
''' the current month and year in all four lists. Each selection change runs evaluarAño and then
''' evaluarMes, which swap values so the start is not after the end. The INICIADO and EVALUANDO
''' flags stop those checks from running during loading or re-entering through the change events
''' their own swaps raise.
''' </summary>
Public Class selector


    Private Sub selector_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        seleccionarIdioma()
        Me.Text = sistema.titulo_ventana

        MES_1.Items.Clear()
        MES_1.Items.Add("01 - " & idioma.getVALOR(176))
        MES_1.Items.Add("02 - " & idioma.getVALOR(177))
        MES_1.Items.Add("03 - " & idioma.getVALOR(178))
        MES_1.Items.Add("04 - " & idioma.getVALOR(179))
        MES_1.Items.Add("05 - " & idioma.getVALOR(180))
        MES_1.Items.Add("06 - " & idioma.getVALOR(181))
        MES_1.Items.Add("07 - " & idioma.getVALOR(182))
        MES_1.Items.Add("08 - " & idioma.getVALOR(183))
        MES_1.Items.Add("09 - " & idioma.getVALOR(184))
        MES_1.Items.Add("10 - " & idioma.getVALOR(185))
        MES_1.Items.Add("11 - " & idioma.getVALOR(186))
        MES_1.Items.Add("12 - " & idioma.getVALOR(187))

        MES_2.Items.Clear()
        MES_2.Items.Add("01 - " & idioma.getVALOR(176))
        MES_2.Items.Add("02 - " & idioma.getVALOR(177))
        MES_2.Items.Add("03 - " & idioma.getVALOR(178))
        MES_2.Items.Add("04 - " & idioma.getVALOR(179))
        MES_2.Items.Add("05 - " & idioma.getVALOR(180))
        MES_2.Items.Add("06 - " & idioma.getVALOR(181))
        MES_2.Items.Add("07 - " & idioma.getVALOR(182))
        MES_2.Items.Add("08 - " & idioma.getVALOR(183))
        MES_2.Items.Add("09 - " & idioma.getVALOR(184))
        MES_2.Items.Add("10 - " & idioma.getVALOR(185))
        MES_2.Items.Add("11 - " & idioma.getVALOR(186))
        MES_2.Items.Add("12 - " & idioma.getVALOR(187))

        AÑO_1.Items.Clear()
        AÑO_1.Items.Add(Now.Year - 10)
        AÑO_1.Items.Add(Now.Year - 9)
        AÑO_1.Items.Add(Now.Year - 8)
        AÑO_1.Items.Add(Now.Year - 7)
        AÑO_1.Items.Add(Now.Year - 6)
        AÑO_1.Items.Add(Now.Year - 5)
        AÑO_1.Items.Add(Now.Year - 4)
        AÑO_1.Items.Add(Now.Year - 3)
        AÑO_1.Items.Add(Now.Year - 2)
        AÑO_1.Items.Add(Now.Year - 1)
        AÑO_1.Items.Add(Now.Year)

        AÑO_2.Items.Clear()
        AÑO_2.Items.Add(Now.Year - 10)
        AÑO_2.Items.Add(Now.Year - 9)
        AÑO_2.Items.Add(Now.Year - 8)
        AÑO_2.Items.Add(Now.Year - 7)
        AÑO_2.Items.Add(Now.Year - 6)
        AÑO_2.Items.Add(Now.Year - 5)
        AÑO_2.Items.Add(Now.Year - 4)
        AÑO_2.Items.Add(Now.Year - 3)
        AÑO_2.Items.Add(Now.Year - 2)
        AÑO_2.Items.Add(Now.Year - 1)
        AÑO_2.Items.Add(Now.Year)

        ' Month indexes are zero-based, so in March Month - 1 = 2 selects "03 - ...". Index 10 is
        ' the last year added, the current one.
        Try : MES_1.SelectedIndex = DateTime.Now.Month - 1 : Catch ex As Exception : End Try
        Try : MES_2.SelectedIndex = DateTime.Now.Month - 1 : Catch ex As Exception : End Try
        Try : AÑO_1.SelectedIndex = 10 : Catch ex As Exception : End Try
        Try : AÑO_2.SelectedIndex = 10 : Catch ex As Exception : End Try


        ' Set only after the four defaults are in place. Until then the SelectedIndexChanged
        ' handlers return at once, so preselecting cannot trigger swaps.
        INICIADO = True

    End Sub

    Sub seleccionarIdioma()
        Dim idioma_seleccionado As String = cfgParameters.IDIOMA_SELECTED
        ' Any failure here is swallowed, leaving the texts the controls already had.
        Try
            ' An empty configured language falls back to Castellano. If loading gives an empty
            ' dictionary, the built-in Spanish or English defaults are used, chosen by
            ' idioma_general.
            If idioma_seleccionado = "" Then idioma_seleccionado = "Castellano"
            idioma.I_ACTUAL = idioma.cargarIdiomaConcreto(idioma_seleccionado)
            If idioma.I_ACTUAL.Count = 0 Then
                If idioma.idioma_general = "ES" Then
                    idioma.I_ACTUAL = idioma.I_DEFECTO_ES
                Else
                    idioma.I_ACTUAL = idioma.I_DEFECTO_EN
                End If
            End If

            'VARIABLES LOCALES ******************************************************
            titulo_seccion.Text = idioma.getVALOR(198)
            l1.Text = idioma.getVALOR(199)
            l2.Text = idioma.getVALOR(200)

            btnClose.GlowText = idioma.getVALOR(81)
            btnClose.Refresh()
            btnOk.GlowText = idioma.getVALOR(82)
            btnOk.Refresh()


        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Reruns both ordering checks so the range is in order when the dialog returns OK.
        evaluarMes()
        evaluarAño()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Dim INICIADO As Boolean = False
    ''' <summary>
    ''' True while a check is swapping values. Setting SelectedIndex inside a check raises the
    ''' change handlers, and this flag makes their nested calls return at once instead of re-running
    ''' the checks.
    ''' </summary>
    Dim EVALUANDO As Boolean = False

    Public Sub evaluarAño()
        If Not INICIADO Then Exit Sub
        If EVALUANDO Then Exit Sub
        EVALUANDO = True

        'Si el año 1 es mayor que el año 2, deben de CAMBIARSE
        If AÑO_1.Text > AÑO_2.Text Then
            ' The test above compares the year texts, which matches numeric order while both have
            ' four digits. Indexes are swapped, not texts. Example: start 2024/05 and end 2020/02
            ' become start 2020/02 and end 2024/05.
            Dim V1 As Integer = AÑO_1.SelectedIndex
            Dim V2 As Integer = AÑO_2.SelectedIndex
            AÑO_1.SelectedIndex = V2
            AÑO_2.SelectedIndex = V1
            ' The months go with their years.
            V1 = MES_1.SelectedIndex
            V2 = MES_2.SelectedIndex
            MES_1.SelectedIndex = V2
            MES_2.SelectedIndex = V1
        End If

        EVALUANDO = False
    End Sub

    Public Sub evaluarMes()
        If Not INICIADO Then Exit Sub
        If EVALUANDO Then Exit Sub
        EVALUANDO = True


        'Si los años son iguales, miramos los meses:
        If AÑO_1.Text = AÑO_2.Text And MES_1.SelectedIndex > MES_2.SelectedIndex Then
            ' Applies only when both years match, because different years were already ordered by
            ' evaluarAño. Example: 2023/09 to 2023/03 becomes 2023/03 to 2023/09.
            Dim V1 As Integer = MES_1.SelectedIndex
            Dim V2 As Integer = MES_2.SelectedIndex
            MES_1.SelectedIndex = V2
            MES_2.SelectedIndex = V1
        End If

        EVALUANDO = False
    End Sub



    Private Sub MES_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MES_1.SelectedIndexChanged
        ' The year order is fixed first, so the month test then sees the final years.
        evaluarAño()
        evaluarMes()
    End Sub

    Private Sub MES_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MES_2.SelectedIndexChanged
        evaluarAño()
        evaluarMes()
    End Sub

    Private Sub AÑO_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AÑO_1.SelectedIndexChanged
        evaluarAño()
        evaluarMes()
    End Sub

    Private Sub AÑO_2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AÑO_2.SelectedIndexChanged
        evaluarAño()
        evaluarMes()
    End Sub
End Class
