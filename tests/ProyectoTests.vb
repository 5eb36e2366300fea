''' <summary>
''' Jobs of the main window: projects, paths, dates, selection, configuration, exit.
''' </summary>
Public Class ProyectoTests

    ''' <summary>
    ''' Job 2: a project is created with a cleaned name and the type's extensions, comes back from
    ''' lastproject.ini, and is deleted.
    ''' </summary>
    <Fact>
    Public Sub Proyectos_CrearReabrirYBorrar()
        ' Limpiar runs first so the project below is created from an empty state.
        Limpiar()
        Dim m As main = AbrirMain()
        ' The steps are set up before mostrarAdminProyectos because the projects dialog they drive
        ' opens inside that call; the step returns False until the dialog is visible.
        Pasos(Function()
                  Dim p = Abierto(Of proyectos)()
                  If p Is Nothing OrElse Not p.Visible Then Return False
                  ' Leading and doubled spaces and the question mark test the name cleaning: "  My
                  ' proj?" must end as MY_PROJ, as the assertions below check.
                  p.disponibles.Text = "  My  proj?"
                  p.TIPOS.SelectedItem = "ASP Classic"
                  ' Aceptar is posted with BeginInvoke so this step returns first and the queued
                  ' Yes answer can meet the confirmation it raises.
                  p.BeginInvoke(New Action(AddressOf p.Aceptar))
                  Return True
              End Function, Responder("Yes"))
        m.mostrarAdminProyectos()
        ' d_CURRENT_PROJECT keeps a trailing backslash, so the expected value is d_PROJECTS plus
        ' MY_PROJ\.
        Assert.Equal(sistema.d_PROJECTS & "MY_PROJ\", sistema.d_CURRENT_PROJECT)
        Assert.Equal("asp", cfgParameters.EXTENSIONES_SI)
        Assert.Contains("MY_PROJ", m.Text)

        ' Clearing the current project makes cargarUltimoProyecto show that it restores the
        ' project from the stored last project, not from memory.
        sistema.d_CURRENT_PROJECT = ""
        Assert.True(sistema.cargarUltimoProyecto())
        Assert.Equal(sistema.d_PROJECTS & "MY_PROJ\", sistema.d_CURRENT_PROJECT)

        ' A file outside the projects folder, which the path-climbing delete below must leave in
        ' place.
        Escribir(RAIZ & "/9/keep.txt", "keep")
        Dim mensajes As New List(Of String)
        Dim p2 As New proyectos()
        Pasos(Function()
                  If Not p2.Visible Then Return False
                  ' Thirty "../" segments climb above any root, then RAIZ without its first
                  ' character leads down to RAIZ/9; this delete must be refused with message 248
                  ' and keep.txt must survive.
                  p2.disponibles.Text = String.Concat(Enumerable.Repeat("../", 30)) & RAIZ.Substring(1) & "/9"
                  p2.BeginInvoke(New Action(Sub() Clic(p2.btnDelete)))
                  Return True
              End Function, Responder("OK", mensajes),
              Function()
                  ' The second delete names the real project; it is confirmed with Yes, then an OK
                  ' notice follows.
                  p2.disponibles.Text = "MY_PROJ"
                  p2.BeginInvoke(New Action(Sub() Clic(p2.btnDelete)))
                  Return True
              End Function, Responder("Yes"), Responder("OK"),
              Function()
                  p2.DialogResult = DialogResult.Cancel
                  Return True
              End Function)
        p2.ShowDialog()
        ' Only the refusal is recorded; the OK after the real delete is answered without a list.
        Assert.Equal({idioma.getVALOR(248)}, mensajes)
        Assert.True(File.Exists(RAIZ & "/9/keep.txt"))
        Assert.False(Directory.Exists(sistema.d_PROJECTS & "MY_PROJ"))
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 3: Enter in the path boxes analyses, "+" keeps the path in pathslist1.ini, "-" removes it,
    ''' and the destinations list sets a subfolder as destination, but warns of the source folder; a
    ''' sibling folder whose name starts with the source's is not inside it.
    ''' </summary>
    <Fact>
    Public Sub Rutas_EnterFavoritosYDestinos()
        Dim m As main = MainAnalizado()
        ' With the rows cleared, Enter in the source box must analyse again and refill the three
        ' rows of the prepared folders.
        m.LISTA_ORIGEN.Rows.Clear()
        m.origenKeyDown(New KeyEventArgs(Keys.Enter))
        Assert.Equal(3, m.LISTA_ORIGEN.RowCount)

        Dim lista As String = sistema.d_CONFIG.Replace("\", "/") & "/pathslist1.ini"
        ' Each favourite button raises a notice, so an OK answer is queued before each click.
        Pasos(Responder("OK"))
        Clic(m.btnAddDir1)
        Assert.Equal(RAIZ & "/1", File.ReadAllText(lista).Trim())
        Pasos(Responder("OK"))
        Clic(m.btnDelDir1)
        ' After removal the list file remains but holds nothing but whitespace.
        Assert.Equal("", File.ReadAllText(lista).Trim())

        ' RAIZ/2/3 gives the destinations list a subfolder to offer; the step waits until the list
        ' has at least three entries.
        Directory.CreateDirectory(RAIZ & "/2/3")
        Pasos(Function()
                  Dim d = Abierto(Of destinos)()
                  If d Is Nothing OrElse d.lista.Items.Count < 3 Then Return False
                  d.lista.SelectedItem = RAIZ & "/2/3"
                  Clic(d.btnOK)
                  Return True
              End Function)
        Clic(m.btnServer)
        Assert.Equal(RAIZ & "/2/3", m.destino.Text)

        Dim mensajes As New List(Of String)
        ' Picking the source folder itself as destination must give message 220; BeginInvoke lets
        ' the OK step answer it.
        m.destino.Text = RAIZ & "/1"
        Pasos(Function()
                  Dim d = Abierto(Of destinos)()
                  If d Is Nothing OrElse d.lista.Items.Count < 3 Then Return False
                  d.lista.SelectedItem = RAIZ & "/1"
                  d.BeginInvoke(New Action(Sub() Clic(d.btnOK)))
                  Return True
              End Function, Responder("OK", mensajes))
        Clic(m.btnServer)
        Assert.Equal({idioma.getVALOR(220)}, mensajes)
        ' RAIZ/12 starts with the text RAIZ/1 but is a sibling, so DestinoEnOrigen must compare
        ' whole folder names rather than a string prefix; RAIZ/1/sub is truly inside.
        m.destino.Text = RAIZ & "/12"
        Assert.False(m.DestinoEnOrigen())
        m.destino.Text = RAIZ & "/1/sub"
        Assert.True(m.DestinoEnOrigen())
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 5: yesterday and today move the date; tomorrow stops at today.
    ''' </summary>
    <Fact>
    Public Sub Fechas_AyerHoyManana()
        Limpiar()
        CrearProyecto("FECHAS")
        Dim m As main = AbrirMain()
        ' AUTO_ANALYZE is off so the date buttons only move the date.
        cfgParameters.AUTO_ANALYZE = False
        ' Two clicks back give today minus 2, one forward gives minus 1, and two more forward
        ' would reach plus 1 but stop at today.
        Clic(m.btnAyer) : Clic(m.btnAyer)
        Assert.Equal(Today.AddDays(-2), m.fecha.Value.Date)
        Clic(m.btnMañana)
        Assert.Equal(Today.AddDays(-1), m.fecha.Value.Date)
        Clic(m.btnMañana) : Clic(m.btnMañana)
        Assert.Equal(Today, m.fecha.Value.Date)
        Clic(m.btnAyer) : Clic(m.btnHoy)
        Assert.Equal(Today, m.fecha.Value.Date)
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 6: selection buttons, a locked row that is never selected and is kept in
    ''' lockedfiles.ini, and read-only mode that blocks the copy.
    ''' </summary>
    <Fact>
    Public Sub Seleccion_BloqueoYSoloLectura()
        Dim m As main = MainAnalizado()
        ' The rows are a.txt equal, sub/b.txt new and sub/c.txt modified: all gives 3, invert
        ' gives 0, and new then mod adds up to 2.
        m.seleccionar("all")
        Assert.Equal(3, m.contarSeleccionados())
        m.seleccionar("invert")
        Assert.Equal(0, m.contarSeleccionados())
        m.seleccionar("new")
        m.seleccionar("mod")
        Assert.Equal(2, m.contarSeleccionados())
        m.seleccionar("none")

        ' Sorting by path fixes the order, so row 2 is sub/c.txt; a click in the lock column locks
        ' it, and a click in the check column must not tick it.
        m.LISTA_ORIGEN.Sort(m.cruta, ComponentModel.ListSortDirection.Ascending)
        m.seleccionar_fila(m.clock_imagen.Index, 2)
        m.seleccionar_fila(m.ccheck_imagen.Index, 2)
        ' With one row locked, all selects only the other 2 and leaves the locked row unchecked.
        m.seleccionar("all")
        Assert.Equal(2, m.contarSeleccionados())
        Assert.False(CBool(m.LISTA_ORIGEN(m.ccheck.Index, 2).Value))
        m.guardarCFG()
        Assert.Equal(RAIZ & "/1/sub/c.txt", File.ReadAllText(sistema.d_CONFIG.Replace("\", "/") & "/lockedfiles.ini").Trim())
        ' After a new analysis the rows are sorted again and the lock column clicked once more,
        ' which unlocks the file.
        m.AnalizarAhora()
        m.LISTA_ORIGEN.Sort(m.cruta, ComponentModel.ListSortDirection.Ascending)
        m.seleccionar_fila(m.clock_imagen.Index, 2)
        Assert.False(sistema.estaBloqueado(RAIZ & "/1/sub/c.txt"))

        ' In read-only mode copying everything is refused with message 274, and the destination
        ' c.txt keeps "old".
        Clic(m.OPC_MODE_READONLY)
        Assert.True(sistema.GetReadOnlyMode())
        Dim mensajes As New List(Of String)
        Pasos(Responder("OK", mensajes))
        Clic(m.btnOpAll)
        Assert.Equal({idioma.getVALOR(274)}, mensajes)
        Assert.Equal("old", File.ReadAllText(RAIZ & "/2/sub/c.txt"))
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 17: the configuration panel saves the settings, they read back from configuration.ini
    ''' and language.ini, and main shows them in English.
    ''' </summary>
    <Fact>
    Public Sub Configuracion_GuardaLeeYCambiaAIngles()
        Dim m As main = MainAnalizado()
        Pasos(Function()
                  Dim p = Abierto(Of panelconfig)()
                  If p Is Nothing OrElse Not p.Visible Then Return False
                  ' Index 1 of the languages must be English, as the reload below checks.
                  p.CFG_IDIOMAS.SelectedIndex = 1
                  p.CFG_FECHA.Checked = True
                  p.CFG_BACKUP.Checked = False
                  p.CFG_ORDER_DATE3.Checked = True
                  ' Picking two predefined sets in turn makes EXTENSIONES_SI hold both,
                  ' space-joined, in the order picked.
                  p.CFG_EXTENSIONES_PREDEFINIDAS_IN.SelectedItem = "java jsl"
                  p.CFG_EXTENSIONES_PREDEFINIDAS_IN.SelectedItem = "js css json xml xsd xslt"
                  p.CFG_EXTENSIONES_OUT.Text = "log"
                  p.aceptar()
                  Return True
              End Function)
        m.verPanelCFG()
        ' Comparing by date was chosen, so the evaluation notice reads DATE, and the menu shows
        ' English text.
        Assert.Equal("File", m.mFILE.Text)
        Assert.Equal("DATE", m.AVISO_EVALUACION.Text)

        ' Each setting is reset to another value before cargarCFG, so every assertion proves a
        ' value read back from the files.
        cfgParameters.IDIOMA_SELECTED = "" : cfgParameters.USE_CONTENIDO = True : cfgParameters.USE_BACKUP = True
        cfgParameters.ORDER_DATE = 1 : cfgParameters.EXTENSIONES_SI = "*" : cfgParameters.EXTENSIONES_NO = ""
        sistema.cargarCFG()
        Assert.Equal("English", cfgParameters.IDIOMA_SELECTED)
        Assert.False(cfgParameters.USE_CONTENIDO)
        Assert.False(cfgParameters.USE_BACKUP)
        Assert.Equal(3, cfgParameters.ORDER_DATE)
        Assert.Equal("java jsl js css json xml xsd xslt", cfgParameters.EXTENSIONES_SI)
        Assert.Equal("log", cfgParameters.EXTENSIONES_NO)
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 18: the excluded folders are kept as folders and *word* patterns, and filter the list;
    ''' answering No to closing keeps the edits.
    ''' </summary>
    <Fact>
    Public Sub DirectoriosExcluidos_CarpetasYPatrones()
        Dim m As main = MainAnalizado()
        Pasos(Function()
                  Dim e = Abierto(Of excludedirs)()
                  If e Is Nothing OrElse Not e.Visible Then Return False
                  ' The entries are a real folder, a *word* pattern, a prefix pattern and a
                  ' missing path; the stored result shows the folder gains a backslash, tmp*
                  ' becomes *tmp*, the missing path is dropped, and entries are joined with ·.
                  e.CFG_DIRS_OUT.Text = RAIZ & "/1/sub" & vbLf & "*bin*" & vbLf & "tmp*" & vbLf & "/no/existe"
                  ' Closing asks to save; No keeps the window and its edits, and the next step
                  ' calls guardar itself.
                  e.BeginInvoke(New Action(Sub() Clic(e.btnClose)))
                  Return True
              End Function, Responder("No"),
              Function()
                  Abierto(Of excludedirs)().guardar()
                  Return True
              End Function)
        m.mostrarPanelDirectoriosExcluidos()
        Assert.Equal(RAIZ & "/1/sub\·*bin*·*tmp*", cfgParameters.DIRECTORIOS_NO)
        ' Excluding RAIZ/1/sub drops sub/b.txt and sub/c.txt, leaving only a.txt.
        Assert.Equal({"a.txt=IGUAL"}, Filas(m))
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 25: leaving asks, then saves the typed paths and the settings.
    ''' </summary>
    <Fact>
    Public Sub Salir_GuardaRutasYConfiguracion()
        Limpiar()
        CrearProyecto("SALIR")
        CrearCarpetas()
        Dim m As main = AbrirMain()
        Pasos(Function()
                  If Not m.Visible Then Return False
                  ' The auto-start timer is stopped so no analysis runs while leaving.
                  m.tautostart.Enabled = False
                  m.origen.Text = RAIZ & "/1" : m.destino.Text = RAIZ & "/2"
                  ' USE_BACKUP is set to False so that BACKUP=FALSE in the file shows the settings
                  ' were written on exit.
                  cfgParameters.USE_BACKUP = False
                  m.BeginInvoke(New Action(AddressOf m.salida))
                  Return True
              End Function, Responder("Yes"))
        ' main is shown modally, so the steps run while it is open, and salida closes it once Yes
        ' is answered.
        m.ShowDialog()
        Dim ini As String = File.ReadAllText(sistema.d_CONFIG.Replace("\", "/") & "/configuration.ini")
        Assert.Contains("ORIGEN=" & RAIZ & "/1", ini)
        Assert.Contains("DESTINO=" & RAIZ & "/2", ini)
        Assert.Contains("BACKUP=FALSE", ini)
    End Sub

End Class
