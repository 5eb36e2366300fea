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
        sistema.crearDirs()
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
    ''' opened with BeginInvoke. A run that hangs ends the test process.
    ''' </summary>
    Public Function Pasos(ParamArray acciones() As Func(Of Boolean)) As Timer
        Dim i As Integer = 0
        Dim t As New Timer With {.Interval = 150}
        Dim inicio As Date = Now
        AddHandler t.Tick, Sub()
                               If i < acciones.Length AndAlso acciones(i)() Then i += 1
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

    Private Function TextoDe(caja As Form) As String
        Dim campo = caja.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(campo Is Nothing, caja.Text, CStr(campo.GetValue(caja)))
    End Function

End Module
