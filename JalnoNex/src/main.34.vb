Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "MENU PRINCIPAL"

    ''' <summary>
    ''' Cada menú de MainMenu, o su tecla Ctrl+1 a Ctrl+9, abre en la tira sus botones.
    ''' </summary>
    Private Sub MENU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        MENU_archivo.Click, MENU_estadisticas.Click, MENU_autocompletado.Click, MENU_importar.Click, MENU_exportar.Click, _
        MENU_directorios.Click, MENU_opciones.Click, MENU_diseño.Click, MENU_ayuda.Click, _
        MenuarchivoToolStripMenuItem.Click, MenuestadisticasToolStripMenuItem.Click, MenuautocompletadoToolStripMenuItem.Click, _
        MenuimportarToolStripMenuItem.Click, MenuexportarToolStripMenuItem.Click, MenudirectoriosToolStripMenuItem.Click, _
        MenuopcionesToolStripMenuItem.Click, MenudiseñoToolStripMenuItem.Click, MenuayudaToolStripMenuItem.Click
        Dim atajos() As ToolStripMenuItem = {Nothing, MenuarchivoToolStripMenuItem, MenuestadisticasToolStripMenuItem, MenuautocompletadoToolStripMenuItem, MenuimportarToolStripMenuItem, _
                                             MenuexportarToolStripMenuItem, MenudirectoriosToolStripMenuItem, MenuopcionesToolStripMenuItem, MenudiseñoToolStripMenuItem, MenuayudaToolStripMenuItem}
        MENU_SELECCIONADO = Math.Max(Array.IndexOf(menus_principales(), sender), Array.IndexOf(atajos, sender))
        cargar_botones_menu_nuevo()
    End Sub

    Private Sub mp_btn_00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_00.Click
        ocultar_menu()
    End Sub

    '---- Archivo (el 03 guarda y el 06 sale: GuardarCambiosToolStripMenuItem_Click y SalirDelProgramaToolStripMenuItem1_Click)
    Private Sub mp_btn_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_01.Click
        BotonAddEntrada(New RichTextBox)
    End Sub
    Private Sub btn_N_bbdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_N_bbdd.Click
        NuevaBBDD()
    End Sub
    Private Sub btn_L_bbdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_L_bbdd.Click
        LoadBBDD()
    End Sub
    Private Sub mp_btn_05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_05.Click
        cerrar_sesion()
    End Sub

    '---- Estadísticas de la lista actual
    Private Sub mp_btn_07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_07.Click
        btn_estadisticas2(True)
    End Sub

    '---- Estadísticas de todo el catálogo (solo el administrador)
    Private Sub mp_btn_08_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_08.Click
        btn_estadisticas2()
    End Sub

    '---- Importar
    Private Sub mp_btn_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_12.Click
        importar_datos()
    End Sub
    Private Sub mp_btn_13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_13.Click
        SearchCNTs()
    End Sub

    '---- Exportar: selección, tabla, base de datos y la carpeta de catálogos
    Private Sub mp_btn_14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_14.Click
        btn_exportar1()
    End Sub
    Private Sub mp_btn_15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_15.Click
        btn_exportar2()
    End Sub
    Private Sub mp_btn_16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_16.Click
        btn_exportar3()
    End Sub
    Private Sub mp_btn_17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_17.Click
        ver_catalogos()
    End Sub

    '---- Directorios
    Private Sub mp_btn_18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_18.Click
        seleccionar_dir_pelis_inicio()
    End Sub
    Private Sub mp_btn_19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_19.Click
        ChangeMostrarImagenesVirtuales()
    End Sub

    '---- Opciones
    Private Sub mp_btn_21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_21.Click, ConfiguraciónDelProgramaToolStripMenuItem.Click, OpcionesToolStripMenuItem.Click
        btn_config()
    End Sub
    Private Sub mp_btn_22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_22.Click, ConfiguraciónDeUsuariosToolStripMenuItem.Click
        btn_users()
    End Sub
    Private Sub OPC_ShowComentarios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC_ShowComentarios1.Click, OPC_ShowComentarios2.Click
        btn_comentarios()
    End Sub

    '---- Diseño: cubierta, editor de skins y colores de las tablas
    Private Sub cobertura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        cobertura0.Click, cobertura1.Click, cobertura2.Click, cobertura3.Click, cobertura4.Click, _
        cobertura5.Click, cobertura6.Click, cobertura7.Click, cobertura8.Click, cobertura9.Click
        cargar_cobertura(Array.IndexOf(New ToolStripMenuItem() {cobertura0, cobertura1, cobertura2, cobertura3, cobertura4, cobertura5, cobertura6, cobertura7, cobertura8, cobertura9}, sender))
    End Sub
    Private Sub TeclaRapida_next_cobertura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TeclaRapida_next_cobertura.Click
        cargar_cobertura((diseñoSeleccionado + 1) Mod 10)
    End Sub

    Private Sub mp_btn_24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_24.Click
        If goSkin.Visible = False Then
            goSkin.Show()
            If goSkin.WindowState = FormWindowState.Minimized Then goSkin.WindowState = FormWindowState.Normal
        Else
            goSkin.Hide()
        End If
    End Sub

    ''' <summary>
    ''' La ventana guarda el esquema elegido en Ultimo.sch; con Aceptar las tablas lo vuelven a leer.
    ''' </summary>
    Private Sub mp_btn_27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_27.Click
        BAJO_CONSUMO(True, False)
        Dim colores As New SeleccionColorTablas
        colores.d_schemes = d_schemes
        If colores.ShowDialog() = Windows.Forms.DialogResult.OK Then cargar_config_color()
        BAJO_CONSUMO(False, False)
    End Sub

    '---- Ayuda
    Private Sub mp_btn_25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_25.Click, AsistenteToolStripMenuItem.Click, AsistenteToolStripMenuItem1.Click
        btn_asistente()
    End Sub
    Private Sub mp_btn_26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_26.Click, logo_phoenix.Click
        creditos()
    End Sub

    ''' <summary>
    ''' Registrar el programa (como el aviso de pregistrar, que se oculta a los usuarios con este
    ''' botón): el mismo aviso y la misma comprobación de la licencia que al arrancar.
    ''' </summary>
    Private Sub mp_btn_28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_28.Click
        If CheckVersionRegistrada() = False Then
            Dim V As New VersionNoRegistrada
            V.ShowDialog()
            CheckVersionRegistrada()
        End If
    End Sub
    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        updates.buscar_actualizaciones()
    End Sub

#End Region

#Region "MENU VER"

    Private Sub OPC_VER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        OPC_VER1.Click, OPC_VER2.Click, OPC_VER3.Click, OPC_VER4.Click, OPC_VER5.Click, OPC_VER6.Click, OPC_VER7.Click
        Dim opcion As ToolStripMenuItem = sender
        opcion.Checked = Not opcion.Checked
        ver_columnas()
    End Sub

    Private Sub MarcarTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarcarTodasToolStripMenuItem.Click, DesmarcarTodasToolStripMenuItem.Click
        For Each opcion As ToolStripMenuItem In New ToolStripMenuItem() {OPC_VER1, OPC_VER2, OPC_VER3, OPC_VER4, OPC_VER5, OPC_VER6, OPC_VER7}
            opcion.Checked = (sender Is MarcarTodasToolStripMenuItem)
        Next
        ver_columnas()
    End Sub

    ''' <summary>
    ''' Columnas de las dos tablas que muestra cada opción de Ver, como las pone cargar_config
    ''' (guardar_config guarda las opciones).
    ''' </summary>
    Private Sub ver_columnas()
        cestado.Visible = OPC_VER1.Checked : c5.Visible = OPC_VER1.Checked
        ccalidad.Visible = OPC_VER2.Checked : c11.Visible = OPC_VER2.Checked
        cformato.Visible = OPC_VER3.Checked : c12.Visible = OPC_VER3.Checked
        cfecha_mod.Visible = OPC_VER4.Checked : c15.Visible = OPC_VER4.Checked
        cimagen.Visible = OPC_VER5.Checked : c14.Visible = OPC_VER5.Checked
        cprestada.Visible = OPC_VER6.Checked : c16.Visible = OPC_VER6.Checked
        clock.Visible = OPC_VER7.Checked : c2.Visible = OPC_VER7.Checked
    End Sub

#End Region

#Region "TECLAS RAPIDAS"

    Private Sub VentanaInicioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VentanaInicioToolStripMenuItem.Click
        ventana_inicio()
    End Sub
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click, btnSubCaratula.Click
        btn_tapa()
    End Sub
    Private Sub OrdenarXCalificacionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrdenarXCalificacionToolStripMenuItem.Click
        ordenarXcalificacion()
    End Sub
    Private Sub RedimensionarTodasLasImagenesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedimensionarTodasLasImagenesToolStripMenuItem.Click
        Actualizar_imagenes_developer()
    End Sub

#End Region

#Region "APARIENCIA"

    ''' <summary>
    ''' Panel de sinopsis y panel auxiliar: CheckDisponibilidadToolbar muestra u oculta el inferior
    ''' según su marca y el auxiliar sale al mover el ratón sobre la tabla si está marcado.
    ''' </summary>
    Private Sub btnPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPanelSinopsis.Click, btnPanelAuxiliar.Click
        Dim opcion As ToolStripMenuItem = sender
        opcion.Checked = Not opcion.Checked
        CheckDisponibilidadToolbar()
    End Sub

    Private Sub btnAllPanels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAllPanels.Click, btnHideAllPanels.Click
        btnPanelSinopsis.Checked = (sender Is btnShowAllPanels)
        btnPanelAuxiliar.Checked = (sender Is btnShowAllPanels)
        CheckDisponibilidadToolbar()
    End Sub

    ''' <summary>
    ''' Pantalla completa: la ventana maximizada sin borde ni título; otra vez, la vuelve a poner.
    ''' También con doble clic en la cabecera, los logos, las barras de herramientas y el buscador,
    ''' como en la barra de título de una ventana.
    ''' </summary>
    Private Sub btnFullscreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFullscreen.Click, _
        ptop1.MouseDoubleClick, ptop2.MouseDoubleClick, logo1.MouseDoubleClick, logo2.MouseDoubleClick, _
        ptoolbar.MouseDoubleClick, ptoolbar_adm.MouseDoubleClick, buscador_estandar.MouseDoubleClick
        If Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        End If
        Me.WindowState = FormWindowState.Normal
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Sin buscador la cabecera es la estrecha (ptop2, la de los logos).
    ''' </summary>
    Private Sub btnSubBuscador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubBuscador.Click
        ptop1.Visible = Not ptop1.Visible
        ptop2.Visible = Not ptop1.Visible
    End Sub

#End Region

End Class
