Public Class tools
    Shared Sub recopilar()
        Dim frm As New tool_recopilar
        frm.ShowDialog()
    End Sub

    Public Shared Function comparador(Optional ByVal f1 As String = "", Optional ByVal f2 As String = "") As Boolean
        Dim estado As Boolean = False

        ' The internal window is used only when no external program started, so at most one
        ' comparer opens per call.
        If comparadorExterno(f1, f2) = False Then
            estado = comparadorInterno(f1, f2)
        End If

        Return estado
    End Function

    ''' <summary>
    ''' A call with no arguments binds to this overload rather than the one with optional
    ''' parameters.
    ''' </summary>
    Public Shared Function comparador() As Boolean
        Dim estado As Boolean = False

        If comparadorExterno() = False Then
            estado = comparadorInterno()
        End If

        Return estado
    End Function

    ''' <summary>
    ''' Interface interna para comparar dos archivos. Usado anteriormente como solución alternativa.
    ''' </summary>
    ''' <param name="f1">Archivo #1</param>
    ''' <param name="f2">Archivo #2 </param>
    Private Shared Function comparadorInterno(Optional ByVal f1 As String = "", Optional ByVal f2 As String = "") As Boolean
        Dim estado As Boolean
        Dim F1_exist As Boolean = My.Computer.FileSystem.FileExists(f1) 'Verificar que exista
        Dim F2_exist As Boolean = My.Computer.FileSystem.FileExists(f2)
        ' Both files must exist. Otherwise no window opens and False is returned.
        If F1_exist And F2_exist = True Then
            Try
                Dim frm As New tool_comparar(f1, f2)
                frm.ShowDialog()
                ' ShowDialog blocks until the window closes, so True is set only after it closes.
                ' An exception while creating or showing it leaves the result False.
                estado = True
            Catch ex As Exception

            End Try
        Else
            Return False
        End If
        Return estado
    End Function

    ''' <summary>
    ''' Interface interna para comparar archivos sin especificarlos.
    ''' </summary>
    Private Shared Function comparadorInterno() As Boolean
        Dim estado As Boolean

        Try
            Dim frm As New tool_comparar()
            frm.ShowDialog()
            estado = True
        Catch ex As Exception

        End Try
        Return estado
    End Function

    ''' <summary>
    ''' Interface para comparar archivos con programas externos.
    ''' </summary>
    ''' <param name="f1">Archivo #1</param>
    ''' <param name="f2">Archivo #2</param>
    Private Shared Function comparadorExterno(Optional ByVal f1 As String = "", Optional ByVal f2 As String = "") As Boolean
        Dim c1 As String = sistema.d_PROGRAMA + "TOOLS\WINMERGE\winmerge.exe"
        Dim c2 As String = sistema.d_PROGRAMA + "TOOLS\WINMERGE\WinMergeU.exe"
        Dim opciones As String = """" + f1 + """ """ + f2 + """"
        Dim estado As Boolean
        ' Comparison binds tighter than Or, so this is true when either executable exists.
        If My.Computer.FileSystem.FileExists(c1) Or My.Computer.FileSystem.FileExists(c2) = True Then 'Verificar que exista
            Try
                ' c1 is tried first even when only c2 exists. The failed start throws and falls
                ' through to c2. True is returned as soon as either process starts, without
                ' waiting for it to exit.
                Process.Start(c1) 'llamar winmerge no soporta llamadas con parámetros
                estado = True
            Catch ex As Exception
                Try
                    Process.Start(c2) 'Llamar winmergeu no soporta parámetros en arranque
                    estado = True
                Catch ex2 As Exception
                End Try

            End Try

        Else
            Return False 'Si hay un fallo se sale devolviendo falso
        End If

        Return estado
    End Function

    ''' <summary>
    ''' Interface para abrir programas externos de comparación sin especificar archivos.
    ''' </summary>
    Private Shared Function comparadorExterno() As Boolean
        Dim c1 As String = sistema.d_PROGRAMA + "TOOLS\WINMERGE\winmerge.exe"
        Dim c2 As String = sistema.d_PROGRAMA + "TOOLS\WINMERGE\WinMergeU.exe"
        Dim estado As Boolean
        If My.Computer.FileSystem.FileExists(c1) Or My.Computer.FileSystem.FileExists(c2) = True Then 'Verificar que exista
            Try
                Process.Start(c1) 'llamar winmerge no soporta llamadas con parámetros
                estado = True
            Catch ex As Exception
                Try
                    Process.Start(c2) 'Llamar winmergeu no soporta parámetros en arranque
                    estado = True
                Catch ex2 As Exception
                End Try

            End Try

        Else
            Return False 'Si hay un fallo se sale devolviendo falso
        End If

        Return estado
    End Function
End Class
