''' <summary>
''' The rules that the jobs rest on.
''' </summary>
Public Class ReglasTests

    ''' <summary>
    ''' The cases show that the name is uppercased, runs of spaces become one underscore, characters
    ''' not allowed in file names are dropped, and reserved device names such as CON or LPT3, in any
    ''' case, become empty.
    ''' </summary>
    <Theory>
    <InlineData("  My   proj?", "MY_PROJ")>
    <InlineData("a/b\c:d*e<f>g|h""i", "ABCDEFGHI")>
    <InlineData("CON", "")>
    <InlineData("lpt3", "")>
    Public Sub AdecuarNombreProyecto(nombre As String, esperado As String)
        ' The test reads nombre back afterwards, so it relies on adecuarNombreProyecto changing
        ' its argument in place.
        sistema.adecuarNombreProyecto(nombre)
        Assert.Equal(esperado, nombre)
    End Sub

    <Fact>
    Public Sub QuitarYAgregarBarraFinal()
        ' a and b end in two separators of either kind, c is empty, d has no trailing separator
        ' and e already has one.
        Dim a As String = "C:\a\\", b As String = "/a/b//", c As String = "", d As String = "C:\a", e As String = "C:\a\"
        sistema.quitarBarraFinal(a) : sistema.quitarBarraFinal(b) : sistema.quitarBarraFinal(c)
        ' c is still empty after quitarBarraFinal, and the expected result shows that
        ' agregarBarraFinal leaves an empty path empty instead of turning it into a lone
        ' backslash.
        sistema.agregarBarraFinal(d) : sistema.agregarBarraFinal(e) : sistema.agregarBarraFinal(c)
        ' Every trailing separator is stripped, and a backslash is added only when none is
        ' present, so e is not doubled.
        Assert.Equal({"C:\a", "/a/b", "", "C:\a\", "C:\a\"}, {a, b, c, d, e})
    End Sub

    <Fact>
    Public Sub ExtensionIncluidaYExcluida()
        cfgParameters.EXTENSIONES_SI = "*"
        Assert.True(sistema.extensionIncluida("anything"))
        ' The list is split on spaces and compared without regard to case, and an entry must match
        ' the whole extension: "v" does not match "vb".
        cfgParameters.EXTENSIONES_SI = "vb CS"
        Assert.True(sistema.extensionIncluida("VB"))
        Assert.True(sistema.extensionIncluida("cs"))
        Assert.False(sistema.extensionIncluida("v"))
        cfgParameters.EXTENSIONES_NO = ""
        Assert.False(sistema.extensionExcluida("log"))
        cfgParameters.EXTENSIONES_NO = "tmp log"
        Assert.True(sistema.extensionExcluida("LOG"))
        Assert.False(sistema.extensionExcluida("lo"))
        ' cfgParameters is shared by every test, so the defaults are restored for the tests that
        ' follow.
        cfgParameters.EXTENSIONES_SI = "*" : cfgParameters.EXTENSIONES_NO = ""
    End Sub

    ''' <summary>
    ''' A value holding "=" is skipped on load; ORDERBY out of range reads as 1; an INCLUDE with "*"
    ''' reads as every extension and an EXCLUDE with "*" as none.
    ''' </summary>
    <Fact>
    Public Sub GuardarYCargarCFG()
        Limpiar()
        CrearProyecto("CFG")
        sistema.cargarUltimoProyecto()
        cfgParameters.PATH_ORIGEN = "/a=b" : cfgParameters.PATH_DESTINO = "/4711/2"
        cfgParameters.USE_CONTENIDO = False : cfgParameters.DIRECTORIOS_NO = "*BIN*"
        sistema.guardarCFG()
        ' These values are changed before loading, so each assertion shows whether that key was
        ' read back from the file or skipped.
        cfgParameters.PATH_ORIGEN = "antes" : cfgParameters.PATH_DESTINO = "" : cfgParameters.USE_CONTENIDO = True
        sistema.cargarCFG()
        ' The excluded-folder list comes back in lowercase.
        Assert.Equal({"antes", "/4711/2", "*bin*"}, {cfgParameters.PATH_ORIGEN, cfgParameters.PATH_DESTINO, cfgParameters.DIRECTORIOS_NO})
        Assert.False(cfgParameters.USE_CONTENIDO)

        ' The file is written by hand to hold values that guardarCFG would not produce.
        File.WriteAllText(sistema.d_CONFIG.Replace("\", "/") & "/configuration.ini", "ORDERBY=7" & vbLf & "INCLUDE=vb *" & vbLf & "EXCLUDE=*")
        ' These values are set first so that the assertions prove cargarCFG replaced them.
        cfgParameters.ORDER_DATE = 3 : cfgParameters.EXTENSIONES_NO = "log"
        sistema.cargarCFG()
        Assert.Equal(1, cfgParameters.ORDER_DATE)
        Assert.Equal("*", cfgParameters.EXTENSIONES_SI)
        Assert.Equal("", cfgParameters.EXTENSIONES_NO)
    End Sub

    ''' <summary>
    ''' A .lang file with a broken line gives no texts, with a warning, and main falls back to the
    ''' built-in texts.
    ''' </summary>
    <Fact>
    Public Sub IdiomaRoto_VuelveALosTextosPropios()
        Limpiar()
        File.WriteAllText(sistema.d_LANGUAGES.Replace("\", "/") & "/Roto.lang", "1=Fichero" & vbLf & "x=y")
        Dim mensajes As New List(Of String)
        ' The queued step answers the warning with OK and records its text, so Assert.Single
        ' checks that exactly one warning was shown.
        Pasos(Responder("OK", mensajes))
        Assert.Empty(idioma.cargarIdiomaConcreto("Roto"))
        Assert.Single(mensajes)
        File.WriteAllText(sistema.d_LANGUAGES.Replace("\", "/") & "/Bueno.lang", "1=Fichero")
        Assert.Equal("Fichero", idioma.cargarIdiomaConcreto("Bueno")(1))
    End Sub

    ''' <summary>
    ''' An exact excluded folder hides only its own files from DirectorioPermitido, while
    ''' DirectorioBloqueado also blocks its subfolders; *word* patterns match any part of a path.
    ''' </summary>
    <Fact>
    Public Sub DirectorioPermitidoYBloqueado()
        Limpiar()
        Directory.CreateDirectory(RAIZ & "/1/sub/deep")
        Directory.CreateDirectory(RAIZ & "/1/subway")
        Dim m As main = NuevoMain()
        ' Two entries, separated by "\·": the exact folder /1/sub and the pattern *bin*.
        cfgParameters.DIRECTORIOS_NO = RAIZ & "/1/sub\·*bin*"
        Assert.False(m.DirectorioPermitido(RAIZ & "/1/sub"))
        Assert.True(m.DirectorioPermitido(RAIZ & "/1/sub/deep"))
        Assert.False(m.DirectorioPermitido(RAIZ & "/1/bin/debug"))
        Assert.False(m.DirectorioPermitido(RAIZ & "/1/binaries"))
        ' robin2 contains the letters bin but is still allowed, so the pattern is not a plain
        ' substring test on the folder name.
        Assert.True(m.DirectorioPermitido(RAIZ & "/1/robin2"))
        Assert.True(cfgParameters.DirectorioBloqueado(RAIZ & "/1/sub/deep\"))
        Assert.True(cfgParameters.DirectorioBloqueado(RAIZ & "/1/sub\"))
        ' subway shares the prefix "sub" but is not treated as a child of /1/sub.
        Assert.False(cfgParameters.DirectorioBloqueado(RAIZ & "/1/subway\"))
        ' DirectorioBloqueado ignores the *bin* pattern and checks only the exact folder and the
        ' folders below it.
        Assert.False(cfgParameters.DirectorioBloqueado(RAIZ & "/1/bin\"))
        cfgParameters.DIRECTORIOS_NO = ""
        Assert.True(m.DirectorioPermitido(RAIZ & "/1/sub"))
        Assert.False(cfgParameters.DirectorioBloqueado(RAIZ & "/1/sub\"))
        m.Dispose()
    End Sub

    <Fact>
    Public Sub RutaDestinoYDeBackup()
        Limpiar()
        Dim m As main = NuevoMain()
        m.origen.Text = RAIZ & "/1" : m.destino.Text = RAIZ & "/2"
        ' Mode 1 swaps the origin root for the destination root and keeps the relative part of the
        ' path; mode 2 maps the other way.
        Assert.Equal(RAIZ & "/2/sub/a.txt", m.getDestinationFileName(RAIZ & "/1/sub/a.txt", 1))
        Assert.Equal(RAIZ & "/2/a.txt", m.getDestinationFileName(RAIZ & "/1/a.txt", 1))
        Assert.Equal(RAIZ & "/1/x/y/b.txt", m.getDestinationFileName(RAIZ & "/2/x/y/b.txt", 2))
        ' The backup name is the path relative to the destination root, with forward slashes.
        Assert.Equal("sub/a.txt", m.getBackUpFileName(RAIZ & "/2/sub/a.txt"))
        Assert.Equal("", m.getDestinationFileName(Nothing, 1))
        m.Dispose()
    End Sub

    ''' <summary>
    ''' The date filters of the analysis: the picked day, until today, a month interval across a
    ''' year, and all files.
    ''' </summary>
    <Fact>
    Public Sub FiltrosDeFecha()
        Limpiar()
        CrearProyecto("FECHAS")
        ' Without the "ok" state, AnalizarAhora stops at the activation panel and lists nothing.
        activacion.setEstado("ok")
        Directory.CreateDirectory(RAIZ & "/2")
        Dim fechas As New Dictionary(Of String, Date) From {
            {"oct.txt", New Date(2025, 10, 31, 12, 0, 0)}, {"dic.txt", New Date(2025, 12, 1, 9, 0, 0)},
            {"feb.txt", New Date(2026, 2, 28, 23, 0, 0)}, {"mar.txt", New Date(2026, 3, 1, 8, 0, 0)}}
        For Each f In fechas
            Escribir(RAIZ & "/1/" & f.Key, f.Key)
            File.SetLastWriteTime(RAIZ & "/1/" & f.Key, f.Value)
        Next
        Dim m As main = AbrirMain()
        m.origen.Text = RAIZ & "/1" : m.destino.Text = RAIZ & "/2"
        ' Each row's text starts with the file name, followed by "=", so listar keeps only the
        ' names.
        Dim listar = Function() String.Join(" ", Filas(m).Select(Function(x) x.Substring(0, x.IndexOf("="))))

        m.fecha.Value = New Date(2026, 2, 28)
        m.forzarHastaHoy.Tag = "FALSE" : m.forzarIntervalo.Tag = "FALSE" : m.forzarTodos.Tag = "FALSE"
        ' With every flag off, only files written on the picked day are listed: feb.txt, at 23:00
        ' on 28 February.
        m.AnalizarAhora()
        Assert.Equal("feb.txt", listar())

        m.fecha.Value = New Date(2025, 12, 1, 10, 0, 0)
        m.forzarHastaHoy.Tag = "TRUE"
        ' dic.txt, written at 09:00 on the picked day, is left out, while the later feb.txt and
        ' mar.txt are listed.
        m.AnalizarAhora()
        Assert.Equal("feb.txt mar.txt", listar())

        m.forzarHastaHoy.Tag = "FALSE" : m.forzarIntervalo.Tag = "TRUE"
        m.MES_FILTRADO_1 = 11 : m.AÑO_FILTRADO_1 = 2025 : m.MES_FILTRADO_2 = 2 : m.AÑO_FILTRADO_2 = 2026
        ' November 2025 through February 2026 takes in dic.txt, and feb.txt at 23:00 on the last
        ' day of the end month; oct.txt and mar.txt fall outside.
        m.AnalizarAhora()
        Assert.Equal("dic.txt feb.txt", listar())

        m.forzarIntervalo.Tag = "FALSE" : m.forzarTodos.Tag = "TRUE"
        m.AnalizarAhora()
        ' The rows appear in file-name order here, not in date order.
        Assert.Equal("dic.txt feb.txt mar.txt oct.txt", listar())
        m.Dispose()
    End Sub

    <Fact>
    Public Sub MD5DeTextoYDeArchivo()
        ' The text function and the file function must give the same uppercase hex digest for the
        ' same content.
        Assert.Equal("900150983CD24FB0D6963F7D28E17F72", CheckMD5.getMD5CODEfromSTRING("abc"))
        Dim f As String = Path.GetTempFileName()
        File.WriteAllText(f, "abc")
        Assert.Equal("900150983CD24FB0D6963F7D28E17F72", CheckMD5.getMD5CODEfromFILE(f))
        File.WriteAllText(f, "é")
        Dim otro As String = CheckMD5.getMD5CODEfromFILE(f)
        File.WriteAllText(f, "è")
        ' The two accented characters must not be reduced to the same bytes before hashing.
        Assert.NotEqual(otro, CheckMD5.getMD5CODEfromFILE(f))
        File.Delete(f)
        ' Hashing a file that no longer exists returns an empty string instead of raising an
        ' error.
        Assert.Equal("", CheckMD5.getMD5CODEfromFILE(f))
    End Sub

End Class
