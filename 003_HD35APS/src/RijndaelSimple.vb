Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Rijndael (AES, CBC) encryption of short texts such as the saved MySQL password. The key is
''' derived from passPhrase and saltValue with hashAlgorithm over passwordIterations rounds and
''' is keySize bits long; initVector gives the 16 bytes of the IV. The cipher text is Base64.
''' </summary>
Public Class RijndaelSimple

    Private Shared Function CreaCifratore(ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal keySize As Integer) As RijndaelManaged
        Dim chiave As New PasswordDeriveBytes(passPhrase, Encoding.ASCII.GetBytes(saltValue), hashAlgorithm, passwordIterations)
        Dim cifratore As New RijndaelManaged With {.Mode = CipherMode.CBC}
        cifratore.Key = chiave.GetBytes(keySize \ 8)
        Return cifratore
    End Function

    Public Shared Function Encrypt(ByVal plainText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        Using cifratore As RijndaelManaged = CreaCifratore(passPhrase, saltValue, hashAlgorithm, passwordIterations, keySize)
            Dim testo() As Byte = Encoding.UTF8.GetBytes(plainText)
            Using encryptor As ICryptoTransform = cifratore.CreateEncryptor(cifratore.Key, Encoding.ASCII.GetBytes(initVector))
                Return Convert.ToBase64String(encryptor.TransformFinalBlock(testo, 0, testo.Length))
            End Using
        End Using
    End Function

    Public Shared Function Decrypt(ByVal cipherText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        Using cifratore As RijndaelManaged = CreaCifratore(passPhrase, saltValue, hashAlgorithm, passwordIterations, keySize)
            Dim cifrato() As Byte = Convert.FromBase64String(cipherText)
            Using decryptor As ICryptoTransform = cifratore.CreateDecryptor(cifratore.Key, Encoding.ASCII.GetBytes(initVector))
                Return Encoding.UTF8.GetString(decryptor.TransformFinalBlock(cifrato, 0, cifrato.Length))
            End Using
        End Using
    End Function

End Class
