Imports PhoenixLicenser

Public Class LicenserTests

    <Fact>
    Public Sub DES_CicloEncriptar_round_trips()
        Dim cifrado As String = DES.CicloEncriptar("abc|def", "k", 4)
        Assert.NotEqual("abc|def", cifrado)
        Assert.Equal("abc|def", DES.CicloDesencriptar(cifrado, "k", 4))
    End Sub

    <Fact>
    Public Sub AES_round_trips_and_refuses_a_wrong_pass_phrase()
        Dim linea As String = "Ana|ana|1234|administrador|si|Manual"
        Dim cifrado As String = AES.Encrypt(linea, "pass", "s@lTvAlUe", "SHA1", 5, "@1B2c3D4e5F6g7H8", 256)
        Assert.DoesNotContain(vbLf, cifrado)
        Assert.Equal(linea, AES.Decrypt(cifrado, "pass", "s@lTvAlUe", "SHA1", 5, "@1B2c3D4e5F6g7H8", 256))
        Dim leido As String = Nothing
        Try
            leido = AES.Decrypt(cifrado, "otra", "s@lTvAlUe", "SHA1", 5, "@1B2c3D4e5F6g7H8", 256)
        Catch ex As Security.Cryptography.CryptographicException
        End Try
        Assert.NotEqual(linea, leido)
    End Sub

    <Fact>
    Public Sub CheckLicense_refuses_once_a_product_code_is_set()
        Dim f As New Functions
        f.SetCodigo("CODIGO")
        Assert.False(f.CheckLicense(""))
        Assert.False(f.CheckLicense(DES.CicloEncriptar(UniqueIDs.GetProcessorId(), UniqueIDs.GetProcessorId(), 8)))
    End Sub

End Class
