''' <summary>
''' Reads the version number published in the vendor's version file.
''' </summary>
Public Class checkUpdates

    ''' <summary>
    ''' Downloads the text at url (a number such as 1.5) and returns it as a Decimal, read with "."
    ''' as the decimal mark whatever the culture. A failed download or a text that is not a number
    ''' throws, and the caller reports it.
    ''' </summary>
    Public Shared Function GetSourceFile(ByVal url As String) As Decimal
        Dim cliente As New System.Net.WebClient
        Try
            Dim texto As String = cliente.DownloadString(url)
            Return Decimal.Parse(texto.Trim, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture)
        Finally
            cliente.Dispose()
        End Try
    End Function

End Class
