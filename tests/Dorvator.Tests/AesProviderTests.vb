''' <summary>
''' Checks that the AES provider enciphers a known 256-bit key vector to its expected block, and
''' that deciphering one cipher block twice gives the plain block both times.
''' </summary>
Public Class AesProviderTests
    ''' <summary>
    ''' Two hex digits make each byte, so "0a1f" gives 10 and 31; an odd last digit is dropped, and
    ''' empty text gives an empty array.
    ''' </summary>
    Private Shared Function Hex(ByVal Text As String) As Byte()
        Dim Bytes(Text.Length \ 2 - 1) As Byte
        For i As Integer = 0 To Bytes.Length - 1
            Bytes(i) = Convert.ToByte(Text.Substring(i * 2, 2), 16)
        Next
        Return Bytes
    End Function

    <Fact>
    Public Sub EnciphersTheFips197Aes256Vector()
        Dim Aes As New AesLib.AesProvider(AesLib.AesProvider.KeySize.Aes256bit, Hex("000102030405060708090a0b0c0d0e0f101112131415161718191a1b1c1d1e1f"))
        Dim Output(15) As Byte
        Aes.Encipher(Hex("00112233445566778899aabbccddeeff"), Output)
        Assert.Equal(Hex("8ea2b7ca516745bfeafc49904b496089"), Output)
    End Sub

    <Fact>
    Public Sub DeciphersEachBlockOnItsOwn()
        Dim Key As Byte() = Hex("603deb1015ca71be2b73aef0857d77811f352c073b6108d72d9810a30914dff4")
        Dim Aes As New AesLib.AesProvider(AesLib.AesProvider.KeySize.Aes256bit, Key)
        ' Eight UTF-16 characters make 16 bytes, exactly one block.
        Dim Plain As Byte() = System.Text.Encoding.Unicode.GetBytes("Secret!!")
        Dim Cipher(15) As Byte, First(15) As Byte, Again(15) As Byte
        Aes.Encipher(Plain, Cipher)
        Aes.Decipher(Cipher, First)
        Aes.Decipher(Cipher, Again)
        Assert.Equal(Plain, First)
        Assert.Equal(Plain, Again)
    End Sub
End Class
