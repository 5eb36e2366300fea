#Region "Imports"

Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

#End Region

''' <summary>
''' Seguridad
''' </summary>
Public Class activacion_seguridad

#Region "ESTRUCTURA PRIVADA"

    '' [Constantes]
    Private Shared ReadOnly PASSWORD As String = My.Application.Info.AssemblyName

#End Region

#Region "[Métodos Privados]"

    ''' <summary>
    ''' Encripta un texto
    ''' </summary>
    Private Shared Function EncriptarAES(ByVal plainText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String ' 256

        ' Convert strings into byte arrays.
        ' Let us assume that strings only contain ASCII codes.
        ' If strings include Unicode characters, use Unicode, UTF7, or UTF8
        ' encoding.
        Dim initVectorBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(initVector)
        Dim saltValueBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(saltValue)

        ' Convert our plaintext into a byte array.
        ' Let us assume that plaintext contains UTF8-encoded characters.
        Dim plainTextBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(plainText)

        ' First, we must create a password, from which the key will be
        ' derived. This password will be generated from the specified
        ' passphrase and salt value. The password will be created using
        ' the specified hash algorithm. Password creation can be done in
        ' several iterations.
        Dim derivedPassword As PasswordDeriveBytes = New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)

        ' Use the password to generate pseudo-random bytes for the encryption
        ' key. Specify the size of the key in bytes (instead of bits).
        Dim keyBytes As Byte() = derivedPassword.GetBytes(keySize / 8)

        ' Create uninitialized Rijndael encryption object.
        Dim symmetricKey = New RijndaelManaged()

        ' It is reasonable to set encryption mode to Cipher Block Chaining
        ' (CBC). Use default options for other symmetric key parameters.
        symmetricKey.Mode = CipherMode.CBC

        ' Generate encryptor from the existing key bytes and initialization 
        ' vector. Key size will be defined based on the number of the key 
        ' bytes.
        Dim encryptor As ICryptoTransform = symmetricKey.CreateEncryptor(keyBytes, initVectorBytes)

        ' Define memory stream which will be used to hold encrypted data.
        Dim memoryStream As MemoryStream = New MemoryStream()

        ' Define cryptographic stream (always use Write mode for encryption).
        Dim cryptoStream As CryptoStream = New CryptoStream(memoryStream, encryptor, CryptoStreamMode.Write)

        ' Start encrypting.
        cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length)

        ' Finish encrypting.
        cryptoStream.FlushFinalBlock()

        ' Convert our encrypted data from a memory stream into a byte array.
        Dim cipherTextBytes As Byte() = memoryStream.ToArray()

        ' Close both streams.
        memoryStream.Close()
        cryptoStream.Close()

        ' Convert encrypted data into a base64-encoded string.
        Dim cipherText As String = Convert.ToBase64String(cipherTextBytes)

        ' Return encrypted string.
        Return cipherText

    End Function

    ''' <summary>
    ''' Desencripta un texto
    ''' </summary>
    Private Shared Function DesencriptarAES(ByVal cipherText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String

        Try

            ' Convert strings defining encryption key characteristics into byte
            ' arrays. Let us assume that strings only contain ASCII codes.
            ' If strings include Unicode characters, use Unicode, UTF7, or UTF8
            ' encoding.
            Dim initVectorBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(initVector)
            Dim saltValueBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(saltValue)

            ' Convert our ciphertext into a byte array.
            Dim cipherTextBytes As Byte() = Convert.FromBase64String(cipherText)

            ' First, we must create a password, from which the key will be 
            ' derived. This password will be generated from the specified 
            ' passphrase and salt value. The password will be created using
            ' the specified hash algorithm. Password creation can be done in
            ' several iterations.
            Dim derivedPassword As PasswordDeriveBytes = New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)

            ' Use the password to generate pseudo-random bytes for the encryption
            ' key. Specify the size of the key in bytes (instead of bits).
            Dim keyBytes As Byte() = derivedPassword.GetBytes(keySize / 8)

            ' Create uninitialized Rijndael encryption object.
            Dim symmetricKey As RijndaelManaged = New RijndaelManaged()

            ' It is reasonable to set encryption mode to Cipher Block Chaining
            ' (CBC). Use default options for other symmetric key parameters.
            symmetricKey.Mode = CipherMode.CBC

            ' Generate decryptor from the existing key bytes and initialization 
            ' vector. Key size will be defined based on the number of the key 
            ' bytes.
            Dim decryptor As ICryptoTransform = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)

            ' Define memory stream which will be used to hold encrypted data.
            Dim memoryStream As MemoryStream = New MemoryStream(cipherTextBytes)

            ' Define cryptographic stream (always use Read mode for decryption).
            Dim cryptoStream As CryptoStream = New CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read)

            ' Since at this point we don't know what the size of decrypted data
            ' will be, allocate the buffer long enough to hold ciphertext;
            ' plaintext is never longer than ciphertext.
            Dim plainTextBytes As Byte() = New Byte(cipherTextBytes.Length) {}

            ' Start decrypting.
            Dim decryptedByteCount As Integer = cryptoStream.Read(plainTextBytes, 0, plainTextBytes.Length)

            ' Close both streams.
            memoryStream.Close()
            cryptoStream.Close()

            ' Convert decrypted data into a string. 
            ' Let us assume that the original plaintext string was UTF8-encoded.
            Dim plainText As String = System.Text.Encoding.UTF8.GetString(plainTextBytes, 0, decryptedByteCount)

            ' Return decrypted string.
            Return plainText

        Catch ex As Exception

            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Encripta un texto AES
    ''' </summary>
    Public Shared Function CicloEncriptarAES(ByVal txt As String) As String

        Try

            Return EncriptarAES(txt, PASSWORD, CicloEncriptarDES(PASSWORD), "SHA1", 3, "!2B6f3D$e5c6g1p/", 256)

        Catch ex As Exception

            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Desencripta un texto AES
    ''' </summary>
    Public Shared Function CicloDesencriptarAES(ByVal txt As String) As String

        Try

            Return DesencriptarAES(txt, PASSWORD, CicloEncriptarDES(PASSWORD), "SHA1", 3, "!2B6f3D$e5c6g1p/", 256)

        Catch ex As Exception

            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Encripta un texto
    ''' </summary>
    Private Shared Function EncriptarDES(ByVal InputString As String, ByVal SecretKey As String, Optional ByVal CyphMode As CipherMode = CipherMode.ECB) As String

        Dim provider As TripleDESCryptoServiceProvider = Nothing
        Dim hash As MD5CryptoServiceProvider = Nothing
        Dim buffer() As Byte
        Dim stream As CryptoStream = Nothing
        Dim builder As StringBuilder = Nothing
        Dim index As Integer
        Dim ms As MemoryStream = Nothing

        Try

            '' Creamos un encriptador TripleDES
            provider = New TripleDESCryptoServiceProvider

            '' Obtenemos los bytes del string de entrada
            buffer = Encoding.UTF8.GetBytes(InputString)

            '' MD5 provee un hash de 128 bits, y TripleDES requiere una clave de 192
            hash = New MD5CryptoServiceProvider

            '' Convertimos el secreto en un hash
            provider.Key = hash.ComputeHash(Encoding.ASCII.GetBytes(SecretKey))

            '' Este modo es el menos seguro
            provider.Mode = CyphMode

            '' Encriptador
            ms = New MemoryStream
            stream = New CryptoStream(ms, provider.CreateEncryptor(), CryptoStreamMode.Write)
            stream.Write(buffer, 0, buffer.Length)
            stream.FlushFinalBlock()

            '' Convertimos a Hex
            builder = New StringBuilder

            buffer = ms.ToArray
            ms.Close()

            For index = 0 To UBound(buffer)
                builder.AppendFormat("{0:X2}", buffer(index))
            Next

            Return builder.ToString

        Catch ex As CryptographicException

            '' Error de encriptacion!
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Desencripta un texto
    ''' </summary>
    Private Shared Function DesencriptarDES(ByVal InputString As String, ByVal SecretKey As String, Optional ByVal CyphMode As CipherMode = CipherMode.ECB) As String

        Dim provider As TripleDESCryptoServiceProvider
        Dim buffer() As Byte
        Dim stream As CryptoStream = Nothing
        Dim builder As StringBuilder
        Dim index As Integer

        '' Sin nada que desencriptar no hay nada que hacer!
        If InputString = String.Empty Then Return ""

        '' Creamos un encriptador TripleDES
        provider = New TripleDESCryptoServiceProvider

        ReDim buffer(CInt((InputString.Length / 2 - 1)))

        '' MD5 provee un hash de 128 bits, y TripleDES requiere una clave de 192
        Dim hash As New MD5CryptoServiceProvider

        '' Convertimos el secreto en un hash
        provider.Key = hash.ComputeHash(Encoding.ASCII.GetBytes(SecretKey))

        '' Este modo es el menos seguro
        provider.Mode = CyphMode

        '' Convertimos a Bytes
        For y As Integer = 0 To buffer.Length - 1
            Dim x As Integer = Convert.ToInt32(InputString.Substring(y * 2, 2), 16)
            Dim convertidor As New System.ComponentModel.ByteConverter
            buffer(y) = 0
            buffer(y) = CByte(convertidor.ConvertTo(x, GetType(Byte)))
        Next

        '' Desencriptamos
        Dim ms As New MemoryStream()
        stream = New CryptoStream(ms, provider.CreateDecryptor(), CryptoStreamMode.Write)
        stream.Write(buffer, 0, buffer.Length)
        stream.FlushFinalBlock()

        '' Convertimos a String    
        builder = New StringBuilder

        buffer = ms.ToArray
        ms.Close()

        For index = 0 To UBound(buffer)
            builder.Append(Chr(buffer(index)))
        Next

        Return builder.ToString

    End Function

    ''' <summary>
    ''' Función encriptación
    ''' </summary>
    Public Shared Function CicloEncriptarDES(ByVal str As String) As Object

        Return EncriptarDES(str, PASSWORD, CipherMode.ECB)

    End Function

    ''' <summary>
    ''' Función desencriptación
    ''' </summary>
    Public Shared Function CicloDesencriptarDES(ByVal str As String) As Object

        Return DesencriptarDES(str, PASSWORD, CipherMode.ECB)

    End Function

#End Region

End Class
