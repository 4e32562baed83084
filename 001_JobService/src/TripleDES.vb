Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Encrypts and decrypts strings with 3DES (CBC, PKCS7) under the key and IV given to New.
''' Encrypt returns Base64 text, which Decrypt takes back. This one file serves the job service
''' and the console (003 links it), so a password saved by one is read by the other.
''' </summary>
Public Class TripleDES
    Private key() As Byte
    Private iv() As Byte

    Public Sub New(ByVal key() As Byte, ByVal iv() As Byte)
        Me.key = key
        Me.iv = iv
    End Sub

    Public Function Encrypt(ByVal plainText As String) As String
        Dim data() As Byte = Encoding.UTF8.GetBytes(plainText)
        Return Convert.ToBase64String(Transform(data, True))
    End Function

    Public Function Decrypt(ByVal cipherText As String) As String
        Dim data() As Byte = Convert.FromBase64String(cipherText)
        Return Encoding.UTF8.GetString(Transform(data, False))
    End Function

    Private Function Transform(ByVal data() As Byte, ByVal encrypting As Boolean) As Byte()
        Using provider As New TripleDESCryptoServiceProvider
            Dim transformer As ICryptoTransform
            If encrypting Then
                transformer = provider.CreateEncryptor(key, iv)
            Else
                transformer = provider.CreateDecryptor(key, iv)
            End If
            Using buffer As New MemoryStream
                Using stream As New CryptoStream(buffer, transformer, CryptoStreamMode.Write)
                    stream.Write(data, 0, data.Length)
                    stream.FlushFinalBlock()
                End Using
                Return buffer.ToArray()
            End Using
        End Using
    End Function
End Class
