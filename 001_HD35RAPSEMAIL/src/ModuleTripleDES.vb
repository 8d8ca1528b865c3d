Imports System.Text
Imports Org.BouncyCastle.Crypto.Engines
Imports Org.BouncyCastle.Crypto.Modes
Imports Org.BouncyCastle.Crypto.Paddings
Imports Org.BouncyCastle.Crypto.Parameters

''' <summary>TripleDES encryption of texts (passwords, keys) with the key and iv the caller gives.</summary>
Module ModuleTripleDES
    ''' <summary>
    ''' Encrypts the UTF-8 bytes of <paramref name="Data"/> with TripleDES (CBC, PKCS7) and returns the cipher bytes.
    ''' The cipher is BouncyCastle's DESede, which takes any 16 or 24 byte key as it is: the framework's TripleDES
    ''' refuses keys whose parts repeat, as the keys the callers build do.
    ''' </summary>
    Public Function EncryptTextToMemory(ByVal Data As String, ByVal Key() As Byte, ByVal IV() As Byte) As Byte()
        Dim cifrario As New PaddedBufferedBlockCipher(New CbcBlockCipher(New DesEdeEngine()), New Pkcs7Padding())
        cifrario.Init(True, New ParametersWithIV(New KeyParameter(Key), IV))
        Return cifrario.DoFinal(New UTF8Encoding().GetBytes(Data))
    End Function
End Module
