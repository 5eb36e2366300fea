Public Class InicioTests

    ''' <summary>
    ''' Job 1: the splash opens main, which brings back the project named in lastproject.ini.
    ''' </summary>
    <Fact>
    Public Sub Inicio_AbreMainConElUltimoProyecto()
        Limpiar()
        Dim d As String = CrearProyecto("WEB1")
        Dim titulo As String = ""
        Dim splash As New logo()
        Pasos(Function()
                  Dim m = Abierto(Of main)()
                  If m Is Nothing OrElse Not m.PROCESO_INICIAL_REALIZADO Then Return False
                  titulo = m.Text
                  m.BeginInvoke(New Action(AddressOf m.salida))
                  Return True
              End Function, Responder("Yes"))
        splash.continuar()
        Assert.Contains("WEB1", titulo)
        Assert.Equal(d, sistema.d_CURRENT_PROJECT)
    End Sub

End Class
