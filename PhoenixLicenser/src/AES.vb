Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Cifrado simétrico Rijndael (AES) con la clave derivada de una frase de paso y una sal.
''' El texto cifrado se devuelve en Base64, en una sola línea.
''' </summary>
Public Class AES

    Public Shared Function Encrypt(ByVal plainText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        Dim datos() As Byte = Encoding.UTF8.GetBytes(plainText)
        Dim ms As New MemoryStream
        Dim cs As New CryptoStream(ms, CrearCifrador(passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize, True), CryptoStreamMode.Write)
        cs.Write(datos, 0, datos.Length)
        cs.FlushFinalBlock()
        Dim cifrado() As Byte = ms.ToArray()
        cs.Close()
        Return Convert.ToBase64String(cifrado)
    End Function

    Public Shared Function Decrypt(ByVal cipherText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        Dim cifrado() As Byte = Convert.FromBase64String(cipherText)
        Dim ms As New MemoryStream
        Dim cs As New CryptoStream(ms, CrearCifrador(passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize, False), CryptoStreamMode.Write)
        cs.Write(cifrado, 0, cifrado.Length)
        cs.FlushFinalBlock()
        Dim datos() As Byte = ms.ToArray()
        cs.Close()
        Return Encoding.UTF8.GetString(datos)
    End Function

    Private Shared Function CrearCifrador(ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer, ByVal cifrar As Boolean) As ICryptoTransform
        Dim clave As New PasswordDeriveBytes(passPhrase, Encoding.ASCII.GetBytes(saltValue), hashAlgorithm, passwordIterations)
        Dim rijndael As New RijndaelManaged
        rijndael.Mode = CipherMode.CBC
        Dim keyBytes() As Byte = clave.GetBytes(keySize \ 8)
        Dim ivBytes() As Byte = Encoding.ASCII.GetBytes(initVector)
        If cifrar Then Return rijndael.CreateEncryptor(keyBytes, ivBytes)
        Return rijndael.CreateDecryptor(keyBytes, ivBytes)
    End Function

End Class
