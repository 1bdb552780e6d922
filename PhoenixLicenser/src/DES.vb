' Encrypts text with Triple DES under a key taken from the MD5 hash of a passphrase and returns it
' as lowercase hex, and turns such hex back into text given the same passphrase and mode. The
' cycle functions chain rounds, each feeding the previous round's hex output in as the next input,
' so CicloDesencriptar with the same key and count undoes CicloEncriptar.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text


Public Class DES
    Public Shared Function Encriptar(ByVal InputString As String, ByVal SecretKey As String, Optional ByVal CyphMode As CipherMode = CipherMode.ECB) As String
        Dim EncriptedData() As Byte
        Dim cryptostream As CryptoStream
        Dim tripledes As TripleDESCryptoServiceProvider
        Dim md5 As MD5CryptoServiceProvider
        Dim DataToEncrypt() As Byte

        Try
            tripledes = New TripleDESCryptoServiceProvider
            DataToEncrypt = Encoding.UTF8.GetBytes(InputString)
            'Hashear los datos usando MD5
            md5 = New MD5CryptoServiceProvider
            ' MD5 yields 16 bytes, which TripleDES accepts as a two-part key; the passphrase is
            ' read as ASCII, so non-ASCII characters are replaced before hashing.
            tripledes.Key = md5.ComputeHash(Encoding.ASCII.GetBytes(SecretKey))
            tripledes.Mode = CyphMode
            Dim ms As New MemoryStream
            cryptostream = New CryptoStream(ms, tripledes.CreateEncryptor, CryptoStreamMode.Write)
            cryptostream.Write(DataToEncrypt, 0, DataToEncrypt.Length)
            ' FlushFinalBlock writes the padded last block; with the default PKCS7 padding and
            ' 8-byte blocks, 5 input bytes become 8 output bytes and 16 input bytes become 24.
            cryptostream.FlushFinalBlock()

            Dim sb As New StringBuilder
            Dim x As Integer

            EncriptedData = ms.ToArray
            ms.Close()

            ' Two hex digits per byte, so 24 bytes give a 48-character string.
            For x = 0 To UBound(EncriptedData)
                'Encriptar data por cada caracter encriptado a hexadecimal
                sb.AppendFormat("{0:x2}", EncriptedData(x))
            Next
            Encriptar = sb.ToString
        Catch ex As System.Security.Cryptography.CryptographicException
            ' Only cryptographic failures become an empty result; other exceptions reach the
            ' caller.
            Encriptar = ""
        End Try

    End Function

    Public Shared Function Desencriptar(ByVal InputString As String, ByVal SecretKey As String, Optional ByVal CyphMode As CipherMode = CipherMode.ECB) As String
        Dim EncriptedData() As Byte
        Dim btIn() As Byte
        Dim tripledes As TripleDESCryptoServiceProvider
        Dim Transforms As ICryptoTransform
        Dim md5 As MD5CryptoServiceProvider
        Dim x As Integer

        If InputString = String.Empty Then
            Return ""
        End If

        tripledes = New TripleDESCryptoServiceProvider
        ' Two hex characters per byte: 48 characters give upper bound 23, so 24 bytes.
        ReDim btIn(CInt(InputString.Length / 2 - 1))

        'Crear llaves
        'Hashear el datos
        md5 = New MD5CryptoServiceProvider
        tripledes.Key = md5.ComputeHash(Encoding.ASCII.GetBytes(SecretKey))
        tripledes.Mode = CyphMode

        For x = 0 To btIn.Length - 1
            ' Parses each character pair as base 16, so "3f" becomes 63.
            Dim iVal As Integer = Convert.ToInt32(InputString.Substring(x * 2, 2), 16)
            Dim bc As New System.ComponentModel.ByteConverter
            btIn(x) = CType(bc.ConvertTo(iVal, GetType(Byte)), Byte)
        Next
        Dim ms As New MemoryStream

        Transforms = tripledes.CreateDecryptor
        Dim cryptostream As New CryptoStream(ms, Transforms, CryptoStreamMode.Write)
        cryptostream.Write(btIn, 0, btIn.Length)
        cryptostream.FlushFinalBlock()

        Dim sb As New StringBuilder

        EncriptedData = ms.ToArray
        ms.Close()

        For x = 0 To UBound(EncriptedData)
            ' Each decrypted byte becomes one character via Chr, which matches the hex text
            ' produced by earlier rounds.
            sb.Append(Chr(EncriptedData(x)))
        Next
        Desencriptar = sb.ToString
    End Function

    Public Shared Function CicloEncriptar(ByVal str As String, ByVal key As String, Optional ByVal CICLOS As Integer = 1)
        Dim loopcount As Integer = 0
        Dim enc_str As String = ""
        enc_str = str
        ' Rounds compound the growth: a 16-character input becomes 48 hex characters after one
        ' round and 112 after two.
        Do While loopcount < CICLOS
            enc_str = Encriptar(enc_str, key, CipherMode.ECB)
            loopcount = loopcount + 1
        Loop
        Return enc_str
    End Function

    Public Shared Function CicloDesencriptar(ByVal str As String, ByVal key As String, Optional ByVal CICLOS As Integer = 1)
        Dim loopcount As Integer = 0
        Dim enc_str As String = ""
        enc_str = str
        Do While loopcount < CICLOS
            enc_str = Desencriptar(enc_str, key, CipherMode.ECB)
            loopcount = loopcount + 1
        Loop
        Return enc_str
    End Function

End Class
