Imports System
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Public Class TripleDES_LIC

    'define the byte arrays for key and initialization vector
    Dim key() As Byte = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24}
    Dim iv() As Byte = {1, 2, 3, 4, 5, 6, 7, 8}

    ' define the encryption function
    Public Function Encrypt(ByVal plainText As String) As Byte()

        Try
            'create a utf8encoding class to convert the string to byte array
            Dim utf8encoder As New System.Text.UTF8Encoding
            ' use the UTF-8 encoding to convert the String into a byte array.
            Dim inputInBytes() As Byte = utf8encoder.GetBytes(plainText)
            Dim des As New TripleDESCryptoServiceProvider
            ' create the des encryptor from our des instance 
            Dim encryptor As ICryptoTransform = des.CreateEncryptor(key, iv)
            'create a stream that will act as the Cryptography carrier

            Dim ms As New System.IO.MemoryStream
            'create the crypto stream
            Dim encStream As New CryptoStream(ms, encryptor, CryptoStreamMode.Write)
            ' encrypt the string 
            encStream.Write(inputInBytes, 0, inputInBytes.Length)
            encStream.FlushFinalBlock()
            'define a byte array to hold the encrypted data 
            Dim encryptedBytes(0 To (ms.Length - 1)) As Byte
            'set the position of the memory stream to 0
            ms.Position = 0
            ' read the encrypted bytes from the memory stream. 
            ms.Read(encryptedBytes, 0, CType(ms.Length, Integer))
            'close the crypto stream
            encStream.Close()
            'return the byte array 
            Return encryptedBytes
        Catch ex As Exception

            Throw
        End Try
    End Function
    'define the decrypt function 
    Public Function Decrypt(Byval inputInBytes As Byte()) As String
        Try
            'create a utf8encoder to convert the string to byte array
            Dim utf8encoder As New UTF8Encoding
            Dim des As New TripleDESCryptoServiceProvider
            'create the des decryptor from our des instance 
            Dim decryptor As ICryptoTransform = des.CreateDecryptor(key, iv)
            'create a crypto stream to act as the cryptography converter 
            Dim ms As New System.IO.MemoryStream

            Dim decStream As New CryptoStream(ms, decryptor, System.Security.Cryptography.CryptoStreamMode.Write)
            'decrypt the string
            decStream.Write(inputInBytes, 0, inputInBytes.Length)
            decStream.FlushFinalBlock()
            'define a byte array to hold the decrypted data
            Dim decryptedString(0 To (ms.Length - 1)) As Byte
            ' set the position of the memory stream to 0
            ms.Position = 0
            ' read the decrypted bytes from the memory stream. 
            ms.Read(decryptedString, 0, CType(ms.Length, Integer))
            'close the crypto stream
            decStream.Close()
            Dim UTF8Encoder2 As New UTF8Encoding
            ' use the UTF-8 encoding to convert the byte array to string.
            Return UTF8Encoder2.GetString(decryptedString)
        Catch ex As Exception

            Throw
        End Try
    End Function
End Class

Public Class TripleDES_LIC_A

    'define the byte arrays for key and initialization vector
    Dim key() As Byte = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24}
    Dim iv() As Byte = {8, 7, 6, 5, 4, 3, 2, 1}

    ' define the encryption function
    Public Function Encrypt(ByVal plainText As String) As Byte()

        Try
            'create a utf8encoding class to convert the string to byte array
            Dim utf8encoder As New System.Text.UTF8Encoding
            ' use the UTF-8 encoding to convert the String into a byte array.
            Dim inputInBytes() As Byte = utf8encoder.GetBytes(plainText)
            Dim des As New TripleDESCryptoServiceProvider
            ' create the des encryptor from our des instance 
            Dim encryptor As ICryptoTransform = des.CreateEncryptor(key, iv)
            'create a stream that will act as the Cryptography carrier

            Dim ms As New System.IO.MemoryStream
            'create the crypto stream
            Dim encStream As New CryptoStream(ms, encryptor, CryptoStreamMode.Write)
            ' encrypt the string 
            encStream.Write(inputInBytes, 0, inputInBytes.Length)
            encStream.FlushFinalBlock()
            'define a byte array to hold the encrypted data 
            Dim encryptedBytes(0 To (ms.Length - 1)) As Byte
            'set the position of the memory stream to 0
            ms.Position = 0
            ' read the encrypted bytes from the memory stream. 
            ms.Read(encryptedBytes, 0, CType(ms.Length, Integer))
            'close the crypto stream
            encStream.Close()
            'return the byte array 
            Return encryptedBytes
        Catch ex As Exception

            Throw
        End Try
    End Function
    'define the decrypt function 
    Public Function Decrypt(Byval inputInBytes As Byte()) As String
        Try
            'create a utf8encoder to convert the string to byte array
            Dim utf8encoder As New UTF8Encoding
            Dim des As New TripleDESCryptoServiceProvider
            'create the des decryptor from our des instance 
            Dim decryptor As ICryptoTransform = des.CreateDecryptor(key, iv)
            'create a crypto stream to act as the cryptography converter 
            Dim ms As New System.IO.MemoryStream

            Dim decStream As New CryptoStream(ms, decryptor, System.Security.Cryptography.CryptoStreamMode.Write)
            'decrypt the string
            decStream.Write(inputInBytes, 0, inputInBytes.Length)
            decStream.FlushFinalBlock()
            'define a byte array to hold the decrypted data
            Dim decryptedString(0 To (ms.Length - 1)) As Byte
            ' set the position of the memory stream to 0
            ms.Position = 0
            ' read the decrypted bytes from the memory stream. 
            ms.Read(decryptedString, 0, CType(ms.Length, Integer))
            'close the crypto stream
            decStream.Close()
            Dim UTF8Encoder2 As New UTF8Encoding
            ' use the UTF-8 encoding to convert the byte array to string.
            Return UTF8Encoder2.GetString(decryptedString)
        Catch ex As Exception

            Throw
        End Try
    End Function

End Class
