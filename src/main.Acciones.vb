Imports System.ComponentModel

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ' ===========================================================================================================================
    ' VARIABLES GLOBALES
    ' ===========================================================================================================================

    ' ===========================================================================================================================
    ' MÉTODOS
    ' ===========================================================================================================================
    ' Analizar archivos y directorios
    Public Sub AnalizarAhora()
        ' Si ya hay un proceso ejecutándose se cancela.
        If sistema.OCUPADO = True Then Exit Sub
        ' Se espera a realizar el proceso inical para continuar.
        If PROCESO_INICIAL_REALIZADO = False Then Exit Sub

        ' Se carga un proyecto mientras no haya proyecto cargado.
        While sistema.NoHayProyectoCargado() = True
            If sistema.adminProyectos() = True Then
                ' Carga el último proyecto o uno vacío
                If sistema.cargarUltimoProyecto() = True Then
                    show_proyecto_si_cargado()
                Else
                    show_proyecto_no_cargado()
                End If

                LISTA_ORIGEN.Rows.Clear()
                LISTA_DESTINO.Rows.Clear()
                CargarCONFIG()
                cargarTituloVentana()
                cargarConfigMain()
            Else
                GoTo RETORNO
            End If
        End While

        ' Se necesita el origen.
        If origen.Text = "" Then
            ' The colour is restored after the modal message closes, so the box is pink only while
            ' the warning is on screen.
            origen.BackColor = Color.Pink
            MsgBox(idioma.getVALOR(115), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            origen.BackColor = Color.White
            Exit Sub
        End If
        ' Se necesita el destino.
        If destino.Text = "" Then
            destino.BackColor = Color.Pink
            MsgBox(idioma.getVALOR(116), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            destino.BackColor = Color.White
            Exit Sub
        End If
        ' Si el origen y el destino son iguales se cancela.
        If origen.Text <> "" And origen.Text.ToLower = destino.Text.ToLower Then
            origen.BackColor = Color.Pink
            destino.BackColor = Color.Pink
            MsgBox(idioma.getVALOR(220), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            origen.BackColor = Color.White
            destino.BackColor = Color.White
            Exit Sub
        End If
        ' Si el destino está contenido en el origen se cancela.
        If DestinoEnOrigen() = True Then
            destino.BackColor = Color.Pink
            MsgBox(idioma.getVALOR(261), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            destino.BackColor = Color.White
            Exit Sub
        End If

        ' Si pasa todas las evaluaciones se procede al análisis.
        PROCESO_ANALISIS_SOLICITADO = True
        analizarArchivos(True)
        evalAutoCheck()
RETORNO:
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ACCION_CANCELAR()
    End Sub

    ' Ordenar la lista según la configuración.
    Public Sub ordenarLista(Optional ByVal direccion As ListSortDirection = ListSortDirection.Descending)
        Try
            ' 1 sorts by status, 2 by origin date, and any other value by destination date. Sort
            ' errors are ignored, so the list keeps its current order.
            If cfgParameters.ORDER_DATE = 1 Then
                LISTA_ORIGEN.Sort(cestado, direccion) ' Ordenar como originalmente está.
                LISTA_DESTINO.Sort(cestado2, direccion)
            ElseIf cfgParameters.ORDER_DATE = 2 Then
                LISTA_ORIGEN.Sort(cdatemodorigen, direccion)
                LISTA_DESTINO.Sort(cdatemodorigen2, direccion)
            Else
                LISTA_ORIGEN.Sort(cdatemoddestino, direccion)
                LISTA_DESTINO.Sort(cdatemoddestino2, direccion)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LISTA_ORIGEN_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles LISTA_ORIGEN.ColumnHeaderMouseClick
        ' The image column is not sorted itself; clicking its header sorts by the hidden status
        ' text. Any state other than Ascending, including no sort yet, switches to Ascending.
        If e.ColumnIndex = cestado_imagen.Index Then
            Dim direccion As ListSortDirection
            If LISTA_ORIGEN.SortOrder = Windows.Forms.SortOrder.Ascending Then
                direccion = ListSortDirection.Descending
            Else
                direccion = ListSortDirection.Ascending
            End If
            LISTA_ORIGEN.Sort(cestado, direccion)
        End If
    End Sub

    Private Sub LISTA_DESTINO_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles LISTA_DESTINO.ColumnHeaderMouseClick
        If e.ColumnIndex = cestado_imagen2.Index Then
            Dim direccion As ListSortDirection
            If LISTA_DESTINO.SortOrder = Windows.Forms.SortOrder.Ascending Then
                direccion = ListSortDirection.Descending
            Else
                direccion = ListSortDirection.Ascending
            End If
            LISTA_DESTINO.Sort(cestado2, direccion)
        End If
    End Sub

    ''' <summary>
    ''' This only raises PROCESO_CANCELAR after confirmation. The running process stops only where
    ''' it checks that flag.
    ''' </summary>
    Public Sub ACCION_CANCELAR()
        ' Verifica si no hay un proceso en ejecución.
        If sistema.OCUPADO = False Then Exit Sub
        ' Verifica si ya se realizó el proceso inicial.
        If PROCESO_INICIAL_REALIZADO = False Then Exit Sub
        ' Confirmar la cancelación.
        If MsgBox(idioma.getVALOR(114), MsgBoxStyle.YesNo, idioma.getVALOR(105)) = MsgBoxResult.Yes Then PROCESO_CANCELAR = True
    End Sub

    Private Sub LISTA_ORIGEN_DoubleClick(sender As Object, e As EventArgs) Handles LISTA_ORIGEN.DoubleClick
        Dim diff As String = LISTA_ORIGEN.Item(cdiferencias.Index, ROWSELECTED1).Tag
        ' A Tag of Nothing converts to Nothing, which VB compares as equal to "". That row
        ' therefore opens the file instead of showing a message.
        If diff <> "" AndAlso diff.Length > 0 Then
            MsgBox(diff, MsgBoxStyle.Exclamation, idioma.getVALOR(105))
        Else
            cargarArchivoSeleccionado(False)
        End If
    End Sub

    Private Sub LISTA_DESTINO_DoubleClick(sender As Object, e As EventArgs) Handles LISTA_DESTINO.DoubleClick
        cargarArchivoSeleccionado(False)
    End Sub

    Private Sub btnBackUps_Click(sender As Object, e As EventArgs) Handles btnBackUps.Click
        loadBackups()
    End Sub

    Public Sub loadBackups()
        If sistema.OCUPADO = True Then
            Exit Sub
        End If

        Dim frm = New backups
        ' This is modal, so nothing else in the window runs until the backup form closes.
        frm.ShowDialog()
    End Sub

    Public Sub loadBackups2()
        Try
            Dim ruta As String
            ' The path has one folder per date and one per hour. If that folder does not exist,
            ' the folders are created and the backup root is opened instead. All errors are
            ' ignored.
            ruta = sistema.d_BACKUPS & "\" & sistema.getDate(True) & "\" & sistema.getHour(True) & "\"
            If sistema.existeRuta(ruta) = True Then
                Process.Start(ruta)
            Else
                sistema.crearDirs()
                Process.Start(sistema.d_BACKUPS)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOpAll_Click(sender As Object, e As EventArgs) Handles btnOpAll.Click
        ' Verificar si el sistema está ocupado
        If sistema.OCUPADO = True Then Exit Sub
        ' No se puede realizar el proceso si no se ha realizado el análisis inicial.
        If PROCESO_INICIAL_REALIZADO = False Then Exit Sub

        ' Validar si esta activado el modo sólo lectura
        If OPC_MODE_READONLY.Checked = True Then
            MsgBox(idioma.getVALOR(274), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            Exit Sub
        End If

        Dim fileOrigen, fileDestino As Boolean
        Dim seleccionados As Integer

        Do
            ' Cambiamos a la pestaña de la lista origen.
            If isListaOrigen() = False Then
                ' Tab 0 holds the origin list, which is the one the copy works from.
                TBC.SelectedIndex = 0
            End If

            ' Carga el último proyecto o uno vacío
            If sistema.NoHayProyectoCargado() = False Then Exit Do

            If sistema.adminProyectos() = True Then
                If sistema.cargarUltimoProyecto() = True Then
                    show_proyecto_si_cargado()
                Else
                    show_proyecto_no_cargado()
                End If
                LISTA_ORIGEN.Rows.Clear()
                LISTA_DESTINO.Rows.Clear()
                CargarCONFIG()
                cargarTituloVentana()
                cargarConfigMain()
            Else
                GoTo RETORNO
            End If
        Loop

        ' Verificamos si el origen y destino existen
        fileOrigen = sistema.existeRuta(origen.Text)
        fileDestino = sistema.existeRuta(destino.Text)

        If fileOrigen = False Then
            MsgBox(idioma.getVALOR(115), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            GoTo RETORNO
        End If
        If fileDestino = False Then
            MsgBox(idioma.getVALOR(116), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            GoTo RETORNO
        End If

        ' Verificamos si hay algún elemento en las listas
        If contarElementosLista(LISTA_ORIGEN) = 0 Then
            MsgBox(idioma.getVALOR(117), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            GoTo RETORNO
        End If

        ' Verificamos si hay elementos seleccionados.
        seleccionados = contarSeleccionados()
        If seleccionados = 0 Then
            MsgBox(idioma.getVALOR(118), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            GoTo RETORNO
        End If

        ' Every exit that leaves the interface disabled must come after this line. The earlier
        ' GoTo RETORNO exits never reach GUI(True), so they must stay above it.
        GUI(False) ' Desactivamos la interface.

        ' Comprobación del modo demo.
        Dim modoDemo As Boolean = False
        If sistema.MODO_DEMO() = True Then
            ' The copy is refused when the selection reaches the limit, not only when it exceeds
            ' it. With MAX_DEMO = 10, nine selected files are copied and ten are refused.
            If seleccionados >= sistema.MAX_DEMO Then
                modoDemo = True
            End If
        End If

        ' Si no está en modo demo; o si está en modo demo y no sobrepasa la cuota maxima permitida de copia.
        If modoDemo = False Then
            If MsgBox(idioma.getVALOR(119) & vbCr & vbCr & idioma.getVALOR(120), MsgBoxStyle.YesNo, idioma.getVALOR(105)) = MsgBoxResult.Yes Then
                ' Si acepta los cambios.
                copiar()
            End If
        Else
            MsgBox(idioma.getVALOR(215), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
        End If

        GUI(True) ' Activamos la interface
RETORNO:
    End Sub

    Private Sub fecha_ValueChanged(sender As Object, e As EventArgs) Handles fecha.ValueChanged
        If sistema.OCUPADO = True Then Exit Sub
        ' Se espera a realizar el proceso inical para continuar.
        If PROCESO_INICIAL_REALIZADO = False Then Exit Sub

        ' Se realiza el análisis.
        If cfgParameters.AUTO_ANALYZE = True Then
            AnalizarAhora()
        End If
    End Sub

    Private Sub LISTA_ORIGEN_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles LISTA_ORIGEN.CellClick
        seleccionar_fila(e.ColumnIndex, e.RowIndex)
    End Sub

    Private Sub LISTA_ORIGEN_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles LISTA_ORIGEN.RowEnter
        ' This row index is what the double-click handler reads, because DoubleClick carries no
        ' row.
        ROWSELECTED1 = e.RowIndex
    End Sub

    Private Sub LISTA_DESTINO_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles LISTA_DESTINO.RowEnter
        ROWSELECTED2 = e.RowIndex
    End Sub

    Public Function seleccionarDir(ByVal ShowNewFolderButton As Boolean) As String
        Dim ruta As String = ""
        Dim reporte_ruta As New FolderBrowserDialog

        ' Texto descriptivo del diálogo.
        reporte_ruta.Description = idioma.getVALOR(121)
        ' Shows the New Folder button (default: True)
        reporte_ruta.ShowNewFolderButton = ShowNewFolderButton
        ' sets the root folder where the browsing starts from.
        reporte_ruta.RootFolder = Environment.SpecialFolder.Desktop
        'allow you to set the path that the dialog will default to when activated.
        reporte_ruta.SelectedPath = ""

        ' shows the FolderBrowserDialog
        If reporte_ruta.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' When the dialog is cancelled the function returns Nothing. Callers reject that
            ' through DirectoryExists, which is False for Nothing.
            Return reporte_ruta.SelectedPath
        End If
    End Function

    Public Sub seleccionarDir(ByVal id As Integer)
        If sistema.OCUPADO = True Then Exit Sub
        ' Se espera a realizar el proceso inical para continuar.
        If PROCESO_INICIAL_REALIZADO = False Then Exit Sub

        ' Detener si no hay proyecto cargado.
        While sistema.NoHayProyectoCargado() = True
            If sistema.adminProyectos() = True Then
                ' Carga el último proyecto o uno vacío
                If sistema.cargarUltimoProyecto() = True Then
                    show_proyecto_si_cargado()
                Else
                    show_proyecto_no_cargado()
                End If
                LISTA_ORIGEN.Rows.Clear()
                CargarCONFIG()
                cargarTituloVentana()
                cargarConfigMain()
            Else
                ' Every exit through RETORNO skips saving the paths, so cfgParameters keeps its
                ' previous values.
                GoTo RETORNO
            End If
        End While

        ' This is set before any folder is chosen, even if the selection is then cancelled.
        PROCESO_ANALISIS_SOLICITADO = True

        Dim temp As String = ""
        If id = 1 Then
            ' The box is highlighted while the folder dialog is open, to show which path is being
            ' chosen.
            origen.BackColor = Color.Honeydew
            origen.ForeColor = Color.Black
            temp = seleccionarDir(False)
            origen.BackColor = Color.White
            origen.ForeColor = Color.Black
            ' Returning through RETORNO leaves the previous path untouched.
            If My.Computer.FileSystem.DirectoryExists(temp) = False Then GoTo RETORNO
            ' Paths are stored in upper case, and every comparison lowercases both sides, so case
            ' never matters.
            origen.Text = temp.ToUpper

            ' Leaving here skips the save at the end, so the new text stays in the box but is not
            ' written to cfgParameters or the settings file.
            If DestinoEnOrigen() = True Then
                destino.BackColor = Color.Pink
                MsgBox(idioma.getVALOR(261), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
                destino.BackColor = Color.White
                Exit Sub
            Else
                If sistema.existeRuta(origen.Text) = True Then
                    analizarArchivos(False)
                End If
            End If
        ElseIf id = 2 Then
            destino.BackColor = Color.Honeydew
            destino.ForeColor = Color.Black
            temp = seleccionarDir(True)
            destino.BackColor = Color.White
            destino.ForeColor = Color.Black
            If My.Computer.FileSystem.DirectoryExists(temp) = False Then GoTo RETORNO
            destino.Text = temp.ToUpper
            If DestinoEnOrigen() = True Then
                destino.BackColor = Color.Pink
                MsgBox(idioma.getVALOR(261), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
                destino.BackColor = Color.White
                Exit Sub
            Else
                ' Choosing a destination only triggers analysis when the origin path exists.
                If sistema.existeRuta(origen.Text) = True Then
                    analizarArchivos(False)
                End If
            End If
        End If

        ' This is also reached when id is neither 1 nor 2, which saves the current paths
        ' unchanged.
        cfgParameters.PATH_ORIGEN = origen.Text
        cfgParameters.PATH_DESTINO = destino.Text
        guardarCFG()
RETORNO:
    End Sub

    Public Function DestinoEnOrigen() As Boolean
        Dim DIR_ORIGEN As String = origen.Text.ToLower
        Dim DIR_DESTINO As String = destino.Text.ToLower
        ' This is a case-insensitive text prefix test that ends at a separator. For example, origin
        ' "c:\data" and destination "c:\data\out" give True, but "c:\data2" gives False. Equal
        ' paths and empty boxes always give False, so callers test equality and emptiness
        ' separately.
        Return DIR_ORIGEN <> DIR_DESTINO And DIR_ORIGEN <> "" And DIR_DESTINO <> "" And DIR_DESTINO.Replace("/", "\").StartsWith(DIR_ORIGEN.Replace("/", "\").TrimEnd("\"c) & "\")
    End Function
    Public Sub seleccionarDestino()
        If sistema.OCUPADO = True Then Exit Sub
        ' Se espera a realizar el proceso inical para continuar.
        If PROCESO_INICIAL_REALIZADO = False Then Exit Sub

        ' Detener si no hay proyecto cargado.
        While sistema.NoHayProyectoCargado() = True
            If sistema.adminProyectos() = True Then
                ' Carga el último proyecto o uno vacío
                If sistema.cargarUltimoProyecto() = True Then
                    show_proyecto_si_cargado()
                Else
                    show_proyecto_no_cargado()
                End If
                LISTA_ORIGEN.Rows.Clear()
                CargarCONFIG()
                cargarTituloVentana()
                cargarConfigMain()
            Else
                GoTo RETORNO
            End If
        End While

        ' The dialog is always opened on an existing folder, falling back to the desktop.
        If sistema.existeRuta(destino.Text) = False Then
            destino.Text = My.Computer.FileSystem.SpecialDirectories.Desktop.ToUpper
        End If

        PROCESO_ANALISIS_SOLICITADO = True

        ' Retry reopens the dialog using the destination it returned. OK with an empty selection
        ' keeps the current destination and still runs the analysis.
        While True
            Dim frm = New destinos(destino.Text)
            Dim i As DialogResult = frm.ShowDialog()
            ' Cuando se cierra desde el formularo frm.DialogResult = DialogResult.OK "destinos.vb"
            If i = DialogResult.OK Then
                ' Cuando se selecciona uno de la lista.
                If frm.DESTINO_SELECCIONADO <> "" Then
                    destino.Text = frm.DESTINO_SELECCIONADO.ToUpper
                End If
                analizarArchivos(False)
                Exit Sub
                ' Cuando se da al botón de llamar a más destinos.
            ElseIf i = DialogResult.Retry Then
                destino.Text = frm.DESTINO_SELECCIONADO.ToUpper
                Continue While
                ' Cuando se da cancelar o la x.
            Else
                Exit Sub
            End If
        End While
RETORNO:
    End Sub

    Public Sub cargarDirectorio(ByVal ruta As String)
        If sistema.existeRuta(ruta) = True Then
            Try
                ' The folder is opened by the shell. Errors from Process.Start are shown, not
                ' thrown.
                Process.Start(ruta)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            End Try
        Else
            MsgBox(idioma.getVALOR(122), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
        End If
    End Sub

    Public Sub cargarDir(ByVal id As Integer)
        If sistema.OCUPADO = True Then Exit Sub

        ' An id other than 1 or 2 does nothing.
        If id = 1 Then
            cargarDirectorio(origen.Text)
        ElseIf id = 2 Then
            cargarDirectorio(destino.Text)
        End If
    End Sub
End Class
