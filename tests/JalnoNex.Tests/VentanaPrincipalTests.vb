''' <summary>
''' Reglas de la ventana principal, sobre Sistema.voMain tal como la construye el programa. Sus
''' controles son Friend y se leen por reflexión; los diálogos modales se contestan desde un
''' temporizador.
''' </summary>
Public Class VentanaPrincipalTests

    Private Shared ReadOnly Property V As JalnoNex.main
        Get
            Return JalnoNex.Sistema.voMain
        End Get
    End Property

    Private Shared Function Ctl(Of T)(ByVal nombre As String, Optional ByVal dueño As Object = Nothing) As T
        If dueño Is Nothing Then dueño = V
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        Dim p As Reflection.PropertyInfo = dueño.GetType.GetProperty(nombre, flags)
        If p IsNot Nothing Then Return CType(p.GetValue(dueño, Nothing), T)
        Return CType(dueño.GetType.GetField(nombre, flags).GetValue(dueño), T)
    End Function

    Private Shared Function Opcion(ByVal nombre As String) As System.Windows.Forms.ToolStripItem
        Return Ctl(Of System.Windows.Forms.ToolStripItem)(nombre)
    End Function

    ''' <summary>Contesta el nombre de archivo (RenameBox) con OK y los avisos con Aceptar.</summary>
    Private Shared Sub ContestarDialogos(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).ToArray
            If Not f.Visible Then Continue For
            If TypeOf f Is JalnoNex.RenameBox Then
                DirectCast(f, JalnoNex.RenameBox).nombre.Text = "prueba_csv"
                f.DialogResult = System.Windows.Forms.DialogResult.OK
            ElseIf TypeOf f Is JalnoNex.info_avanzada Then
                f.DialogResult = System.Windows.Forms.DialogResult.Yes
            End If
        Next
    End Sub

    <Fact>
    Public Sub La_configuracion_que_escribe_guardar_config_la_lee_cargar_config()
        Dim admin As Boolean = JalnoNex.Sistema.CuentaAdministrador
        Dim habia_config As Boolean = Directory.Exists(JalnoNex.Sistema.d_config)
        Dim habia_bbdd As Boolean = Directory.Exists(JalnoNex.Sistema.d_bbdd)
        Directory.CreateDirectory(JalnoNex.Sistema.d_config)
        Try
            JalnoNex.Sistema.CuentaAdministrador = True
            V.cargar_cobertura(4)
            V.guardar_config()
            V.cargar_cobertura(2)
            V.cargar_config()
            Assert.True(DirectCast(Opcion("cobertura4"), System.Windows.Forms.ToolStripMenuItem).Checked)
        Finally
            JalnoNex.Sistema.CuentaAdministrador = admin
            File.Delete(JalnoNex.Sistema.f_config)
            If Not habia_config Then Directory.Delete(JalnoNex.Sistema.d_config, True)
            If Not habia_bbdd AndAlso Directory.Exists(JalnoNex.Sistema.d_bbdd) Then Directory.Delete(JalnoNex.Sistema.d_bbdd, True)
        End Try
    End Sub

    <Fact>
    Public Sub Cada_diseño_de_cubierta_pone_su_imagen_y_marca_solo_su_opcion()
        Dim tapa As System.Windows.Forms.PictureBox = Ctl(Of System.Windows.Forms.PictureBox)("tapa")
        V.cargar_cobertura(3)
        Assert.NotNull(tapa.Image)
        Assert.Same(Ctl(Of System.Windows.Forms.PictureBox)("tapa3").Image, tapa.Image)
        Assert.True(DirectCast(Opcion("cobertura3"), System.Windows.Forms.ToolStripMenuItem).Checked)
        V.cargar_cobertura(0)
        Assert.Null(tapa.Image)
        Assert.True(DirectCast(Opcion("cobertura0"), System.Windows.Forms.ToolStripMenuItem).Checked)
        Assert.False(DirectCast(Opcion("cobertura3"), System.Windows.Forms.ToolStripMenuItem).Checked)
        V.cargar_cobertura(1)
    End Sub

    <Fact>
    Public Sub En_bajo_consumo_el_temporizador_no_actualiza_y_las_tablas_no_se_ordenan_a_mano()
        Dim estado As System.Windows.Forms.ToolStripItem = Ctl(Of System.Windows.Forms.ToolStripItem)("estado")
        Dim titulo As System.Windows.Forms.DataGridViewColumn = Ctl(Of System.Windows.Forms.DataGridViewColumn)("ctitulo")
        Dim tick As Reflection.MethodInfo = GetType(JalnoNex.main).GetMethod("tcontrol_eventos_Tick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        estado.Text = "sin actualizar"

        V.BAJO_CONSUMO(True, True)
        tick.Invoke(V, New Object() {Nothing, EventArgs.Empty})
        Assert.Equal("sin actualizar", estado.Text)
        Assert.Equal(System.Windows.Forms.DataGridViewColumnSortMode.NotSortable, titulo.SortMode)

        V.BAJO_CONSUMO(False, False)
        tick.Invoke(V, New Object() {Nothing, EventArgs.Empty})
        Assert.StartsWith("[Películas: ", estado.Text)
        Assert.Equal(System.Windows.Forms.DataGridViewColumnSortMode.Automatic, titulo.SortMode)
    End Sub

    <Fact>
    Public Sub Un_menu_muestra_en_la_tira_solo_sus_botones_y_ocultar_menu_la_cierra()
        Dim panel As System.Windows.Forms.Panel = Ctl(Of System.Windows.Forms.Panel)("panel_menu")
        Dim alto_menu As Integer = Ctl(Of System.Windows.Forms.Control)("MainMenu").Height
        JalnoNex.Sistema.MENU_SELECCIONADO = 5
        V.cargar_botones_menu_nuevo()
        For Each n As String In New String() {"mp_btn_00", "mp_btn_14", "mp_btn_15", "mp_btn_16", "mp_btn_17"}
            Assert.True(Opcion(n).Available, n)
        Next
        For Each n As String In New String() {"mp_btn_01", "mp_btn_13", "mp_btn_18", "mp_btn_29"}
            Assert.False(Opcion(n).Available, n)
        Next
        Assert.Equal(alto_menu + Ctl(Of System.Windows.Forms.Control)("menu_principal").Height, panel.Height)

        V.ocultar_menu()
        Assert.Equal(0, JalnoNex.Sistema.MENU_SELECCIONADO)
        Assert.False(Opcion("mp_btn_14").Available)
        Assert.Equal(alto_menu, panel.Height)
    End Sub

    <Fact>
    Public Sub Un_menu_que_la_cuenta_no_ve_no_abre_sus_botones()
        Dim ayuda As System.Windows.Forms.ToolStripItem = Opcion("MENU_ayuda")
        ayuda.Visible = False
        Try
            JalnoNex.Sistema.MENU_SELECCIONADO = 9
            V.cargar_botones_menu_nuevo()
            Assert.Equal(0, JalnoNex.Sistema.MENU_SELECCIONADO)
            Assert.False(Opcion("mp_btn_29").Available)
        Finally
            ayuda.Visible = True
        End Try
    End Sub

    <Fact>
    Public Sub Exportar_csv_de_la_base_de_datos_escribe_cabecera_y_una_linea_por_pelicula_por_titulo()
        Dim aux As System.Windows.Forms.DataGridView = Ctl(Of System.Windows.Forms.DataGridView)("lista_aux")
        For Each p As String() In New String()() {New String() {"Blade Runner", "08 - Notable", "Harrison Ford, Sean Young", "Ridley Scott", "EE.UU.", "Ciencia ficción", "1982"}, _
                                                  New String() {"Alien", "10 - Excelente", "Sigourney ""Ripley"" Weaver", "Ridley Scott", "Reino Unido", "Terror", "1979"}}
            Dim r As Integer = aux.Rows.Add()
            For c As Integer = 0 To 6
                aux.Rows(r).Cells("a" & (c + 4)).Value = p(c)
            Next
        Next
        Dim habia_export As Boolean = Directory.Exists(JalnoNex.Sistema.d_export)
        Dim archivo As String = JalnoNex.Sistema.d_export & "prueba_csv.csv"
        Dim t As New System.Windows.Forms.Timer
        t.Interval = 200
        AddHandler t.Tick, AddressOf ContestarDialogos
        t.Start()
        Try
            V.exportar_csv("bbdd")
            Dim lineas As String() = File.ReadAllLines(archivo, System.Text.Encoding.Default)
            Assert.Equal(New String() { _
                """Título"";""Puntuación"";""Director"";""País"";""Género"";""Año"";""Reparto""", _
                """Alien"";""10 - Excelente"";""Ridley Scott"";""Reino Unido"";""Terror"";""1979"";""Sigourney """"Ripley"""" Weaver""", _
                """Blade Runner"";""08 - Notable"";""Ridley Scott"";""EE.UU."";""Ciencia ficción"";""1982"";""Harrison Ford, Sean Young"""}, lineas)
        Finally
            t.Stop()
            t.Dispose()
            aux.Rows.Clear()
            File.Delete(archivo)
            If Not habia_export Then Directory.Delete(JalnoNex.Sistema.d_export, True)
        End Try
    End Sub

    <Fact>
    Public Sub Un_registro_de_errores_de_mas_de_2_MB_se_borra_y_uno_pequeño_se_queda()
        Dim habia_config As Boolean = Directory.Exists(JalnoNex.Sistema.d_config)
        Dim grande As String = JalnoNex.Sistema.d_errores & "UnhandledExceptions.ini"
        Dim pequeño As String = JalnoNex.Sistema.d_errores & "ErrorsLog.ini"
        Directory.CreateDirectory(JalnoNex.Sistema.d_errores)
        Try
            File.WriteAllBytes(grande, New Byte(2097152) {})
            File.WriteAllText(pequeño, "error")
            V.evaluar_registro_errores_sistema()
            Assert.False(File.Exists(grande))
            Assert.True(File.Exists(pequeño))
        Finally
            File.Delete(grande)
            File.Delete(pequeño)
            If Not habia_config Then Directory.Delete(JalnoNex.Sistema.d_config, True)
        End Try
    End Sub

    <Fact>
    Public Sub Cerrar_la_ventana_la_oculta_en_la_bandeja_en_vez_de_cerrarla()
        Dim e As New System.Windows.Forms.FormClosingEventArgs(System.Windows.Forms.CloseReason.UserClosing, False)
        Try
            V.formClose(e)
            Assert.True(e.Cancel)
            Assert.True(V.estaMinimizada())
            Assert.True(Opcion("cm_restaurar").Available)
            Assert.False(Opcion("cm_ocultar").Available)
        Finally
            JalnoNex.Sistema.ventanaMinimizada = False
            Ctl(Of System.Windows.Forms.NotifyIcon)("nicon").Visible = False
        End Try
    End Sub

    <Fact>
    Public Sub La_opacidad_elegida_en_el_editor_de_skins_pasa_a_los_cuadros_de_sinopsis_y_comentarios()
        Dim skin As Object = Ctl(Of Object)("goSkin")
        Ctl(Of System.Windows.Forms.ComboBox)("opacidadCuadro", skin).SelectedIndex = 7
        Assert.Equal(70, Ctl(Of Object)("tbSinopsis").BackAlpha)
        Assert.Equal(70, Ctl(Of Object)("tbComentarios").BackAlpha)
    End Sub

    <Fact>
    Public Sub VideOpedia_solo_la_ve_el_administrador_cuando_asi_esta_configurado()
        Dim visor As System.Windows.Forms.Form = Ctl(Of System.Windows.Forms.Form)("goVideOpedia")
        Dim admin As Boolean = JalnoNex.Sistema.CuentaAdministrador
        Dim solo_adm As Boolean = JalnoNex.Sistema.vopediaSoloAdm
        Try
            JalnoNex.Sistema.vopediaSoloAdm = True
            JalnoNex.Sistema.CuentaAdministrador = False
            V.mostrarOcultarVideOpedia(False, False)
            Assert.False(visor.Visible)

            JalnoNex.Sistema.CuentaAdministrador = True
            V.mostrarOcultarVideOpedia(False, False)
            Assert.True(visor.Visible)
            Assert.Same(V, visor.Owner)

            V.mostrarOcultarVideOpedia(False, True)
            Assert.False(visor.Visible)
        Finally
            visor.Hide()
            JalnoNex.Sistema.CuentaAdministrador = admin
            JalnoNex.Sistema.vopediaSoloAdm = solo_adm
        End Try
    End Sub

End Class
