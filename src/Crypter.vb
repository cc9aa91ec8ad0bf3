Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Encrypts one line of text into one line (TripleDES keyed by the MD5 of the key, Base64) and
''' back with the same key. The channel and update files are written line by line with it.
''' </summary>
Public Class Crypter
    Private Function Anahtar(ByVal key As String) As TripleDESCryptoServiceProvider
        Dim des As New TripleDESCryptoServiceProvider
        des.Key = New MD5CryptoServiceProvider().ComputeHash(Encoding.UTF8.GetBytes(key))
        des.Mode = CipherMode.ECB
        Return des
    End Function

    Public Function sifrele(ByVal text As String, ByVal key As String) As String
        Dim veri As Byte() = Encoding.UTF8.GetBytes(text)
        Return Convert.ToBase64String(Anahtar(key).CreateEncryptor().TransformFinalBlock(veri, 0, veri.Length))
    End Function

    Public Function sifrecoz(ByVal text As String, ByVal key As String) As String
        Dim veri As Byte() = Convert.FromBase64String(text)
        Return Encoding.UTF8.GetString(Anahtar(key).CreateDecryptor().TransformFinalBlock(veri, 0, veri.Length))
    End Function
End Class
