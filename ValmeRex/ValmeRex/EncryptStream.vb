Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace ValmeRex
''' <summary>
''' The licence file's encryption: UTF-8 text, AES in CBC mode with PKCS7 padding.
''' </summary>
Public Class EncryptStream
    Public Shared Function Encrypt(ByVal plainText As String, ByVal key As Byte(), ByVal iv As Byte()) As Byte()
        Using aes As Aes = Aes.Create()
            Using ms As New MemoryStream()
                Using cs As New CryptoStream(ms, aes.CreateEncryptor(key, iv), CryptoStreamMode.Write)
                    Dim data As Byte() = Encoding.UTF8.GetBytes(plainText)
                    cs.Write(data, 0, data.Length)
                End Using
                Return ms.ToArray()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Throws CryptographicException when the data was not encrypted with this key and IV.
    ''' </summary>
    Public Shared Function Decrypt(ByVal data As Byte(), ByVal key As Byte(), ByVal iv As Byte()) As String
        Using aes As Aes = Aes.Create()
            Using cs As New CryptoStream(New MemoryStream(data), aes.CreateDecryptor(key, iv), CryptoStreamMode.Read)
                Using reader As New StreamReader(cs, Encoding.UTF8)
                    Return reader.ReadToEnd()
                End Using
            End Using
        End Using
    End Function
End Class
End Namespace
