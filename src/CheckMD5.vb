Imports System
Imports System.Text


Public Class CheckMD5

    Public Shared Function getMD5CODEfromFILE(f As String) As String
        Dim md5str As String

        Try
            ' Hashes decoded text, not raw bytes; a byte order mark overrides the default
            ' encoding.
            Dim objReader As New System.IO.StreamReader(f, System.Text.Encoding.Default, True)
            md5str = CheckMD5.getMD5CODEfromSTRING(objReader.ReadToEnd())
            objReader.Close()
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
            ' Non-ASCII characters encode as '?' before hashing.
            hash = md5calc.ComputeHash(Encoding.ASCII.GetBytes(str))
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
