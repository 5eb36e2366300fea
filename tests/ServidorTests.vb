''' <summary>
''' Jobs 21 and 24 against the stand-in of the vendor's server, and the error paths without it.
''' </summary>
Public Class ServidorTests

    ''' <summary>
    ''' Job 21: a newer version is offered with an active link, and a check on the update thread
    ''' changes the notice on main's thread, also the one its constructor starts before main has a
    ''' window; the same version is up to date.
    ''' </summary>
    <Fact>
    Public Sub Actualizar_AvisaDeVersionNuevaYDeVersionIgual()
        Limpiar()
        Using servidor As New ServidorVendor()
            Dim m As New main()
            CType(GetType(main).GetField("thread_updater", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(m), Threading.Thread).Join()
            Assert.Equal("---", m.aviso_update.Text)
            EsperarActualizacion(m)
            Assert.Equal(idioma.getVALOR(59) & " (1.5) " & idioma.getVALOR(60), m.aviso_update.Text)
            Dim ventana As IntPtr = m.Handle
            Dim otroHilo As Boolean = False
            AddHandler m.aviso_update.TextChanged, Sub() otroHilo = otroHilo Or m.InvokeRequired
            m.actualizarAsyn()
            EsperarActualizacion(m)
            Assert.False(otroHilo)
            Assert.Equal(idioma.getVALOR(59) & " (1.5) " & idioma.getVALOR(60), m.aviso_update.Text)
            Assert.Equal("on", m.aviso_update.Tag)
            Assert.Equal(Color.RoyalBlue, m.pupdates.FillColor)

            File.WriteAllText(Path.Combine(servidor.Carpeta, "www.vendor-site.example/envato/versions/projectsync.html"), "1.4")
            m.actualizar()
            Assert.Equal(idioma.getVALOR(61), m.aviso_update.Text)
            Assert.Equal("off", m.aviso_update.Tag)
            m.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Job 24: any purchase code is refused, and the analysis stays behind the activation panel.
    ''' </summary>
    <Fact>
    Public Sub Activacion_RechazaElCodigoYLaAnalisisSigueBloqueado()
        Limpiar()
        CrearProyecto("ACT")
        Escribir(RAIZ & "/1/a.txt", "uno")
        Directory.CreateDirectory(RAIZ & "/2")
        Using servidor As New ServidorVendor()
            activacion.checkpurchase("someuser", "1234-abcd")
            Assert.Equal("incorrect", activacion.getEstado())
            Assert.False(activacion.isActivated())

            Dim m As main = NuevoMain()
            m.proceso_inicial()
            m.tautostart.Enabled = False
            m.origen.Text = RAIZ & "/1" : m.destino.Text = RAIZ & "/2"
            m.forzarTodos.Tag = "TRUE"
            Dim aviso As String = ""
            Pasos(Function()
                      Dim p = Abierto(Of panel_activacion)()
                      If p Is Nothing OrElse p.taviso.Text = "" Then Return False
                      aviso = p.taviso.Text
                      p.DialogResult = DialogResult.Cancel
                      Return True
                  End Function)
            m.AnalizarAhora()
            Assert.Contains("not activated", aviso)
            Assert.Equal(0, m.LISTA_ORIGEN.RowCount)
            m.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Without a server the update notice shows message 159 and the purchase check "server".
    ''' </summary>
    <Fact>
    Public Sub SinServidor_AvisoDeErrorYEstadoServer()
        Limpiar()
        Dim anterior = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", ServidorVendor.PuertoLibre())
        Try
            Dim m As main = NuevoMain()
            m.actualizar()
            Assert.Equal(idioma.getVALOR(159), m.aviso_update.Text)
            m.Dispose()
            activacion.checkpurchase("someuser", "1234-abcd")
            Assert.Equal("server", activacion.getEstado())
        Finally
            Net.WebRequest.DefaultWebProxy = anterior
        End Try
    End Sub

End Class
