' Preferences window for the movie catalogue. It keeps the movie folder path, records it in
' DirVideos.ini and exposes NecesarioActualizarLista, which the handlers raise when a change
' should cause the movie list to be rebuilt. Advanced tasks are not carried out here: each button
' passes a fixed command string to voMain.solicitar_opc_de_cfg_avz. Closing is always routed
' through voMain.solicitarCierreVentana. The window opens collapsed, and Button12 switches it
' between its minimum and maximum widths.
Partial Public Class panelConfiguracion
    '       PREFERENCIAS DEL PROGRAMA
    '
    Public NecesarioActualizarLista As Boolean = False
    Public NecesarioReiniciarPrograma As Boolean = False

    ''' <summary>
    ''' Application folder with a trailing backslash, so file and folder names can be appended
    ''' directly; d_peliculas_def is the default movie folder inside it.
    ''' </summary>
    Dim d_programa As String = My.Application.Info.DirectoryPath & "\"
    Public d_peliculas_def As String = d_programa & "Películas\"
    ''' <summary>
    ''' Load assigns this again from d_config, so the path used afterwards reflects d_config as it
    ''' stands when the form loads.
    ''' </summary>
    Dim f_videos As String = d_config & "DirVideos.ini"

    Sub CERRAR()
        ' Closing is requested from voMain by this form's Name, so voMain decides what actually
        ' happens to the window.
        voMain.solicitarCierreVentana(Me.Name)
    End Sub

    Private Sub PConfiguration_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every close attempt is cancelled here and handed to CERRAR, so the form never closes
        ' itself through the normal close path.
        e.Cancel = True : CERRAR()
    End Sub

    ''' <summary>
    ''' CenterToScreen is Protected on Form, so this wrapper lets other code recenter the panel.
    ''' </summary>
    Sub CENTRAR()
        CenterToScreen()
    End Sub

    Private Sub PConfiguration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The panel always starts collapsed; Button12 expands it.
        reducir()

        If Not My.Computer.FileSystem.FileExists(Sistema.d_programa & "Interop.IWshRuntimeLibrary.dll") Then
            OPC_Shortcut1.Enabled = False
            OPC_Shortcut2.Enabled = False
        End If

        ' Even when the interop DLL is present, both shortcut options are disabled if
        ' shortcuts_Verificar returns False for the current check states.
        If shortcuts_Verificar(OPC_Shortcut1.Checked, OPC_Shortcut2.Checked, False) = False Then
            OPC_Shortcut1.Enabled = False
            OPC_Shortcut2.Enabled = False
        End If

        ' CreateDirectory does nothing if the folder already exists, so this guarantees the
        ' default movie folder exists on every load.
        My.Computer.FileSystem.CreateDirectory(d_peliculas_def)
        f_videos = d_config & "DirVideos.ini"
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when code sets Checked, so any assignment to OPC_Shortcut1.Checked
    ''' reaches shortcuts_Escritorio as well, not only user clicks.
    ''' </summary>
    Private Sub OPC_Shortcut1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPC_Shortcut1.CheckedChanged
        shortcuts_Escritorio(OPC_Shortcut1.Checked)
    End Sub

    Private Sub OPC_Shortcut2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPC_Shortcut2.CheckedChanged
        shortcuts_InicioRapido(OPC_Shortcut2.Checked)
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        CERRAR()
    End Sub

    '       Directorio de las películas
    Dim ULTIMO_DIR_CORRECTO As String = ""
    Private Sub d_peliculas_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles d_peliculas.GotFocus
        ' Records the path as it was on entry so LostFocus can put it back if the edited text is
        ' not an existing folder.
        ULTIMO_DIR_CORRECTO = d_peliculas.Text
    End Sub
    Private Sub d_peliculas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles d_peliculas.KeyDown
        ' Enter commits the typed path only if the folder exists; establecer_ruta then asks about
        ' subdirectories, because SUBDIRS defaults to True, and writes the ini file.
        If e.KeyCode = Keys.Enter Then
            If My.Computer.FileSystem.DirectoryExists(d_peliculas.Text) Then
                establecer_ruta(d_peliculas.Text, False) : NecesarioActualizarLista = True
            End If
        End If
    End Sub
    Private Sub d_peliculas_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles d_peliculas.LostFocus
        ' Only the text box is reverted here; DirVideos.ini is not rewritten. For example, typing
        ' a folder that does not exist and tabbing away shows the warning and restores the text
        ' held on entry, or d_peliculas_def if that was empty.
        If My.Computer.FileSystem.DirectoryExists(d_peliculas.Text) = False Then
            Dim aviso_otro As New info_avanzada
            aviso_otro.aviso_extendido(main.TIPO_AVISO.CRITICAL, "El directorio indicado no existe.")
            If aviso_otro.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If

            If Not ULTIMO_DIR_CORRECTO = "" Then
                d_peliculas.Text = ULTIMO_DIR_CORRECTO
            Else
                d_peliculas.Text = d_peliculas_def
            End If
        End If
    End Sub
    Private Sub btn_servicios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_servicios.Click
        seleccionar_dir_pelis(False)
    End Sub

    ''' <summary>
    ''' With PorDefecto False the user picks a folder, and cancelling the dialog changes nothing.
    ''' With True the default folder is applied without a dialog. Both paths still prompt about
    ''' subdirectories.
    ''' </summary>
    Sub seleccionar_dir_pelis(ByVal PorDefecto As Boolean)
        Try
            ' crea el directorio por defecto
            My.Computer.FileSystem.CreateDirectory(d_peliculas_def)
        Catch ex As Exception

        End Try

        If PorDefecto = False Then
            FBD.RootFolder = Environment.SpecialFolder.Desktop
            FBD.Description = "Indica la ubicación donde se encuentran las películas"
            FBD.SelectedPath = ""
            FBD.ShowNewFolderButton = False
            'mostramos el cuadro de dialogo
            If FBD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'damos el resultado
                establecer_ruta(FBD.SelectedPath, False)
            End If
        Else
            ' PORDEFECTO is passed as False, so the ini file is overwritten in place rather than
            ' deleted first.
            establecer_ruta(d_peliculas_def, False)
        End If
    End Sub

    ''' <summary>
    ''' Sets the subdirectory option, shows RUTA in the text box and stores it as the single line of
    ''' f_videos. It raises the refresh flag only when the write succeeds; on failure it shows the
    ''' error message and leaves the flag unchanged.
    ''' </summary>
    Sub establecer_ruta(ByVal RUTA As String, ByVal PORDEFECTO As Boolean, Optional ByVal SUBDIRS As Boolean = True)
        If SUBDIRS = True Then
            Dim aviso As New info_avanzada
            aviso.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas incluir los subdirectorios ??")
            ' Any dialog result other than Yes clears the option. This Checked change is made by
            ' code and raises no MouseClick, so the refresh flag comes from the successful write
            ' below.
            If aviso.ShowDialog = Windows.Forms.DialogResult.Yes Then OPC_incluirSubdirs.Checked = True Else OPC_incluirSubdirs.Checked = False
        Else
            OPC_incluirSubdirs.Checked = False
        End If

        If PORDEFECTO = True Then
            Try
                ' Errors such as the file not existing are swallowed; the StreamWriter below
                ' recreates the file anyway.
                My.Computer.FileSystem.DeleteFile(f_videos)
            Catch ex As Exception

            End Try
        End If

        d_peliculas.Text = RUTA

        Try
            ' Append is False, so the file is replaced each time and holds only the latest path,
            ' written in Encoding.Default.
            Dim sw As New System.IO.StreamWriter(f_videos, False, System.Text.Encoding.Default)
            sw.WriteLine(d_peliculas.Text)
            sw.Close()
            NecesarioActualizarLista = True
        Catch ex As Exception
            Dim aviso_error As New info_avanzada
            aviso_error.aviso_extendido(main.TIPO_AVISO.CRITICAL, "No se pudo guardar el directorio de las películas: " & ex.Message)
            If aviso_error.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DefectoRutaVideos()
    End Sub
    Sub DefectoRutaVideos()
        Dim aviso2 As New info_avanzada
        aviso2.aviso_extendido(main.TIPO_AVISO.QUESTION, "Restablecer el directorio por defecto ??")
        ' Only an explicit Yes applies the default folder, by way of seleccionar_dir_pelis(True).
        If aviso2.ShowDialog = Windows.Forms.DialogResult.Yes Then
            seleccionar_dir_pelis(True)
        End If
    End Sub

    ''' <summary>
    ''' This uses MouseClick rather than CheckedChanged, so only a user's mouse click flags a list
    ''' refresh. Keyboard toggles and code that sets Checked leave NecesarioActualizarLista as it
    ''' was; the restore below sets it itself.
    ''' </summary>
    Private Sub OPC_incluirSubdirs_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OPC_incluirSubdirs.MouseClick
        NecesarioActualizarLista = True
    End Sub

    ''' <summary>
    ''' These three search options and OPC_MOSTRAR_IMG_VIRTUALES follow the same mouse-click-only
    ''' rule as the subdirectory option above.
    ''' </summary>
    Private Sub buscador_titulos_auto_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buscador_titulos_auto.MouseClick
        NecesarioActualizarLista = True
    End Sub
    Private Sub buscador_actores_auto_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buscador_actores_auto.MouseClick
        NecesarioActualizarLista = True
    End Sub
    Private Sub buscador_directores_auto_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles buscador_directores_auto.MouseClick
        NecesarioActualizarLista = True
    End Sub
    Private Sub OPC_MOSTRAR_IMG_VIRTUALES_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OPC_MOSTRAR_IMG_VIRTUALES.MouseClick
        NecesarioActualizarLista = True
    End Sub

    Private Sub BTN_restore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_restore.Click
        Dim aviso As New info_avanzada
        aviso.aviso_extendido(main.TIPO_AVISO.QUESTION, "Restaurar la configuración por defecto ??")
        ' The restore resets only the check boxes listed here; the movie folder, the subdirectory
        ' option and the desktop shortcut options keep their values.
        If aviso.ShowDialog = Windows.Forms.DialogResult.Yes Then
            OPC_redimensionar.Checked = True
            OPC_descargarImagenes.Checked = True

            ' This must run before the four options are cleared, because clearing them by code
            ' raises no MouseClick. If only buscador_actores_auto was checked, the flag becomes
            ' True; if all four were already off, the flag keeps its value.
            If buscador_titulos_auto.Checked Or buscador_actores_auto.Checked Or buscador_directores_auto.Checked Or OPC_MOSTRAR_IMG_VIRTUALES.Checked Then NecesarioActualizarLista = True
            buscador_titulos_auto.Checked = False
            buscador_actores_auto.Checked = False
            buscador_directores_auto.Checked = False

            OPC_MOSTRAR_IMG_VIRTUALES.Checked = False

            OPC_size_caratula1.Checked = True
            Recom_actores.Checked = True
            cant_actores5.Checked = True

            OPC_barrera.Checked = True
            OPC_memoria.Checked = True
            OPC_preguntarActualizar.Checked = True
            OPC_navegadorInterno.Checked = True
            OPC_GuardarSiempre.Checked = True

            OPC_Contextual1.Checked = True
            OPC_Contextual2.Checked = True
            OPC_Contextual3.Checked = True
            OPC_Contextual4.Checked = True
            OPC_Contextual5.Checked = True
            OPC_Contextual6.Checked = True

            OPC_sonidos.Checked = True
            OPC_animaciones.Checked = True

            ' These assignments raise the vopedia and playback CheckedChanged handlers below, so
            ' the matching shared variables are updated as part of the restore.
            OPC_vopediaMostrar.Checked = True
            OPC_vopediaDescarga.Checked = True
            OPC_vopediaDobleSeleccion.Checked = True
            OPC_vopediaSoloAdm.Checked = False
            OPC_vopediaImgFilmo.Checked = False

            OPC_ocultarRepr.Checked = False
            OPC_panelRepr.Checked = True

            Dim aviso2 As New info_avanzada
            aviso2.aviso_extendido(main.TIPO_AVISO.DONE, "Configuración restaurada con éxito.")
            If aviso2.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
            ' Setting OPC_Contextual1 to OPC_Contextual6 by code raises no Click event, so the
            ' context menu refresh that their handlers normally request is requested once here.
            voMain.solicitar_opc_de_cfg_avz("ACTUALIZAR_MENUCONTEXTUAL")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Each of these buttons only sends a command string; the text must match what
        ' voMain.solicitar_opc_de_cfg_avz recognises for the action to run.
        voMain.solicitar_opc_de_cfg_avz("ADECUAR_NOMBRES")
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        voMain.solicitar_opc_de_cfg_avz("ORDENAR_ARCHIVOS")
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        voMain.solicitar_opc_de_cfg_avz("CREAR_DIRS_ALFABETICOS")
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        voMain.solicitar_opc_de_cfg_avz("ADM_FORMATOS")
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        voMain.solicitar_opc_de_cfg_avz("HACER_COPIA")
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        voMain.solicitar_opc_de_cfg_avz("RESTAURAR_COPIA")
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        voMain.solicitar_opc_de_cfg_avz("REVISAR_BBDD")
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        voMain.solicitar_opc_de_cfg_avz("BORRAR_NO_EXISTENTE")
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        voMain.solicitar_opc_de_cfg_avz("BORRAR_TODO")
    End Sub
    Private Sub OPC_Contextual1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC_Contextual1.Click
        ' Each context-menu option asks voMain to rebuild the context menu right after a user
        ' click, not when the panel closes.
        voMain.solicitar_opc_de_cfg_avz("ACTUALIZAR_MENUCONTEXTUAL")
    End Sub
    Private Sub OPC_Contextual2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC_Contextual2.Click
        voMain.solicitar_opc_de_cfg_avz("ACTUALIZAR_MENUCONTEXTUAL")
    End Sub
    Private Sub OPC_Contextual3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC_Contextual3.Click
        voMain.solicitar_opc_de_cfg_avz("ACTUALIZAR_MENUCONTEXTUAL")
    End Sub
    Private Sub OPC_Contextual4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC_Contextual4.Click
        voMain.solicitar_opc_de_cfg_avz("ACTUALIZAR_MENUCONTEXTUAL")
    End Sub
    Private Sub OPC_Contextual5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC_Contextual5.Click
        voMain.solicitar_opc_de_cfg_avz("ACTUALIZAR_MENUCONTEXTUAL")
    End Sub
    Private Sub OPC_Contextual6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC_Contextual6.Click
        voMain.solicitar_opc_de_cfg_avz("ACTUALIZAR_MENUCONTEXTUAL")
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' g2's visibility is the only record of whether the panel is expanded.
        If g2.Visible = True Then reducir() Else ampliar()
    End Sub
    Sub reducir()
        Try
            g2.Visible = False
            logo_phoenix.Visible = False
            ' The collapsed width is the form's MinimumSize.Width, and ampliar uses
            ' MaximumSize.Width, so changing those designer limits changes both layouts. Any
            ' exception while resizing is swallowed.
            Me.Width = MinimumSize.Width
            CenterToScreen()
        Catch ex As Exception
        End Try
    End Sub
    Sub ampliar()
        Try
            g2.Visible = True
            logo_phoenix.Visible = True
            Me.Width = MaximumSize.Width
            CenterToScreen()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OPC_vopediaDobleSeleccion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC_vopediaDobleSeleccion.CheckedChanged
        ' Each of these handlers copies its check box into a shared variable as soon as it
        ' changes, including changes made by the restore, so other code reads the new value
        ' without waiting for the panel to close.
        vopediaDobleSeleccion = OPC_vopediaDobleSeleccion.Checked
    End Sub
    Private Sub OPC_vopediaSoloAdm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC_vopediaSoloAdm.CheckedChanged
        vopediaSoloAdm = OPC_vopediaSoloAdm.Checked
    End Sub
    Private Sub OPC_vopediaImgFilmo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC_vopediaImgFilmo.CheckedChanged
        vopediaImgFilmo = OPC_vopediaImgFilmo.Checked
    End Sub

    Private Sub OPC_ocultarRepr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC_ocultarRepr.CheckedChanged
        ocultarAlReproducir = OPC_ocultarRepr.Checked
    End Sub
    Private Sub OPC_panelRepr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC_panelRepr.CheckedChanged
        panelAlReproducir = OPC_panelRepr.Checked
    End Sub
End Class
