Imports System.Security.Cryptography

Namespace AesLib
    ''' <summary>
    ''' AES on one 16-byte block at a time. The callers cut their data into blocks and pad the
    ''' last one themselves, so there is no chaining mode and no padding here.
    ''' </summary>
    Public Class AesProvider
        Public Enum KeySize
            Aes256bit = 256
        End Enum

        Private Const BlockSize As Integer = 16
        Private Encryptor As ICryptoTransform
        Private Decryptor As ICryptoTransform

        Public Sub New(ByVal Size As KeySize, ByVal Key As Byte())
            Dim Aes As New AesManaged
            Aes.Mode = CipherMode.ECB
            Aes.Padding = PaddingMode.None
            Aes.KeySize = Size
            Aes.Key = Key
            Encryptor = Aes.CreateEncryptor()
            Decryptor = Aes.CreateDecryptor()
        End Sub

        Public Sub Encipher(ByVal Input As Byte(), ByVal Output As Byte())
            Encryptor.TransformBlock(Input, 0, BlockSize, Output, 0)
        End Sub

        Public Sub Decipher(ByVal Input As Byte(), ByVal Output As Byte())
            Decryptor.TransformBlock(Input, 0, BlockSize, Output, 0)
        End Sub
    End Class
End Namespace
