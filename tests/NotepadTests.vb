''' <summary>
''' Jobs 9 and 10 where they end in Notepad (stubs/notepad.exe on PATH, its log in NOTEPAD_LOG).
''' </summary>
Public Class NotepadTests

    Private Shared Function LeerNotepad(log As String) As String
        Dim inicio As Date = Now
        Do Until File.Exists(log) OrElse (Now - inicio).TotalSeconds > 10
            Threading.Thread.Sleep(100)
        Loop
        Threading.Thread.Sleep(300)
        Return If(File.Exists(log), File.ReadAllText(log), "")
    End Function

    Private Shared Function NuevoLog() As String
        Dim log As String = Path.Combine(Path.GetTempPath(), "notepad_" & Guid.NewGuid().ToString("N") & ".log")
        Environment.SetEnvironmentVariable("NOTEPAD_LOG", log)
        Return log
    End Function

    ''' <summary>
    ''' Job 10: the includes of an ASP page are sorted into found, missing and virtual, and a double
    ''' click on the missing list hands that list to Notepad.
    ''' </summary>
    <Fact>
    Public Sub RevisarIncludes_ListaYAbreLaListaEnNotepad()
        Dim m As main = MainAnalizado()
        Escribir(RAIZ & "/1/web/inc/ok.asp", "ok")
        Escribir(RAIZ & "/1/web/page.asp", "<!--#include file=""inc/ok.asp""-->" & vbLf & "<!--#include file=""../missing.asp""-->" & vbLf & "<!--#include virtual=""/site/v.asp""-->")
        m.AnalizarAhora()
        SeleccionarFila(m, "web/page.asp")
        Dim log As String = NuevoLog()
        Dim listas As String() = Nothing
        Pasos(Function()
                  Dim t = Abierto(Of tool_analyzer)()
                  If t Is Nothing Then Return False
                  listas = {t.lista1.Items(0).ToString, t.lista2.Items(0).ToString, t.lista3.Items(0).ToString}
                  t.cargarEnlace(2)
                  t.DialogResult = DialogResult.OK
                  Return True
              End Function)
        m.buscarReferencias()
        Assert.EndsWith(":: inc/ok.asp", listas(0))
        Assert.EndsWith(":: ../missing.asp", listas(1))
        Assert.Equal("VIRTUAL :: /site/v.asp", listas(2))
        Assert.EndsWith("../missing.asp", LeerNotepad(log).Trim())
        m.Dispose()
    End Sub

    ''' <summary>
    ''' Job 9: a new file has nothing to compare with; opened with its program, it falls back to
    ''' Notepad, since the shell cannot open it here.
    ''' </summary>
    <Fact>
    Public Sub AbrirArchivoSinPrograma_LoAbreNotepad()
        Dim m As main = MainAnalizado()
        SeleccionarFila(m, "sub/b.txt")
        Dim log As String = NuevoLog()
        Pasos(Responder("Yes"))
        m.cargarArchivoSeleccionado(False)
        Dim texto As String = LeerNotepad(log)
        Assert.Contains("notepad.exe " & RAIZ & "/1/sub/b.txt", texto)
        Assert.Contains("changed", texto)
        m.Dispose()
    End Sub

End Class
