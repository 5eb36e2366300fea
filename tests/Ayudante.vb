''' <summary>
''' Shared helpers of the tests: a clean program folder and the answers to modal windows.
''' </summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ayudante

    ''' <summary>
    ''' Source and destination folders live below /4711: digits only, so the program's upper-casing
    ''' of typed paths leaves them valid on a case-sensitive file system.
    ''' </summary>
    Public ReadOnly RAIZ As String = "/4711"

    ''' <summary>
    ''' Removes what earlier tests left beside the program and resets the shared state, as on a
    ''' start that already accepted the EULA and saw the first-run panels.
    ''' </summary>
    Public Sub Limpiar()
        For Each d As String In {"PROJECTS", "WEBFILES", "LANGUAGES"}
            If Directory.Exists(sistema.d_PROGRAMA & d) Then Directory.Delete(sistema.d_PROGRAMA & d, True)
        Next
        If Directory.Exists(RAIZ) Then Directory.Delete(RAIZ, True)
        For Each f As String In {"lastproject.ini", "language.ini"}
            File.Delete(sistema.d_PROGRAMA & f)
        Next
        File.WriteAllText(sistema.d_PROGRAMA & "License.ini", "accepted")
        File.WriteAllText(sistema.d_PROGRAMA & "firstload.ini", "First load")
        idioma.generarIdiomaDef()
        File.WriteAllText(sistema.f_rate_file, "rated")
        sistema.d_CURRENT_PROJECT = ""
        sistema.OCUPADO = False
        sistema.LOCK_FILES.Clear()
        cfgParameters.PATH_ORIGEN = "" : cfgParameters.PATH_DESTINO = ""
        cfgParameters.EXTENSIONES_SI = "*" : cfgParameters.EXTENSIONES_NO = ""
        cfgParameters.DIRECTORIOS_NO = "" : cfgParameters.IDIOMA_SELECTED = ""
        cfgParameters.ORDER_DATE = 1
        cfgParameters.USE_CONTENIDO = True : cfgParameters.USE_BACKUP = True
        cfgParameters.USE_COMPARER = True : cfgParameters.AUTO_ANALYZE = True
        cfgParameters.TARGET_ANALYZE = True
        activacion.setEstado("")
    End Sub

    ''' <summary>
    ''' Creates a project folder and names it in lastproject.ini, as the project manager does.
    ''' </summary>
    Public Function CrearProyecto(nombre As String) As String
        Dim d As String = sistema.d_PROJECTS & nombre & "\"
        Directory.CreateDirectory(d)
        File.WriteAllText(sistema.f_last_project, d & vbLf & vbLf)
        Return d
    End Function

    Public Sub Escribir(ruta As String, texto As String)
        Directory.CreateDirectory(Path.GetDirectoryName(ruta))
        File.WriteAllText(ruta, texto)
    End Sub

    ''' <summary>
    ''' Runs the steps one after another on a UI timer while a modal window of the program is open.
    ''' Each step waits until it returns True. A step must not block: a window that it opens is
    ''' opened with BeginInvoke, and a step that waits in a message box is not run again meanwhile.
    ''' A run that hangs ends the test process.
    ''' </summary>
    Public Function Pasos(ParamArray acciones() As Func(Of Boolean)) As Timer
        Dim i As Integer = 0
        Dim t As New Timer With {.Interval = 150}
        Dim inicio As Date = Now
        Dim enPaso As Boolean = False
        AddHandler t.Tick, Sub()
                               If enPaso Then Return
                               enPaso = True
                               If i < acciones.Length AndAlso acciones(i)() Then i += 1
                               enPaso = False
                               If i = acciones.Length Or (Now - inicio).TotalSeconds > 60 Then
                                   t.Stop()
                                   If i < acciones.Length Then
                                       Console.Error.WriteLine("A modal window waited in vain at step " & i)
                                       Environment.Exit(1)
                                   End If
                               End If
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Lets the window work until the condition holds, or 20 seconds have passed.
    ''' </summary>
    Public Sub Esperar(condicion As Func(Of Boolean))
        Dim inicio As Date = Now
        Do Until condicion() OrElse (Now - inicio).TotalSeconds > 20
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>
    ''' The first open form of the type, or Nothing.
    ''' </summary>
    Public Function Abierto(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function

    ''' <summary>
    ''' A step that answers the open message box by clicking the button with the text.
    ''' </summary>
    Public Function Responder(boton As String, Optional mensajes As List(Of String) = Nothing) As Func(Of Boolean)
        Return Function()
                   Dim caja As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                   If caja Is Nothing Then Return False
                   If mensajes IsNot Nothing Then mensajes.Add(TextoDe(caja))
                   Dim b = caja.Controls.OfType(Of Button)().First(Function(x) x.Text.Replace("&", "") = boton)
                   b.PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Clicks a control of the program, as the user does, whatever its kind.
    ''' </summary>
    Public Sub Clic(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A new main, once the update check that its constructor starts on another thread is over.
    ''' </summary>
    Public Function NuevoMain() As main
        Dim m As New main()
        EsperarActualizacion(m)
        Return m
    End Function

    ''' <summary>
    ''' Waits for the update check's thread, then lets main's window take what it handed on.
    ''' </summary>
    Public Sub EsperarActualizacion(m As main)
        CType(GetType(main).GetField("thread_updater", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(m), Threading.Thread).Join()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Opens main on the project of lastproject.ini, as after the start, with its timers off.
    ''' </summary>
    Public Function AbrirMain() As main
        Dim m As main = NuevoMain()
        m.proceso_inicial()
        m.tautostart.Enabled = False
        m.tcontrol.Enabled = False
        Return m
    End Function

    ''' <summary>
    ''' Source /4711/1 and destination /4711/2: a.txt equal, sub/c.txt changed, sub/b.txt new, sub/d.txt
    ''' only in the destination, bin/x.txt in a folder excluded by the *bin* pattern.
    ''' </summary>
    Public Sub CrearCarpetas()
        Escribir(RAIZ & "/1/a.txt", "one")
        Escribir(RAIZ & "/1/sub/b.txt", "changed")
        Escribir(RAIZ & "/1/sub/c.txt", "changed")
        Escribir(RAIZ & "/1/bin/x.txt", "x")
        Escribir(RAIZ & "/2/a.txt", "one")
        Escribir(RAIZ & "/2/sub/c.txt", "old")
        Escribir(RAIZ & "/2/sub/d.txt", "d")
    End Sub

    ''' <summary>
    ''' Main on a project over CrearCarpetas, analysed with all dates, past the activation check.
    ''' </summary>
    Public Function MainAnalizado() As main
        Limpiar()
        CrearProyecto("SYNC")
        CrearCarpetas()
        activacion.setEstado("ok")
        Dim m As main = AbrirMain()
        cfgParameters.DIRECTORIOS_NO = "*bin*"
        m.origen.Text = RAIZ & "/1" : m.destino.Text = RAIZ & "/2"
        m.forzarTodos.Tag = "TRUE"
        m.AnalizarAhora()
        Return m
    End Function

    ''' <summary>
    ''' The rows of a list as "path below the root = status".
    ''' </summary>
    Public Function Filas(m As main, Optional lista As Integer = 1) As List(Of String)
        Dim g As DataGridView = If(lista = 1, m.LISTA_ORIGEN, m.LISTA_DESTINO)
        Dim ruta As Integer = If(lista = 1, m.cruta.Index, m.cruta2.Index)
        Dim estado As Integer = If(lista = 1, m.cestado.Index, m.cestado2.Index)
        Dim r As New List(Of String)
        For Each f As DataGridViewRow In g.Rows
            r.Add(CStr(f.Cells(ruta).Value).Substring(RAIZ.Length + 3) & "=" & CStr(f.Cells(estado).Value))
        Next
        r.Sort()
        Return r
    End Function

    ''' <summary>
    ''' Sorts the source list by path and makes the row of the file below the root the selected one,
    ''' as a click on it does.
    ''' </summary>
    Public Function SeleccionarFila(m As main, ruta As String) As main
        m.LISTA_ORIGEN.Sort(m.cruta, ComponentModel.ListSortDirection.Ascending)
        m.ROWSELECTED1 = Filas(m).FindIndex(Function(f) f.StartsWith(ruta & "="))
        Return m
    End Function

    ''' <summary>
    ''' A step that accepts the open file or folder dialog, typing the file name first when given.
    ''' </summary>
    Public Function Dialogo(Optional archivo As String = Nothing) As Func(Of Boolean)
        Return Function()
                   Dim d As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "DialogForm")
                   If d Is Nothing OrElse Not d.Visible Then Return False
                   If archivo IsNot Nothing Then
                       d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = archivo
                   End If
                   d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" Or b.Text = "OK").PerformClick()
                   Return True
               End Function
    End Function

    Private Function TextoDe(caja As Form) As String
        Dim campo = caja.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(campo Is Nothing, caja.Text, CStr(campo.GetValue(caja)))
    End Function

End Module

''' <summary>
''' Starts stubs/vendor_server.py, the stand-in of the vendor's web server, on a free port with a
''' copy of its files, and sends the program's web requests to it as their proxy.
''' </summary>
Public Class ServidorVendor
    Implements IDisposable

    Public ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "vendor_www_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly proceso As Process
    Private ReadOnly proxyAnterior As Net.IWebProxy = Net.WebRequest.DefaultWebProxy

    Public Sub New()
        Dim stubs As String = Path.GetFullPath(Path.Combine(sistema.d_PROGRAMA.Replace("\", "/"), "../../../../stubs"))
        My.Computer.FileSystem.CopyDirectory(Path.Combine(stubs, "vendor_www"), Carpeta)
        Dim puerto As Integer = PuertoLibre()
        proceso = Process.Start(New ProcessStartInfo("python3", String.Format("""{0}"" {1} ""{2}""", Path.Combine(stubs, "vendor_server.py"), puerto, Carpeta)) With {.UseShellExecute = False})
        Dim inicio As Date = Now
        Do
            Try
                Using c As New Net.Sockets.TcpClient("127.0.0.1", puerto)
                End Using
                Exit Do
            Catch ex As Exception
                If (Now - inicio).TotalSeconds > 10 Then Throw
                Threading.Thread.Sleep(100)
            End Try
        Loop
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", puerto)
    End Sub

    ''' <summary>
    ''' A local port with nothing listening on it.
    ''' </summary>
    Public Shared Function PuertoLibre() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim puerto As Integer = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Return puerto
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Net.WebRequest.DefaultWebProxy = proxyAnterior
        proceso.Kill()
        Directory.Delete(Carpeta, True)
    End Sub
End Class
