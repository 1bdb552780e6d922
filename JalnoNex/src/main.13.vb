' Glue code for the main form: it routes requests from the secondary windows (favourites,
' recommendations, configuration, VideOpedia and others) to actions on the main `lista` grid, and
' it hides the form instead of ending it when it is closed. The `tcontrol_eventos` timer ties it
' together. On each tick it reads request fields on `goRecomendaciones.MiFavControl` and
' `goFavoritos.MiFavControl`, clears each one, and passes it to `solicitar_cambios_favoritos`,
' which searches `lista` by title. Shared state includes the `goCFG` checkboxes, `ESTADO_TOPMOST`
' and the `CERROJO_TIMER` guard. A request field must be cleared before it is dispatched, or the
' next tick would run it again.
Imports System.IO
Imports System.Text
Imports System.Drawing.Imaging
Imports System.ComponentModel
Imports System.Threading
Imports System.EventArgs
Imports System.Data.SqlClient
Imports System.Management
Imports VideOrganizerPC.VideOrganizerPC_aux
Imports VideOrganizerTB.VideOrganizerTB_aux
Imports Microsoft.Win32
Imports VideOrganizerPC
Imports VideOrganizerTB

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles visibility. If the `VentanaMinimizada` flag is set it calls `mostrar`; otherwise,
    ''' when the form's `WindowState` name lowercases to "minimized", it calls `ocultar`. Any
    ''' exception is swallowed, so a failed toggle leaves the window as it was.
    ''' </summary>
    Public Sub resizeWindow()

        Try
            If VentanaMinimizada = True Then
                mostrar()
            ElseIf WindowState.ToString.ToLower = "minimized" Then
                ocultar()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Passes the event arguments to the `formClose` overload that can set `e.Cancel`, which the
    ''' parameterless overload cannot do.
    ''' </summary>
    Private Sub main_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        formClose(e)
    End Sub

    Public Sub formClose(ByVal e As System.Windows.Forms.FormClosingEventArgs)
        Try

            ' A user close is always cancelled, even when the window is not hidden below, so that
            ' path never ends the form; it is hidden instead unless it is already minimized or
            ' BLOQUEO_OCULTAR is set.
            If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
                e.Cancel = True
            End If

            ' For close reasons other than `UserClosing`, `e.Cancel` stays False and the form may
            ' really close, although `ocultar` can still run here first.
            If estaMinimizada() = False Then
                If BLOQUEO_OCULTAR = False Then
                    ocultar()
                End If
            End If


        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Same hide rule as the overload above, but it cancels nothing; the playback path in
    ''' `s_reproducir` uses it to hide the form after starting a video.
    ''' </summary>
    Public Sub formClose()
        Try


            If estaMinimizada() = False Then
                If BLOQUEO_OCULTAR = False Then
                    ocultar()
                End If
            End If

        Catch ex As Exception

        End Try


    End Sub


    ''' <summary>
    ''' Finds the `lista` row whose title, after `FiltrarCadenas(..., True)`, equals `ValBusq`. It
    ''' then overwrites a per-account .ini file with six lines: name, actors, director, genre,
    ''' country and year.
    ''' </summary>
    Public Sub GuardarArchivoreproducido(ByVal ValBusq As String)

        Try

            ' Every field starts empty, so when no row matches the file is still rewritten, with
            ' six empty lines.
            Dim kIndex As Integer = 0
            Dim mPEL As PELICULA
            mPEL.NOMBRE = ""
            mPEL.ACTORES = ""
            mPEL.DIRECTOR = ""
            mPEL.GENERO = ""
            mPEL.PAIS = ""
            mPEL.AÑO = ""

            ' The account label loses its square brackets; for example, "[USER1]" gives
            ' `d_recomendaciones` & "USER1.ini".
            f_recomendaciones = d_recomendaciones & indicador_cuenta.Text.Replace("[", "").Replace("]", "") & ".ini"

            While kIndex < lista.Rows.Count
                Dim Tempo As String = lista.Item(ctitulo.Index, kIndex).Value

                ' The comparison below is case-sensitive, unlike the lowercased title searches in
                ' `s_reproducir`.
                FiltrarCadenas(Tempo, True)

                If ValBusq = Tempo Then
                    mPEL.NOMBRE = ValBusq
                    mPEL.ACTORES = lista.Item(cactores.Index, kIndex).Value
                    mPEL.DIRECTOR = lista.Item(cdirector.Index, kIndex).Value
                    mPEL.GENERO = lista.Item(cgenero.Index, kIndex).Value
                    mPEL.PAIS = lista.Item(cpais.Index, kIndex).Value
                    mPEL.AÑO = lista.Item(caño.Index, kIndex).Value
                    ' The first matching row wins; later rows with the same filtered title are
                    ' never read.
                    Exit While
                End If

                kIndex += 1
            End While

            Try
                ' Append is False, so the file only ever holds the most recently saved title;
                ' `Encoding.Default` writes in the system's ANSI code page.
                Dim writer As New System.IO.StreamWriter(f_recomendaciones, False, System.Text.Encoding.Default)

                writer.WriteLine(mPEL.NOMBRE)
                writer.WriteLine(mPEL.ACTORES)
                writer.WriteLine(mPEL.DIRECTOR)
                writer.WriteLine(mPEL.GENERO)
                writer.WriteLine(mPEL.PAIS)
                writer.WriteLine(mPEL.AÑO)

                writer.Close()
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The user name shown in the favourites control is the account label without brackets,
    ''' uppercased. `TopMost` is applied after `Show`, taken from the control's own checkbox.
    ''' </summary>
    Public Sub AbrirFavs()

        goFavoritos.MiFavControl.NOMBRE_USUARIO = indicador_cuenta.Text.Replace("[", "").Replace("]", "").ToUpper

        goFavoritos.Show()
        goFavoritos.TopMost = goFavoritos.MiFavControl.opc_topmost.Checked

    End Sub

    ''' <summary>
    ''' Maps the first checked of three cover-size options to `SIZE_IMGs` "1", "2" or "3" and a
    ''' minimum size for both windows: option 1 gives 940x605, options 2 and 3 give 850x605. If no
    ''' option is checked, nothing changes. The timer calls this on every tick with the default
    ''' False, so sizes are not forced back then.
    ''' </summary>
    Public Sub EvalSizeCaratulasRecom(Optional ByVal RestaurarMinSize As Boolean = False)
        If goCFG.OPC_size_caratula1.Checked = True Then
            goRecomendaciones.MiFavControl.SIZE_IMGs = "1"
            goFavoritos.MiFavControl.SIZE_IMGs = "1"
            goRecomendaciones.MinimumSize = New Size(940, 605)
            goFavoritos.MinimumSize = New Size(940, 605)
        ElseIf goCFG.OPC_size_caratula2.Checked = True Then
            goRecomendaciones.MiFavControl.SIZE_IMGs = "2"
            goFavoritos.MiFavControl.SIZE_IMGs = "2"
            goRecomendaciones.MinimumSize = New Size(850, 605)
            goFavoritos.MinimumSize = New Size(850, 605)
        ElseIf goCFG.OPC_size_caratula3.Checked = True Then
            goRecomendaciones.MiFavControl.SIZE_IMGs = "3"
            goFavoritos.MiFavControl.SIZE_IMGs = "3"
            goRecomendaciones.MinimumSize = New Size(850, 605)
            goFavoritos.MinimumSize = New Size(850, 605)
        End If

        ' Both windows take the recommendations window's minimum size; every branch above gives
        ' the two windows the same minimum, so they end up equal.
        If RestaurarMinSize = True Then
            goRecomendaciones.Width = goRecomendaciones.MinimumSize.Width
            goRecomendaciones.Height = goRecomendaciones.MinimumSize.Height
            goFavoritos.Width = goRecomendaciones.MinimumSize.Width
            goFavoritos.Height = goRecomendaciones.MinimumSize.Height
        End If
    End Sub

    ''' <summary>
    ''' Dispatch is case-insensitive through `ToLower`; unknown ids do nothing. Every action except
    ''' "actualizar_menucontextual" hides `goCFG` before running.
    ''' </summary>
    Public Sub solicitar_opc_de_cfg_avz(ByVal id As String)
        Select Case id.ToLower
            Case "adecuar_nombres" : goCFG.Hide() : AdecuarNombres()
            Case "ordenar_archivos" : goCFG.Hide() : OrdenarArchivos()
            Case "crear_dirs_alfabeticos" : goCFG.Hide() : CrearDirectoriosAlfabeticos()
            Case "adm_formatos" : goCFG.Hide() : MostrarGestorFormatos()
            Case "revisar_bbdd" : goCFG.Hide() : DATOS_revisar()
            Case "borrar_no_existente" : goCFG.Hide() : DATOS_borrar_no_existente()
            Case "borrar_todo" : goCFG.Hide() : DATOS_borrar_todo()
            Case "hacer_copia" : goCFG.Hide() : HacerCopia()
            Case "restaurar_copia" : goCFG.Hide() : RestaurarCopia()
            Case "actualizar_menucontextual" : checkMenuContextualVisibilidad()
        End Select
    End Sub

    ''' <summary>
    ''' Central dispatcher for favourites and recommendations requests, mostly reached from the
    ''' timer; `id` is matched case-insensitively.
    ''' </summary>
    Public Sub solicitar_cambios_favoritos(ByVal id As String, Optional ByVal auxiliar_busqueda As String = "", Optional ByVal pos_campo_recom As Integer = -1)
        Select Case id.ToLower
            Case "s_cargar_lista_favs"
                ' Loads only when the container has no controls, so a repeated request cannot add
                ' duplicate covers; `AccionBorrar` still runs first.
                If goFavoritos.MiFavControl.pcontenedor.Controls.Count = 0 Then
                    goFavoritos.MiFavControl.AccionBorrar()
                    Try
                        Dim linea_raw As String = ""
                        Dim contador_favoritos As Integer = 0
                        Dim contador_progreso As Integer = 0
                        Dim file_favs As String = ""
                        ' One title per line in `d_recomendaciones` & uppercased `nombre_usuario`
                        ' & "_favs.ini". A missing file throws inside the Try, so loading just
                        ' stops.
                        file_favs = d_recomendaciones & nombre_usuario.ToUpper & "_favs.ini"


                        Dim lineas_favs() As String = File.ReadAllLines(file_favs, System.Text.Encoding.Default)
                        For Each linea_favs As String In lineas_favs
                            linea_raw = linea_favs.ToLower

                            contador_progreso += 1
                            ' The counter advances for blank lines too; for example, the third
                            ' line of a 10-line file reports "(3/10)".
                            PROGRESO("3", lineas_favs.Length, contador_progreso, "Cargando lista de favoritos (" & CStr(contador_progreso) & "/" & CStr(lineas_favs.Length) & ")..")

                            If linea_raw <> "" Then
                                contador_favoritos = 0
                                While contador_favoritos < lista.Rows.Count
                                    Dim TEMP_DIR As String = ""

                                    ' Both sides are lowercased, so matching ignores case. A title
                                    ' with a non-empty directory cell adds that path; otherwise
                                    ' the lowercased title text is added. Titles not present in
                                    ' `lista` are skipped silently.
                                    If lista.Item(ctitulo.Index, contador_favoritos).Value.ToString.ToLower = linea_raw Then
                                        TEMP_DIR = lista.Item(cdir.Index, contador_favoritos).Value

                                        If TEMP_DIR <> "" Then
                                            goFavoritos.MiFavControl.AddImg(TEMP_DIR)
                                        Else : TEMP_DIR = linea_raw
                                            goFavoritos.MiFavControl.AddImg(TEMP_DIR)
                                        End If

                                        Exit While
                                    Else : contador_favoritos += 1
                                    End If


                                End While
                            End If
                        Next
                    Catch ex As Exception

                    End Try
                    ' This sits outside the Try, so the progress indicator is hidden even when
                    ' loading failed part-way.
                    ocultar_progreso(True)
                End If
            Case "s_reproducir"
                Dim ficha As String = auxiliar_busqueda
                Dim contador_favoritos As Integer = 0
                Dim dir_aux As String = ""

                ' A full path to an existing file is reduced to its bare name, e.g. D:\x\Film.mkv
                ' becomes "Film", so it can be compared with grid titles.
                If My.Computer.FileSystem.FileExists(ficha) Then
                    ficha = Path.GetFileNameWithoutExtension(ficha)
                End If

                Try

                    '
                    ' INTENTAR BUSCAR UNA COINCIDENCIA EXACTA.
                    '
                    While contador_favoritos < lista.Rows.Count
                        ' First pass: case-insensitive exact title match; the first hit ends the
                        ' loop.
                        If lista.Item(ctitulo.Index, contador_favoritos).Value.ToString.ToLower = ficha.ToLower Then
                            dir_aux = lista.Item(cdir.Index, contador_favoritos).Value.ToString
                            Exit While
                        Else
                            contador_favoritos += 1
                        End If
                    End While

                    '
                    ' SE HA ENCONTRADO NINGUNA COINCIDENCIA.. BUSCAR TITULOS FILTRADOS PREPARADOS PARA HACER UNA BUSQUEDA POR COINCIDENCIAS CRUZADAS..
                    '
                    If dir_aux = "" Then
                        contador_favoritos = 0
                        Dim Tempo As String
                        ' Second pass, only when the first found nothing. Each title goes through
                        ' `FiltrarCadenas` with False (the saver above uses True) and is compared
                        ' with the argument ignoring case.
                        While contador_favoritos < lista.Rows.Count
                            Tempo = lista.Item(ctitulo.Index, contador_favoritos).Value.ToString.ToLower
                            FiltrarCadenas(Tempo, False)

                            ' tal y cual han venido por parametro solo que filtrados y aceptando busquedas por coincidencias cruzadas..
                            If Tempo.ToLower = ficha.ToLower Then
                                dir_aux = lista.Item(cdir.Index, contador_favoritos).Value.ToString
                                Exit While
                            Else
                                contador_favoritos += 1
                            End If
                        End While
                    End If


                    ''
                    '' SE HA ENCONTRADO UNA COINCIDENCIA.. SE REPRODUCE..
                    ''
                    If My.Computer.FileSystem.FileExists(dir_aux) Then
                        Try
                            ' `Process.Start` on a file path opens it with its associated
                            ' application. Errors are reported through `excepcion`, and the hide
                            ' and panel steps below still run.
                            System.Diagnostics.Process.Start(dir_aux)
                        Catch ex As Exception
                            excepcion(ex)
                        End Try


                        '
                        ' OCULTAR AL REPRODUCIR VIDEO..
                        '
                        If Sistema.ocultarAlReproducir = True Then : OcultarGlobales(True) : formClose()
                        End If

                        Dim INF_PELICULA As PELICULA
                        ' COLOCAR PANEL DE INFORMACION UNA VEZ HECHA LA BUSQUEDA..
                        INF_PELICULA = New PELICULA

                        ' The info comes from `BuscarInfoBBDD` using the title as passed in, not
                        ' the grid row that was matched.
                        INF_PELICULA = BuscarInfoBBDD(ficha)

                        If Sistema.panelAlReproducir = True Then : showPanelReproduccion(INF_PELICULA)
                        End If
                    Else

                        ' The dialog result is not acted on; the dialog only informs.
                        Dim ventana_aux_avz As New info_avanzada

                        ventana_aux_avz.aviso_extendido(TIPO_AVISO.CRITICAL, "El archivo seleccionado NO esta disponible.")

                        If ventana_aux_avz.ShowDialog = Windows.Forms.DialogResult.Yes Then

                        End If
                    End If


                Catch ex As Exception

                End Try

            Case "s_guardar_recomendacion" : GuardarArchivoreproducido(auxiliar_busqueda)
            Case "s_actualizar"
                ' Index 0 to 5 selects title, actors, director, genre, country or year, the same
                ' order in which `GuardarArchivoreproducido` writes its lines. The default -1 or
                ' any other value falls back to actors. Only one criterion is checked before
                ' `Recomendaciones(True)` rebuilds the list.
                Select Case pos_campo_recom
                    Case 0 : DeSeleccionarTodo() : goCFG.Recom_titulo.Checked = True
                    Case 1 : DeSeleccionarTodo() : goCFG.Recom_actores.Checked = True
                    Case 2 : DeSeleccionarTodo() : goCFG.Recom_director.Checked = True
                    Case 3 : DeSeleccionarTodo() : goCFG.Recom_genero.Checked = True
                    Case 4 : DeSeleccionarTodo() : goCFG.Recom_pais.Checked = True
                    Case 5 : DeSeleccionarTodo() : goCFG.Recom_año.Checked = True
                    Case Else : DeSeleccionarTodo() : goCFG.Recom_actores.Checked = True
                End Select
                Recomendaciones(True)

            ' Forces the actors criterion, then builds recommendations for the given actor name
            ' only.
            Case "s_actualizar_actor"
                Dim Actor As String
                Actor = auxiliar_busqueda
                DeSeleccionarTodo()
                goCFG.Recom_actores.Checked = True
                Recomendaciones_para_actor_x(True, Actor)
        End Select
    End Sub

    ''' <summary>
    ''' An empty name is ignored. `GLOBAL_HACER_BUSQ` is False only while the search field index is
    ''' set to 1, and True again before `CambiarCampoBusqueda` and the explicit `NewBusqueda` run.
    ''' </summary>
    Public Sub solicitar_filtrado_desde_videopedia(ByVal nombre As String)
        If nombre <> "" Then
            Try
                GLOBAL_HACER_BUSQ = False
                t_busq.SelectedIndex = 1
                GLOBAL_HACER_BUSQ = True
                CambiarCampoBusqueda(nombre)
                NewBusqueda()
            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Ids are lowercased before matching. For "panelconfiguracion", `guardar_config` runs again
    ''' after `cierreVentana_goCFG`, even when the configuration window was not visible.
    ''' </summary>
    Public Sub solicitarCierreVentana(ByVal id As String)
        Select Case id.ToLower
            Case "panelconfiguracion" : cierreVentana_goCFG() : guardar_config()
            Case "logreg" : cierreVentana_goErroresSistema()
            Case "asistente" : cierreVentana_goAsistente()
            Case "skinmaker" : cierreVentana_goSkin()
            Case "favoritos" : cierreVentana_goFavoritos()
            Case "recomendaciones" : cierreVentana_goRecomendaciones()
            Case "visorvideopedia" : cierreVentana_goVideOpedia()
            Case "panelreproduccion" : cierreVentana_goPanelReproduccion()

        End Select
    End Sub

    Public Sub solicitarActualizarMenuSkin()
        ocultar_menu()
    End Sub

    ''' <summary>
    ''' Saves and hides only if the window is visible. The refresh flag is reset before the
    ''' question, so the user is asked once per set of changes; answering Yes calls
    ''' `btn_actualizar`.
    ''' </summary>
    Private Sub cierreVentana_goCFG()
        If goCFG.Visible = True Then
            guardar_config()
            goCFG.Hide()

            If goCFG.NecesarioActualizarLista = True Then
                goCFG.NecesarioActualizarLista = False
                Dim inf_aux As New info_avanzada

                inf_aux.aviso_extendido(TIPO_AVISO.QUESTION, "Los cambios efectuados requieren actualizar la lista para que tengan efecto." + vbCr + vbCr + "Deseas actualizar la lista ahora ??")

                If inf_aux.ShowDialog = Windows.Forms.DialogResult.Yes Then : btn_actualizar()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' This and the following helpers hide their window only when it is visible.
    ''' </summary>
    Private Sub cierreVentana_goErroresSistema()
        If goErroresSistema.Visible = True Then
            goErroresSistema.Hide()
        End If
    End Sub
    Private Sub cierreVentana_goAsistente()
        If goAsistente.Visible = True Then
            goAsistente.Hide()
        End If
    End Sub
    Private Sub cierreVentana_goSkin()
        If goSkin.Visible = True Then
            goSkin.Hide()
        End If
    End Sub
    Private Sub cierreVentana_goFavoritos()
        If goFavoritos.Visible = True Then
            goFavoritos.Hide()
        End If
    End Sub
    Private Sub cierreVentana_goRecomendaciones()
        If goRecomendaciones.Visible = True Then
            goRecomendaciones.Hide()
        End If
    End Sub
    Private Sub cierreVentana_goPanelReproduccion()
        If goPanelReproduccion.Visible = True Then
            goPanelReproduccion.Hide()
        End If
    End Sub
    ''' <summary>
    ''' VideOpedia is not simply hidden; closing goes through `mostrarOcultarVideOpedia(False,
    ''' True)`.
    ''' </summary>
    Private Sub cierreVentana_goVideOpedia()
        mostrarOcultarVideOpedia(False, True)
    End Sub

    ''' <summary>
    ''' The interval is reset to 500 ms on every tick, so a different starting interval affects only
    ''' the first tick. While `CERROJO_TIMER` is True the tick does nothing at all.
    ''' </summary>
    Private Sub tcontrol_eventos_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcontrol_eventos.Tick
        tcontrol_eventos.Interval = 500

        If CERROJO_TIMER = False Then

            ' SOLICITUD DE GUARDAR RECOMENDACION
            If goRecomendaciones.MiFavControl.SOLICITUD_GUARDAR_RECOMENDACION <> "" Then
                Dim ficha As String = goRecomendaciones.MiFavControl.SOLICITUD_GUARDAR_RECOMENDACION
                goRecomendaciones.MiFavControl.SOLICITUD_GUARDAR_RECOMENDACION = ""
                solicitar_cambios_favoritos("S_GUARDAR_RECOMENDACION", ficha)
            End If


            ' SOLICITUD DE ACTUALIZAR LISTA RECOM
            If goRecomendaciones.MiFavControl.SOLICITUD_ACTUALIZAR <> -1 Then
                Dim pos As Integer = goRecomendaciones.MiFavControl.SOLICITUD_ACTUALIZAR
                goRecomendaciones.MiFavControl.SOLICITUD_ACTUALIZAR = -1
                solicitar_cambios_favoritos("S_ACTUALIZAR", , pos)

            End If

            ' SOLICITUD DE REPRODUCCION
            If goRecomendaciones.MiFavControl.SOLICITUD_REPRODUCIR <> "" Then
                Dim ficha As String = goRecomendaciones.MiFavControl.SOLICITUD_REPRODUCIR
                goRecomendaciones.MiFavControl.SOLICITUD_REPRODUCIR = ""
                solicitar_cambios_favoritos("S_REPRODUCIR", ficha)
            End If

            ' Playback requests from the favourites window take the same path as those from the
            ' recommendations window.
            If goFavoritos.MiFavControl.SOLICITUD_REPRODUCIR <> "" Then
                Dim ficha As String = goFavoritos.MiFavControl.SOLICITUD_REPRODUCIR
                goFavoritos.MiFavControl.SOLICITUD_REPRODUCIR = ""
                solicitar_cambios_favoritos("S_REPRODUCIR", ficha)
            End If

            ' SOLICITUD DE ACTUALIZAR RECOMENDACIONES PARA ACTOR X
            If goRecomendaciones.MiFavControl.SOLICITUD_ACTUALIZAR_ACTOR <> "" Then
                Dim act As String = goRecomendaciones.MiFavControl.SOLICITUD_ACTUALIZAR_ACTOR
                goRecomendaciones.MiFavControl.SOLICITUD_ACTUALIZAR_ACTOR = ""
                solicitar_cambios_favoritos("S_ACTUALIZAR_ACTOR", act)
            End If

            ' These periodic refreshes, including the cover-size check, are skipped in
            ' reduced-consumption mode.
            If MODO_CONSUMO_REDUCIDO = False Then
                eval_busqueda_por_fecha()
                CheckDisponibilidadToolbar()
                check_tiene_img()
                EvalSizeCaratulasRecom()
            End If

            ' `ESTADO_TOPMOST` holds the last applied state. Whichever window's checkbox differs
            ' from it wins, and both windows and both checkboxes are set to the new value. The
            ' recommendations window is checked first; after it syncs, the second block sees no
            ' difference.
            If goRecomendaciones.MiFavControl.opc_topmost.Checked <> ESTADO_TOPMOST Then

                ESTADO_TOPMOST = goRecomendaciones.MiFavControl.opc_topmost.Checked

                goRecomendaciones.TopMost = ESTADO_TOPMOST
                goFavoritos.TopMost = ESTADO_TOPMOST

                goRecomendaciones.MiFavControl.opc_topmost.Checked = ESTADO_TOPMOST
                goFavoritos.MiFavControl.opc_topmost.Checked = ESTADO_TOPMOST
            End If


            If goFavoritos.MiFavControl.opc_topmost.Checked <> ESTADO_TOPMOST Then

                ESTADO_TOPMOST = goFavoritos.MiFavControl.opc_topmost.Checked

                goRecomendaciones.TopMost = ESTADO_TOPMOST
                goFavoritos.TopMost = ESTADO_TOPMOST

                goRecomendaciones.MiFavControl.opc_topmost.Checked = ESTADO_TOPMOST
                goFavoritos.MiFavControl.opc_topmost.Checked = ESTADO_TOPMOST
            End If

            MoverPInfo()
            ' Runs on every active tick, including reduced-consumption mode.
            LiberarMemoria(512)

            If MODO_CONSUMO_REDUCIDO = False Then

                ' The label reflects the "virtual images" option: slate gray when database entries
                ' are shown, maroon when only files are shown.
                If goCFG.OPC_MOSTRAR_IMG_VIRTUALES.Checked = True Then


                    led_imagenes.ForeColor = Color.SlateGray

                    led_imagenes.Text = "[Mostrar entradas de la base de datos]"


                Else

                    led_imagenes.ForeColor = Color.Maroon

                    led_imagenes.Text = "[Mostrar solo archivos]"

                End If

                ' The shortcut key and the recommendation and favourites buttons depend on the
                ' full grid only, even when a filter leaves nothing visible.
                If lista.Rows.Count = 0 Then
                    TeclaRapidaFavs.Enabled = False
                    btn_cm_recom.Enabled = False
                    btn_cm_favs.Enabled = False
                Else
                    TeclaRapidaFavs.Enabled = True
                    btn_cm_recom.Enabled = True
                    btn_cm_favs.Enabled = True
                End If

                ' When `lista` is hidden, the filtered grid drives the buttons and the status adds
                ' its count, e.g. "[Películas: 120] [Filtrados: 7]"; with 0 filtered rows the
                ' buttons and table menu are disabled.
                If lista.Visible = True Then
                    estado.Text = "[Películas: " & CStr(lista.Rows.Count) & "]"

                    If lista.Rows.Count = 0 Then
                        estado_btns(False)
                        CM_TABLA.Enabled = False
                    Else
                        estado_btns(True)
                        CM_TABLA.Enabled = True
                    End If
                Else
                    estado.Text = "[Películas: " & CStr(lista.Rows.Count) & "] [Filtrados: " & CStr(lista_filtrado.Rows.Count) & "]"

                    If lista_filtrado.Rows.Count = 0 Then
                        estado_btns(False)
                        CM_TABLA.Enabled = False
                    Else
                        estado_btns(True)
                        CM_TABLA.Enabled = True
                    End If
                End If

                ' Counts come from the two search combo lists and are shown only when their
                ' automatic search option is on.
                num_actores.Text = "[Actores: " & CStr(b_actores.Items.Count) & "]"
                num_directores.Text = "[Directores: " & CStr(b_directores.Items.Count) & "]"


                If goCFG.buscador_actores_auto.Checked = True Then
                    num_actores.Visible = True
                Else
                    num_actores.Visible = False
                End If

                If goCFG.buscador_directores_auto.Checked = True Then
                    num_directores.Visible = True
                Else
                    num_directores.Visible = False
                End If

            End If

            ' When minimized, only "restaurar" shows. Otherwise "ocultar" shows only once both
            ' `INICIADO` and `LOGUEADO` are True; before that both items stay hidden.
            If estaMinimizada() = True Then
                cm_ocultar.Visible = False
                cm_restaurar.Visible = True
            Else
                If INICIADO = True And LOGUEADO = True Then
                    cm_ocultar.Visible = True
                    cm_restaurar.Visible = False
                Else
                    cm_ocultar.Visible = False
                    cm_restaurar.Visible = False
                End If
            End If
        End If


    End Sub


    ''' <summary>
    ''' Both grids are sorted ascending, `lista` by the title column and `lista_filtrado` by `c4`,
    ''' then the first row is selected. The two sorting methods below follow the same pattern with
    ''' their own column pairs.
    ''' </summary>
    Public Sub OrdenarXTitulo()
        Try
            lista.Sort(ctitulo, System.ComponentModel.ListSortDirection.Ascending)
            lista_filtrado.Sort(c4, System.ComponentModel.ListSortDirection.Ascending)
            SelectPrimeraFila()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub OrdenarXAño()
        Try
            lista.Sort(caño, System.ComponentModel.ListSortDirection.Ascending)
            lista_filtrado.Sort(c10, System.ComponentModel.ListSortDirection.Ascending)
            SelectPrimeraFila()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub OrdenarXFecha()
        Try
            lista.Sort(cfecha_mod, System.ComponentModel.ListSortDirection.Ascending)
            lista_filtrado.Sort(c15, System.ComponentModel.ListSortDirection.Ascending)
            SelectPrimeraFila()
        Catch ex As Exception

        End Try
    End Sub


End Class
