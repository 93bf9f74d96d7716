Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Text encryption for the system ID. The result is Base64, so it stays printable.
''' </summary>
Public Class clsCrypto

    Private Shared ReadOnly KeySalt As Byte() = Encoding.ASCII.GetBytes("RconMax2SystemID")

    ''' <summary>
    ''' Encrypts sText with 128-bit AES. The key and IV are derived from sKey, so the same text and
    ''' key always give the same result.
    ''' </summary>
    Public Function EncryptString128Bit(ByVal sText As String, ByVal sKey As String) As String
        Using MyKeyBytes As New Rfc2898DeriveBytes(sKey, KeySalt, 1000)
            Using MyAes As Aes = Aes.Create()
                MyAes.KeySize = 128
                MyAes.Key = MyKeyBytes.GetBytes(16)
                MyAes.IV = MyKeyBytes.GetBytes(16)
                Dim TextBytes As Byte() = Encoding.UTF8.GetBytes(sText)
                Using MyEncryptor As ICryptoTransform = MyAes.CreateEncryptor()
                    Return Convert.ToBase64String(MyEncryptor.TransformFinalBlock(TextBytes, 0, TextBytes.Length))
                End Using
            End Using
        End Using
    End Function

End Class
