''' <summary>
''' Jobs 4, 7 and 12 on the folders of CrearCarpetas.
''' </summary>
Public Class AnalisisTests

    ''' <summary>
    ''' Job 4: three statuses, the destination-only file in the second list, *bin* left out; the
    ''' "until today" mode analyses the list again; a subfolder that cannot be read is reported.
    ''' </summary>
    <Fact>
    Public Sub Analizar_ListaNuevoModificadoIgualYSoloDestino()
        Dim m As main = MainAnalizado()
        Assert.Equal({"a.txt=IGUAL", "sub/b.txt=NUEVO", "sub/c.txt=MODIFICADO"}, Filas(m))
        Clic(m.forzarHastaHoy)
        Assert.Equal({"a.txt=IGUAL", "sub/b.txt=NUEVO", "sub/c.txt=MODIFICADO"}, Filas(m))
        Assert.Equal({"sub/d.txt="}, Filas(m, 2).Select(Function(f) f.Substring(0, f.IndexOf("=") + 1)))
        Assert.Equal(1, m.CONT_NUEVOS)
        Assert.Equal(1, m.CONT_MODIFICADOS)
        Assert.Equal(1, m.CONT_IGUALES)

        ' Folders nested past the system's path length cannot be listed.
        Dim profundo As String = RAIZ & "/1/" & New String("d"c, 250)
        Process.Start("python3", "-c ""import os; os.chdir('" & RAIZ & "/1'); [(os.mkdir('d' * 250), os.chdir('d' * 250)) for i in range(20)]""").WaitForExit()
        Dim mensajes As New List(Of String)
        Pasos(Responder("OK", mensajes))
        Try
            m.AnalizarAhora()
        Finally
            Process.Start("rm", "-rf " & profundo).WaitForExit()
        End Try
        Assert.Single(mensajes)
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 7: the copy overwrites the destination, backs the old file up and writes the log.
    ''' </summary>
    <Fact>
    Public Sub Copiar_SobrescribeHaceBackupYEscribeElLog()
        Dim m As main = MainAnalizado()
        m.seleccionar("mod")
        m.seleccionar("new")
        Dim log As String = ""
        Pasos(Responder("Yes"),
              Function()
                  Dim l = Abierto(Of logreader)()
                  If l Is Nothing Then Return False
                  log = l.log.Text
                  l.DialogResult = DialogResult.OK
                  Return True
              End Function)
        Clic(m.btnOpAll)
        Assert.Equal("changed", File.ReadAllText(RAIZ & "/2/sub/c.txt"))
        Assert.Equal("changed", File.ReadAllText(RAIZ & "/2/sub/b.txt"))
        Dim copias = Directory.GetFiles(sistema.d_BACKUPS.Replace("\", "/"), "*", SearchOption.AllDirectories)
        Assert.Equal({"old"}, copias.Select(Function(f) File.ReadAllText(f)))
        Assert.EndsWith("/sub/c.txt", copias(0))
        Assert.Single(Directory.GetFiles(sistema.d_LOGS.Replace("\", "/"), "LOG.*.txt"))
        Assert.Contains(RAIZ & "/2/sub/c.txt", log)
        Assert.Equal({"a.txt=IGUAL", "sub/b.txt=IGUAL", "sub/c.txt=IGUAL"}, Filas(m))

        ' Without copyAll only a source newer than its destination is copied.
        File.WriteAllText(RAIZ & "/2/a.txt", "newer")
        File.SetLastWriteTime(RAIZ & "/1/a.txt", Now.AddDays(-3))
        m.copiarArchivo(RAIZ & "/1/a.txt", "", False)
        Assert.Equal("newer", File.ReadAllText(RAIZ & "/2/a.txt"))
        File.SetLastWriteTime(RAIZ & "/1/a.txt", Now.AddDays(3))
        m.copiarArchivo(RAIZ & "/1/a.txt", "", False)
        Assert.Equal("one", File.ReadAllText(RAIZ & "/2/a.txt"))
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 12: excluding the folder of a row removes the rows of that folder.
    ''' </summary>
    <Fact>
    Public Sub ExcluirCarpeta_QuitaSusFilas()
        Dim m As main = MainAnalizado()
        SeleccionarFila(m, "sub/b.txt")
        Pasos(Function()
                  Dim e = Abierto(Of excludedirs)()
                  If e Is Nothing OrElse e.CFG_DIRS_OUT.Text = "" Then Return False
                  e.guardar()
                  Return True
              End Function)
        m.excluir_directorio_seleccionado()
        Assert.Equal({"a.txt=IGUAL"}, Filas(m))
        Assert.Contains(RAIZ & "/1/sub", cfgParameters.DIRECTORIOS_NO)
        m.Dispose()
    End Sub

End Class
