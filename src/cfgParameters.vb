''' <summary>
''' Settings of the loaded project, read and written by sistema.cargarCFG and sistema.guardarCFG
''' (configuration.ini) and shown by panelconfig. The defaults are those of a new project.
''' </summary>
Public Module cfgParameters

    Public PATH_ORIGEN As String = ""
    Public PATH_DESTINO As String = ""
    ''' <summary>
    ''' Space-separated extensions without the dot; "*" means every extension.
    ''' </summary>
    Public EXTENSIONES_SI As String = "*"
    Public EXTENSIONES_NO As String = ""
    ''' <summary>
    ''' "·"-separated: folders ending in "\" and "*word*" patterns.
    ''' </summary>
    Public DIRECTORIOS_NO As String = ""
    Public IDIOMA_SELECTED As String = ""
    ''' <summary>
    ''' 1 status, 2 source date, 3 destination date.
    ''' </summary>
    Public ORDER_DATE As Integer = 1
    Public USE_CONTENIDO As Boolean = True
    Public USE_BACKUP As Boolean = True
    Public USE_COMPARER As Boolean = True
    Public AUTO_ANALYZE As Boolean = True
    Public TARGET_ANALYZE As Boolean = True

    ''' <summary>
    ''' True when the folder is, or lies below, one of the folders excluded in DIRECTORIOS_NO. The
    ''' "*word*" patterns are left to main.DirectorioPermitido. "\" and "/" count as the same
    ''' separator, so a folder listed by the system matches the stored entry either way.
    ''' </summary>
    Public Function DirectorioBloqueado(ByVal directorio As String) As Boolean
        If DIRECTORIOS_NO = "" Then Return False

        Dim carpeta As String = directorio.ToLower.Replace("/", "\")
        sistema.agregarBarraFinal(carpeta)

        For Each excluido As String In DIRECTORIOS_NO.ToLower.Split("·"c)
            If excluido = "" Or excluido.Contains("*") Then Continue For
            excluido = excluido.Replace("/", "\")
            sistema.agregarBarraFinal(excluido)
            If carpeta.StartsWith(excluido) Then Return True
        Next

        Return False
    End Function

End Module
