Imports System.Security.Cryptography
Imports System.Text

' Declared at the global level so that "Imports Crypto" resolves from every file of the project.
Namespace Global.Crypto
''' <summary>
''' TripleDES with a key hashed from a passphrase; cipher text is Base64.
''' </summary>
Public Class Cipher
    Private ReadOnly tripleDes As New TripleDESCryptoServiceProvider()

    Public Sub New(ByVal passphrase As String)
        tripleDes.Key = New MD5CryptoServiceProvider().ComputeHash(Encoding.UTF8.GetBytes(passphrase))
        tripleDes.Mode = CipherMode.ECB
    End Sub

    Public Function Encrypt(ByVal plainText As String) As String
        Dim plainBytes As Byte() = Encoding.UTF8.GetBytes(plainText)
        Return Convert.ToBase64String(tripleDes.CreateEncryptor().TransformFinalBlock(plainBytes, 0, plainBytes.Length))
    End Function

    ''' <summary>
    ''' Text that is not Base64 of something this passphrase encrypted gives "".
    ''' </summary>
    Public Function Decrypt(ByVal cipherText As String) As String
        Try
            Dim cipherBytes As Byte() = Convert.FromBase64String(cipherText)
            Return Encoding.UTF8.GetString(tripleDes.CreateDecryptor().TransformFinalBlock(cipherBytes, 0, cipherBytes.Length))
        Catch ex As FormatException
            Return ""
        Catch ex As CryptographicException
            Return ""
        Catch ex As ArgumentException
            ' Mono's decryptor throws this for bytes that are not whole blocks.
            Return ""
        End Try
    End Function
End Class
End Namespace
