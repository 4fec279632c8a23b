Imports System.Security.Cryptography
Imports System.Text

Namespace ValmeRex
''' <summary>
''' Makes the key and IV of the licence file's encryption (see EncryptStream) from a pass phrase.
''' </summary>
Public Class Encryption
    ''' <summary>
    ''' A 256-bit AES key: the SHA-256 hash of the pass phrase.
    ''' </summary>
    Public Shared Function CreateKey(ByVal passPhrase As String) As Byte()
        Using sha As SHA256 = SHA256.Create()
            Return sha.ComputeHash(Encoding.UTF8.GetBytes(passPhrase))
        End Using
    End Function

    ''' <summary>
    ''' A 128-bit IV: the MD5 hash of the pass phrase.
    ''' </summary>
    Public Shared Function CreateIV(ByVal passPhrase As String) As Byte()
        Using md As MD5 = MD5.Create()
            Return md.ComputeHash(Encoding.UTF8.GetBytes(passPhrase))
        End Using
    End Function
End Class
End Namespace
