''' <summary>
''' Jobs of the row menu, the tools, the folders and the help menu.
''' </summary>
Public Class HerramientasTests

    ''' <summary>
    ''' Waits for the comparer to load both files and returns MD5 labels and panel colour.
    ''' </summary>
    Private Shared Function LeerComparador(resultado As List(Of String)) As Func(Of Boolean)
        Return Function()
                   Dim t = Abierto(Of tool_comparar)()
                   If t Is Nothing OrElse t.tautostart.Enabled OrElse Not t.MD5_F2.Text.StartsWith("MD5: [") Then Return False
                   resultado.AddRange({t.MD5_F1.Text, t.MD5_F2.Text, t.pfile1.FillColor.Name})
                   t.DialogResult = DialogResult.OK
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Job 8: the backups window lists a day, its copy and the copied file; it deletes a copy, then
    ''' the day.
    ''' </summary>
    <Fact>
    Public Sub Backups_ListaYBorraCopiaYDia()
        Limpiar()
        CrearProyecto("BKP")
        sistema.crearDirs()
        Dim dia As String = sistema.d_BACKUPS.Replace("\", "/") & "2026.01.02 - Friday"
        Escribir(dia & "/10.00.00/sub/c.txt", "old")
        Escribir(dia & "/11.00.00/a.txt", "one")
        Dim archivos As String = ""
        Dim b As New backups()
        Pasos(Function()
                  If Not b.Visible Then Return False
                  b.L1.SelectedIndex = 0
                  b.L2.SelectedItem = "10.00.00"
                  archivos = String.Join(",", b.L3.Items.Cast(Of String))
                  b.BeginInvoke(New Action(AddressOf b.deleteSel2))
                  Return True
              End Function, Responder("Yes"),
              Function()
                  If b.L2.Items.Count <> 1 Then Return False
                  b.BeginInvoke(New Action(AddressOf b.deleteSel1))
                  Return True
              End Function, Responder("Yes"),
              Function()
                  b.DialogResult = DialogResult.OK
                  Return True
              End Function)
        b.ShowDialog()
        Assert.Equal("sub/c.txt", archivos)
        Assert.False(Directory.Exists(dia))
    End Sub

    ''' <summary>
    ''' Job 9: the comparer opened on a row shows equal MD5 and green panels for an equal file,
    ''' different MD5 and pink panels for a modified one.
    ''' </summary>
    <Fact>
    Public Sub CompararFila_IgualVerdeDistintoRosa()
        Dim m As main = MainAnalizado()
        Dim igual As New List(Of String), distinto As New List(Of String)
        Pasos(LeerComparador(igual))
        SeleccionarFila(m, "a.txt").cargarArchivoSeleccionado(False)
        Pasos(LeerComparador(distinto))
        SeleccionarFila(m, "sub/c.txt").cargarArchivoSeleccionado(False)
        Assert.Equal(igual(0), igual(1))
        Assert.Equal("PaleGreen", igual(2))
        Assert.NotEqual(distinto(0), distinto(1))
        Assert.Equal("Pink", distinto(2))
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 11: excluding a row's extension keeps it in EXTENSIONES_NO and removes its rows, but not
    ''' the rows of files without an extension.
    ''' </summary>
    <Fact>
    Public Sub ExcluirExtension_QuitaSusFilas()
        Dim m As main = MainAnalizado()
        Escribir(RAIZ & "/1/sub/e.log", "log")
        Escribir(RAIZ & "/1/readme", "readme")
        m.AnalizarAhora()
        Pasos(Responder("Yes"))
        SeleccionarFila(m, "sub/e.log").filtrarExtensiones()
        Assert.Equal("log", cfgParameters.EXTENSIONES_NO)
        Assert.Equal({"a.txt=IGUAL", "readme=NUEVO", "sub/b.txt=NUEVO", "sub/c.txt=MODIFICADO"}, Filas(m))
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 13: Tools > Compare files, with two files picked in the file dialogs; a differing line is
    ''' marked, and unmarked once an equal file is picked.
    ''' </summary>
    <Fact>
    Public Sub ComparadorDelMenu_DosArchivosElegidos()
        Dim m As main = MainAnalizado()
        Dim r As New List(Of String)
        Dim marcas As New List(Of String)
        Dim marca = Function(t As tool_comparar)
                        t.contenido1.Select(0, 1)
                        Return t.contenido1.SelectionBackColor.Name
                    End Function
        Pasos(Function()
                  Dim t = Abierto(Of tool_comparar)()
                  If t Is Nothing OrElse Not t.Visible Then Return False
                  t.BeginInvoke(New Action(Sub() Clic(t.btnSel1)))
                  Return True
              End Function, Dialogo(RAIZ & "/1/sub/c.txt"),
              Function()
                  Dim t = Abierto(Of tool_comparar)()
                  If Not t.MD5_F1.Text.StartsWith("MD5: [") Then Return False
                  t.BeginInvoke(New Action(Sub() Clic(t.btnSel2)))
                  Return True
              End Function, Dialogo(RAIZ & "/2/sub/c.txt"),
              Function()
                  Dim t = Abierto(Of tool_comparar)()
                  If t.MD5_F2.Text <> "MD5: [" & CheckMD5.getMD5CODEfromSTRING("old") & "]" Then Return False
                  r.AddRange({t.MD5_F1.Text, t.MD5_F2.Text, t.pfile1.FillColor.Name})
                  marcas.Add(marca(t))
                  t.BeginInvoke(New Action(Sub() Clic(t.btnSel2)))
                  Return True
              End Function, Dialogo(RAIZ & "/1/sub/b.txt"),
              Function()
                  Dim t = Abierto(Of tool_comparar)()
                  If t.MD5_F2.Text <> t.MD5_F1.Text Then Return False
                  marcas.Add(marca(t))
                  t.DialogResult = DialogResult.OK
                  Return True
              End Function)
        m.mTOOLCOMPARER.PerformClick()
        Assert.Equal("MD5: [" & CheckMD5.getMD5CODEfromSTRING("changed") & "]", r(0))
        Assert.Equal("MD5: [" & CheckMD5.getMD5CODEfromSTRING("old") & "]", r(1))
        Assert.Equal("Pink", r(2))
        Assert.Equal({"Maroon", "White"}, marcas)
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 14: the collector copies the listed files under RECOPILATION with their paths below the
    ''' base folder and writes the list beside them, each file once, in one click; a second
    ''' collection in the same window holds only its own files.
    ''' </summary>
    <Fact>
    Public Sub Recopilar_CopiaConRutasYEscribeLaLista()
        Dim m As main = MainAnalizado()
        Dim mensajes As New List(Of String)
        Dim avisos As Timer = Pasos(Responder("OK", mensajes))
        Pasos(Function()
                  Dim t = Abierto(Of tool_recopilar)()
                  If t Is Nothing OrElse Not t.Visible Then Return False
                  t.dCORTE.Text = RAIZ & "/1"
                  t.lista.Text = RAIZ & "/1/a.txt" & vbLf & RAIZ & "/1/sub/b.txt" & vbLf & RAIZ & "/1/a.txt"
                  Try
                      t.generarArchivos()
                  Catch ex As ComponentModel.Win32Exception
                  End Try
                  t.dCORTE.Text = RAIZ & "/1/sub"
                  t.lista.Text = RAIZ & "/1/sub/b.txt"
                  Try
                      t.generarArchivos()
                  Catch ex As ComponentModel.Win32Exception
                  End Try
                  t.DialogResult = DialogResult.OK
                  Return True
              End Function)
        m.mTOOLGENERATOR.PerformClick()
        avisos.Stop()
        Assert.Empty(mensajes)
        Dim envio As String = Directory.GetDirectories(Directory.GetDirectories(sistema.d_RECOPILATION.Replace("\", "/"))(0))(0)
        Assert.Equal("changed", File.ReadAllText(envio & "/1/sub/b.txt"))
        Assert.Equal("one", File.ReadAllText(envio & "/1/a.txt"))
        Assert.Equal({RAIZ & "/1/a.txt", RAIZ & "/1/sub/b.txt"}, File.ReadAllLines(envio & "/1.txt"))
        Assert.Equal({RAIZ & "/1/sub/b.txt"}, File.ReadAllLines(envio & "/sub.txt"))
        Assert.Equal({"b.txt"}, Directory.GetFiles(envio & "/sub", "*", SearchOption.AllDirectories).Select(Function(f) Path.GetFileName(f)))
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 15: File > List folder writes the folder's files to LISTS.
    ''' </summary>
    <Fact>
    Public Sub ListarCarpeta_EscribeLaListaEnLists()
        Dim m As main = MainAnalizado()
        sistema.LASTDIR_OBTENER_ARCHIVOS = RAIZ & "/2"
        Pasos(Dialogo(), Responder("OK"))
        m.mLISTARDIR.PerformClick()
        Dim lista As String = Directory.GetFiles(sistema.d_LISTS.Replace("\", "/"), "*.txt").Single()
        Assert.Equal({RAIZ & "/2/a.txt", RAIZ & "/2/sub/c.txt", RAIZ & "/2/sub/d.txt"}, File.ReadAllLines(lista).OrderBy(Function(l) l))
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 16: the Folders menu creates a missing project folder before opening it.
    ''' </summary>
    <Fact>
    Public Sub MenuCarpetas_CreaLaCarpetaQueFalta()
        Dim m As main = MainAnalizado()
        Directory.Delete(sistema.d_LOGS, True)
        m.mDIR1.PerformClick()
        Assert.True(Directory.Exists(sistema.d_LOGS))
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 19: with auto check on (its default), a file changed in the source updates its row, and a
    ''' locked one unlocks with one click; once the source is another folder, only that folder is
    ''' watched, and a new file of 100 MB shows its whole size.
    ''' </summary>
    <Fact>
    Public Sub AutoCheck_ActualizaLaFilaCambiada()
        Dim m As main = MainAnalizado()
        m.LISTA_ORIGEN.Sort(m.cruta, ComponentModel.ListSortDirection.Ascending)
        m.seleccionar_fila(m.clock_imagen.Index, 0)
        File.WriteAllText(RAIZ & "/1/a.txt", "edited")
        Esperar(Function() Filas(m).Contains("a.txt=MODIFICADO"))
        Assert.Contains("a.txt=MODIFICADO", Filas(m))
        m.LISTA_ORIGEN.Sort(m.cruta, ComponentModel.ListSortDirection.Ascending)
        m.seleccionar_fila(m.clock_imagen.Index, 0)
        Assert.False(sistema.estaBloqueado(RAIZ & "/1/a.txt"))

        Escribir(RAIZ & "/3/e.txt", "e")
        m.origen.Text = RAIZ & "/3"
        m.AnalizarAhora()
        File.WriteAllText(RAIZ & "/1/late.txt", "late")
        Threading.Thread.Sleep(500)
        Using f As FileStream = File.Create(RAIZ & "/3/f.txt")
            f.SetLength(104857600)
        End Using
        Esperar(Function() Filas(m).Contains("f.txt=NUEVO"))
        m.OPC_AUTO_CHECK.Checked = False
        m.evalAutoCheck()
        Assert.Equal({"e.txt=NUEVO", "f.txt=NUEVO"}, Filas(m))
        Dim tamano = m.LISTA_ORIGEN.Rows.Cast(Of DataGridViewRow)().Single(Function(f) CStr(f.Cells(m.cname.Index).Value) = "f.txt").Cells(m.csize.Index).Value
        Assert.Equal("102400 KB", tamano)
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 20: About shows the version; the EULA from Help can only be confirmed.
    ''' </summary>
    <Fact>
    Public Sub AcercaDeYLicencia()
        Limpiar()
        Dim version As String = ""
        Pasos(Function()
                  Dim c = Abierto(Of creditos)()
                  If c Is Nothing Then Return False
                  version = c.versionPrograma.Text
                  c.DialogResult = DialogResult.OK
                  Return True
              End Function)
        sistema.panelCreditos()
        Assert.Equal("v.1.4", version)
        Dim estados As Boolean() = Nothing
        Pasos(Function()
                  Dim l = Abierto(Of license)()
                  If l Is Nothing OrElse Not l.Visible Then Return False
                  estados = {l.opc1.Checked, l.opc1.Enabled, l.btnCancel.Enabled, l.btnOk.Enabled}
                  Clic(l.btnOk)
                  Return True
              End Function)
        sistema.panelLicencia()
        Assert.Equal({True, False, False, True}, estados)
    End Sub

    ''' <summary>
    ''' Job 22: the changelog opens the online page; a page that is not the vendor's (here the
    ''' browser has no engine and stays blank) leaves the cached offline copy as it was.
    ''' </summary>
    <Fact>
    Public Sub Changelog_OnlineYCopiaOfflineIntacta()
        Limpiar()
        File.WriteAllText(sistema.f_log_file, "cached vendor page")
        Dim c As New changelog()
        Pasos(Function()
                  If Not c.Visible Then Return False
                  c.guardarLog()
                  c.DialogResult = DialogResult.OK
                  Return True
              End Function)
        c.ShowDialog()
        Assert.Equal("Online version", c.indicador_version.Text)
        Assert.Equal("cached vendor page", File.ReadAllText(sistema.f_log_file))
    End Sub

    ''' <summary>
    ''' Job 23: rating now is remembered in ratefile.ini.
    ''' </summary>
    <Fact>
    Public Sub Valorar_EscribeRatefile()
        Limpiar()
        File.Delete(sistema.f_rate_file)
        Pasos(Function()
                  Dim r = Abierto(Of rate)()
                  If r Is Nothing OrElse Not r.Visible Then Return False
                  Clic(r.cbSI)
                  Return True
              End Function)
        sistema.panelVotacion()
        Assert.True(File.Exists(sistema.f_rate_file))
    End Sub

End Class
