Imports System.Windows.Forms

' The windows are clicked through the control's own OnClick (Pulsar), so no window is shown unless
' a test says so.
Public Class VentanasTests
    Inherits Programa

    Private Shared Sub Cargar(ByVal f As Form)
        Lanzar(f, "OnLoad")
    End Sub

    <Fact>
    Public Sub licencia_accepted_writes_the_file_logo_looks_for()
        Apartar(Sistema.f_licenciaAceptada)
        Using v As New licencia
            Assert.NotNull(v.texto_licencia)
            Pulsar(v.btn_aceptar)
            Assert.Equal(DialogResult.OK, v.DialogResult)
        End Using
        Assert.True(File.Exists(Sistema.f_licenciaAceptada))
    End Sub

    <Fact>
    Public Sub soporte_starts_its_network_check_when_it_opens()
        Using s As New soporte
            Cargar(s)
            Assert.True(s.tcontrol.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub RenameBox_can_be_shown_again_after_OK()
        Using r As New RenameBox, t As Timer = Contestar(Sub(f) If f Is r Then r.btnOK.PerformClick())
            Assert.Equal(DialogResult.OK, r.ShowDialog())
            Assert.Equal(DialogResult.OK, r.ShowDialog())
        End Using
    End Sub

    <Fact>
    Public Sub AdminUsuarios_saves_users_that_login_accepts_with_their_rating()
        Apartar(Sistema.d_programa & "Usuarios\")
        Using a As New AdminUsuarios
            a.lista.Rows.Add("Ana", "ana", "x", "Administrador", "Manual")
            a.lista.Rows.Add("Luis", "luis", "y", "Todos los públicos (TP)", "Manual")
            Pulsar(a.btn_guardar)
            Assert.Equal(DialogResult.Yes, a.DialogResult)
        End Using
        ' Read back by the window itself, to edit them.
        Using a As New AdminUsuarios
            Cargar(a)
            Assert.Equal("luis", a.lista.Rows(1).Cells(1).Value)
        End Using
        Using l As New login
            l.cargar_usuarios(False)
            l.user_upper.SelectedIndex = 1
            l.pass.Text = "y"
            l.ok()
            Assert.Equal(DialogResult.Yes, l.DialogResult)
            Assert.False(l.EsCuentaAdm)
            Assert.Equal("0", l.RATE)
        End Using
    End Sub

    <Fact>
    Public Sub AdminUsuarios_saves_when_the_administrator_has_a_tipo_login_takes_as_administrator()
        ' A users file whose administrator has the tipo "administrador" (login: any tipo without a rate).
        Apartar(Sistema.d_programa & "Usuarios\")
        Directory.CreateDirectory(Sistema.d_programa.Replace("\", "/") & "Usuarios")
        File.WriteAllText(Sistema.d_programa & "Usuarios\Usuarios.ini", PhoenixLicenser.AES.Encrypt("Admin|admin|1234|administrador|si|Manual",
            PhoenixLicenser.DES.CicloEncriptar("032506", "032506", 4), "s@lTvAlUe", "SHA1", 5, "@1B2c3D4e5F6g7H8", 256) & vbCrLf)
        EntrarComoAdministrador()
        Dim guardado As DialogResult
        Dim pedido As Boolean = False
        Using Contestar(Sub(f)
                            If TypeOf f Is AdminUsuarios AndAlso Not pedido Then
                                pedido = True
                                Dim a As AdminUsuarios = DirectCast(f, AdminUsuarios)
                                a.lista.Rows.Add("Luis", "luis", "y", "Mayores de 16 años", "Manual")
                                a.BeginInvoke(New Action(Sub()
                                                             Pulsar(a.btn_guardar)
                                                             guardado = a.DialogResult
                                                             If guardado <> DialogResult.Yes Then a.Close()
                                                         End Sub))
                            ElseIf TypeOf f Is info_avanzada Then
                                f.DialogResult = DialogResult.Yes
                            End If
                        End Sub)
            Pulsar(m.ConfiguraciónDeUsuariosToolStripMenuItem)
        End Using
        Assert.Equal(DialogResult.Yes, guardado)
        Using l As New login
            l.cargar_usuarios(False)
            Assert.Equal({"ADMIN", "LUIS"}, l.user_upper.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub VentanaInicio_returns_the_chosen_option_and_Retry_for_virtual_entries()
        Using v As New VentanaInicio
            v.d_peliculas = Sistema.d_programa & "no_existe\"
            Cargar(v)
            Assert.False(v.OPC1a.Enabled)
            Pulsar(v.OPC1c)
            Assert.Equal(DialogResult.OK, v.DialogResult)
            Assert.Equal("1c", v.OPC_SELECTED)
            Pulsar(v.OPC4)
            Assert.Equal(DialogResult.Retry, v.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub TiposExport_OK_gives_the_number_main_exports_by()
        Using t As New TiposExport
            t.opc4.Checked = True
            Pulsar(t.btnOK)
            Assert.Equal(DialogResult.OK, t.DialogResult)
            Assert.Equal(4, t.TIPO_EXPORTACION)
        End Using
    End Sub

    <Fact>
    Public Sub GestorBBDD_lists_the_catalogue_folders()
        Directory.CreateDirectory(Sistema.d_bbdd & "ColeccionPrueba")
        Using g As New GestorBBDD
            Cargar(g)
            Assert.Contains("ColeccionPrueba", g.bbdd_DISPONIBLES.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub ScoreBox_offers_the_values_of_the_grid_score_column()
        Dim cestado As DataGridViewComboBoxColumn = DirectCast(m.lista.Columns("cestado"), DataGridViewComboBoxColumn)
        Using s As New ScoreBox
            Assert.Equal(cestado.Items.Cast(Of Object)(), s.NewScore.Items.Cast(Of Object)())
        End Using
    End Sub

    <Fact>
    Public Sub SearchCNTinWeb_offers_the_servers_of_ServidoresCnt()
        Dim f As String = Sistema.d_config & "ServidoresCnt.ini"
        Apartar(f)
        File.WriteAllLines(f, New String() {"http://127.0.0.1/cnt1/", "", "http://127.0.0.1/cnt2/"})
        Using s As New SearchCNTinWeb
            Cargar(s)
            Assert.Equal(New Object() {"http://127.0.0.1/cnt1/", "http://127.0.0.1/cnt2/"}, s.servidores.Items.Cast(Of Object)())
        End Using
    End Sub

    <Fact>
    Public Sub GestorFormatos_knows_video_extensions_and_keeps_the_edited_list()
        Apartar(GestorFormatos.f_formatos)
        Assert.True(GestorFormatos.ExtensionValida(".AVI"))
        Assert.False(GestorFormatos.ExtensionValida(".txt"))
        Using g As New GestorFormatos
            Cargar(g)
            g.nuevo_formato.Text = ".Txt"
            Pulsar(g.btn_add)
            Pulsar(g.btnOK)
        End Using
        Assert.True(GestorFormatos.ExtensionValida(".txt"))
        Assert.True(GestorFormatos.ExtensionValida(".avi"))
    End Sub

    <Fact>
    Public Sub Favoritos_close_hides_only_its_own_window()
        Dim favs As Favoritos = Privado(Of Favoritos)("goFavoritos")
        Dim recom As Favoritos = Privado(Of Favoritos)("goRecomendaciones")
        favs.MiFavControl.TIPO_CONTROL = "favs"
        recom.MiFavControl.TIPO_CONTROL = "recom"
        favs.Show()
        recom.Show()
        Try
            recom.Close()
            Assert.False(recom.Visible)
            Assert.False(recom.IsDisposed)
            Assert.True(favs.Visible)
            favs.Close()
            Assert.False(favs.Visible)
        Finally
            favs.Hide()
            recom.Hide()
        End Try
    End Sub

    <Fact>
    Public Sub REGEDIT_disables_the_IE_script_debugger()
        REGEDIT.setClave_IE_DisableScriptDebugger(True)
        Using clave As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main")
            Assert.Equal("yes", clave.GetValue("Disable Script Debugger"))
        End Using
    End Sub

End Class
