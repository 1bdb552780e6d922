Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tipos de aviso de info_avanzada.aviso_extendido: 1 operación terminada, 2 confirmación,
    ''' 3 error y 4 información.
    ''' </summary>
    Public Enum TIPO_AVISO
        DONE = 1
        QUESTION = 2
        CRITICAL = 3
        INFORMATION = 4
    End Enum

    ''' <summary>
    ''' Ventanas auxiliares que ha ocultado OcultarGlobales(True) y que OcultarGlobales(False) vuelve
    ''' a mostrar.
    ''' </summary>
    Private globalesOcultas As New List(Of Form)

#Region "CONSUMO"

    ''' <summary>
    ''' Modo de bajo consumo mientras dura una operación larga o un diálogo: el temporizador de
    ''' eventos deja de hacer sus comprobaciones (MODO_CONSUMO_REDUCIDO) y se libera memoria. Con
    ''' no_ordenar las tablas dejan de ordenarse al pulsar una cabecera hasta que el modo termina
    ''' (el código puede seguir ordenándolas). BAJO_CONSUMO(False, ...) lo deshace todo.
    ''' </summary>
    Public Sub BAJO_CONSUMO(ByVal activar As Boolean, ByVal no_ordenar As Boolean)
        MODO_CONSUMO_REDUCIDO = activar

        Dim modo As DataGridViewColumnSortMode = DataGridViewColumnSortMode.Automatic
        If activar And no_ordenar Then modo = DataGridViewColumnSortMode.NotSortable
        If Not activar Or no_ordenar Then
            For Each tabla As DataGridView In New DataGridView() {lista, lista_filtrado, lista_aux}
                For Each columna As DataGridViewColumn In tabla.Columns
                    columna.SortMode = modo
                Next
            Next
        End If

        If activar Then LiberarMemoria()
    End Sub

    ''' <summary>
    ''' Mientras hay un proceso en marcha (PROGRESO) la tabla y las barras no atienden al usuario;
    ''' ocultar_progreso las devuelve.
    ''' </summary>
    Public Sub Activo(ByVal activar As Boolean)
        p_modo_lista.Enabled = activar
        ptoolbar.Enabled = activar
        ToolStrip1.Enabled = activar
        menu_principal.Enabled = activar
        If activar Then
            Me.Cursor = Cursors.Default
        Else
            Me.Cursor = Cursors.WaitCursor
        End If
    End Sub

#End Region

