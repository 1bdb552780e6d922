Imports System.Windows.Forms
Imports JalnoNex

''' <summary>
''' Reglas de la ventana principal, sobre Sistema.voMain tal como la construye el programa; los
''' diálogos modales se contestan desde un temporizador.
''' </summary>
Public Class VentanaPrincipalTests
    Inherits Programa

    <Fact>
    Public Sub La_configuracion_que_escribe_guardar_config_la_lee_cargar_config()
        Sistema.CuentaAdministrador = True
        m.cargar_cobertura(4)
        m.guardar_config()
        m.cargar_cobertura(2)
        m.cargar_config()
        Assert.True(m.cobertura4.Checked)
    End Sub

    <Fact>
    Public Sub Cada_diseño_de_cubierta_pone_su_imagen_y_marca_solo_su_opcion()
        m.cargar_cobertura(3)
        Assert.NotNull(m.tapa.Image)
        Assert.Same(m.tapa3.Image, m.tapa.Image)
        Assert.True(m.cobertura3.Checked)
        m.cargar_cobertura(0)
        Assert.Null(m.tapa.Image)
        Assert.True(m.cobertura0.Checked)
        Assert.False(m.cobertura3.Checked)
        m.cargar_cobertura(1)
    End Sub

    <Fact>
    Public Sub En_bajo_consumo_el_temporizador_no_actualiza_y_las_tablas_no_se_ordenan_a_mano()
        m.estado.Text = "sin actualizar"

        m.BAJO_CONSUMO(True, True)
        Lanzar(m.tcontrol_eventos, "OnTick")
        Assert.Equal("sin actualizar", m.estado.Text)
        Assert.Equal(DataGridViewColumnSortMode.NotSortable, m.ctitulo.SortMode)

        m.BAJO_CONSUMO(False, False)
        Lanzar(m.tcontrol_eventos, "OnTick")
        Assert.StartsWith("[Películas: ", m.estado.Text)
        Assert.Equal(DataGridViewColumnSortMode.Automatic, m.ctitulo.SortMode)
    End Sub

    <Fact>
    Public Sub Un_menu_muestra_en_la_tira_solo_sus_botones_y_ocultar_menu_la_cierra()
        Dim alto_menu As Integer = m.MainMenu.Height
        Sistema.MENU_SELECCIONADO = 5
        m.cargar_botones_menu_nuevo()
        For Each b As ToolStripItem In {m.mp_btn_00, m.mp_btn_14, m.mp_btn_15, m.mp_btn_16, m.mp_btn_17}
            Assert.True(b.Available, b.Name)
        Next
        For Each b As ToolStripItem In {m.mp_btn_01, m.mp_btn_13, m.mp_btn_18, m.mp_btn_29}
            Assert.False(b.Available, b.Name)
        Next
        Assert.Equal(alto_menu + m.menu_principal.Height, m.panel_menu.Height)

        m.ocultar_menu()
        Assert.Equal(0, Sistema.MENU_SELECCIONADO)
        Assert.False(m.mp_btn_14.Available)
        Assert.Equal(alto_menu, m.panel_menu.Height)
    End Sub

    <Fact>
    Public Sub Un_menu_que_la_cuenta_no_ve_no_abre_sus_botones()
        m.MENU_ayuda.Visible = False
        Try
            Sistema.MENU_SELECCIONADO = 9
            m.cargar_botones_menu_nuevo()
            Assert.Equal(0, Sistema.MENU_SELECCIONADO)
            Assert.False(m.mp_btn_29.Available)
        Finally
            m.MENU_ayuda.Visible = True
        End Try
    End Sub

    <Fact>
    Public Sub Exportar_csv_de_la_base_de_datos_escribe_cabecera_y_una_linea_por_pelicula_por_titulo()
        For Each p As String() In New String()() {New String() {"Blade Runner", "08 - Notable", "Harrison Ford, Sean Young", "Ridley Scott", "EE.UU.", "Ciencia ficción", "1982"}, _
                                                  New String() {"Alien", "10 - Excelente", "Sigourney ""Ripley"" Weaver", "Ridley Scott", "Reino Unido", "Terror", "1979"}}
            Dim r As Integer = m.lista_aux.Rows.Add()
            For c As Integer = 0 To 6
                m.lista_aux.Rows(r).Cells("a" & (c + 4)).Value = p(c)
            Next
        Next
        ' El nombre de archivo (RenameBox) con OK y los avisos con Aceptar.
        Using Contestar(Sub(f)
                            If TypeOf f Is RenameBox Then
                                DirectCast(f, RenameBox).nombre.Text = "prueba_csv"
                                f.DialogResult = DialogResult.OK
                            ElseIf TypeOf f Is info_avanzada Then
                                f.DialogResult = DialogResult.Yes
                            End If
                        End Sub)
            m.exportar_csv("bbdd")
        End Using
        Dim lineas As String() = File.ReadAllLines(Sistema.d_export & "prueba_csv.csv", System.Text.Encoding.Default)
        Assert.Equal(New String() { _
            """Título"";""Puntuación"";""Director"";""País"";""Género"";""Año"";""Reparto""", _
            """Alien"";""10 - Excelente"";""Ridley Scott"";""Reino Unido"";""Terror"";""1979"";""Sigourney """"Ripley"""" Weaver""", _
            """Blade Runner"";""08 - Notable"";""Ridley Scott"";""EE.UU."";""Ciencia ficción"";""1982"";""Harrison Ford, Sean Young"""}, lineas)
    End Sub

    <Fact>
    Public Sub Exportar_cnt_de_la_base_de_datos_guarda_cada_titulo_con_sus_datos()
        m.lista_aux.Rows.Add(Nothing, "0", "", "", "Alien", "08 - Notable", "Sigourney Weaver", "Ridley Scott", "Reino Unido", "Terror", "1979", "", "DVD", "avi")
        m.lista_aux.Rows.Add(Nothing, "0", "", "", "Amelie", "09 - Muy buena", "Audrey Tautou", "Jean-Pierre Jeunet", "Francia", "Comedia", "2001", "", "DVD", "avi")
        ' The visible list holds the films in another order.
        Fila("Amelie")
        Fila("Alien")
        Using Contestar(Sub(f)
                            If TypeOf f Is CNTsize Then
                                DirectCast(f, CNTsize).SIZE_1.Checked = True
                                DirectCast(f, CNTsize).btn_ok.PerformClick()
                            ElseIf TypeOf f Is info_avanzada Then
                                f.DialogResult = DialogResult.Yes
                            ElseIf f.Text.StartsWith("Indica") Then
                                Controles(f).OfType(Of ComboBox)().First(Function(c) c.Text.StartsWith("VideOrganizer_cnt")).Text = "catalogo.cnt"
                                Controles(f).OfType(Of Button)().Single(Function(b) b.Text = "Save").PerformClick()
                            End If
                        End Sub)
            m.exportar_cnt("bbdd")
        End Using
        ' The container holds the data container as a file, read back as the import reads it.
        Dim datos As String = Path.GetTempFileName()
        File.WriteAllText(datos, CntMaker.Deserialize(Sistema.d_cnt & "catalogo.cnt").GetFile("##CONTENEDOR_d"), Text.Encoding.Default)
        Assert.StartsWith("Amelie:09 - Muy buena:Audrey Tautou:", CntMaker.Deserialize(datos).GetStr("Amelie"))
        File.Delete(datos)
    End Sub

    <Fact>
    Public Sub Tras_cargar_la_lista_la_primera_fila_es_la_seleccionada_y_la_actual()
        For Each titulo As String In {"Amelie", "Alien", "Mar adentro"}
            Fila(titulo)
        Next
        m.lista_filtrado.CurrentCell = m.lista_filtrado.Rows(2).Cells("c4")
        m.SelectPrimeraFila()
        Assert.Equal(0, m.lista_filtrado.CurrentRow.Index)
        Assert.Equal({0}, m.lista_filtrado.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index))
    End Sub

    <Fact>
    Public Sub Al_entrar_el_administrador_se_aplican_las_opciones_del_menu_de_la_tabla()
        Dim cfg As panelConfiguracion = Privado(Of panelConfiguracion)("goCFG")
        Dim prestamos As Boolean = cfg.OPC_Contextual6.Checked
        Try
            cfg.OPC_Contextual6.Checked = False
            ' As the window is built at start.
            m.btn_prestar.Visible = True
            m.eval_tipo_cuenta(True, "99")
            Assert.False(m.btn_prestar.Available)
        Finally
            cfg.OPC_Contextual6.Checked = prestamos
            m.checkMenuContextualVisibilidad()
        End Try
    End Sub

    <Fact>
    Public Sub La_skin_aplicada_se_guarda_y_se_vuelve_a_aplicar_al_arrancar()
        Dim skin As skinMaker = Privado(Of skinMaker)("goSkin")
        Directory.CreateDirectory(Sistema.d_skins_main)
        File.WriteAllText(Sistema.d_skins_main & "Azul.voskin", "")
        Sistema.CuentaAdministrador = True
        Try
            ' As at start: the skin editor's list has nothing chosen.
            skin.skinSeleccionada.SelectedIndex = -1
            skin.cargarSkin("Azul")
            m.guardar_config()
            Sistema.SkinFile = ""
            m.cargar_config()
            Assert.Equal("Azul", skin.NOMBRE_SKIN_ACTUAL)
        Finally
            Sistema.SkinFile = ""
            skin.cargarSkin("")
        End Try
    End Sub

    <Fact>
    Public Sub Un_registro_de_errores_de_mas_de_2_MB_se_borra_y_uno_pequeño_se_queda()
        Dim grande As String = Sistema.d_errores & "UnhandledExceptions.ini"
        Dim pequeño As String = Sistema.d_errores & "ErrorsLog.ini"
        Apartar(grande, pequeño)
        Directory.CreateDirectory(Sistema.d_errores)
        File.WriteAllBytes(grande, New Byte(2097152) {})
        File.WriteAllText(pequeño, "error")
        m.evaluar_registro_errores_sistema()
        Assert.False(File.Exists(grande))
        Assert.True(File.Exists(pequeño))
    End Sub

    <Fact>
    Public Sub Cerrar_la_ventana_la_oculta_en_la_bandeja_en_vez_de_cerrarla()
        Dim e As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Try
            m.formClose(e)
            Assert.True(e.Cancel)
            Assert.True(m.estaMinimizada())
            Assert.True(m.cm_restaurar.Available)
            Assert.False(m.cm_ocultar.Available)
            ' Windows shutting down is let through.
            Dim apagado As New FormClosingEventArgs(CloseReason.WindowsShutDown, False)
            m.formClose(apagado)
            Assert.False(apagado.Cancel)
        Finally
            Sistema.ventanaMinimizada = False
            m.nicon.Visible = False
        End Try
    End Sub

    <Fact>
    Public Sub Cerrar_el_programa_borra_las_imagenes_temporales()
        Dim animaciones As CheckBox = Privado(Of panelConfiguracion)("goCFG").OPC_animaciones
        Dim con_animaciones As Boolean = animaciones.Checked
        Dim eventos As Boolean = m.tcontrol_eventos.Enabled
        Dim timers As Boolean = m.tcontrol_timers.Enabled
        Apartar(Sistema.d_programa & "Temporal")
        File.WriteAllText(Sistema.getTemporal(), "")
        ' With animations the process ends on the fade's last tick, which the test never lets run.
        animaciones.Checked = True
        Try
            m.cerrar_programa()
            Assert.False(Directory.Exists(Sistema.d_programa & "Temporal"))
        Finally
            m.tfade.Enabled = False
            animaciones.Checked = con_animaciones
            m.tcontrol_eventos.Enabled = eventos
            m.tcontrol_timers.Enabled = timers
        End Try
    End Sub

    <Fact>
    Public Sub La_opacidad_elegida_en_el_editor_de_skins_pasa_a_los_cuadros_de_sinopsis_y_comentarios()
        Privado(Of skinMaker)("goSkin").opacidadCuadro.SelectedIndex = 7
        Assert.Equal(70, m.tbSinopsis.BackAlpha)
        Assert.Equal(70, m.tbComentarios.BackAlpha)
    End Sub

    <Fact>
    Public Sub VideOpedia_solo_la_ve_el_administrador_cuando_asi_esta_configurado()
        Dim visor As Form = Privado(Of Form)("goVideOpedia")
        Dim solo_adm As Boolean = Sistema.vopediaSoloAdm
        Try
            Sistema.vopediaSoloAdm = True
            Sistema.CuentaAdministrador = False
            m.mostrarOcultarVideOpedia(False, False)
            Assert.False(visor.Visible)

            Sistema.CuentaAdministrador = True
            m.mostrarOcultarVideOpedia(False, False)
            Assert.True(visor.Visible)
            Assert.Same(m, visor.Owner)

            m.mostrarOcultarVideOpedia(False, True)
            Assert.False(visor.Visible)
        Finally
            visor.Hide()
            Sistema.vopediaSoloAdm = solo_adm
        End Try
    End Sub

    <Fact>
    Public Sub Exportar_cnt_de_la_seleccion_sin_filas_elegidas_no_escribe_nada()
        Fila("Alien").Selected = False
        Using Contestar(Sub(f)
                            If TypeOf f Is CNTsize Then
                                DirectCast(f, CNTsize).SIZE_1.Checked = True
                                DirectCast(f, CNTsize).btn_ok.PerformClick()
                            ElseIf f.Text.StartsWith("Indica") Then
                                Controles(f).OfType(Of ComboBox)().First(Function(c) c.Text.StartsWith("VideOrganizer_cnt")).Text = "seleccion.cnt"
                                Controles(f).OfType(Of Button)().Single(Function(b) b.Text = "Save").PerformClick()
                            End If
                        End Sub)
            m.exportar_cnt("seleccion")
        End Using
        Assert.False(File.Exists(Sistema.d_cnt & "seleccion.cnt"))
    End Sub

End Class
