Imports System.Reflection
Imports System.Windows.Forms

' The windows' controls are Friend in the program: the tests find them by name and click them
' through the control's own OnClick, so no window is shown unless a test says so.
Public Class VentanasTests

    Private Shared Function Ctl(Of T As Control)(ByVal padre As Control, ByVal nombre As String) As T
        Return DirectCast(padre.Controls.Find(nombre, True)(0), T)
    End Function

    Private Shared Sub Pulsar(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Sub Cargar(ByVal f As Form)
        GetType(Form).GetMethod("OnLoad", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, New Object() {EventArgs.Empty})
    End Sub

    ' Removes a folder a test made, leaving it if it was there before.
    Private Shared Sub BorrarSiNueva(ByVal carpeta As String, ByVal existia As Boolean)
        If Not existia AndAlso Directory.Exists(carpeta) Then Directory.Delete(carpeta, True)
    End Sub

    <Fact>
    Public Sub licencia_accepted_writes_the_file_logo_looks_for()
        Dim f As String = Sistema.f_licenciaAceptada
        If File.Exists(f) Then File.Delete(f)
        Using v As New licencia
            Assert.NotNull(Ctl(Of RichTextBox)(v, "texto_licencia"))
            Pulsar(Ctl(Of Button)(v, "btn_aceptar"))
            Assert.Equal(DialogResult.OK, v.DialogResult)
        End Using
        Assert.True(File.Exists(f))
        File.Delete(f)
    End Sub

    <Fact>
    Public Sub RenameBox_can_be_shown_again_after_OK()
        Using r As New RenameBox
            Dim ticks As Integer = 0
            Dim t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ticks += 1
                                   If ticks > 50 Then r.DialogResult = DialogResult.Abort
                                   If r.Visible Then Ctl(Of Button)(r, "btnOK").PerformClick()
                               End Sub
            t.Start()
            Assert.Equal(DialogResult.OK, r.ShowDialog())
            Assert.Equal(DialogResult.OK, r.ShowDialog())
            t.Stop()
        End Using
    End Sub

    <Fact>
    Public Sub AdminUsuarios_saves_users_that_login_accepts_with_their_rating()
        Dim d_usuarios As String = Sistema.d_programa & "Usuarios\"
        Try
            Using a As New AdminUsuarios
                Dim lista As DataGridView = Ctl(Of DataGridView)(a, "lista")
                lista.Rows.Add("Ana", "ana", "x", "Administrador", "Manual")
                lista.Rows.Add("Luis", "luis", "y", "Todos los públicos (TP)", "Manual")
                Pulsar(Ctl(Of Button)(a, "btn_guardar"))
                Assert.Equal(DialogResult.Yes, a.DialogResult)
            End Using
            ' Read back by the window itself, to edit them.
            Using a As New AdminUsuarios
                Cargar(a)
                Assert.Equal("luis", Ctl(Of DataGridView)(a, "lista").Rows(1).Cells(1).Value)
            End Using
            Using l As New login
                l.cargar_usuarios(False)
                Ctl(Of ComboBox)(l, "user_upper").SelectedIndex = 1
                Ctl(Of TextBox)(l, "pass").Text = "y"
                l.ok()
                Assert.Equal(DialogResult.Yes, l.DialogResult)
                Assert.False(l.EsCuentaAdm)
                Assert.Equal("0", l.RATE)
            End Using
        Finally
            If Directory.Exists(d_usuarios) Then Directory.Delete(d_usuarios, True)
        End Try
    End Sub

    <Fact>
    Public Sub VentanaInicio_returns_the_chosen_option_and_Retry_for_virtual_entries()
        Using v As New VentanaInicio
            v.d_peliculas = Sistema.d_programa & "no_existe\"
            Cargar(v)
            Assert.False(Ctl(Of Button)(v, "OPC1a").Enabled)
            Pulsar(Ctl(Of Button)(v, "OPC1c"))
            Assert.Equal(DialogResult.OK, v.DialogResult)
            Assert.Equal("1c", v.OPC_SELECTED)
            Pulsar(Ctl(Of CheckBox)(v, "OPC4"))
            Assert.Equal(DialogResult.Retry, v.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub TiposExport_OK_gives_the_number_main_exports_by()
        Using t As New TiposExport
            Ctl(Of RadioButton)(t, "opc4").Checked = True
            Pulsar(Ctl(Of Button)(t, "btnOK"))
            Assert.Equal(DialogResult.OK, t.DialogResult)
            Assert.Equal(4, t.TIPO_EXPORTACION)
        End Using
    End Sub

    <Fact>
    Public Sub GestorBBDD_lists_the_catalogue_folders()
        Dim existia As Boolean = Directory.Exists(Sistema.d_bbdd)
        Dim carpeta As String = Sistema.d_bbdd & "ColeccionPrueba"
        Directory.CreateDirectory(carpeta)
        Try
            Using g As New GestorBBDD
                Cargar(g)
                Assert.Contains("ColeccionPrueba", Ctl(Of ComboBox)(g, "bbdd_DISPONIBLES").Items.Cast(Of String)())
            End Using
        Finally
            Directory.Delete(carpeta)
            BorrarSiNueva(Sistema.d_bbdd, existia)
        End Try
    End Sub

    <Fact>
    Public Sub ScoreBox_offers_the_values_of_the_grid_score_column()
        Dim cestado As DataGridViewComboBoxColumn = DirectCast(Ctl(Of DataGridView)(Sistema.voMain, "lista").Columns("cestado"), DataGridViewComboBoxColumn)
        Using s As New ScoreBox
            Assert.Equal(cestado.Items.Cast(Of Object)(), Ctl(Of ComboBox)(s, "NewScore").Items.Cast(Of Object)())
        End Using
    End Sub

    <Fact>
    Public Sub SearchCNTinWeb_offers_the_servers_of_ServidoresCnt()
        Dim f As String = Sistema.d_config & "ServidoresCnt.ini"
        Dim existia As Boolean = Directory.Exists(Sistema.d_config)
        Directory.CreateDirectory(Sistema.d_config)
        File.WriteAllLines(f, New String() {"http://127.0.0.1/cnt1/", "", "http://127.0.0.1/cnt2/"})
        Try
            Using s As New SearchCNTinWeb
                Cargar(s)
                Assert.Equal(New Object() {"http://127.0.0.1/cnt1/", "http://127.0.0.1/cnt2/"}, Ctl(Of ComboBox)(s, "servidores").Items.Cast(Of Object)())
            End Using
        Finally
            File.Delete(f)
            BorrarSiNueva(Sistema.d_config, existia)
        End Try
    End Sub

    <Fact>
    Public Sub GestorFormatos_knows_video_extensions_and_keeps_the_edited_list()
        Dim existia As Boolean = Directory.Exists(Sistema.d_config)
        If File.Exists(GestorFormatos.f_formatos) Then File.Delete(GestorFormatos.f_formatos)
        Try
            Assert.True(GestorFormatos.ExtensionValida(".AVI"))
            Assert.False(GestorFormatos.ExtensionValida(".txt"))
            Using g As New GestorFormatos
                Cargar(g)
                Ctl(Of TextBox)(g, "nuevo_formato").Text = ".Txt"
                Pulsar(Ctl(Of Button)(g, "btn_add"))
                Pulsar(Ctl(Of Button)(g, "btnOK"))
            End Using
            Assert.True(GestorFormatos.ExtensionValida(".txt"))
            Assert.True(GestorFormatos.ExtensionValida(".avi"))
        Finally
            File.Delete(GestorFormatos.f_formatos)
            BorrarSiNueva(Sistema.d_config, existia)
        End Try
    End Sub

    <Fact>
    Public Sub Favoritos_close_hides_only_its_own_window()
        Dim m As main = Sistema.voMain
        Dim favs As Favoritos = DirectCast(GetType(main).GetField("goFavoritos", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(m), Favoritos)
        Dim recom As Favoritos = DirectCast(GetType(main).GetField("goRecomendaciones", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(m), Favoritos)
        Ctl(Of FavControl)(favs, "MiFavControl").TIPO_CONTROL = "favs"
        Ctl(Of FavControl)(recom, "MiFavControl").TIPO_CONTROL = "recom"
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