#Region "VENTANAS"

    ''' <summary>
    ''' Oculta las ventanas auxiliares abiertas (configuración, asistente, skins, favoritos,
    ''' recomendaciones, registros, videOpedia y panel de reproducción) y el panel de información,
    ''' para que no queden por encima de un diálogo, de la reproducción o del cierre. Con False se
    ''' vuelven a mostrar las que ocultó.
    ''' </summary>
    Public Sub OcultarGlobales(ByVal ocultar As Boolean)
        Try
            If ocultar Then
                PanelExtendidoMostrar(False)
                For Each ventana As Form In New Form() {goCFG, goAsistente, goSkin, goFavoritos, goRecomendaciones, goErroresSistema, goVideOpedia, goPanelReproduccion}
                    If ventana.Visible Then
                        globalesOcultas.Add(ventana)
                        ventana.Hide()
                    End If
                Next
            Else
                For Each ventana As Form In globalesOcultas
                    If Not ventana.IsDisposed Then ventana.Show()
                Next
                globalesOcultas.Clear()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Oculta la ventana principal en la bandeja del sistema; desde el icono (menú CM) se
    ''' restaura.
    ''' </summary>
    Public Sub ocultar()
        ventanaMinimizada = True
        OcultarGlobales(True)
        nicon.Visible = True
        Me.Hide()
        cm_ocultar.Visible = False
        cm_restaurar.Visible = True
    End Sub

    ''' <summary>
    ''' Devuelve la ventana principal desde la bandeja, maximizada como al arrancar.
    ''' </summary>
    Public Sub mostrar()
        ' El indicador se quita antes de cambiar el tamaño, porque SizeChanged llama a
        ' resizeWindow, que volvería a mostrarla.
        ventanaMinimizada = False
        Me.Show()
        Me.WindowState = FormWindowState.Maximized
        Me.Activate()
        cm_ocultar.Visible = True
        cm_restaurar.Visible = False
        CheckDisponibilidadToolbar()
    End Sub

    Public Function estaMinimizada() As Boolean
        Return ventanaMinimizada Or Me.WindowState = FormWindowState.Minimized
    End Function

    ''' <summary>
    ''' Muestra u oculta la ventana de videOpedia. Con vopediaSoloAdm solo la ve el administrador
    ''' (la misma regla que CheckDisponibilidadToolbar). La ventana pertenece a la principal: la
    ''' librería llama a main a través de su Owner. cargar_actores le pasa el reparto de la película
    ''' seleccionada.
    ''' </summary>
    Public Sub mostrarOcultarVideOpedia(ByVal cargar_actores As Boolean, ByVal ocultar As Boolean)
        Try
            If ocultar Then
                If goVideOpedia.Visible Then goVideOpedia.Hide()
                Exit Sub
            End If

            If vopediaSoloAdm And Not CuentaAdministrador Then Exit Sub

            If goVideOpedia.Owner Is Nothing Then goVideOpedia.Owner = Me
            goVideOpedia.Show()
            If goVideOpedia.WindowState = FormWindowState.Minimized Then goVideOpedia.WindowState = FormWindowState.Normal
            goVideOpedia.Activate()

            ' cargar_Actores_peli_actual solo rellena la lista de actores de videOpedia cuando la
            ' ventana ya está visible.
            If cargar_actores Then cargar_Actores_peli_actual()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Muestra el panel de la película que se acaba de reproducir: carátula por defecto (o la
    ''' vacía), el diseño de cubierta actual, título, reparto y director con año.
    ''' </summary>
    Public Sub showPanelReproduccion(ByVal p As PELICULA)
        Try
            Dim titulo As String = p.NOMBRE
            FiltrarCadenas(titulo, True)

            Dim poster As Image = caratula_vacia.Image
            Try
                Dim img As New PictureBox
                img.Load(GetImagenDefecto(titulo))
                poster = img.Image
            Catch ex As Exception
            End Try

            goPanelReproduccion.cargarDatos(poster, tapa.Image, p.NOMBRE, p.ACTORES, p.DIRECTOR & " (" & p.AÑO & ")")
            goPanelReproduccion.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Aviso en globo sobre un control, por ejemplo sobre btn_add cuando la colección está vacía.
    ''' Con mostrar en False se quita el que tuviera.
    ''' </summary>
    Public Sub popUpShow(ByVal titulo As String, ByVal mensaje As String, ByVal control As Control, ByVal mostrar As Boolean)
        Try
            AdvancedToolTip.Hide(control)
            If mostrar Then
                AdvancedToolTip.ToolTipTitle = titulo
                AdvancedToolTip.Show(mensaje, control, control.Width \ 2, control.Height \ 2, 10000)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Abre una web de servicios en el navegador del programa; el mensaje se avisa desde el icono
    ''' mientras carga. Los títulos que se capturen en él se agregan como en NAVEGADORinterno.
    ''' </summary>
    Public Sub CargarExtras(ByVal url As String, ByVal msg As String)
        nicon.ShowBalloonTip(3000, "VideOrganizer informa..", msg, ToolTipIcon.Info)
        NAVEGADOR(url, True)
    End Sub

#End Region

#Region "SINOPSIS Y COMENTARIOS"

    ''' <summary>
    ''' El cuadro inferior muestra la sinopsis o, si la opción de comentarios está marcada y se
    ''' piden, los comentarios. Los botones de cabecera solo aparecen con esa opción.
    ''' </summary>
    Public Sub MostrarSynopsis(Optional ByVal comentarios As Boolean = False)
        Dim con_comentarios As Boolean = OPC_ShowComentarios1.Checked
        btn_show_sinopsis.Visible = con_comentarios
        btn_show_comentarios.Visible = con_comentarios
        If comentarios And con_comentarios Then
            tbSinopsis.Visible = False
            tbComentarios.Visible = True
        Else
            tbComentarios.Visible = False
            tbSinopsis.Visible = True
        End If
        cambiarOpacidadCuadros()
    End Sub

    ''' <summary>
    ''' La transparencia de los cuadros de sinopsis y comentarios es la de la skin.
    ''' </summary>
    Public Sub cambiarOpacidadCuadros()
        Try
            tbSinopsis.BackAlpha = goSkin.skin_sinopsis.BackAlpha
            tbComentarios.BackAlpha = goSkin.skin_sinopsis.BackAlpha
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "SKIN Y MENU"

    ''' <summary>
    ''' Pasa a la ventana la skin que muestra el editor (goSkin): imágenes y su disposición de los
    ''' paneles superior, del menú, de la barra de herramientas y el inferior, los colores del texto
    ''' y los de los cuadros de sinopsis y comentarios.
    ''' </summary>
    Public Sub solicitudActualizarSkin()
        Try
            ptop1.BackgroundImage = goSkin.skin_superior.BackgroundImage
            ptop1.BackgroundImageLayout = goSkin.skin_superior.BackgroundImageLayout
            ptop2.BackgroundImage = goSkin.skin_superior.BackgroundImage
            ptop2.BackgroundImageLayout = goSkin.skin_superior.BackgroundImageLayout
            panel_menu.BackgroundImage = goSkin.skin_menu.BackgroundImage
            panel_menu.BackgroundImageLayout = goSkin.skin_menu.BackgroundImageLayout
            ptoolbar.BackgroundImage = goSkin.skin_toolbar.BackgroundImage
            ptoolbar.BackgroundImageLayout = goSkin.skin_toolbar.BackgroundImageLayout
            pdown.BackgroundImage = goSkin.skin_inferior.BackgroundImage
            pdown.BackgroundImageLayout = goSkin.skin_inferior.BackgroundImageLayout

            COLOR_TOP = goSkin.texto_top.ForeColor
            COLOR_MENU_NORMAL = goSkin.skin_menu.ForeColor
            COLOR_MENU_SELECC = goSkin.skin_menu_seleccionado.ForeColor
            COLOR_TOOLS = goSkin.skin_toolbar.ForeColor
            COLOR_DOWN = goSkin.skin_inferior.ForeColor

            tbSinopsis.BackColor = goSkin.skin_sinopsis.BackColor
            tbSinopsis.ForeColor = goSkin.skin_sinopsis.ForeColor
            tbComentarios.BackColor = goSkin.skin_sinopsis.BackColor
            tbComentarios.ForeColor = goSkin.skin_sinopsis.ForeColor
        Catch ex As Exception
        End Try
        RestaurarFuente()
        cambiarOpacidadCuadros()
    End Sub

    ''' <summary>
    ''' Devuelve a los textos de la ventana los colores de la skin actual: texto superior, menús (el
    ''' del menú abierto en su color de seleccionado), separadores de la barra y cabeceras del
    ''' cuadro inferior.
    ''' </summary>
    Public Sub RestaurarFuente()
        Try
            lab1.ForeColor = COLOR_TOP
            SoloLectura.ForeColor = COLOR_TOP
            Contiene.ForeColor = COLOR_TOP

            For Each item As ToolStripItem In MainMenu.Items
                item.ForeColor = COLOR_MENU_NORMAL
            Next
            For Each item As ToolStripItem In menu_principal.Items
                item.ForeColor = COLOR_MENU_NORMAL
            Next
            If MENU_SELECCIONADO >= 1 And MENU_SELECCIONADO <= 9 Then
                menus_principales()(MENU_SELECCIONADO).ForeColor = COLOR_MENU_SELECC
            End If

            For Each separador As Label In New Label() {Label2, Label13, Label7, Label9, Label10, Label11, Label12}
                separador.ForeColor = COLOR_TOOLS
            Next

            btn_show_sinopsis.ForeColor = COLOR_DOWN
            btn_show_comentarios.ForeColor = COLOR_DOWN
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Menús de MainMenu por el número que guarda MENU_SELECCIONADO: 1 Archivo, 2 Estadísticas,
    ''' 3 Autocompletado, 4 Importar, 5 Exportar, 6 Directorios, 7 Opciones, 8 Diseño y 9 Ayuda (el
    ''' orden de las teclas Ctrl+1 a Ctrl+9). El 0 es ningún menú.
    ''' </summary>
    Private Function menus_principales() As ToolStripMenuItem()
        Return New ToolStripMenuItem() {Nothing, MENU_archivo, MENU_estadisticas, MENU_autocompletado, MENU_importar, MENU_exportar, MENU_directorios, MENU_opciones, MENU_diseño, MENU_ayuda}
    End Function

    ''' <summary>
    ''' Botones de la tira menu_principal que pertenecen a cada menú, en el orden en que aparecen en
    ''' ella. Ver no tiene botones: es un desplegable.
    ''' </summary>
    Private Function botones_menu(ByVal menu As Integer) As ToolStripItem()
        Select Case menu
            Case 1 : Return New ToolStripItem() {mp_btn_01, mp_btn_02, mp_btn_03, mp_btn_04, mp_btn_05, mp_btn_06}
            Case 2 : Return New ToolStripItem() {mp_btn_07, mp_btn_08}
            Case 3 : Return New ToolStripItem() {mp_btn_09, mp_btn_10, mp_btn_11}
            Case 4 : Return New ToolStripItem() {mp_btn_12, mp_btn_13}
            Case 5 : Return New ToolStripItem() {mp_btn_14, mp_btn_15, mp_btn_16, mp_btn_17}
            Case 6 : Return New ToolStripItem() {mp_btn_18, mp_btn_19}
            Case 7 : Return New ToolStripItem() {mp_btn_21, OPC_ShowComentarios1, mp_btn_22}
            Case 8 : Return New ToolStripItem() {mp_btn_23, mp_btn_24, mp_btn_27}
            Case 9 : Return New ToolStripItem() {mp_btn_25, mp_btn_26, mp_btn_28, mp_btn_29}
            Case Else : Return New ToolStripItem() {}
        End Select
    End Function

    ''' <summary>
    ''' Carga la tira de botones del menú (menu_principal) para el menú de MENU_SELECCIONADO: cada
    ''' botón mp_btn_NN toma la imagen de su imNN oculto, se muestran solo el botón 00 y los del
    ''' menú, y panel_menu se abre para enseñar la tira. Sin menú, o con uno que la cuenta no ve, la
    ''' tira se oculta y el panel queda a la altura de MainMenu.
    ''' </summary>
    Public Sub cargar_botones_menu_nuevo()
        Dim botones() As ToolStripItem = {mp_btn_00, mp_btn_01, mp_btn_02, mp_btn_03, mp_btn_04, mp_btn_05, mp_btn_06, mp_btn_07, mp_btn_08, mp_btn_09, _
                                          mp_btn_10, mp_btn_11, mp_btn_12, mp_btn_13, mp_btn_14, mp_btn_15, mp_btn_16, mp_btn_17, mp_btn_18, mp_btn_19, _
                                          OPC_ShowComentarios1, mp_btn_21, mp_btn_22, mp_btn_23, mp_btn_24, mp_btn_25, mp_btn_26, mp_btn_27, mp_btn_28, mp_btn_29}
        Dim imagenes() As PictureBox = {im00, im01, im02, im03, im04, im05, im06, im07, im08, im09, _
                                        im10, im11, im12, im13, im14, im15, im16, im17, im18, im19, _
                                        im20, im21, im22, im23, im24, im25, im26, im27, im28, im29}

        For i As Integer = 0 To botones.Length - 1
            botones(i).Image = imagenes(i).Image
            botones(i).Visible = (i = 0)
        Next

        If MENU_SELECCIONADO < 1 Or MENU_SELECCIONADO > 9 Then
            MENU_SELECCIONADO = 0
        ElseIf menus_principales()(MENU_SELECCIONADO).Available = False Then
            MENU_SELECCIONADO = 0
        End If

        If MENU_SELECCIONADO = 0 Then
            menu_principal.Visible = False
            panel_menu.Height = MainMenu.Height
        Else
            For Each boton As ToolStripItem In botones_menu(MENU_SELECCIONADO)
                boton.Visible = True
            Next
            menu_principal.Visible = True
            panel_menu.Height = MainMenu.Height + menu_principal.Height
        End If

        RestaurarFuente()
    End Sub

    ''' <summary>
    ''' Cierra la tira de botones del menú abierto (también tras cambiar de skin, para que el menú
    ''' tome sus colores).
    ''' </summary>
    Public Sub ocultar_menu()
        MENU_SELECCIONADO = 0
        cargar_botones_menu_nuevo()
    End Sub

    ''' <summary>
    ''' Diseño de cubierta que se pone sobre la carátula: 1 a 9 son las imágenes tapa1 a tapa9 y 0
    ''' lo desactiva (tapa_off). Solo queda marcada su opción del menú; guardar_config la guarda en
    ''' el campo 7 de la configuración.
    ''' </summary>
    Public Sub cargar_cobertura(ByVal diseño As Integer)
        Dim opciones() As ToolStripMenuItem = {cobertura0, cobertura1, cobertura2, cobertura3, cobertura4, cobertura5, cobertura6, cobertura7, cobertura8, cobertura9}
        Dim tapas() As PictureBox = {tapa_off, tapa1, tapa2, tapa3, tapa4, tapa5, tapa6, tapa7, tapa8, tapa9}

        diseñoSeleccionado = diseño
        For i As Integer = 0 To opciones.Length - 1
            opciones(i).Checked = (i = diseño)
        Next
        tapa.Image = tapas(diseño).Image
    End Sub

