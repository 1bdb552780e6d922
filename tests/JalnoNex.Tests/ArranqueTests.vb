Imports System.Windows.Forms
Imports JalnoNex

''' <summary>
''' The program's start: logo (the splash the application opens) shows the licence on the first
''' start only and checks the licence, the screen and the libraries; then the main window that it
''' shows, Sistema.voMain, logs the user in, shows the developer's news (from the stand-in server)
''' and, with no films yet, the start window.
''' </summary>
Public Class ArranqueTests
    Inherits Programa

    <Fact>
    Public Sub El_programa_arranca_hasta_la_ventana_principal()
        Dim vistos As New List(Of String)
        Dim licencias As Integer = 0
        Dim usuarios As String = Path.Combine(Sistema.d_programa, "Usuarios", "Usuarios.ini")
        Dim clave As String = PhoenixLicenser.DES.CicloEncriptar("032506", "032506", 4)
        Apartar(Sistema.f_licenciaAceptada, usuarios, Sistema.d_programa & "newslog.dll")
        Directory.CreateDirectory(Path.GetDirectoryName(usuarios))
        File.WriteAllText(usuarios, PhoenixLicenser.AES.Encrypt("Ana|ana|1234|Administrador|Si|Manual", clave, "s@lTvAlUe", "SHA1", 5, "@1B2c3D4e5F6g7H8", 256) & vbCrLf)
        ' Each window of the start answered as a user would.
        Using t As Timer = Contestar(Sub(f)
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
                                     End Sub), srv As New ServidorStandIn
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
                m.Hide()
                ' main's Load puts its icon in the tray.
                m.nicon.Visible = False
            End Try
        End Using
    End Sub

End Class
