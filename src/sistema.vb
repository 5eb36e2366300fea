' Holds the program's global state as shared fields, along with the helpers that act on that
' state: the folder layout, the active project, the locked-file list, date strings, extension
' filters and the settings files. A project is chosen with adminProyectos or restored with
' cargarUltimoProyecto. Either way, d_CURRENT_PROJECT is set, then crearDirs derives the
' per-project folder fields, then cargarCFG reads language.ini, configuration.ini and
' lockedfiles.ini into cfgParameters and LOCK_FILES. guardarCFG writes the same keys back in the
' layout cargarCFG parses. Most file and browser calls swallow their exceptions, so a failure
' shows up as a default or as unchanged state.
Imports System.IO
Imports System.IO.File
Imports System.Windows.Forms
''' <summary>
''' Every member is Shared, so the class is never instantiated and acts as one global store that any
''' form can read and change.
''' </summary>
Public Class sistema
    'titulo de la ventana principal
    Public Shared ReadOnly titulo_ventana As String = "Galvaria ProjectSync"

    'numero maximo de archivos que se pueden ver en modo demo
    Public Shared ReadOnly MAX_DEMO As Integer = 25

    'varibales para ver si el cuadro de dialogo de la activacion se esta mostrando o no
    Public Shared MOSTRANDO_AVISO_ACTIVACION As Boolean = False

    'variable para saber si el programa esta ocupado haciendo algo
    Public Shared OCUPADO As Boolean = False
    'varibale con la url del fichero de la version actual en uso
    Public Shared ReadOnly s_f_actualizacion As String = "http://www.vendor-site.example/envato/versions/projectsync.html"

    'variable con la version actual de la aplicacion
    Public Shared ReadOnly version_actual As Decimal = 1.4D

    'variable con la version actual de la aplicacion en modo string
    Public Shared ReadOnly version_actual_s As String = "1.4"

    'rutas a direcorios y archivos
    Public Shared ReadOnly d_PROGRAMA As String = My.Application.Info.DirectoryPath & "\"
    ''' <summary>
    ''' Shared initializers run in declaration order, so d_PROGRAMA must stay above every path built
    ''' from it, or those paths would start from Nothing.
    ''' </summary>
    Public Shared ReadOnly d_PROJECTS As String = d_PROGRAMA + "PROJECTS\"
    ''' <summary>
    ''' Empty until a project is chosen; it always ends with a backslash because adminProyectos
    ''' appends one, and NoHayProyectoCargado treats a value that is not an existing folder as no
    ''' project.
    ''' </summary>
    Public Shared d_CURRENT_PROJECT As String = ""
    Public Shared ReadOnly d_LANGUAGES As String = d_PROGRAMA + "LANGUAGES\"
    Public Shared ReadOnly d_WEBLOGS As String = d_PROGRAMA + "WEBFILES\"

    ''' <summary>
    ''' This and the other per-project folders below stay empty until crearDirs runs with a loaded
    ''' project, so any code that builds a path from them must call crearDirs first.
    ''' </summary>
    Public Shared d_CONFIG As String = ""

    Public Shared d_BACKUPS As String = ""

    Public Shared d_RECOPILATION As String = ""

    Public Shared d_LOGS As String = ""

    Public Shared d_LISTS As String = ""

    Public Shared ReadOnly f_log_file As String = d_WEBLOGS & "logversion.html"

    Public Shared ReadOnly f_rate_file As String = d_WEBLOGS & "ratefile.ini"

    Public Shared ReadOnly f_first_load As String = d_PROGRAMA & "firstload.ini"

    Public Shared ReadOnly f_last_project As String = d_PROGRAMA & "lastproject.ini"

    'array con los archivos que estan bloqueados por el usuario
    Public Shared LOCK_FILES As New ArrayList

    'variable con la ultima carpeta usada para obtener archivos
    Public Shared LASTDIR_OBTENER_ARCHIVOS As String = ""

  
    ''' <summary>
    ''' Demo mode is decided only by the executable's full path: the text "(demo)" must appear in
    ''' it, compared in lower case. If the process module cannot be read, the exception is swallowed
    ''' and the result is False.
    ''' </summary>
    Public Shared Function MODO_DEMO() As Boolean
        Dim modoDemo As Boolean = False
        Try
            Dim ruta_exe As String = System.Diagnostics.Process.GetCurrentProcess.MainModule.FileName.ToLower
            If ruta_exe.Contains("(demo)") Then
                modoDemo = True
            Else
                modoDemo = False
            End If
        Catch ex As Exception

        End Try
        Return modoDemo
    End Function

    'abre la web principal desde donde actualizar entre otras cosas
    Public Shared Sub cargarWebOficial()
        ' Opening a URL this way relies on the shell's default browser; any failure is swallowed,
        ' so the caller gets no signal.
        Try
            Process.Start(webOficial)
        Catch ex As Exception
        End Try
    End Sub
    Private Shared ReadOnly webOficial As String = "http://www.vendor-site.example/"

    'abre el perfil de codecanyon
    Public Shared Sub cargarwebPerfil()
        Try
            Process.Start(webPerfil)
        Catch ex As Exception
        End Try
    End Sub
    Private Shared ReadOnly webPerfil As String = "http://codecanyon.net/user/sampleauthor?ref=sampleauthor"

    'abre el portfolio de codecanyon
    Public Shared Sub cargarwebPortfolio()
        Try
            Process.Start(webPortfolio)
        Catch ex As Exception
        End Try
    End Sub
    Private Shared ReadOnly webPortfolio As String = "http://codecanyon.net/user/sampleauthor/portfolio?ref=sampleauthor"

    'carga la web para descargar actualizaciones
    Public Shared Sub descargarActualizacion()
        Try
            Process.Start(webDescarga)
        Catch ex As Exception
        End Try
    End Sub
    Private Shared ReadOnly webDescarga As String = "http://www.vendor-site.example/en/shop/projectsync/"

    'carga la web de soporte
    Public Shared Sub cargarWebSupport()
        Try
            Process.Start(WebSupport)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Support and store pages point to the same address as the portfolio; because shared fields
    ''' initialize in order, webPortfolio must remain declared above these two.
    ''' </summary>
    Private Shared ReadOnly WebSupport As String = webPortfolio

    'carga la web de la tienda para activar el software
    Public Shared Sub cargarWebTienda()
        Try
            Process.Start(WebTienda)
        Catch ex As Exception
        End Try
    End Sub
    Private Shared ReadOnly WebTienda As String = webPortfolio

    'Recuerda, si estamos en modo demo, esto significa que no la llegamos a comprar nunca y por eso nos vamos a la tienda a ver si la compramos! 
    Public Shared Sub checkSalidaModoDemo()
        ' Opens the store page only in demo mode; a purchased copy returns without any action.
        If MODO_DEMO() Then
            cargarWebTienda()
        End If

    End Sub


    'comprueba si el archivo esta bloqueado
    Public Shared Function estaBloqueado(ByVal archivopath As String) As Boolean
        ' Entries in LOCK_FILES are always stored in lower case, so the argument is lowered first;
        ' IndexOf then matches whole strings, for example "C:\A.TXT" finds "c:\a.txt".
        archivopath = archivopath.ToLower
        Dim pos As Integer = LOCK_FILES.IndexOf(archivopath)
        If pos <> -1 Then
            'esta bloqueado
            Return True
        End If
        Return False
    End Function

    'bloquea un archivo
    Public Shared Sub bloquearArchivo(ByVal archivopath As String)
        ' Lowering before the lookup keeps the list free of duplicates that differ only in case; a
        ' path that is already locked is left alone.
        archivopath = archivopath.ToLower
        'comprobar si ya esta bloqueado
        If Not estaBloqueado(archivopath) Then
            'nop, no lo que significa que lo podemos añadir a la lista
            LOCK_FILES.Add(archivopath)
        End If

    End Sub

    'desbloquea un archivo
    Public Shared Sub desbloquearArchivo(ByVal archivopath As String)
        archivopath = archivopath.ToLower

        ' Only the single matching entry is removed; bloquearArchivo never adds duplicates, so one
        ' RemoveAt is enough.
        Dim pos As Integer = LOCK_FILES.IndexOf(archivopath)
        If pos <> -1 Then
            'esta bloqueado, procedemos a desbloquearlo
            LOCK_FILES.RemoveAt(pos)
        End If
    End Sub

    'llama el administrador de proyectos
    Public Shared Function adminProyectos() As Boolean

        ' OCUPADO stays True for the whole modal dialog and is cleared at the end, even when the
        ' user cancels.
        sistema.OCUPADO = True

        Dim resul As Boolean = False

        Dim f As New proyectos

        If f.ShowDialog = DialogResult.OK Then
            ' The chosen name is upper-cased, so the project folder always has an upper-case name;
            ' an empty selection clears the current project instead.
            Dim nombreproyecto As String = f.disponibles.Text.ToUpper
            If nombreproyecto <> "" Then
                sistema.d_CURRENT_PROJECT = sistema.d_PROJECTS + nombreproyecto + "\"
                ' The folder must exist before crearDirs, which skips the project subfolders when
                ' NoHayProyectoCargado reports no project.
                My.Computer.FileSystem.CreateDirectory(sistema.d_CURRENT_PROJECT)
                crearDirs()
                ' Loading settings right after crearDirs means cargarCFG sees the new project's
                ' CONFIG folder rather than the previous one.
                cargarCFG()
                Try
                    ' lastproject.ini is rewritten with two lines, the project folder and the
                    ' dialog's preconfigured extensions, which is the exact order
                    ' cargarUltimoProyecto reads them back.
                    Dim swriter As New StreamWriter(f_last_project, False, System.Text.Encoding.Default)
                    swriter.WriteLine(sistema.d_CURRENT_PROJECT)
                    swriter.WriteLine(f.EXTENSIONES_PRECONFIGURADAS)


                    swriter.Close()

                Catch ex As Exception

                End Try
                resul = True
            Else
                sistema.d_CURRENT_PROJECT = ""
            End If
        End If

        sistema.OCUPADO = False

        Return resul
    End Function

    'intentara cargar el ultimo proyecto usado
    Public Shared Function cargarUltimoProyecto() As Boolean

        Try

            ' Cleared first so that any failure below, such as a missing lastproject.ini, leaves
            ' no project loaded.
            sistema.d_CURRENT_PROJECT = ""


            Dim sreader As New StreamReader(f_last_project, System.Text.Encoding.Default, True)
            Dim path As String = sreader.ReadLine
            ' If the file has only one line, ReadLine returns Nothing, and VB treats Nothing as
            ' equal to "", so the extension override below is skipped.
            Dim ext_preconfiguradas As String = sreader.ReadLine
            sreader.Close()

            ' A folder that was deleted since the last run makes the method return False without
            ' loading anything.
            If My.Computer.FileSystem.DirectoryExists(path) Then
                'existe aun el ultimo proyecto usado
                sistema.d_CURRENT_PROJECT = path
                sistema.crearDirs()
                sistema.cargarCFG()
                ' Stored preconfigured extensions override the INCLUDE value that cargarCFG just
                ' read; guardarCFG then writes the merged settings back so configuration.ini
                ' matches memory.
                If ext_preconfiguradas <> "" Then
                    cfgParameters.EXTENSIONES_SI = ext_preconfiguradas
                End If
                sistema.guardarCFG()
                Return True
            End If

        Catch ex As Exception
            Return False
        End Try
        Return False
    End Function

    'quita la barra final de una ruta para el path
    Public Shared Sub quitarBarraFinal(ByRef path As String)
        ' Works on the reversed string so the trailing characters come first. A run of forward
        ' slashes is stripped first, then a run of backslashes. For example, "C:\data\\" becomes
        ' "C:\data", while "a/\" keeps its slash and becomes "a/".
        If path <> "" Then
            Dim rpath As String = StrReverse(path)
            ' A path made only of separators ends empty.
            While (rpath <> "" AndAlso rpath(0) = "/")
                rpath = rpath.Substring(1)
            End While
            While (rpath <> "" AndAlso rpath(0) = "\")
                rpath = rpath.Substring(1)

            End While
            path = StrReverse(rpath)
        End If

    End Sub

    'comprobar si ha sido cargado un proyecto
    Public Shared Function NoHayProyectoCargado() As Boolean
        ' DirectoryExists returns False for an empty path, so the initial empty d_CURRENT_PROJECT
        ' counts as no project.
        If Not My.Computer.FileSystem.DirectoryExists(sistema.d_CURRENT_PROJECT) Then
            Return True
        End If
        Return False
    End Function

    'elimina de un nombre de proyecto los caracteres ilegales
    Public Shared Sub adecuarNombreProyecto(ByRef n As String)
        ' Reserved device names are checked after trimming and before underscoring. Example: "  My
        ' Proj?" becomes "MY_PROJ". A result of "" means the name is unusable.
        n = n.ToLower
        ' Each character Windows forbids in file names is removed rather than replaced; the quote
        ' is given as Chr(34).
        n = n.Replace("/", "")
        n = n.Replace("\", "")
        n = n.Replace(":", "")
        n = n.Replace("*", "")
        n = n.Replace("?", "")
        n = n.Replace("<", "")
        n = n.Replace(">", "")
        n = n.Replace("|", "")
        n = n.Replace(Chr(34), "")
        n = Trim(n)
        ' Compared after lowering and trimming, so input such as " CON " is caught as well.
        If n = "aux" Or n = "prn" Or n = "con" Or n = "nul" Then
            n = ""
        End If

        If n = "com1" Or n = "com2" Or n = "com3" Or n = "com4" Or n = "com5" Or n = "com6" Or n = "com7" Or n = "com8" Or n = "com9" Then
            n = ""
        End If

        If n = "lpt1" Or n = "lpt2" Or n = "lpt3" Or n = "lpt4" Or n = "lpt5" Or n = "lpt6" Or n = "lpt7" Or n = "lpt8" Or n = "lpt9" Then
            n = ""
        End If
        ' Jumps straight into the loop test. QUITAR_ESPACIO_DOBLE repeats until no double space is
        ' left, so five spaces collapse to one after a few passes. For example, "a     b" becomes
        ' "a b" and then "A_B".
        GoTo NEXT_PASO

QUITAR_ESPACIO_DOBLE:
        n = n.Replace("  ", " ")
NEXT_PASO:
        If n.Contains("  ") Then
            GoTo QUITAR_ESPACIO_DOBLE
        End If


        n = Trim(n)
        ' Spaces become underscores only after the collapse and trim, so a name never starts or
        ' ends with an underscore that came from padding.
        n = n.Replace(" ", "_")
        n = n.ToUpper

    End Sub

    'crear necesarias
    Public Shared Sub crearDirs()

        ' The three program-wide folders are created on every call, whether or not a project is
        ' loaded.
        My.Computer.FileSystem.CreateDirectory(sistema.d_PROJECTS)
        My.Computer.FileSystem.CreateDirectory(sistema.d_WEBLOGS)
        My.Computer.FileSystem.CreateDirectory(sistema.d_LANGUAGES)

        ' Without a loaded project the per-project fields keep whatever value they already had,
        ' which is empty before the first project is chosen.
        If (sistema.NoHayProyectoCargado) Then
            Exit Sub
        End If

        ' Every per-project path ends with a backslash and hangs off d_CURRENT_PROJECT;
        ' CreateDirectory does nothing when a folder already exists, so calling this repeatedly is
        ' harmless.
        sistema.d_CONFIG = sistema.d_CURRENT_PROJECT + "CONFIG\"
        sistema.d_BACKUPS = sistema.d_CURRENT_PROJECT + "BACKUPS\"
        sistema.d_RECOPILATION = sistema.d_CURRENT_PROJECT + "RECOPILATION\"
        sistema.d_LOGS = sistema.d_CURRENT_PROJECT + "LOGS\"
        sistema.d_LISTS = sistema.d_CURRENT_PROJECT + "LISTS\"
        My.Computer.FileSystem.CreateDirectory(sistema.d_CONFIG)
        My.Computer.FileSystem.CreateDirectory(sistema.d_BACKUPS)
        My.Computer.FileSystem.CreateDirectory(sistema.d_RECOPILATION)
        My.Computer.FileSystem.CreateDirectory(sistema.d_LOGS)
        My.Computer.FileSystem.CreateDirectory(sistema.d_LISTS)

    End Sub

    'retorna la fecha y hora actual en formato YYYYMMDD.HHMMSS
    Public Shared Function getDateFull() As String
        ' MinLon pads single digits, so the stamp has a fixed width. For example, hour 9, minute 4
        ' and second 30 give ".090430" after the date part. The year is used as is.
        Dim dia As String = MinLon(Date.Now.Day)
        Dim mes As String = MinLon(Date.Now.Month)
        Dim ano As String = Date.Now.Year
        Dim hora As String = MinLon(Date.Now.Hour)
        Dim minuto As String = MinLon(Date.Now.Minute)
        Dim segundo As String = MinLon(Date.Now.Second)

        ' Year, month and day come first, so these stamps sort in time order as plain text;
        ' obtenerArchivosDesdeDirectorio uses this value as a file name.
        Dim _date As String = ano + mes + dia + "." + hora + minuto + segundo
        Return _date
    End Function

    ''' <summary>
    ''' Returns year, month and day, with dots between them when usarSeparadores is True; each part
    ''' comes from a separate read of Date.Now.
    ''' </summary>
    Public Shared Function getDateOrdenEN(ByVal usarSeparadores As Boolean) As String
        Dim dia As String = MinLon(Date.Now.Day)
        Dim mes As String = MinLon(Date.Now.Month)
        Dim ano As String = Date.Now.Year

        Dim _date As String = ""

        If usarSeparadores = True Then
            _date = ano + "." + mes + "." + dia
        Else
            _date = ano + mes + dia
        End If

        Return _date
    End Function

    ''' <summary>
    ''' Same parts as getDateOrdenEN in day, month, year order. For example, day 5 and month 3 give
    ''' "05.03." followed by the year.
    ''' </summary>
    Public Shared Function getDateOrdenES(ByVal usarSeparadores As Boolean) As String
        Dim dia As String = MinLon(Date.Now.Day)
        Dim mes As String = MinLon(Date.Now.Month)
        Dim ano As String = Date.Now.Year

        Dim _date As String = ""

        If usarSeparadores = True Then
            _date = dia + "." + mes + "." + ano
        Else
            _date = dia + mes + ano
        End If

        Return _date
    End Function


    'retorna la fecha y hora actual en formato YYYYMMDD
    Public Shared Function getDate(ByVal usarSeparadores As Boolean) As String
        Dim dia As String = MinLon(Date.Now.Day)
        Dim mes As String = MinLon(Date.Now.Month)
        Dim ano As String = Date.Now.Year

        Dim _date As String = ""

        ' Produces the same text as getDateOrdenEN for the same flag.
        If usarSeparadores = True Then
            _date = ano + "." + mes + "." + dia

        Else
            _date = ano + mes + dia

        End If

        Return _date
    End Function

    'retorna la hora actual en formato HHMMSS
    Public Shared Function getHour(ByVal usarSeparadores As Boolean) As String

        Dim hora As String = MinLon(Date.Now.Hour)
        Dim minuto As String = MinLon(Date.Now.Minute)
        Dim segundo As String = MinLon(Date.Now.Second)

        Dim _time As String = ""

        ' For hour 14, minute 7 and second 3 this gives "14.07.03" with separators, or "140703"
        ' without.
        If usarSeparadores = True Then
            _time = hora + "." + minuto + "." + segundo
        Else
            _time = hora + minuto + segundo

        End If

        Return _time
    End Function

    'devuelve el dia de la semana(numero) actual traducido
    Public Shared Function getDiaActual() As String
        ' DayOfWeek.ToString returns the English enum name, so the comparison uses English names
        ' no matter which interface language is set.
        Dim d As String = Date.Now.DayOfWeek.ToString.ToLower
        If d = "monday" Then
            ' Each weekday maps to a fixed language-table index, Monday through Sunday in
            ' consecutive order.
            d = idioma.getVALOR(169)
        ElseIf d = "tuesday" Then
            d = idioma.getVALOR(170)
        ElseIf d = "wednesday" Then
            d = idioma.getVALOR(171)
        ElseIf d = "thursday" Then
            d = idioma.getVALOR(172)
        ElseIf d = "friday" Then
            d = idioma.getVALOR(173)
        ElseIf d = "saturday" Then
            d = idioma.getVALOR(174)
        ElseIf d = "sunday" Then
            d = idioma.getVALOR(175)
        Else
            ' Kept as a fallback that returns the untranslated English name; the seven cases above
            ' cover every DayOfWeek value.
            d = Date.Now.DayOfWeek.ToString
        End If
        Return d
    End Function

    'devuelve el mes actual(numero) traducido
    Public Shared Function getMesActual(Optional ByVal mesconcreto As Integer = -1) As String
        ' m is a String, so the month number is stored as text such as "3", which is why the
        ' checks below compare against quoted digits.
        Dim m As String = System.DateTime.Now.Month
        If mesconcreto = -1 Then
            m = System.DateTime.Now.Month
        Else
            ' A value passed in replaces the current month; anything outside 1 to 12 matches no
            ' case and comes back as its digits, for example 13 returns "13".
            m = mesconcreto
        End If
        If m = "1" Then
            m = idioma.getVALOR(176)
        ElseIf m = "2" Then
            m = idioma.getVALOR(177)
        ElseIf m = "3" Then
            m = idioma.getVALOR(178)
        ElseIf m = "4" Then
            m = idioma.getVALOR(179)
        ElseIf m = "5" Then
            m = idioma.getVALOR(180)
        ElseIf m = "6" Then
            m = idioma.getVALOR(181)
        ElseIf m = "7" Then
            m = idioma.getVALOR(182)
        ElseIf m = "8" Then
            m = idioma.getVALOR(183)
        ElseIf m = "9" Then
            m = idioma.getVALOR(184)
        ElseIf m = "10" Then
            m = idioma.getVALOR(185)
        ElseIf m = "11" Then
            m = idioma.getVALOR(186)
        ElseIf m = "12" Then
            m = idioma.getVALOR(187)
        End If

        Return m
    End Function


    'agrega un cero a la izquierda si solo hay un digito
    Public Shared Function MinLon(ByVal str As String) As String
        ' Only a length of exactly one gets a leading zero, so "7" becomes "07", while "12" and an
        ' empty string are returned unchanged.
        If str.Length = 1 Then
            str = "0" + str
        End If
        Return str
    End Function

    'indica si una ruta existe o no, esta pensada para funcionar con discos locales o usb...por lo tanto en rutas de red
    'puede dar problemas y puede ser mas lenta la velocidad de respuesta
    Public Shared Function existeRuta(ByVal path As String) As Boolean
        Dim resultado As Boolean = False
        Dim isLAN As Boolean = False

        Dim tieneCarpetaCompartidaLan As Boolean = path.Contains("\\")
        Dim hasPuntoDentro As Boolean = path.Contains(".")
        Dim isWebURL As Boolean = path.Contains("http://")

        If (tieneCarpetaCompartidaLan And hasPuntoDentro) Or isWebURL Then isLAN = True

        Try
            If isLAN Then
                ' The ping waits up to 8000 milliseconds, which is the slow case described above.
                resultado = My.Computer.Network.Ping(path, 8000)
            Else
                resultado = My.Computer.FileSystem.DirectoryExists(path)
            End If

        Catch ex As Exception
            ' When Ping throws, the same path is checked as a folder, so the result still depends
            ' on file-system access.
            resultado = My.Computer.FileSystem.DirectoryExists(path)
        End Try

        Return resultado
    End Function


    'guarda las configuraciones
    Public Shared Sub guardarCFG()

        ' The global language file is saved before the project file, so the language choice
        ' persists even when no project folder can be written.
        sistema.guardarCFGIdioma()

        Try

            ' crearDirs refreshes d_CONFIG from the current project before the path is built; with
            ' no project, d_CONFIG keeps its previous value.
            sistema.crearDirs()
            Dim conf_file As String = sistema.d_CONFIG + "\configuration.ini"
            Dim swriter As New StreamWriter(conf_file, False, System.Text.Encoding.Default)

            swriter.WriteLine("")
            swriter.WriteLine("---------------------------------------------------------")
            ' Keys are written in upper case and values normalized. Booleans are upper-cased as
            ' TRUE or FALSE, and lists are lowered. cargarCFG matches exactly these key names and
            ' compares booleans in upper case.
            swriter.WriteLine("LANGUAGE=" + cfgParameters.IDIOMA_SELECTED.ToLower)
            swriter.WriteLine("---------------------------------------------------------")
            swriter.WriteLine("ORIGEN=" + cfgParameters.PATH_ORIGEN)
            swriter.WriteLine("DESTINO=" + cfgParameters.PATH_DESTINO)
            swriter.WriteLine("---------------------------------------------------------")
            swriter.WriteLine("USECONTENT=" + cfgParameters.USE_CONTENIDO.ToString.ToUpper)
            swriter.WriteLine("BACKUP=" + cfgParameters.USE_BACKUP.ToString.ToUpper)
            swriter.WriteLine("ORDERBY=" + cfgParameters.ORDER_DATE.ToString.ToLower)
            swriter.WriteLine("COMPARER=" + cfgParameters.USE_COMPARER.ToString.ToUpper)
            swriter.WriteLine("INCLUDE=" + cfgParameters.EXTENSIONES_SI.ToLower)
            swriter.WriteLine("EXCLUDE=" + cfgParameters.EXTENSIONES_NO.ToLower)
            swriter.WriteLine("DIRSNO=" + cfgParameters.DIRECTORIOS_NO.ToLower)
            swriter.WriteLine("AUTOANALYZE=" + cfgParameters.AUTO_ANALYZE.ToString.ToLower)
            swriter.WriteLine("TARGETNANALYZE=" + cfgParameters.TARGET_ANALYZE.ToString.ToLower)


            swriter.WriteLine("---------------------------------------------------------")

            swriter.WriteLine("")

            swriter.Close()
        Catch ex As Exception

        End Try

        'archivos bloqueados
        Try
            Dim ccc As Integer = 0
            Dim file As String = sistema.d_CONFIG + "\lockedfiles.ini"
            ' The whole locked list is rewritten one path per line, replacing the previous file;
            ' an empty list produces an empty file.
            Dim swriter As New StreamWriter(file, False, System.Text.Encoding.Default)

            While ccc < LOCK_FILES.Count
                swriter.WriteLine(LOCK_FILES(ccc))
                ccc += 1
            End While
            swriter.Close()

        Catch ex As Exception

        End Try

       
    End Sub

    'cargar las configuraciones
  
    Public Shared Sub cargarCFG()


        ' Language is loaded first, and cargarCFGIdioma ends by building the language table, so
        ' translated text is ready before the project settings are read.
        sistema.cargarCFGIdioma()

        ' DIRSNO is reset before reading because the fallback defaults in the Catch block do not
        ' set it; a file with no DIRSNO line therefore leaves it empty.
        cfgParameters.DIRECTORIOS_NO = ""


        Try
            sistema.crearDirs()

            Dim conf_file As String = sistema.d_CONFIG + "\configuration.ini"
            Dim sreader As New StreamReader(conf_file, System.Text.Encoding.Default, True)
            Dim linea As String = ""

            While Not sreader.EndOfStream
                linea = sreader.ReadLine
                'cargando las configuraciones
                If linea.Contains("=") Then
                    ' Splitting on every "=" and requiring exactly two parts means any line whose
                    ' value contains "=" is ignored, and the setting keeps its prior value.
                    Dim data() As String = linea.Split(New Char() {"="c})

                    If data.Length = 2 Then
                        ' Keys are matched case-sensitively and unknown keys are skipped; LANGUAGE
                        ' appears in this file but is handled only through language.ini.
                        Select Case data(0)

                            Case "ORIGEN"
                                cfgParameters.PATH_ORIGEN = data(1)

                            Case "DESTINO"
                                cfgParameters.PATH_DESTINO = data(1)


                            Case "USECONTENT"
                                If data(1).ToUpper = "TRUE" Then
                                    cfgParameters.USE_CONTENIDO = True
                                Else
                                    cfgParameters.USE_CONTENIDO = False

                                End If

                            Case "BACKUP"
                                If data(1).ToUpper = "TRUE" Then
                                    cfgParameters.USE_BACKUP = True
                                Else
                                    cfgParameters.USE_BACKUP = False

                                End If

                            Case "ORDERBY"
                                Dim t As String = data(1)
                                ' Only the text values 1, 2 and 3 are accepted; anything else,
                                ' such as "4" or "", falls back to 1.
                                If t = "1" Or t = "2" Or t = "3" Then
                                    cfgParameters.ORDER_DATE = t
                                Else
                                    cfgParameters.ORDER_DATE = 1
                                End If

                            Case "COMPARER"
                                If data(1).ToUpper = "TRUE" Then
                                    cfgParameters.USE_COMPARER = True
                                Else
                                    cfgParameters.USE_COMPARER = False

                                End If

                            Case "INCLUDE"
                                Dim t As String = data(1)
                                ' An empty include list, or any list containing an asterisk,
                                ' becomes the single wildcard "*", which extensionIncluida treats
                                ' as accepting every extension.
                                If t = "" Or t.Contains("*") Then t = "*"
                                cfgParameters.EXTENSIONES_SI = t

                            Case "EXCLUDE"
                                Dim t As String = data(1)
                                ' The reverse rule applies here: an empty exclude list, or one
                                ' containing an asterisk, becomes "", which extensionExcluida
                                ' treats as excluding nothing.
                                If t = "" Or t.Contains("*") Then t = ""
                                cfgParameters.EXTENSIONES_NO = t


                            Case "DIRSNO"
                                Dim t As String = data(1)
                                cfgParameters.DIRECTORIOS_NO = t.ToLower


                            Case "AUTOANALYZE"
                                If data(1).ToUpper = "TRUE" Then
                                    cfgParameters.AUTO_ANALYZE = True
                                Else
                                    cfgParameters.AUTO_ANALYZE = False

                                End If

                            Case "TARGETNANALYZE"
                                If data(1).ToUpper = "TRUE" Then
                                    cfgParameters.TARGET_ANALYZE = True
                                Else
                                    cfgParameters.TARGET_ANALYZE = False

                                End If
                        End Select

                    End If

                End If

            End While
            sreader.Close()

        Catch ex As Exception
            ' Any failure, including a missing configuration.ini in a new project, restores these
            ' defaults. ORDER_DATE and DIRECTORIOS_NO are not touched here.
            cfgParameters.PATH_ORIGEN = ""
            cfgParameters.PATH_DESTINO = ""
            cfgParameters.EXTENSIONES_SI = "*"
            cfgParameters.EXTENSIONES_NO = ""
            cfgParameters.USE_BACKUP = True
            cfgParameters.USE_COMPARER = True
            cfgParameters.USE_CONTENIDO = True
            cfgParameters.AUTO_ANALYZE = True
            cfgParameters.TARGET_ANALYZE = True
        End Try

        'archivos bloqueados
        Try
            Dim file As String = sistema.d_CONFIG + "\lockedfiles.ini"
            ' The list is cleared before opening the file, so a missing lockedfiles.ini leaves no
            ' files locked rather than keeping the previous project's locks.
            sistema.LOCK_FILES.Clear()
            Dim sreader As New StreamReader(file, System.Text.Encoding.Default, True)
            While Not sreader.EndOfStream
                Dim tt As String = sreader.ReadLine.ToLower
                ' Paths whose files no longer exist are dropped, so the next guardarCFG stops
                ' saving them.
                Dim file_exists As Boolean = My.Computer.FileSystem.FileExists(tt)
                If file_exists Then
                    'el archivo existe, lo volvemos a bloquear
                    sistema.bloquearArchivo(tt)

                End If
            End While
            sreader.Close()

        Catch ex As Exception
        End Try

    End Sub

    'indica si hay un modo solo lectura o no
    Public Shared Sub SetReadOnlyMode(ByVal estado As Boolean)
        crearDirs()
        Dim file As String = d_CONFIG + "\readonlymode.ini"
        Try

            ' Read-only mode is represented only by whether the marker file exists; the timestamp
            ' written into it is not read back by GetReadOnlyMode.
            If estado = True Then
                'creamos el archivo
                Dim swriter As New StreamWriter(file, False, System.Text.Encoding.Default)
                swriter.Write(Now)
                swriter.Close()
            Else
                ' Deleting a marker that is not there throws, and that exception is swallowed, so
                ' turning the mode off twice is harmless.
                My.Computer.FileSystem.DeleteFile(file)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Shared Function GetReadOnlyMode() As Boolean
        crearDirs()
        Dim file As String = d_CONFIG + "\readonlymode.ini"
        ' The d_CONFIG check keeps the method from looking at a path with no project folder in
        ' front of it.
        If d_CONFIG <> "" And My.Computer.FileSystem.FileExists(file) Then
            Return True
        End If
        Return False
    End Function


    'guarda las configuraciones de idioma de manera global
    Public Shared Sub guardarCFGIdioma()

        Try


            ' This file sits in the program folder rather than a project, so the language choice
            ' is shared by all projects.
            Dim conf_file As String = sistema.d_PROGRAMA + "\language.ini"
            Dim swriter As New StreamWriter(conf_file, False, System.Text.Encoding.Default)

            swriter.WriteLine("")
            swriter.WriteLine("---------------------------------------------------------")
            swriter.WriteLine("LANGUAGE=" + cfgParameters.IDIOMA_SELECTED.ToLower)
            swriter.WriteLine("---------------------------------------------------------")

            swriter.WriteLine("")

            swriter.Close()
        Catch ex As Exception

        End Try
    End Sub

    'carga las configuraciones de idioma de manera global
    Public Shared Sub cargarCFGIdioma()


        Try

            ' crearDirs runs here because cargarCFG reaches this method before its own crearDirs
            ' call.
            sistema.crearDirs()

            Dim conf_file As String = sistema.d_PROGRAMA + "\language.ini"
            Dim sreader As New StreamReader(conf_file, System.Text.Encoding.Default, True)
            Dim linea As String = ""

            While Not sreader.EndOfStream
                linea = sreader.ReadLine
                'cargando las configuraciones
                If linea.Contains("=") Then
                    Dim data() As String = linea.Split(New Char() {"="c})

                    If data.Length = 2 Then
                        Select Case data(0)

                            Case "LANGUAGE"
                                Dim l As String = data(1)
' Jump target used below: clearing l and returning here sends an unrecognized language value down
' the locale-based branch.
Load_IDIOMA:
                                If l = "" Then
                                    'no se ha especificado idioma, miramos el idioma del sistema
                                    If idioma.idioma_general = "ES" Then
                                        'locale español
                                        cfgParameters.IDIOMA_SELECTED = "Castellano"

                                    Else
                                        'cualquier otro idioma, ingles por defecto
                                        cfgParameters.IDIOMA_SELECTED = "English"

                                    End If
                                Else 'se ha especificado en el .ini

                                    ' Only "castellano" and "english", in any letter case, are
                                    ' accepted. The stored value is rebuilt with a capital first
                                    ' letter, so "ENGLISH" becomes "English".
                                    Dim lengua_Es As Boolean = data(1).ToLower = "castellano"
                                    Dim lengua_En As Boolean = data(1).ToLower = "english"

                                    If lengua_Es Or lengua_En Then
                                        'bien, original con mayuscula
                                        cfgParameters.IDIOMA_SELECTED = data(1).Substring(0, 1).ToUpper + data(1).Substring(1).ToLower
                                    Else
                                        l = ""
                                        GoTo Load_IDIOMA 'se entro algo no autorizado, miramos segun el locale
                                    End If




                                End If


                        End Select

                    End If

                End If

            End While
            sreader.Close()

        Catch ex As Exception
            ' A missing or unreadable language.ini falls back to the system locale; a file that
            ' exists but has no LANGUAGE line leaves IDIOMA_SELECTED unchanged.
            If idioma.idioma_general = "ES" Then
                'locale español
                cfgParameters.IDIOMA_SELECTED = "Castellano"
            Else
                'cualquier otro idioma, ingles por defecto
                cfgParameters.IDIOMA_SELECTED = "English"
            End If
        End Try

        'entonces cargamos el archivo de idioma
        idioma.generarIdiomaDef()


    End Sub

    'muestra el panel de configuraciones
    Public Shared Sub verConfig()
        Dim p_config As New panelconfig

        ' Settings are written to disk only when the panel closes with OK; it is the panel's job
        ' to update cfgParameters before that.
        If p_config.ShowDialog = DialogResult.OK Then
            'nuevas configuraciones guardadas
            sistema.guardarCFG()
        End If


    End Sub

    'muestra el panel de la licencia
    Public Shared Sub panelLicencia()
        Dim p_licencia As New GalnoTec.license(True)
        p_licencia.ShowDialog()


    End Sub
    'muestra el panel de creditos
    Public Shared Sub panelCreditos()
        Dim p_creditos As New creditos
        p_creditos.ShowDialog()

    End Sub

    'muestra el panel de changelogs
    Public Shared Sub panelChangeLogs()
        Dim p_changelogs As New changelog
        p_changelogs.ShowDialog()

    End Sub


    'muestra el panel de activacion
    Public Shared Function panelActivacion() As Boolean

        Dim resultado As Boolean = False
        Dim p_activar As New panel_activacion

        ' Only an OK result counts as a successful activation; closing the panel any other way
        ' returns False.
        If p_activar.ShowDialog = DialogResult.OK Then
            'activacion correcta!
            resultado = True
        Else
            resultado = False
        End If

        Return resultado

    End Function

    'muestra el panel de votacion
    Public Shared Function panelVotacion() As Boolean

        Dim p_votar As New rate

        p_votar.ShowDialog()

    End Function

    'comprobar si es la primera carga del programa
    Public Shared Function FirstLoad() As Boolean
        ' The marker file's existence decides first launch. If writing it fails, the method still
        ' returns True, and the next launch will report first load again.
        If Not My.Computer.FileSystem.FileExists(f_first_load) Then
            'la primera carga
            Try
                Dim swriter As New StreamWriter(f_first_load, False, System.Text.Encoding.Default)
                swriter.WriteLine("First load = " + getDateFull())
                swriter.Close()
            Catch ex As Exception

            End Try

            Return True
        End If
        Return False
    End Function

    'comprueba si es una extension incluida para traspasar
    Public Shared Function extensionIncluida(ByVal ext As String) As Boolean
        ' The wildcard short-circuits before splitting, so every extension passes when INCLUDE is
        ' "*".
        If cfgParameters.EXTENSIONES_SI = "*" Then
            Return True
        End If

        ext = ext.ToLower

        ' The list is separated by single spaces and compared in lower case. For example, with
        ' "php css", an ext of "CSS" matches. The ext must use the same form, with or without a
        ' dot, as the stored entries.
        Dim exts() As String = cfgParameters.EXTENSIONES_SI.Split(" ")
        Dim res As Boolean = False

        For Each extt As String In exts
            extt = extt.ToLower
            If res = True Then Exit For
            If ext = extt Then
                res = True
            End If
        Next

        Return res

    End Function


    'comprueba si es una extension excluida
    Public Shared Function extensionExcluida(ByVal ext As String) As Boolean
        ' An empty exclude list excludes nothing, which matches the value cargarCFG stores when
        ' EXCLUDE is blank or contains an asterisk.
        If cfgParameters.EXTENSIONES_NO = "" Then
            Return False
        End If

        ext = ext.ToLower

        ' Same single-space splitting and lower-case matching as extensionIncluida, but a match
        ' here means the extension is rejected.
        Dim exts() As String = cfgParameters.EXTENSIONES_NO.Split(" ")
        Dim res As Boolean = False

        For Each extt As String In exts
            extt = extt.ToLower
            If res = True Then Exit For
            If ext = extt Then
                res = True
            End If
        Next

        Return res

    End Function


    'coge los archivos de un directorio (busquedas recursivas) y guarda su lista en un archivo de texto
    Public Shared Sub obtenerArchivosDesdeDirectorio()

        Dim dialogo As New FolderBrowserDialog
        dialogo.Description = idioma.getVALOR(66)
        dialogo.RootFolder = Environment.SpecialFolder.Desktop
        ' The last folder picked in this session is offered again; it is kept only in memory, so
        ' each launch starts with no preselected folder.
        If My.Computer.FileSystem.DirectoryExists(LASTDIR_OBTENER_ARCHIVOS) Then
            dialogo.SelectedPath = LASTDIR_OBTENER_ARCHIVOS
        Else
            dialogo.SelectedPath = ""

        End If

        dialogo.ShowNewFolderButton = False

        If dialogo.ShowDialog = DialogResult.OK Then
            LASTDIR_OBTENER_ARCHIVOS = dialogo.SelectedPath
            Try
                Dim dd As New DirectoryInfo(dialogo.SelectedPath)
                ' Recursion through AllDirectories collects every file below the chosen folder. An
                ' unreadable subfolder throws and ends the whole listing in the message box below.
                Dim fileDs As FileInfo() = dd.GetFiles("*.*", SearchOption.AllDirectories)
                ' The name comes from getDateFull, which has one-second resolution, so two runs in
                ' the same second overwrite the same list file.
                Dim filelist As String = sistema.d_LISTS + sistema.getDateFull + ".txt"
                sistema.crearDirs()
                Dim swriter As New StreamWriter(filelist, False, System.Text.Encoding.Default)
                For Each file As FileInfo In fileDs
                    swriter.WriteLine(file.FullName)
                Next
                swriter.Close()

                'abrimos el archivo de la lista con su programa asociado
                Process.Start(filelist)


            Catch ex As Exception
                ' Unlike the other helpers, a failure here is shown to the user, with a translated
                ' title.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            End Try
        End If
    End Sub

    'agrega la barra final deseada para el path
    Public Shared Sub agregarBarraFinal(ByRef path As String)
        If path <> "" Then
            Dim rpath As String = StrReverse(path)
            ' Checks the first character of the reversed text, which is the path's last character.
            ' Exactly one backslash is added when it is missing, so "C:\data" becomes "C:\data\"
            ' and "C:\data\" stays unchanged.
            If rpath(0) <> "\" Then
                rpath = "\" + rpath
            End If
            path = StrReverse(rpath)
        End If
    End Sub

End Class
