''' <summary>
''' Window whose constructor fills its caption and version label from sistema and idioma, while each
''' control's click only forwards to a sistema routine.
''' </summary>
Public Class creditos
    Public Sub New()
        InitializeComponent()
        ' Set after InitializeComponent so the designer's values cannot replace it.
        Me.Text = sistema.titulo_ventana & " - " & idioma.getVALOR(8)
        versionPrograma.Text = "v." & sistema.version_actual_s
    End Sub

    Private Sub cb1_Click(sender As Object, e As EventArgs) Handles cb1.Click
        sistema.cargarWebOficial()
    End Sub

    Private Sub cb2_Click(sender As Object, e As EventArgs) Handles cb2.Click
        sistema.cargarwebPerfil()
    End Sub

    Private Sub cb3_Click(sender As Object, e As EventArgs) Handles cb3.Click
        sistema.cargarwebPortfolio()
    End Sub

    ''' <summary>
    ''' Calls the same routine as cb1.
    ''' </summary>
    Private Sub lnkWeb_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkWeb.LinkClicked
        sistema.cargarWebOficial()
    End Sub

End Class
