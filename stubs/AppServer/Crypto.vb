' Stand-in for the application server's encryption of passwords and protected settings.
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' AES with a key and IV derived from the key text given, so that the same text and key always
''' give the same cipher text (the client compares encrypted passwords).
''' </summary>
Public Module Crypto

    Public Function Encrypt(ByVal text As String, ByVal key As String) As String
        If text Is Nothing Then Return Nothing
        Using aes As Aes = CreateAes(key), encryptor As ICryptoTransform = aes.CreateEncryptor()
            Dim data As Byte() = Encoding.UTF8.GetBytes(text)
            Return Convert.ToBase64String(encryptor.TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function

    ''' <summary>The text Encrypt made with the key; text that is not such a cipher text comes back as it is.</summary>
    Public Function Decrypt(ByVal cipherText As String, ByVal key As String) As String
        If String.IsNullOrEmpty(cipherText) Then Return cipherText
        Try
            Using aes As Aes = CreateAes(key), decryptor As ICryptoTransform = aes.CreateDecryptor()
                Dim data As Byte() = Convert.FromBase64String(cipherText)
                Return Encoding.UTF8.GetString(decryptor.TransformFinalBlock(data, 0, data.Length))
            End Using
        Catch ex As FormatException
            Return cipherText
        Catch ex As CryptographicException
            Return cipherText
        End Try
    End Function

    Private Function CreateAes(ByVal key As String) As Aes
        Dim aes As Aes = Aes.Create()
        Using sha As SHA256 = SHA256.Create()
            Dim hash As Byte() = sha.ComputeHash(Encoding.UTF8.GetBytes(If(key, "")))
            aes.Key = hash
            aes.IV = hash.Take(16).ToArray()
        End Using
        Return aes
    End Function

End Module
