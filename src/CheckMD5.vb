Imports System
Imports System.Text


Public Class CheckMD5

    Public Shared Function getMD5CODEfromFILE(f As String) As String
        Try
            ' Hashes the raw bytes, so files that differ in any byte get different hashes.
            Return BitConverter.ToString(System.Security.Cryptography.MD5.Create().ComputeHash(System.IO.File.ReadAllBytes(f))).Replace("-", "")

        Catch e As Exception
        End Try
        ' Any read or hash failure yields an empty string.
        Return ""

    End Function

    Public Shared Function getMD5CODEfromSTRING(str As String) As String

        Try
            Dim hash As Byte()
            Dim resultado As New StringBuilder()
            Dim md5calc As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
            ' UTF-8 keeps every character apart; ASCII text hashes as its own bytes.
            hash = md5calc.ComputeHash(Encoding.UTF8.GetBytes(str))
            For i As Integer = 0 To hash.Length - 1
                ' Two uppercase hex digits per byte, so 16 bytes give 32 characters.
                resultado.Append(hash(i).ToString("X2"))
            Next
            Return resultado.ToString()
        Catch e As Exception
        End Try
        Return ""
    End Function

End Class
