Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>TripleDES encryption of texts (passwords, keys) with the key and iv the caller gives.</summary>
Module ModuleTripleDES
    ''' <summary>Encrypts the UTF-8 bytes of <paramref name="Data"/> with TripleDES (CBC, PKCS7) and returns the cipher bytes.</summary>
    Public Function EncryptTextToMemory(ByVal Data As String, ByVal Key() As Byte, ByVal IV() As Byte) As Byte()
        Using tdes As TripleDES = TripleDES.Create()
            Using mStream As New MemoryStream()
                Using cStream As New CryptoStream(mStream, tdes.CreateEncryptor(Key, IV), CryptoStreamMode.Write)
                    Dim toEncrypt() As Byte = New UTF8Encoding().GetBytes(Data)
                    cStream.Write(toEncrypt, 0, toEncrypt.Length)
                    cStream.FlushFinalBlock()
                    Return mStream.ToArray()
                End Using
            End Using
        End Using
    End Function
End Module
