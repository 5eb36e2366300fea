' Holds the program's interface text as numbered strings: two built-in tables (Spanish and
' English) and a table for the selected language, all shared across the application.
' generarIdiomaDef rebuilds both built-in tables and writes them to Castellano.lang and
' English.lang in sistema.d_LANGUAGES. cargarIdiomas calls it first, then fills a toolbar combo
' with every language file found in that folder. cargarIdiomaConcreto parses one such file into a
' key-to-text dictionary, and getVALOR answers a lookup from I_ACTUAL, falling back to the
' built-in table chosen by idioma_general and finally to an empty string. Every table and file
' uses the same integer keys, one "number=text" pair per line.
Imports System.IO

''' <summary>
''' Every member is Shared, so the tables live once per process and every caller sees the same
''' state. generarIdiomaDef must run before the built-in tables hold anything; until then getVALOR
''' can only return what I_ACTUAL has, or "".
''' </summary>
Public Class idioma
    ''' <summary>
    ''' Picks the fallback table in getVALOR and the language of the load-error message in
    ''' cargarIdiomaConcreto. Only the exact value "ES" selects Spanish; any other value selects
    ''' English.
    ''' </summary>
    Public Shared idioma_general As String = "ES"
    ''' <summary>
    ''' English built-in texts, keyed 1 to 290 by generarIdiomaDef; used by getVALOR when
    ''' idioma_general is not "ES" and I_ACTUAL lacks the key.
    ''' </summary>
    Public Shared I_DEFECTO_EN As New SortedDictionary(Of Integer, String)
    ''' <summary>
    ''' Spanish built-in texts, with the same keys as I_DEFECTO_EN; used by getVALOR when
    ''' idioma_general is "ES" and I_ACTUAL lacks the key.
    ''' </summary>
    Public Shared I_DEFECTO_ES As New SortedDictionary(Of Integer, String)
    ''' <summary>
    ''' The table getVALOR consults first. It starts empty, so until it is filled every lookup falls
    ''' through to the built-in tables; cargarIdiomaConcreto returns a dictionary of exactly this
    ''' shape.
    ''' </summary>
    Public Shared I_ACTUAL As New SortedDictionary(Of Integer, String)

    ''' <summary>
    ''' Rebuilds the combo's items: the two built-in language names first, then one entry per extra
    ''' .lang file, in discovery order. The name of a selected entry is what cargarIdiomaConcreto
    ''' expects, because it appends ".lang" to that name inside d_LANGUAGES.
    ''' </summary>
    Public Shared Sub cargarIdiomas(ByRef idiomas As ToolStripComboBox)


        sistema.crearDirs()
        idiomas.Items.Clear()
        ' Turning sorting off keeps insertion order, so "Castellano" and "English" stay at the top
        ' and later file names follow them.
        idiomas.Sorted = False
        ' Runs before the folder scan so Castellano.lang and English.lang are rewritten first; the
        ' scan then finds them, and the Contains check keeps them from being listed twice.
        generarIdiomaDef()

        Try
            ' Only the top level of the folder is searched. If the folder cannot be read, GetFiles
            ' throws before either built-in name is added, and the empty Catch leaves the combo
            ' with no items at all.
            Dim i As New IO.DirectoryInfo(sistema.d_LANGUAGES)
            Dim legend_files() As FileInfo = i.GetFiles("*.lang", SearchOption.TopDirectoryOnly)
            Dim archi As String
            ' The two built-in names are added by hand rather than taken from the files, so they
            ' appear even if writing their files failed in generarIdiomaDef.
            idiomas.Items.Add("Castellano")
            idiomas.Items.Add("English")
            For Each f As FileInfo In legend_files
                archi = Path.GetFileNameWithoutExtension(f.FullName)
                ' Items.Contains compares the file's base name with the existing items by exact
                ' string equality. A file named English.lang is skipped because "English" is
                ' already listed, while a name differing only in letter case would be added as a
                ' separate entry.
                If Not idiomas.Items.Contains(archi) Then
                    idiomas.Items.Add(archi)
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the file named IDIOMA_ACTUAL plus ".lang" from d_LANGUAGES and returns its keys and
    ''' texts. The result is all or nothing: any failure while reading clears the dictionary, so the
    ''' caller gets either every valid pair or an empty table. With an empty table getVALOR serves
    ''' every key from the built-in fallback.
    ''' </summary>
    Public Shared Function cargarIdiomaConcreto(IDIOMA_ACTUAL As String) As SortedDictionary(Of Integer, String)
        Dim txt() As String
        Dim idio As New SortedDictionary(Of Integer, String)
        Dim clav As Integer
        Dim valor As String
        Dim streamReader As StreamReader = Nothing
        Try
            ' The path is built by plain concatenation, so d_LANGUAGES has to end with a directory
            ' separator for the file to be found inside that folder. The system default code page
            ' is used unless the file starts with a byte order mark, which takes precedence
            ' because of the True argument.
            streamReader = New StreamReader(sistema.d_LANGUAGES & IDIOMA_ACTUAL & ".lang", Text.Encoding.Default, True)
            While (streamReader.EndOfStream = False)
                ' A value that itself contains "=" splits into three or more parts and the line is
                ' silently dropped, as is a blank line, which yields one part. For example
                ' "12=Hello" is kept, "12=a=b" is ignored. The default texts written by
                ' generarIdiomaDef contain no "=", so they survive the round trip.
                txt = streamReader.ReadLine.Split("="c)
                If (txt.Length = 2) Then
                    ' A non-numeric key such as "x=Hello" makes CInt throw. That jumps to the
                    ' Catch and discards every pair read so far, not just the bad line.
                    clav = CInt(txt(0))
                    valor = txt(1)
                    ' Add throws on a repeated key, so a file that lists the same number twice
                    ' fails as a whole and comes back empty, rather than keeping the first or last
                    ' text.
                    idio.Add(clav, valor)
                End If
            End While
            streamReader.Close()
        Catch ex As Exception
            ' A line that throws skips the Close above, so the file is closed here.
            If streamReader IsNot Nothing Then streamReader.Close()
            ' This message is hard-coded rather than taken from the tables, so it still shows when
            ' the language data itself is what failed to load.
            If (idioma_general = "ES") Then
                MsgBox("Se ha producido un error al cargar el archivo de idioma seleccionado.", MsgBoxStyle.Exclamation, "Warning")
            Else
                MsgBox("There was an error loading the selected language file.", MsgBoxStyle.Exclamation, "Warning")
            End If
            ' Clearing after an error makes a partly read file count as not loaded, so no mix of
            ' translated and untranslated entries reaches the caller.
            idio.Clear()
        End Try
        Return idio
    End Function

    ''' <summary>
    ''' Resolves a text through up to three levels. It tries I_ACTUAL, then the built-in table for
    ''' idioma_general, then returns "". For example, with I_ACTUAL empty and idioma_general "EN",
    ''' key 2 gives "Exit". Key 300 is in no table and gives "". A missing key is detected by the
    ''' exception the dictionary indexer throws, not by a lookup test.
    ''' </summary>
    Public Shared Function getVALOR(CLAVE As Integer) As String
        Try
            ' A key missing from I_ACTUAL throws KeyNotFoundException here. That, or any other
            ' exception, moves on to the built-in fallback.
            Return I_ACTUAL(CLAVE)
        Catch ex As Exception
            Try
                ' The fallback depends only on idioma_general, not on which file filled I_ACTUAL.
                ' A partial German file with idioma_general "EN" therefore fills its gaps with
                ' English text.
                If (idioma_general = "ES") Then
                    Return I_DEFECTO_ES(CLAVE)
                Else
                    Return I_DEFECTO_EN(CLAVE)
                End If
            Catch ex2 As Exception
                ' An empty string is the final answer for a key that none of the tables holds, so
                ' callers never receive Nothing from this function.
                Return ""
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Refills both built-in tables and then overwrites Castellano.lang and English.lang with them.
    ''' cargarIdiomas calls it on every refresh, so hand edits to those two files are replaced each
    ''' time, while other .lang files are never touched.
    ''' </summary>
    Public Shared Sub generarIdiomaDef()

        ' Add throws on a key that already exists. Clearing first is what allows this method to
        ' run more than once per process.
        I_DEFECTO_ES.Clear()

        ' Keys must run from 1 upward with no gaps, because the file-writing loop below fetches
        ' each entry by its position number. Each key must mean the same message in both
        ' languages, because getVALOR can serve either table for the same key.
        I_DEFECTO_ES.Add(1, "Archivo")
        I_DEFECTO_ES.Add(2, "Salir del programa..")
        I_DEFECTO_ES.Add(3, "Herramientas")
        I_DEFECTO_ES.Add(4, "Comparar archivos..")
        I_DEFECTO_ES.Add(5, "Recopilar archivos desde lista..")
        I_DEFECTO_ES.Add(6, "Opciones")
        I_DEFECTO_ES.Add(7, "Ayuda")
        I_DEFECTO_ES.Add(8, "Acerca de..")
        I_DEFECTO_ES.Add(9, "Comprobar actualizaciones..")
        I_DEFECTO_ES.Add(10, "Registro de cambios..")
        I_DEFECTO_ES.Add(11, "Web Oficial..")
        I_DEFECTO_ES.Add(12, "Perfil en CodeCanyon..")
        I_DEFECTO_ES.Add(13, "Más programas..")
        I_DEFECTO_ES.Add(14, "Valorar programa..")
        I_DEFECTO_ES.Add(15, "Activar programa..")
        I_DEFECTO_ES.Add(16, "Licencia de usuario..")
        I_DEFECTO_ES.Add(17, "ORIGEN")
        I_DEFECTO_ES.Add(18, "DESTINO")
        I_DEFECTO_ES.Add(19, "FECHA")
        I_DEFECTO_ES.Add(20, "HOY")
        I_DEFECTO_ES.Add(21, "HASTA HOY")
        ' Some keys hold only part of a sentence and are meant to be shown together: 106 and 107
        ' are one message, and 107 ends in an open bracket. Keeping the split at the same key in
        ' both languages keeps the pieces aligned.
        I_DEFECTO_ES.Add(22, "INTERVALO")
        I_DEFECTO_ES.Add(23, "TODOS")
        I_DEFECTO_ES.Add(24, "DESTINOS")
        I_DEFECTO_ES.Add(25, "CANCELAR")
        ' The surrounding spaces are part of the value; this entry is a joining word between other
        ' pieces, so trimming it would run words together.
        I_DEFECTO_ES.Add(26, "ANALIZAR")
        I_DEFECTO_ES.Add(27, "CARGAR")
        I_DEFECTO_ES.Add(28, "B")
        I_DEFECTO_ES.Add(29, "Estado")
        I_DEFECTO_ES.Add(30, "Estado")
        I_DEFECTO_ES.Add(31, "Ruta")
        I_DEFECTO_ES.Add(32, "Nombre")
        I_DEFECTO_ES.Add(33, "Tamaño")
        I_DEFECTO_ES.Add(34, "Fecha-Origen")
        I_DEFECTO_ES.Add(35, "Fecha-Destino")
        I_DEFECTO_ES.Add(36, "LEYENDA")
        I_DEFECTO_ES.Add(37, "MODO SELECCIONAR")
        I_DEFECTO_ES.Add(38, "MODO BLOQUEAR")
        I_DEFECTO_ES.Add(39, "ACCIONES")
        I_DEFECTO_ES.Add(40, "Los archivos son iguales.")
        I_DEFECTO_ES.Add(41, "Los archivos son distintos.")
        I_DEFECTO_ES.Add(42, "Los archivos son nuevos.")
        I_DEFECTO_ES.Add(43, "TODOS")
        I_DEFECTO_ES.Add(44, "NINGUNO")
        I_DEFECTO_ES.Add(45, "INVERTIR")
        I_DEFECTO_ES.Add(46, "NUEVOS")
        I_DEFECTO_ES.Add(47, "MODIFICADOS")
        I_DEFECTO_ES.Add(48, "COPIAR ARCHIVOS")
        I_DEFECTO_ES.Add(49, "MOSTRAR BACKUPS")
        I_DEFECTO_ES.Add(50, "Listo")
        I_DEFECTO_ES.Add(51, "Evaluación:")
        I_DEFECTO_ES.Add(52, "Backups:")
        I_DEFECTO_ES.Add(53, "Comparador:")
        I_DEFECTO_ES.Add(54, "CONTENIDO")
        I_DEFECTO_ES.Add(55, "FECHA")
        I_DEFECTO_ES.Add(56, "ON")
        I_DEFECTO_ES.Add(57, "OFF")
        I_DEFECTO_ES.Add(58, "Comprobando actualizaciones..")
        I_DEFECTO_ES.Add(59, "Nueva versión")
        I_DEFECTO_ES.Add(60, "disponible, haga clic aquí para más información..")
        I_DEFECTO_ES.Add(61, "Versión actualizada.")
        I_DEFECTO_ES.Add(62, "La versión actual no esta activada en el servidor oficial.")
        I_DEFECTO_ES.Add(63, "Imposible evaluar la versión actual.")
        I_DEFECTO_ES.Add(64, "Debe seleccionar una ruta de destino valida.")
        I_DEFECTO_ES.Add(65, "Imposible contactar con el servidor, no hay red.")
        I_DEFECTO_ES.Add(66, "Obtener lista de archivos de un directorio..")
        I_DEFECTO_ES.Add(67, "Panel de configuración")
        I_DEFECTO_ES.Add(68, "Tipo de evaluación")
        I_DEFECTO_ES.Add(69, "Backups")
        I_DEFECTO_ES.Add(70, "Comparador de archivos")
        I_DEFECTO_ES.Add(71, "Incluir extensiones")
        I_DEFECTO_ES.Add(72, "Excluir extensiones")
        I_DEFECTO_ES.Add(73, "Idioma")
        I_DEFECTO_ES.Add(74, "Extensiones predefinidas:")
        I_DEFECTO_ES.Add(75, "Validar por contenido")
        I_DEFECTO_ES.Add(76, "Validar por fecha")
        I_DEFECTO_ES.Add(77, "Hacer una copia de los archivos antes de reemplazarlos.")
        I_DEFECTO_ES.Add(78, "Activar el comparador de archivos al hacer doble clic sobre un elemento de la lista.")
        I_DEFECTO_ES.Add(79, "TODAS")
        I_DEFECTO_ES.Add(80, "NINGUNA")
        I_DEFECTO_ES.Add(81, "CANCELAR")
        I_DEFECTO_ES.Add(82, "ACEPTAR")
        I_DEFECTO_ES.Add(83, "Archivos disponibles:")
        I_DEFECTO_ES.Add(84, "MODOS DE SELECCIÓN")
        ' The weekday names start at Monday (169 to 175), and the month names follow from January
        ' at 176 to December at 187, in calendar order.
        I_DEFECTO_ES.Add(85, "NUEVO")
        I_DEFECTO_ES.Add(86, "MODIFICADO")
        I_DEFECTO_ES.Add(87, "IGUAL")
        I_DEFECTO_ES.Add(88, "Copias de seguridad disponibles")
        I_DEFECTO_ES.Add(89, "BORRAR DÍA")
        I_DEFECTO_ES.Add(90, "BORRAR COPIA")
        I_DEFECTO_ES.Add(91, "BORRAR TODO")
        I_DEFECTO_ES.Add(92, "ACTUALIZAR LISTA")
        I_DEFECTO_ES.Add(93, "CARGAR COPIA SELECCIONADA")
        I_DEFECTO_ES.Add(94, "Debe seleccionar una copia de seguridad antes de continuar.")
        I_DEFECTO_ES.Add(95, "¿Desea borrar el día seleccionado con todas las copias que contenga?")
        I_DEFECTO_ES.Add(96, "Se ha producido un error al borrar la copia seleccionada.")
        I_DEFECTO_ES.Add(97, "El directorio de copia no existe o no esta accesible en este momento.")
        I_DEFECTO_ES.Add(98, "Debe seleccionar una copia de seguridad antes de continuar.")
        I_DEFECTO_ES.Add(99, "¿Desea borrar la copia de seguridad seleccionada?")
        I_DEFECTO_ES.Add(100, "Se ha producido un error al borrar la copia seleccionada.")
        I_DEFECTO_ES.Add(101, "¿Desea borrar todas las copias de seguridad disponibles?")
        I_DEFECTO_ES.Add(102, "Se ha producido un error al borrar las copias de seguridad.")
        I_DEFECTO_ES.Add(103, "No hay copias de seguridad disponibles.")
        I_DEFECTO_ES.Add(104, "¿Desea salir del programa?")
        I_DEFECTO_ES.Add(105, "Aviso")
        I_DEFECTO_ES.Add(106, "Al activar esta opción se mostrarán todos los archivos")
        I_DEFECTO_ES.Add(107, "modificados desde la fecha indicada hasta hoy (")
        I_DEFECTO_ES.Add(108, "Al activar esta opción se mostrarán todos los archivos")
        I_DEFECTO_ES.Add(109, "modificados durante el intervalo seleccionado.")
        I_DEFECTO_ES.Add(110, " de ")
        I_DEFECTO_ES.Add(111, "Al activar esta opción se mostrarán todos los archivos")
        I_DEFECTO_ES.Add(112, "modificados en la carpeta destino con respecto a la carpeta de origen.")
        I_DEFECTO_ES.Add(113, "Ayuda adicional")
        I_DEFECTO_ES.Add(114, "¿Desea cancelar el proceso actual?")
        I_DEFECTO_ES.Add(115, "Debe seleccionar una ruta de origen.")
        I_DEFECTO_ES.Add(116, "Debe seleccionar una ruta de destino.")
        I_DEFECTO_ES.Add(117, "No hay elementos disponibles.")
        I_DEFECTO_ES.Add(118, "No hay elementos seleccionados.")
        I_DEFECTO_ES.Add(119, "¿Desea copiar/reemplazar los archivos?")
        I_DEFECTO_ES.Add(120, "NOTA: Se copiarán/reemplazarán TODOS los archivos seleccionados.")
        I_DEFECTO_ES.Add(121, "Seleccione la ruta deseada..")
        I_DEFECTO_ES.Add(122, "El directorio indicado no existe o no esta accesible.")
        I_DEFECTO_ES.Add(123, "Analizando archivos")
        I_DEFECTO_ES.Add(124, "No se encuentra el directorio de origen.")
        I_DEFECTO_ES.Add(125, "¿Desea cargar este archivo?")
        I_DEFECTO_ES.Add(126, "Se ha producido un error al cargar el archivo.")
        I_DEFECTO_ES.Add(127, "Archivos modificados desde el día")
        I_DEFECTO_ES.Add(128, "hasta hoy")
        I_DEFECTO_ES.Add(129, "Archivos modificados durante el mes")
        I_DEFECTO_ES.Add(130, " de ")
        ' The demo limit is concatenated into the text when this method runs, so the number is
        ' fixed in the table and written into the file at that moment. A later change to
        ' sistema.MAX_DEMO only shows after this method runs again.
        I_DEFECTO_ES.Add(131, "Todos los archivos de la carpeta de origen.")
        I_DEFECTO_ES.Add(132, "Archivos modificados durante el día")
        I_DEFECTO_ES.Add(133, "¿Desea mostrar todos los archivos del proyecto?")
        I_DEFECTO_ES.Add(134, "AVISO: Tenga en cuenta que esta operación puede tardar unos minutos en procesar todos los archivos y compararlos en el destino.")
        I_DEFECTO_ES.Add(135, "Se ha producido un error al realizar la operación.")
        I_DEFECTO_ES.Add(136, "TODOS los archivos seleccionados están bloqueados.")
        I_DEFECTO_ES.Add(137, "Se ha producido un error al realizar la operación.")
        I_DEFECTO_ES.Add(138, "NINGUNO de los archivos seleccionados han sido copiados.")
        I_DEFECTO_ES.Add(139, "Operación finalizada con errores.")
        I_DEFECTO_ES.Add(140, "ALGUNOS")
        I_DEFECTO_ES.Add(141, "de los archivos seleccionados NO han sido copiados.")
        I_DEFECTO_ES.Add(142, "NO ENCONTRADO")
        I_DEFECTO_ES.Add(143, "ERROR")
        I_DEFECTO_ES.Add(144, "Registros de copia..")
        ' The marker "##CHR13" stands where a line break sits in the message. A real line break
        ' would split the entry across two lines of the .lang file, and the reader would then drop
        ' both halves, because neither has exactly one "=".
        I_DEFECTO_ES.Add(145, "COMPROBANDO ARCHIVO..")
        I_DEFECTO_ES.Add(146, "ORIGEN: ")
        I_DEFECTO_ES.Add(147, "DESTINO: ")
        I_DEFECTO_ES.Add(148, "- NO COPIADO :: ERROR DE COPIA")
        I_DEFECTO_ES.Add(149, "- DETALLES DEL ERROR :: Ha sido imposible establecer el nombre del archivo destino.")
        I_DEFECTO_ES.Add(150, "+ REEMPLAZADO")
        I_DEFECTO_ES.Add(151, "+ COPIADO")
        I_DEFECTO_ES.Add(152, "- NO COPIADO :: NO CUMPLE EL INTERVALO")
        I_DEFECTO_ES.Add(153, "- DETALLES DEL ERROR :: ")
        I_DEFECTO_ES.Add(154, "LOG DE OPERACIÓN")
        I_DEFECTO_ES.Add(155, "ARCHIVOS MODIFICADOS EN DESTINO")
        I_DEFECTO_ES.Add(156, "DETALLES DE LA OPERACIÓN")
        I_DEFECTO_ES.Add(157, "ARCHIVOS OK")
        I_DEFECTO_ES.Add(158, "ARCHIVOS ERROR")
        I_DEFECTO_ES.Add(159, "El servidor no esta accesible en este momento.")
        I_DEFECTO_ES.Add(160, "Seleccione un destino predeterminado")
        I_DEFECTO_ES.Add(161, "Resultados de la operación")
        I_DEFECTO_ES.Add(162, "CARGAR UBICACIÓN DEL REGISTRO")
        I_DEFECTO_ES.Add(163, "RECOPILAR ARCHIVOS MODIFICADOS")
        I_DEFECTO_ES.Add(164, "CERRAR REGISTRO")
        I_DEFECTO_ES.Add(165, "Se ha producido un error al cargar los resultados de la operación.")
        I_DEFECTO_ES.Add(166, "Resultados de la operación")
        I_DEFECTO_ES.Add(167, "¿Desea cargar los archivos modificados?")
        I_DEFECTO_ES.Add(168, "Se ha producido un error al realizar la operación.")
        I_DEFECTO_ES.Add(169, "Lunes")
        I_DEFECTO_ES.Add(170, "Martes")
        I_DEFECTO_ES.Add(171, "Miércoles")
        I_DEFECTO_ES.Add(172, "Jueves")
        I_DEFECTO_ES.Add(173, "Viernes")
        I_DEFECTO_ES.Add(174, "Sábado")
        I_DEFECTO_ES.Add(175, "Domingo")
        I_DEFECTO_ES.Add(176, "Enero")
        I_DEFECTO_ES.Add(177, "Febrero")
        I_DEFECTO_ES.Add(178, "Marzo")
        I_DEFECTO_ES.Add(179, "Abril")
        I_DEFECTO_ES.Add(180, "Mayo")
        I_DEFECTO_ES.Add(181, "Junio")
        I_DEFECTO_ES.Add(182, "Julio")
        I_DEFECTO_ES.Add(183, "Agosto")
        I_DEFECTO_ES.Add(184, "Septiembre")
        I_DEFECTO_ES.Add(185, "Octubre")
        I_DEFECTO_ES.Add(186, "Noviembre")
        I_DEFECTO_ES.Add(187, "Diciembre")
        I_DEFECTO_ES.Add(188, "Caracteres:")
        I_DEFECTO_ES.Add(189, "Líneas:")
        I_DEFECTO_ES.Add(190, "Comparador de archivos..")
        I_DEFECTO_ES.Add(191, "Seleccione el archivo deseado..")
        I_DEFECTO_ES.Add(192, "Detalles del archivo")
        I_DEFECTO_ES.Add(193, "CARGAR")
        I_DEFECTO_ES.Add(194, "SELECCIONAR ARCHIVO")
        I_DEFECTO_ES.Add(195, "Procesando archivos")
        I_DEFECTO_ES.Add(196, "Archivos modificados desde")
        I_DEFECTO_ES.Add(197, "hasta")
        I_DEFECTO_ES.Add(198, "Seleccione el intervalo deseado")
        I_DEFECTO_ES.Add(199, "Desde:")
        I_DEFECTO_ES.Add(200, "Hasta:")
        I_DEFECTO_ES.Add(201, "¿Desea cargar este archivo?")
        I_DEFECTO_ES.Add(202, "Se ha producido un error al cargar el archivo.")
        I_DEFECTO_ES.Add(203, "Se ha producido un error al cargar la ruta seleccionada.")
        I_DEFECTO_ES.Add(204, "Haga doble clic en una fila para cargar la ruta del archivo.")
        I_DEFECTO_ES.Add(205, "Haga doble clic en una fila para mostrar el comparador de archivos.")
        I_DEFECTO_ES.Add(206, "Haga doble clic en una fila para cargar el archivo local.")
        I_DEFECTO_ES.Add(207, "Comparar archivos..")
        I_DEFECTO_ES.Add(208, "Cargar archivo..")
        I_DEFECTO_ES.Add(209, "Cargar ubicación..")
        I_DEFECTO_ES.Add(210, "Excluir este tipo de archivos..")
        ' The "$$TIPOARCHIVO" token is stored as literal text in the table and the file.
        ' Translations should keep it unchanged inside their text.
        I_DEFECTO_ES.Add(211, "¿Desea excluir los archivos ($$TIPOARCHIVO)?")
        I_DEFECTO_ES.Add(212, "S")
        I_DEFECTO_ES.Add(213, "L")
        I_DEFECTO_ES.Add(214, "E")
        I_DEFECTO_ES.Add(215, "Se ha alcanzado el número máximo de archivos seleccionados para esta versión de demostración. Solo se permiten " & sistema.MAX_DEMO & " archivos.")
        I_DEFECTO_ES.Add(216, "Introduzca a continuación el directorio común")
        I_DEFECTO_ES.Add(217, "Introduzca a continuación los archivos deseados")
        I_DEFECTO_ES.Add(218, "El directorio común no es valido.")
        I_DEFECTO_ES.Add(219, "El directorio indicado no es común a todos los archivos de la lista.")
        I_DEFECTO_ES.Add(220, "Las rutas de origen y destino no pueden ser iguales.")
        I_DEFECTO_ES.Add(221, "Pegar..")
        I_DEFECTO_ES.Add(222, "DESDE DIRECTORIO..")
        I_DEFECTO_ES.Add(223, "DESDE ARCHIVO..")
        I_DEFECTO_ES.Add(224, "Seleccione el archivo deseado..")
        I_DEFECTO_ES.Add(225, "Archivos (TXT)|*.txt|Archivos (INI)|*.ini")
        I_DEFECTO_ES.Add(226, "Archivo cargado con éxito.")
        I_DEFECTO_ES.Add(227, "El archivo seleccionado NO contiene ningún archivo valido.")
        I_DEFECTO_ES.Add(228, "Obtener lista de archivos desde directorio..")
        I_DEFECTO_ES.Add(229, "La lista actual no esta vacia.##CHR13¿Desea borrar la lista antes de continuar?")
        I_DEFECTO_ES.Add(230, "Nota: En caso contrario el contenido del archivo se añadirá al contenido actual.")
        I_DEFECTO_ES.Add(231, "Ajustar texto")
        I_DEFECTO_ES.Add(232, "Directorios")
        I_DEFECTO_ES.Add(233, "Registros..")
        I_DEFECTO_ES.Add(234, "Recopilados..")
        I_DEFECTO_ES.Add(235, "Backup..")
        I_DEFECTO_ES.Add(236, "¿Desea excluir este directorio?")
        I_DEFECTO_ES.Add(237, "Ver Directorios excluidos")
        I_DEFECTO_ES.Add(238, "BORRAR")
        I_DEFECTO_ES.Add(239, "Panel de configuración")
        I_DEFECTO_ES.Add(240, "Directorios excluidos")
        I_DEFECTO_ES.Add(241, "Existen directorios excluidos")
        I_DEFECTO_ES.Add(242, "¿Desea cancelar la edición?")
        I_DEFECTO_ES.Add(243, "Proyectos")
        I_DEFECTO_ES.Add(244, "Proyecto:")
        I_DEFECTO_ES.Add(245, "BORRAR PROYECTO")
        I_DEFECTO_ES.Add(246, "Este proyecto ya existe, ¿deseas cargarlo?")
        I_DEFECTO_ES.Add(247, "Este proyecto no existe, ¿deseas crearlo?")
        I_DEFECTO_ES.Add(248, "El proyecto seleccionado no existe.")
        I_DEFECTO_ES.Add(249, "¿Deseas borrar el proyecto seleccionado?")
        I_DEFECTO_ES.Add(250, "AVISO: Esta operación es irreversible.")
        I_DEFECTO_ES.Add(251, "Operación finalizada, el proyecto ha sido eliminado con éxito.")
        I_DEFECTO_ES.Add(252, "Se ha producido un error al realizar la operación.")
        I_DEFECTO_ES.Add(253, "Excluir este directorio..")
        I_DEFECTO_ES.Add(254, "No hay ningún proyecto seleccionado")
        I_DEFECTO_ES.Add(255, "Autoanalizar archivos")
        I_DEFECTO_ES.Add(256, "Analizar archivos automaticamente al cambiar los filtros de fechas")
        I_DEFECTO_ES.Add(257, "Columna por la que ordenar después de analizar")
        I_DEFECTO_ES.Add(258, "Fecha Origen")
        I_DEFECTO_ES.Add(259, "Fecha Destino")
        I_DEFECTO_ES.Add(260, "Estado")
        I_DEFECTO_ES.Add(261, "La ruta destino no puede estar contenida en la ruta de origen.")
        I_DEFECTO_ES.Add(262, "Tipo de proyecto")
        I_DEFECTO_ES.Add(263, "Debes registrar el programa para utilizar esta opción.")
        I_DEFECTO_ES.Add(264, "Ajuste de línea")
        I_DEFECTO_ES.Add(265, "(ORIGEN)")
        I_DEFECTO_ES.Add(266, "(DESTINO)")
        I_DEFECTO_ES.Add(267, "Analizar cambios en el destino.")
        I_DEFECTO_ES.Add(268, "Analizar los cambios en la ruta de destino con respecto a la ruta de origen.")
        I_DEFECTO_ES.Add(269, "¿Deseas desactivar el filtro actual?")
        I_DEFECTO_ES.Add(270, "Comodines de exclusión")
        I_DEFECTO_ES.Add(271, "Introduzca la palabra deseada (una por línea) de la siguiente forma:  *excluir*")
        I_DEFECTO_ES.Add(272, "No se puede excluir la ruta de origen.")
        I_DEFECTO_ES.Add(273, "Haga doble clic en una fila para mostrar el comparador de archivos por defecto.")
        I_DEFECTO_ES.Add(274, "El modo sólo lectura esta activado.")
        I_DEFECTO_ES.Add(275, "Modo sólo lectura")
        I_DEFECTO_ES.Add(276, "Buscar directorio..")
        I_DEFECTO_ES.Add(277, "Agregar directorio actual a la lista")
        I_DEFECTO_ES.Add(278, "Quitar directorio actual de la lista")
        I_DEFECTO_ES.Add(279, "Explorar directorio..")
        I_DEFECTO_ES.Add(280, "El directorio actual no existe o no esta accesible.")
        I_DEFECTO_ES.Add(281, "El directorio actual ya esta en la lista.")
        I_DEFECTO_ES.Add(282, "El directorio actual ha sido eliminado de la lista.")
        I_DEFECTO_ES.Add(283, "El directorio actual no esta en la lista.")
        I_DEFECTO_ES.Add(284, "El directorio actual ha sido agregado a la lista.")
        I_DEFECTO_ES.Add(285, "EXISTE")
        I_DEFECTO_ES.Add(286, "ACTUALIZAR")
        I_DEFECTO_ES.Add(287, "El archivo no existe o no esta accesible.")
        I_DEFECTO_ES.Add(288, "El archivo no tiene una extensión valida (sólo archivos asp).")
        I_DEFECTO_ES.Add(289, "Revisar referencias (.asp)..")
        I_DEFECTO_ES.Add(290, "¿Desea desactivar el modo de sólo lectura?")

        ' The English table gets the same key range, 1 to 290. A key present in one table and
        ' missing in the other would give "" in that language once I_ACTUAL misses it.
        I_DEFECTO_EN.Clear()

        I_DEFECTO_EN.Add(1, "File")
        I_DEFECTO_EN.Add(2, "Exit")
        I_DEFECTO_EN.Add(3, "Tools")
        I_DEFECTO_EN.Add(4, "Compare files..")
        I_DEFECTO_EN.Add(5, "Collect files from list..")
        I_DEFECTO_EN.Add(6, "Options")
        I_DEFECTO_EN.Add(7, "Help")
        I_DEFECTO_EN.Add(8, "About..")
        I_DEFECTO_EN.Add(9, "Check for updates..")
        I_DEFECTO_EN.Add(10, "Change log..")
        I_DEFECTO_EN.Add(11, "Official Website..")
        I_DEFECTO_EN.Add(12, "CodeCanyon Profile..")
        I_DEFECTO_EN.Add(13, "More programs..")
        I_DEFECTO_EN.Add(14, "Rate software..")
        I_DEFECTO_EN.Add(15, "Activation..")
        I_DEFECTO_EN.Add(16, "End User Agreement..")
        I_DEFECTO_EN.Add(17, "SOURCE")
        I_DEFECTO_EN.Add(18, "TARGET")
        I_DEFECTO_EN.Add(19, "DATE")
        I_DEFECTO_EN.Add(20, "TODAY")
        I_DEFECTO_EN.Add(21, "UNTIL NOW")
        I_DEFECTO_EN.Add(22, "RANGE")
        I_DEFECTO_EN.Add(23, "ALL")
        I_DEFECTO_EN.Add(24, "TARGETS")
        I_DEFECTO_EN.Add(25, "CANCEL")
        I_DEFECTO_EN.Add(26, "ANALYZE")
        I_DEFECTO_EN.Add(27, "LOAD")
        ' Single-letter entries such as 28 and 212 to 214 are not direct copies of the Spanish
        ' letters; each language table keeps its own letter for the same key.
        I_DEFECTO_EN.Add(28, "L")
        I_DEFECTO_EN.Add(29, "Status")
        I_DEFECTO_EN.Add(30, "Status")
        I_DEFECTO_EN.Add(31, "Path")
        I_DEFECTO_EN.Add(32, "Name")
        I_DEFECTO_EN.Add(33, "Size")
        I_DEFECTO_EN.Add(34, "Date-Source")
        I_DEFECTO_EN.Add(35, "Date-Target")
        I_DEFECTO_EN.Add(36, "LEGEND")
        I_DEFECTO_EN.Add(37, "MODE SELECT")
        I_DEFECTO_EN.Add(38, "MODE LOCK")
        I_DEFECTO_EN.Add(39, "ACTIONS")
        I_DEFECTO_EN.Add(40, "The files are equal.")
        I_DEFECTO_EN.Add(41, "The files are different.")
        I_DEFECTO_EN.Add(42, "The files are new.")
        I_DEFECTO_EN.Add(43, "ALL")
        I_DEFECTO_EN.Add(44, "NONE")
        I_DEFECTO_EN.Add(45, "INVERT")
        I_DEFECTO_EN.Add(46, "NEW")
        I_DEFECTO_EN.Add(47, "MODIFIED")
        I_DEFECTO_EN.Add(48, "COPY FILES")
        I_DEFECTO_EN.Add(49, "SHOW BACKUPS")
        I_DEFECTO_EN.Add(50, "Ready")
        I_DEFECTO_EN.Add(51, "Evaluation:")
        I_DEFECTO_EN.Add(52, "Backups:")
        I_DEFECTO_EN.Add(53, "Comparer:")
        I_DEFECTO_EN.Add(54, "CONTENT")
        I_DEFECTO_EN.Add(55, "DATE")
        I_DEFECTO_EN.Add(56, "ON")
        I_DEFECTO_EN.Add(57, "OFF")
        I_DEFECTO_EN.Add(58, "Checking for updates..")
        I_DEFECTO_EN.Add(59, "New version")
        I_DEFECTO_EN.Add(60, "available, click here for more information..")
        I_DEFECTO_EN.Add(61, "Updated version.")
        I_DEFECTO_EN.Add(62, "The current version is not activated in the official server.")
        I_DEFECTO_EN.Add(63, "Unable to check the current version.")
        I_DEFECTO_EN.Add(64, "You must select a valid target path.")
        I_DEFECTO_EN.Add(65, "Unable to contact with the server, no network.")
        I_DEFECTO_EN.Add(66, "Get a file list from a directory..")
        I_DEFECTO_EN.Add(67, "Configuration panel")
        I_DEFECTO_EN.Add(68, "Type of evaluation")
        I_DEFECTO_EN.Add(69, "Backups")
        I_DEFECTO_EN.Add(70, "Files comparer")
        I_DEFECTO_EN.Add(71, "Include extensions")
        I_DEFECTO_EN.Add(72, "Exclude extensions")
        I_DEFECTO_EN.Add(73, "Language")
        I_DEFECTO_EN.Add(74, "Predefined extensions:")
        I_DEFECTO_EN.Add(75, "Validate by content")
        I_DEFECTO_EN.Add(76, "Validate by date")
        I_DEFECTO_EN.Add(77, "Backup of the files before replacing.")
        I_DEFECTO_EN.Add(78, "Enable the files comparator by double clicking on an item in the list.")
        I_DEFECTO_EN.Add(79, "ALL")
        I_DEFECTO_EN.Add(80, "NONE")
        I_DEFECTO_EN.Add(81, "CANCEL")
        I_DEFECTO_EN.Add(82, "ACCEPT")
        I_DEFECTO_EN.Add(83, "Available files:")
        I_DEFECTO_EN.Add(84, "SELECTION MODES")
        I_DEFECTO_EN.Add(85, "NEW")
        I_DEFECTO_EN.Add(86, "MODIFIED")
        I_DEFECTO_EN.Add(87, "EQUAL")
        I_DEFECTO_EN.Add(88, "Available backups")
        I_DEFECTO_EN.Add(89, "DELETE DAY")
        I_DEFECTO_EN.Add(90, "DELETE BACKUP")
        I_DEFECTO_EN.Add(91, "DELETE ALL")
        I_DEFECTO_EN.Add(92, "REFRESH LIST")
        I_DEFECTO_EN.Add(93, "LOAD SELECTED BACKUP")
        I_DEFECTO_EN.Add(94, "You must select a backup before proceeding.")
        I_DEFECTO_EN.Add(95, "Do you want to delete the selected day with all backups?")
        I_DEFECTO_EN.Add(96, "There was an error while deleting the selected backup.")
        I_DEFECTO_EN.Add(97, "The backup directory doesn't exist or is not accessible at this time.")
        I_DEFECTO_EN.Add(98, "You must select a backup before proceeding.")
        I_DEFECTO_EN.Add(99, "Do you want to delete the selected backup?")
        I_DEFECTO_EN.Add(100, "There was an error while deleting the selected backup.")
        I_DEFECTO_EN.Add(101, "Do you want to delete all available backups?")
        I_DEFECTO_EN.Add(102, "There was an error deleting the backups.")
        I_DEFECTO_EN.Add(103, "There are no available backups .")
        I_DEFECTO_EN.Add(104, "Do you want to exit the program?")
        I_DEFECTO_EN.Add(105, "Notice")
        I_DEFECTO_EN.Add(106, "Activating this option all files modified")
        I_DEFECTO_EN.Add(107, "since the specified date until today will be shown (")
        I_DEFECTO_EN.Add(108, "Activating this option all files modified")
        I_DEFECTO_EN.Add(109, "during the selected interval will be shown.")
        I_DEFECTO_EN.Add(110, " of ")
        I_DEFECTO_EN.Add(111, "Activating this option all changed in the destination")
        I_DEFECTO_EN.Add(112, "folder relative to the source folder files will be shown.")
        I_DEFECTO_EN.Add(113, "Help")
        I_DEFECTO_EN.Add(114, "Do you want to cancel the current process?")
        I_DEFECTO_EN.Add(115, "You must select a source path.")
        I_DEFECTO_EN.Add(116, "You must select a target path.")
        I_DEFECTO_EN.Add(117, "There not items available.")
        I_DEFECTO_EN.Add(118, "There not items selected.")
        I_DEFECTO_EN.Add(119, "Do you want to copy/replace selected files?")
        I_DEFECTO_EN.Add(120, "NOTE: All the selected files will be copied/replaced.")
        I_DEFECTO_EN.Add(121, "Select the desired path..")
        I_DEFECTO_EN.Add(122, "The specified directory doesn't exist or is not accessible.")
        I_DEFECTO_EN.Add(123, "Analyzing files")
        I_DEFECTO_EN.Add(124, "Source path not found.")
        I_DEFECTO_EN.Add(125, "Do you want to load this file?")
        I_DEFECTO_EN.Add(126, "There was an error loading the file.")
        I_DEFECTO_EN.Add(127, "Files modified since the day")
        I_DEFECTO_EN.Add(128, "until today")
        I_DEFECTO_EN.Add(129, "Files modified during the current month")
        I_DEFECTO_EN.Add(130, " of ")
        I_DEFECTO_EN.Add(131, "All files in the source folder.")
        I_DEFECTO_EN.Add(132, "Files modified during the day")
        I_DEFECTO_EN.Add(133, "Do you want to show all project files?")
        I_DEFECTO_EN.Add(134, "NOTICE: Please note that this may take a few minutes to process and compare all files in the target path.")
        I_DEFECTO_EN.Add(135, "There has been an error while performing the operation.")
        I_DEFECTO_EN.Add(136, "All selected files are locked.")
        I_DEFECTO_EN.Add(137, "There has been an error while performing the operation.")
        I_DEFECTO_EN.Add(138, "None of the selected files have been copied.")
        I_DEFECTO_EN.Add(139, "Operation completed with errors.")
        I_DEFECTO_EN.Add(140, "Some")
        I_DEFECTO_EN.Add(141, "of the selected files have not been copied.")
        I_DEFECTO_EN.Add(142, "NOT FOUND")
        I_DEFECTO_EN.Add(143, "ERROR")
        I_DEFECTO_EN.Add(144, "Operation results..")
        I_DEFECTO_EN.Add(145, "CHECKING FILE..")
        I_DEFECTO_EN.Add(146, "SOURCE: ")
        I_DEFECTO_EN.Add(147, "TARGET: ")
        I_DEFECTO_EN.Add(148, "- NOT COPIED :: COPY ERROR")
        I_DEFECTO_EN.Add(149, "- ERROR DETAILS :: Has been impossible to to establish the name of the destination file.")
        I_DEFECTO_EN.Add(150, "+ REPLACED")
        I_DEFECTO_EN.Add(151, "+ COPIED")
        I_DEFECTO_EN.Add(152, "- NOT COPIED :: INTERVAL FAILS")
        I_DEFECTO_EN.Add(153, "- ERROR DETAILS :: ")
        I_DEFECTO_EN.Add(154, "OPERATION RESULTS")
        I_DEFECTO_EN.Add(155, "MODIFIED FILES IN TARGET PATH")
        I_DEFECTO_EN.Add(156, "OPERATION DETAILS")
        I_DEFECTO_EN.Add(157, "OK FILES")
        I_DEFECTO_EN.Add(158, "ERROR FILES")
        I_DEFECTO_EN.Add(159, "The server is not accessible at this moment.")
        I_DEFECTO_EN.Add(160, "Select a default destination")
        I_DEFECTO_EN.Add(161, "Operation results")
        I_DEFECTO_EN.Add(162, "LOAD LOG PATH")
        I_DEFECTO_EN.Add(163, "SHOW ALL MODIFIED FILES")
        I_DEFECTO_EN.Add(164, "CLOSE LOG")
        I_DEFECTO_EN.Add(165, "There has been an error loading operation results.")
        I_DEFECTO_EN.Add(166, "Operation results")
        I_DEFECTO_EN.Add(167, "Do you want to load the modified files?")
        I_DEFECTO_EN.Add(168, "There has been an error while performing the operation.")
        I_DEFECTO_EN.Add(169, "Monday")
        I_DEFECTO_EN.Add(170, "Tuesday")
        I_DEFECTO_EN.Add(171, "Wednesday")
        I_DEFECTO_EN.Add(172, "Thursday")
        I_DEFECTO_EN.Add(173, "Friday")
        I_DEFECTO_EN.Add(174, "Saturday")
        I_DEFECTO_EN.Add(175, "Sunday")
        I_DEFECTO_EN.Add(176, "January")
        I_DEFECTO_EN.Add(177, "February")
        I_DEFECTO_EN.Add(178, "March")
        I_DEFECTO_EN.Add(179, "April")
        I_DEFECTO_EN.Add(180, "May")
        I_DEFECTO_EN.Add(181, "June")
        I_DEFECTO_EN.Add(182, "July")
        I_DEFECTO_EN.Add(183, "August")
        I_DEFECTO_EN.Add(184, "September")
        I_DEFECTO_EN.Add(185, "October")
        I_DEFECTO_EN.Add(186, "November")
        I_DEFECTO_EN.Add(187, "December")
        I_DEFECTO_EN.Add(188, "Chars:")
        I_DEFECTO_EN.Add(189, "Lines:")
        I_DEFECTO_EN.Add(190, "Compare files..")
        I_DEFECTO_EN.Add(191, "Select the desired file..")
        I_DEFECTO_EN.Add(192, "File details")
        I_DEFECTO_EN.Add(193, "LOAD")
        I_DEFECTO_EN.Add(194, "SELECT FILE")
        I_DEFECTO_EN.Add(195, "Processing files")
        I_DEFECTO_EN.Add(196, "Files modified since")
        I_DEFECTO_EN.Add(197, "until")
        I_DEFECTO_EN.Add(198, "Select the desired range")
        I_DEFECTO_EN.Add(199, "Since:")
        I_DEFECTO_EN.Add(200, "Until:")
        I_DEFECTO_EN.Add(201, "Do you want to load this file?")
        I_DEFECTO_EN.Add(202, "There was an error loading the file.")
        I_DEFECTO_EN.Add(203, "There was an error loading the selected path.")
        I_DEFECTO_EN.Add(204, "Double-click on a row to load the source path.")
        I_DEFECTO_EN.Add(205, "Double-click on a row to compare files.")
        I_DEFECTO_EN.Add(206, "Double-click on a row to load the local file.")
        I_DEFECTO_EN.Add(207, "Compare files..")
        I_DEFECTO_EN.Add(208, "Load file..")
        I_DEFECTO_EN.Add(209, "Load path..")
        I_DEFECTO_EN.Add(210, "Exclude these kind of files..")
        I_DEFECTO_EN.Add(211, "Do you want to exclude ($$TIPOARCHIVO) files?")
        I_DEFECTO_EN.Add(212, "S")
        I_DEFECTO_EN.Add(213, "B")
        I_DEFECTO_EN.Add(214, "S")
        I_DEFECTO_EN.Add(215, "You have reached the maximum number of selected files for this demo version. Only " & sistema.MAX_DEMO & " files are allowed.")
        I_DEFECTO_EN.Add(216, "Enter the common directory")
        I_DEFECTO_EN.Add(217, "Enter the desired file list")
        I_DEFECTO_EN.Add(218, "The common directory is invalid.")
        I_DEFECTO_EN.Add(219, "The specified directory is not common to all files in the list.")
        I_DEFECTO_EN.Add(220, "The source and target paths cannot be equal.")
        I_DEFECTO_EN.Add(221, "Paste..")
        I_DEFECTO_EN.Add(222, "FROM DIRECTORY..")
        I_DEFECTO_EN.Add(223, "FROM FILE..")
        I_DEFECTO_EN.Add(224, "Select the desired file ..")
        I_DEFECTO_EN.Add(225, "Files (TXT)|*.txt|Files (INI)|*.ini")
        I_DEFECTO_EN.Add(226, "File loaded successfully.")
        I_DEFECTO_EN.Add(227, "The selected file doesn't contain any valid path.")
        I_DEFECTO_EN.Add(228, "Get files list from directory..")
        I_DEFECTO_EN.Add(229, "The current list is not empty.##CHR13Do you want to clear current selection before continue?")
        I_DEFECTO_EN.Add(230, "Notice: Otherwise, the file content will be added to the current content.")
        I_DEFECTO_EN.Add(231, "Wrap text")
        I_DEFECTO_EN.Add(232, "Directories")
        I_DEFECTO_EN.Add(233, "Logs..")
        I_DEFECTO_EN.Add(234, "Recopilations..")
        I_DEFECTO_EN.Add(235, "Backup..")
        I_DEFECTO_EN.Add(236, "Do you want to exclude this directory?")
        I_DEFECTO_EN.Add(237, "SHOW EXCLUDE DIRECTORIES")
        I_DEFECTO_EN.Add(238, "DELETE")
        I_DEFECTO_EN.Add(239, "Configuration panel")
        I_DEFECTO_EN.Add(240, "Exclude directories")
        I_DEFECTO_EN.Add(241, "There are excluded directories")
        I_DEFECTO_EN.Add(242, "Do you want to, cancel the edition?")
        I_DEFECTO_EN.Add(243, "Projects")
        I_DEFECTO_EN.Add(244, "Project:")
        I_DEFECTO_EN.Add(245, "DELETE PROJECT")
        I_DEFECTO_EN.Add(246, "This project already exists, do you want to load it?")
        I_DEFECTO_EN.Add(247, "This project doesn't exists. Do you want to create it?")
        I_DEFECTO_EN.Add(248, "The selected project doesn't exists.")
        I_DEFECTO_EN.Add(249, "Do you want to delete the selected project?")
        I_DEFECTO_EN.Add(250, "WARNING: This operation is irreversible.")
        I_DEFECTO_EN.Add(251, "Operation completed, the project has been successfully removed.")
        I_DEFECTO_EN.Add(252, "There was an error while performing the operation.")
        I_DEFECTO_EN.Add(253, "Exclude this directory..")
        I_DEFECTO_EN.Add(254, "There is not any selected project")
        I_DEFECTO_EN.Add(255, "Autoscan files")
        I_DEFECTO_EN.Add(256, "Scan files automatically after changing the filters.")
        I_DEFECTO_EN.Add(257, "Column to sort after analyzing")
        I_DEFECTO_EN.Add(258, "Date-Source")
        I_DEFECTO_EN.Add(259, "Date-Target")
        I_DEFECTO_EN.Add(260, "Status")
        I_DEFECTO_EN.Add(261, "The target path cannot be contained in the source path.")
        I_DEFECTO_EN.Add(262, "Type of project")
        I_DEFECTO_EN.Add(263, "You must register the program to use this option.")
        I_DEFECTO_EN.Add(264, "Wrap text")
        I_DEFECTO_EN.Add(265, "(SOURCE)")
        I_DEFECTO_EN.Add(266, "(TARGET)")
        I_DEFECTO_EN.Add(267, "Analyze changes in target.")
        I_DEFECTO_EN.Add(268, "Analyze changes in the target path with respect to the source path.")
        I_DEFECTO_EN.Add(269, "Do you want to disable the current filter?")
        I_DEFECTO_EN.Add(270, "Exclusion wildcards")
        I_DEFECTO_EN.Add(271, "Enter the desired word (one per line) as follow: *exclusionword*")
        I_DEFECTO_EN.Add(272, "You cannot exclude the source path.")
        I_DEFECTO_EN.Add(273, "Double-click on a row to compare files with default comparer tool.")
        I_DEFECTO_EN.Add(274, "The Read-Only mode is activated.")
        I_DEFECTO_EN.Add(275, "Read-Only mode")
        I_DEFECTO_EN.Add(276, "Search directory path..")
        I_DEFECTO_EN.Add(277, "Add current directory to the list")
        I_DEFECTO_EN.Add(278, "Remove current directory from the list")
        I_DEFECTO_EN.Add(279, "Explore directory path..")
        I_DEFECTO_EN.Add(280, "The current directory doesn't exist or is not accessible.")
        I_DEFECTO_EN.Add(281, "The current directory is already in the list.")
        I_DEFECTO_EN.Add(282, "The current directory has been removed from the list.")
        I_DEFECTO_EN.Add(283, "The current directory is not on the list.")
        I_DEFECTO_EN.Add(284, "The current directory has been added to the list.")
        I_DEFECTO_EN.Add(285, "EXISTS")
        I_DEFECTO_EN.Add(286, "UPDATE")
        I_DEFECTO_EN.Add(287, "The file doesn't exist or is not accessible.")
        I_DEFECTO_EN.Add(288, "The file doesn't have a valid extension (only asp files).")
        I_DEFECTO_EN.Add(289, "Check references (.asp)..")
        I_DEFECTO_EN.Add(290, "Do you want to deactivate the read-only mode ?")

        ' Count is used as the last key number, which relies on the keys being exactly 1 to Count.
        ' For the Spanish table that is 290 entries, written as lines "1=Archivo" through
        ' "290=...".
        Dim tam As Integer = I_DEFECTO_ES.Count

        Dim numCol As Integer = 1
        sistema.crearDirs()
        Try
            ' False overwrites the whole file instead of appending, so the file always matches the
            ' table just built. The same code page used by the reader is used here, so characters
            ' such as "ñ" or "á" read back unchanged on the same machine.
            Dim streamWriter As New StreamWriter(sistema.d_LANGUAGES & "Castellano.lang", False, Text.Encoding.Default)
            Do While (numCol <= tam)
                ' Fetching by number, rather than iterating the dictionary, writes the lines in
                ' key order 1, 2, 3 and so on. A missing number would throw here and leave the
                ' rest of the file unwritten.
                Dim txt As String = I_DEFECTO_ES(numCol)
                streamWriter.WriteLine(numCol & "=" & txt)
                numCol += 1
            Loop
            ' A write error lands in the empty Catch and is ignored. Program start-up carries on,
            ' and the English file is still attempted below.
            streamWriter.Close()
        Catch ex As Exception

        End Try

        ' The counter and size are reset for the second table; without setting numCol back to 1
        ' the English loop would start at 291 and write nothing.
        tam = I_DEFECTO_EN.Count
        numCol = 1
        sistema.crearDirs()
        Try
            ' The English file is written the same way, independently of the Spanish one, so
            ' either file can be produced even if the other fails.
            Dim streamWriter As New StreamWriter(sistema.d_LANGUAGES & "English.lang", False, Text.Encoding.Default)
            Do While (numCol <= tam)
                Dim txt As String = I_DEFECTO_EN(numCol)
                streamWriter.WriteLine(numCol & "=" & txt)
                numCol += 1
            Loop
            streamWriter.Close()
        Catch ex As Exception

        End Try
    End Sub


End Class
