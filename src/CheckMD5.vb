Imports System
Imports System.Text


Public Class CheckMD5

    Public Shared Function getMD5CODEfromFILE(f As String) As String
        Dim md5str As String

        Try
            ' Hashes the raw bytes, so files that differ in any byte get different hashes.
            md5str = BitConverter.ToString(System.Security.Cryptography.MD5.Create().ComputeHash(System.IO.File.ReadAllBytes(f))).Replace("-", "")
            Return md5str

        Catch e As Exception
        End Try
        ' Any read or hash failure yields an empty string.
        Return ""

    End Function

    Public Shared Function getMD5CODEfromSTRING(str As String) As String

        Try
            Dim hash As Byte()
            Dim StringBuilder As New System.Text.StringBuilder()
            Dim md5calc As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
            ' UTF-8 keeps every character apart; ASCII text hashes as its own bytes.
            hash = md5calc.ComputeHash(Encoding.UTF8.GetBytes(str))
            For i As Integer = 0 To hash.Length - 1
                ' Two uppercase hex digits per byte, so 16 bytes give 32 characters.
                StringBuilder.Append(hash(i).ToString("X2"))
            Next
            Return StringBuilder.ToString()
        Catch e As Exception
        End Try
        Return ""
    End Function

End Class
