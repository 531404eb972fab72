Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Encrypts the program's own data files (profile, trial key file, registration data): TripleDES
''' with a key hashed from the given text, written as Base64 so it reads back as one field.
''' </summary>
Module Crypto

    Private Function CreateCipher(ByVal key As String) As TripleDESCryptoServiceProvider
        Dim cipher As New TripleDESCryptoServiceProvider
        Using hash As New MD5CryptoServiceProvider
            cipher.Key = hash.ComputeHash(Encoding.UTF8.GetBytes(key))
        End Using
        cipher.Mode = CipherMode.ECB
        Return cipher
    End Function

    Public Function Encrypt(ByVal text As String, ByVal key As String) As String
        Dim data As Byte() = Encoding.UTF8.GetBytes(text)
        Using cipher As TripleDESCryptoServiceProvider = CreateCipher(key)
            Return Convert.ToBase64String(cipher.CreateEncryptor().TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function

    ''' <summary>
    ''' Text that is not Base64 or was encrypted under another key gives an empty string.
    ''' </summary>
    Public Function Decrypt(ByVal text As String, ByVal key As String) As String
        Try
            Dim data As Byte() = Convert.FromBase64String(text)
            Using cipher As TripleDESCryptoServiceProvider = CreateCipher(key)
                Return Encoding.UTF8.GetString(cipher.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
            End Using
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

End Module
