Imports System.IO

Public Class activacion
    ''' <summary>
    ''' Shared license state read by isActivated. It starts empty, so nothing counts as activated
    ''' until sePuedeContinuar or checkpurchase sets "ok" or "ok-sololocal". The other values set
    ''' here are "incorrect", "anulado", "server" and "red".
    ''' </summary>
    Private Shared ESTADO_LICENCIA As String = ""
    ''' <summary>
    ''' License file next to the executable. It holds the single line written by saveDatosLocal and
    ''' read back by getDatosLocal.
    ''' </summary>
    Public Shared ReadOnly f_datos_licencia As String = My.Application.Info.DirectoryPath & "\GalvariaInteractive.dll"

    Public Shared Function getEstado() As String
        Return ESTADO_LICENCIA
    End Function

    Public Shared Sub setEstado(estado As String)
        ESTADO_LICENCIA = estado
    End Sub

    Public Shared Function conectado() As Boolean
        Return My.Computer.Network.IsAvailable
    End Function

    ''' <summary>
    ''' Decides whether the program may go on. When sistema.MODO_DEMO() is True it returns True at
    ''' once. Online, stored credentials are checked through checkpurchase unless the state is
    ''' already activated. Offline, any non-empty stored pair is accepted without contacting the
    ''' server.
    ''' </summary>
    Public Shared Function sePuedeContinuar() As Boolean
        If sistema.MODO_DEMO() = False Then
            Dim datos_local As New ArrayList
            Dim username As String = ""
            Dim purchasecode As String = ""
            Dim ok As Boolean = False

            If conectado() = True Then 'leer datos licencia desde servidor
                If isActivated() = True Then
                    ok = True
                Else
                    Try
                        datos_local = getDatosLocal()
                        ' Only a two-item list triggers the server check. A missing or unreadable
                        ' file yields an empty list and leaves the state unchanged, so ok stays
                        ' False.
                        If datos_local.Count = 2 Then
                            username = datos_local.Item(0)
                            purchasecode = datos_local.Item(1)
                            checkpurchase(username, purchasecode)
                        End If
                    Catch ex As Exception
                    End Try
                    If isActivated() = True Then
                        ok = True
                    End If
                End If
            Else 'leer datos licencia desd el ordenador local
                Try
                    datos_local = getDatosLocal()
                    If datos_local.Count = 2 Then
                        username = datos_local(0)
                        purchasecode = datos_local(1)

                        ' Offline acceptance sets "ok-sololocal", which isActivated also treats as
                        ' activated.
                        If username <> "" And purchasecode <> "" Then
                            'hay datos licencia en local
                            setEstado("ok-sololocal")
                            ok = True
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If

            Return ok
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns early when the state is already activated, so repeated calls never query the server
    ''' again. Otherwise it checks revocation first and then asks the server about the purchase
    ''' code. Every outcome ends in setEstado.
    ''' </summary>
    Public Shared Sub checkpurchase(ByVal username As String, ByVal purchasecode As String)
        Dim datos_local As ArrayList

        If isActivated() = True Then Exit Sub

        If conectado() = True Then
            Try
                'comprobar estado servidor
                If isRevoked(username, purchasecode) = False Then
                    Dim req As System.Net.WebRequest = System.Net.WebRequest.Create("http://www.vendor.example/@keyauth/check/projectsync.php?purchasecode=" & purchasecode)
                    ' A 5000 ms timeout, or any other request failure, falls into the Catch block
                    ' below.
                    req.Timeout = 5000
                    Dim resp As System.Net.WebResponse = req.GetResponse()
                    Dim stream As System.IO.StreamReader = New System.IO.StreamReader(resp.GetResponseStream)
                    Dim response As String = stream.ReadToEnd()
                    ' The reply must split on "=" into exactly four fields, for example "a=b=c=d".
                    ' Any other count sets "incorrect".
                    Dim temp() As String = response.Split("=")
                    stream.Close()

                    If temp.Length = 4 Then
                        Dim softname As String = temp(0)
                        Dim purchasedate As String = temp(1)
                        Dim user As String = temp(2)
                        Dim item As String = temp(3)

                        ' Only the first and third fields are compared. The first must contain
                        ' "projectsync" ignoring case, and the third must equal the given username
                        ' ignoring case.
                        If softname.ToLower().Contains("projectsync") And username.ToLower = user.ToLower Then
                            'todo ok
                            setEstado("ok")
                        Else
                            setEstado("incorrect")
                        End If
                    Else
                        setEstado("incorrect")
                    End If
                Else
                    'revoked!
                    setEstado("anulado")
                End If
            Catch ex As Exception
                'error de conexión con el servidor
                'leer datos licencia desd el ordenador local
                datos_local = getDatosLocal()
                ' On a server error, the state falls back to the local file. It becomes
                ' "ok-sololocal" if the file still decodes to two fields, and "server" otherwise.
                If datos_local.Count = 2 Then
                    setEstado("ok-sololocal")
                Else
                    setEstado("server")
                End If
            End Try
        Else
            ' "red" records that no network was available, so no check took place.
            setEstado("red")
        End If
    End Sub

    Public Shared Function isActivated() As Boolean
        Select Case getEstado()
            Case "ok", "ok-sololocal"
                Return True
        End Select

        Return False
    End Function

    ''' <summary>
    ''' Revocation is signalled by the existence of a remote file named from the lowercased username
    ''' and the purchase code. A successful download returns True, and the downloaded copy is
    ''' deleted. A failed download, such as a missing file or the 12000 ms timeout, throws, is
    ''' swallowed, and ends in False.
    ''' </summary>
    Public Shared Function isRevoked(ByVal username As String, ByVal purchasecode As String) As Boolean
        Dim revoked As String = "http://www.vendor.example/envato/projectsync/revoked/" & username.ToLower & "_" & purchasecode
        Dim temp As String = My.Application.Info.DirectoryPath & "\revoked.tmp"

        Try
            My.Computer.Network.DownloadFile(revoked, temp, "", "", False, 12000, True)
            If My.Computer.FileSystem.FileExists(temp) Then
                'EXISTE ARCHIVO, REVOKED!
                Try
                    My.Computer.FileSystem.DeleteFile(temp)
                Catch ex As Exception
                End Try
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
        End Try
        Return False
    End Function

    Public Shared Sub saveDatosLocal(ByVal username As String, ByVal purchasecode As String)
        Try
            If username <> "" And purchasecode <> "" Then
                Dim fileWriter As StreamWriter
                Dim temp As String

                ' The "·" separator must not occur in either value. Otherwise getDatosLocal splits
                ' the line into more than two parts and returns an empty list.
                temp = username & "·" & purchasecode

                fileWriter = New StreamWriter(f_datos_licencia, False, System.Text.Encoding.Default)
                fileWriter.WriteLine(activacion_seguridad.CicloEncriptarAES(temp))
                fileWriter.Close()
            Else
                ' An empty username or purchase code deletes the stored license instead of writing
                ' it. Any file error is swallowed.
                My.Computer.FileSystem.DeleteFile(f_datos_licencia)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns either exactly two items (username, purchase code) or an empty list. For example, a
    ''' line that decrypts to "user·code" gives ["user", "code"]. A missing file or any other field
    ''' count gives an empty list.
    ''' </summary>
    Public Shared Function getDatosLocal() As ArrayList
        Dim datos As New ArrayList
        Try
            Dim fileReader As System.IO.StreamReader
            Dim resultado As String()

            fileReader = New System.IO.StreamReader(f_datos_licencia, System.Text.Encoding.Default, True)
            resultado = activacion_seguridad.CicloDesencriptarAES(fileReader.ReadLine).Split("·")
            fileReader.Close()

            If resultado.Length = 2 Then
                datos.Add(resultado(0))
                datos.Add(resultado(1))
            End If
        Catch ex As Exception
        End Try

        Return datos
    End Function
End Class
