Imports System.Windows.Forms
Imports JalnoNex

''' <summary>
''' The program's start: logo (the splash the application opens) shows the licence on the first
''' start only and checks the licence, the screen and the libraries; then the main window that it
''' shows, Sistema.voMain, logs the user in, shows the developer's news (from the stand-in server)
''' and, with no films yet, the start window.
''' </summary>
Public Class ArranqueTests

    Private vistos As New List(Of String)
    Private licencias As Integer

    ''' <summary>Answers each window of the start as a user would.</summary>
    Private Sub Robot(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
            If Not f.Visible Then Continue For
            If Not vistos.Contains(f.GetType.Name) Then vistos.Add(f.GetType.Name)
            If TypeOf f Is licencia Then
                licencias += 1
                DirectCast(f, licencia).btn_aceptar.PerformClick()
            ElseIf TypeOf f Is VersionNoRegistrada Then
                DirectCast(f, VersionNoRegistrada).btn_continuar.PerformClick()
            ElseIf TypeOf f Is login Then
                Dim l As login = DirectCast(f, login)
                If l.user_upper.Items.Count > 0 Then
                    l.user_upper.SelectedIndex = 0
                    l.pass.Text = "1234"
                    l.btnOK.PerformClick()
                End If
            ElseIf TypeOf f Is soporte Then
                f.Close()
            ElseIf TypeOf f Is VentanaInicio Then
                DirectCast(f, VentanaInicio).btnCANCEL.PerformClick()
            End If
        Next
    End Sub

    <Fact>
    Public Sub El_programa_arranca_hasta_la_ventana_principal()
        Dim d As String = Sistema.d_programa
        Dim usuarios As String = Path.Combine(d, "Usuarios", "Usuarios.ini")
        Dim clave As String = PhoenixLicenser.DES.CicloEncriptar("032506", "032506", 4)
        File.Delete(Sistema.f_licenciaAceptada)
        Directory.CreateDirectory(Path.GetDirectoryName(usuarios))
        File.WriteAllText(usuarios, PhoenixLicenser.AES.Encrypt("Ana|ana|1234|Administrador|Si|Manual", clave, "s@lTvAlUe", "SHA1", 5, "@1B2c3D4e5F6g7H8", 256) & vbCrLf)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, AddressOf Robot
        t.Start()
        Dim m As main = Sistema.voMain
        File.Delete(Path.Combine(d, "newslog.dll"))
        Dim srv As New ServidorStandIn
        Try
            Dim splash As New logo
            Assert.Equal(1, licencias)
            Assert.True(File.Exists(Sistema.f_licenciaAceptada))
            splash.Dispose()
            splash = New logo
            Assert.Equal(1, licencias)
            splash.CheckResolution()
            splash.CheckLibrerias()
            splash.Dispose()

            m.Show()
            Application.DoEvents()
            Assert.Equal({"licencia", "VersionNoRegistrada", "login", "soporte", "VentanaInicio"}, vistos.Where(Function(v) v <> "logo" AndAlso v <> "main").ToArray)
            Assert.True(Sistema.LOGUEADO)
            Assert.True(Sistema.CuentaAdministrador)
            Assert.True(Sistema.INICIADO)
            Assert.False(Sistema.VERSION_REGISTRADA)
            Assert.Same(m, Sistema.voMain)
            Assert.True(m.lista.Visible)
            Assert.True(m.MainMenu.Visible)
            Assert.Equal(New String() {"Archivo", "Ver", "Estadísticas", "Autocompletado", "Importar", "Exportar", "Directorios", "Opciones", "Diseño", "Ayuda"}, m.MainMenu.Items.Cast(Of ToolStripItem).Where(Function(i) i.Visible).Select(Function(i) i.Text.Replace("&", "")).ToArray)
        Finally
            t.Stop()
            srv.Dispose()
            m.Hide()
            Sistema.LOGUEADO = False
            Sistema.INICIADO = False
            File.Delete(usuarios)
            File.Delete(Path.Combine(d, "newslog.dll"))
        End Try
    End Sub

End Class
