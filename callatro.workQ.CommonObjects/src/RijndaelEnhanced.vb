Imports System.Security.Cryptography
Imports System.Text

Namespace Encryption

    ''' <summary>
    ''' Symmetric encryption of text with Rijndael (AES, 256-bit key, CBC, PKCS7 padding). The key
    ''' is the SHA-256 hash of the pass phrase; the initial vector is the UTF-8 bytes of a text of
    ''' exactly 16 characters. Encrypt returns Base64 text, Decrypt takes it back, so the same pass
    ''' phrase and vector always turn the same plain text into the same cipher text.
    ''' </summary>
    Public Class RijndaelEnhanced

        Private ReadOnly mbytKey As Byte()
        Private ReadOnly mbytIV As Byte()

        Public Sub New(ByVal strPassPhrase As String, ByVal strInitVector As String)
            If strPassPhrase Is Nothing Then Throw New ArgumentNullException("strPassPhrase")
            If strInitVector Is Nothing Then Throw New ArgumentNullException("strInitVector")
            mbytIV = Encoding.UTF8.GetBytes(strInitVector)
            If mbytIV.Length <> 16 Then Throw New ArgumentException("The initial vector must be 16 bytes long.", "strInitVector")
            Using sha As SHA256 = SHA256.Create()
                mbytKey = sha.ComputeHash(Encoding.UTF8.GetBytes(strPassPhrase))
            End Using
        End Sub

        Public Function Encrypt(ByVal strPlainText As String) As String
            Dim bytPlain As Byte() = Encoding.UTF8.GetBytes(If(strPlainText, ""))
            Using alg As RijndaelManaged = CreateAlgorithm(), enc As ICryptoTransform = alg.CreateEncryptor(mbytKey, mbytIV)
                Return Convert.ToBase64String(enc.TransformFinalBlock(bytPlain, 0, bytPlain.Length))
            End Using
        End Function

        Public Function Decrypt(ByVal strCipherText As String) As String
            Dim bytCipher As Byte() = Convert.FromBase64String(strCipherText)
            Using alg As RijndaelManaged = CreateAlgorithm(), dec As ICryptoTransform = alg.CreateDecryptor(mbytKey, mbytIV)
                Return Encoding.UTF8.GetString(dec.TransformFinalBlock(bytCipher, 0, bytCipher.Length))
            End Using
        End Function

        Private Shared Function CreateAlgorithm() As RijndaelManaged
            Dim alg As New RijndaelManaged
            alg.KeySize = 256
            alg.BlockSize = 128
            alg.Mode = CipherMode.CBC
            alg.Padding = PaddingMode.PKCS7
            Return alg
        End Function

    End Class

End Namespace
