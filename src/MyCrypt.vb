Imports System.Security.Cryptography

''' <summary>Decrypts a saved setting: Base64 text of TripleDES (ECB, PKCS7) keyed by the MD5 of the key the caller passes.</summary>
Public Class MyCrypt
    Public Function Decrypt(ByVal cipherText As String, ByVal key As String) As String
        Using des As New TripleDESCryptoServiceProvider(), md5 As New MD5CryptoServiceProvider()
            des.Key = md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(key))
            des.Mode = CipherMode.ECB
            Dim data() As Byte = Convert.FromBase64String(cipherText)
            Return System.Text.Encoding.UTF8.GetString(des.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function
End Class