#End Region

#Region "OPCIONES"

    ''' <summary>
    ''' Desmarca los criterios de recomendación para que después quede marcado uno solo.
    ''' </summary>
    Public Sub DeSeleccionarTodo()
        goCFG.Recom_titulo.Checked = False
        goCFG.Recom_actores.Checked = False
        goCFG.Recom_director.Checked = False
        goCFG.Recom_genero.Checked = False
        goCFG.Recom_pais.Checked = False
        goCFG.Recom_año.Checked = False
    End Sub

    ''' <summary>
    ''' Desmarca todas las cantidades de actores para que después quede marcada una sola.
    ''' </summary>
    Public Sub DesactivarAllCants()
        For Each opcion As RadioButton In New RadioButton() {goCFG.cant_actores0, goCFG.cant_actores1, goCFG.cant_actores2, goCFG.cant_actores3, goCFG.cant_actores4, _
                                                             goCFG.cant_actores5, goCFG.cant_actores6, goCFG.cant_actores7, goCFG.cant_actores8}
            opcion.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Los registros de errores del programa que pasan de 2 MB se borran para que no lo ralenticen
    ''' (el mismo límite que usa My.Application para las excepciones no controladas).
    ''' </summary>
    Public Sub evaluar_registro_errores_sistema()
        My.Application.evaluar_tamano_registro(d_errores & "UnhandledExceptions.ini", 2097152)
        My.Application.evaluar_tamano_registro(d_errores & "ErrorsLog.ini", 2097152)
        My.Application.evaluar_tamano_registro(d_programa & "ErrorsLog.txt", 2097152)
    End Sub

#End Region

End Class
