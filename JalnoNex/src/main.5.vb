' Loads the saved settings and pushes them into the goCFG object, the recommendations control,
' this form's menus and columns, and several module-level flags. cargar_config decrypts one line
' from f_config, reads 47 '@'-separated fields by fixed position, and falls back to a full set of
' defaults on any exception before applying every field. It then calls cargar_config_color. That
' method reads five RGB lines from the last colour scheme into the shared LISTAS_COLOR1 to 5,
' falls back to ColoresTablaDefecto, and always paints both grids through ColorearListas and
' CambiarColores. Smaller helpers map colour names, create the program's folders and toggle two
' controls together.
Imports System.IO
Imports System.Text

Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "Configuracion"

    'Metodo que carga los datos de configuracion
    Public Sub cargar_config()

        Dim linea As String
        Dim DatosConfig As String()

        ' Each setting is kept as the text of its field; for the on/off options only the exact
        ' text "1" means on.
        Dim incluirSubCarpetas As String
        Dim buscarTitulos_auto As String
        Dim buscarActores_auto As String
        Dim buscarDirectores_auto As String
        Dim mostrarImgVirtuales As String
        Dim Cobertura As String
        Dim Ver1 As String
        Dim Ver2 As String
        Dim Ver3 As String
        Dim Ver4 As String
        Dim Ver5 As String
        Dim Ver6 As String
        Dim Ver7 As String
        Dim skin_file As String
        Dim BBDD_FILE As String
        Dim Recomendar As String
        Dim cantRecomendar As String
        Dim Auto_actualizar_recoms As String
        Dim random As String
        Dim Puntuadas As String
        Dim topMost As String
        Dim sizeCaratula As String
        Dim redimensionar_img As String
        Dim descargarImg As String
        Dim panelAuxiliar As String
        Dim panelSinopsis As String
        Dim navegador_interno As String
        Dim modo_barrera As String
        Dim modo_memoria As String
        Dim MostrarTooltips As String
        Dim PrguntarActualizar As String
        Dim AutoGuardarBBDD As String
        Dim OPC_Contextual1 As String
        Dim OPC_Contextual2 As String
        Dim OPC_Contextual3 As String
        Dim OPC_Contextual4 As String
        Dim OPC_Contextual5 As String
        Dim OPC_Contextual6 As String
        Dim OPC_vopediaDescarga As String
        Dim OPC_sonidos As String
        Dim OPC_animaciones As String
        Dim OPC_vopediaDobleSeleccion As String
        Dim OPC_vopediaMostrar As String
        Dim OPC_vopediaSoloAdm As String
        Dim OPC_vopediaImgFilmo As String
        Dim OPC_ocultarAlReproducir As String
        Dim OPC_panelAlReproducir As String

        ' Any exception here sends control to the Catch: a missing file, one thrown by
        ' AES.Decrypt, or a line with fewer than 47 fields raising an index error. The Catch
        ' overwrites every variable, so a partly read line never leaves stored and default values
        ' mixed.
        Try

            Dim leer_opciones As New IO.StreamReader(f_config)
            ' The whole configuration is a single line, so only the first line of the file is read
            ' and decrypted.
            linea = AES.Decrypt(leer_opciones.ReadLine, PASS_DEF, "s@lTvAlUe", "SHA1", 5, "@1B2c3D4e5F6g7H8", 256)

            ' Fields are taken purely by position. A stored value that itself contained '@' would
            ' shift every later index, and any fields past index 46 are ignored.
            Dim split As String() = linea.Split("@")

            leer_opciones.Close()

            ' The positions do not follow the declaration order: index 5 is the skin file, 6 the
            ' coverage value, 25 the database path and 31 the internal browser flag. The stored
            ' line must keep exactly this field order.
            incluirSubCarpetas = split(0)
            buscarTitulos_auto = split(1)
            buscarActores_auto = split(2)
            buscarDirectores_auto = split(3)
            mostrarImgVirtuales = split(4)
            skin_file = split(5)
            Cobertura = split(6)
            Ver1 = split(7)
            Ver2 = split(8)
            Ver3 = split(9)
            Ver4 = split(10)
            Ver5 = split(11)
            Ver6 = split(12)
            Ver7 = split(13)
            Recomendar = split(14)
            cantRecomendar = split(15)
            Auto_actualizar_recoms = split(16)
            random = split(17)
            Puntuadas = split(18)
            topMost = split(19)
            sizeCaratula = split(20)
            redimensionar_img = split(21)
            descargarImg = split(22)
            panelAuxiliar = split(23)
            panelSinopsis = split(24)
            BBDD_FILE = split(25)
            modo_barrera = split(26)
            modo_memoria = split(27)
            MostrarTooltips = split(28)
            PrguntarActualizar = split(29)
            AutoGuardarBBDD = split(30)
            navegador_interno = split(31)
            OPC_Contextual1 = split(32)
            OPC_Contextual2 = split(33)
            OPC_Contextual3 = split(34)
            OPC_Contextual4 = split(35)
            OPC_Contextual5 = split(36)
            OPC_Contextual6 = split(37)
            OPC_sonidos = split(38)
            OPC_animaciones = split(39)
            OPC_vopediaDescarga = split(40)
            OPC_vopediaMostrar = split(41)
            OPC_vopediaDobleSeleccion = split(42)
            OPC_vopediaSoloAdm = split(43)
            OPC_vopediaImgFilmo = split(44)
            OPC_ocultarAlReproducir = split(45)
            OPC_panelAlReproducir = split(46)


        Catch ex As Exception
            'Si no existe el fichero, usamos los valores por defecto
            incluirSubCarpetas = "1"
            ' Defaults: most options on ("1"), recommendations by Recom_actores ("2") with a count
            ' of 5, cover size 1, and empty skin and database paths.
            buscarTitulos_auto = "0"
            buscarActores_auto = "0"
            buscarDirectores_auto = "0"
            mostrarImgVirtuales = "0"
            skin_file = ""
            Cobertura = "1"
            Ver1 = "1"
            Ver2 = "1"
            Ver3 = "1"
            Ver4 = "1"
            Ver5 = "1"
            Ver6 = "1"
            Ver7 = "1"
            Recomendar = "2"
            cantRecomendar = "5"
            Auto_actualizar_recoms = "1"
            random = "0"
            Puntuadas = "1"
            topMost = "0"
            sizeCaratula = "1"
            redimensionar_img = "1"
            descargarImg = "1"
            panelAuxiliar = "0"
            panelSinopsis = "1"
            BBDD_FILE = ""
            modo_barrera = "1"
            modo_memoria = "1"
            MostrarTooltips = "1"
            PrguntarActualizar = "1"
            AutoGuardarBBDD = "1"
            navegador_interno = "1"
            OPC_Contextual1 = "1"
            OPC_Contextual2 = "1"
            OPC_Contextual3 = "1"
            OPC_Contextual4 = "1"
            OPC_Contextual5 = "1"
            OPC_Contextual6 = "1"
            OPC_sonidos = "1"
            OPC_animaciones = "1"
            OPC_vopediaDescarga = "1"
            OPC_vopediaMostrar = "1"
            OPC_vopediaDobleSeleccion = "1"
            OPC_vopediaSoloAdm = "0"
            OPC_vopediaImgFilmo = "0"
            OPC_ocultarAlReproducir = "0"
            OPC_panelAlReproducir = "1"

        End Try

        ' From here each field is applied the same way whether it came from the file or from the
        ' defaults. For the flags, any text other than "1" (for example "true" or " 1") unchecks
        ' the option.
        If (incluirSubCarpetas = "1") Then
            goCFG.OPC_incluirSubdirs.Checked = True
        Else
            goCFG.OPC_incluirSubdirs.Checked = False
        End If

        'buscador de titulos
        If (buscarTitulos_auto = "1") Then
            goCFG.buscador_titulos_auto.Checked = True
        Else
            goCFG.buscador_titulos_auto.Checked = False
        End If

        'buscador de actores
        If (buscarActores_auto = "1") Then
            goCFG.buscador_actores_auto.Checked = True
        Else
            goCFG.buscador_actores_auto.Checked = False
        End If

        'buscador de directores
        If (buscarDirectores_auto = "1") Then
            goCFG.buscador_directores_auto.Checked = True
        Else
            goCFG.buscador_directores_auto.Checked = False
        End If

        If (mostrarImgVirtuales = "1") Then
            goCFG.OPC_MOSTRAR_IMG_VIRTUALES.Checked = True
        Else
            goCFG.OPC_MOSTRAR_IMG_VIRTUALES.Checked = False
        End If

        'skin
        If (skin_file <> "") Then
            SkinFile = skin_file
        Else
            SkinFile = ""
        End If
        ' Both branches leave SkinFile equal to skin_file, and cargarSkin receives it even when it
        ' is empty.
        goSkin.cargarSkin(SkinFile)

        ' The coverage field is passed on as unparsed text.
        cargar_cobertura(Cobertura)

        ' Each of the seven Ver fields sets its OPC_VER menu check and shows or hides a pair of
        ' controls with it, so the check and the visibility stay in step.
        If (Ver1 = "1") Then
            OPC_VER1.Checked = True
            cestado.Visible = True
            c5.Visible = True

        Else
            OPC_VER1.Checked = False
            cestado.Visible = False
            c5.Visible = False
        End If

        If (Ver2 = "1") Then
            OPC_VER2.Checked = True
            ccalidad.Visible = True
            c11.Visible = True
        Else
            OPC_VER2.Checked = False
            ccalidad.Visible = False
            c11.Visible = False
        End If

        If (Ver3 = "1") Then
            OPC_VER3.Checked = True
            cformato.Visible = True
            c12.Visible = True
        Else
            OPC_VER3.Checked = False
            cformato.Visible = False
            c12.Visible = False
        End If

        If (Ver4 = "1") Then
            OPC_VER4.Checked = True
            cfecha_mod.Visible = True
            c15.Visible = True
        Else
            OPC_VER4.Checked = False
            cfecha_mod.Visible = False
            c15.Visible = False
        End If

        If (Ver5 = "1") Then
            OPC_VER5.Checked = True
            cimagen.Visible = True
            c14.Visible = True
        Else
            OPC_VER5.Checked = False
            cimagen.Visible = False
            c14.Visible = False
        End If

        If (Ver6 = "1") Then
            OPC_VER6.Checked = True
            cprestada.Visible = True
            c16.Visible = True
        Else
            OPC_VER6.Checked = False
            cprestada.Visible = False
            c16.Visible = False
        End If

        If (Ver7 = "1") Then
            OPC_VER7.Checked = True
            clock.Visible = True
            c2.Visible = True
        Else
            OPC_VER7.Checked = False
            clock.Visible = False
            c2.Visible = False
        End If

        ' DeSeleccionarTodo runs before one recommendation option is checked. "1" to "6" pick
        ' Recom_titulo, Recom_actores, Recom_director, Recom_genero, Recom_pais and Recom_año in
        ' that order, and any other value falls back to Recom_actores, the same option as the
        ' default "2".
        DeSeleccionarTodo()
        If (Recomendar = "1") Then
            goCFG.Recom_titulo.Checked = True
        ElseIf (Recomendar = "2") Then
            goCFG.Recom_actores.Checked = True
        ElseIf (Recomendar = "3") Then
            goCFG.Recom_director.Checked = True
        ElseIf (Recomendar = "4") Then
            goCFG.Recom_genero.Checked = True
        ElseIf (Recomendar = "5") Then
            goCFG.Recom_pais.Checked = True
        ElseIf (Recomendar = "6") Then
            goCFG.Recom_año.Checked = True
        Else
            goCFG.Recom_actores.Checked = True
        End If

        'cantidad de recomendaciones
        DesactivarAllCants()
        ' cantRecomendar is a String compared with Integer literals, so VB compares it as a
        ' number. "5" checks cant_actores5, while a number outside 1 to 8, such as "0" or "9",
        ' checks cant_actores0, after DesactivarAllCants.
        If (cantRecomendar = 1) Then
            goCFG.cant_actores1.Checked = True
        ElseIf (cantRecomendar = 2) Then
            goCFG.cant_actores2.Checked = True
        ElseIf (cantRecomendar = 3) Then
            goCFG.cant_actores3.Checked = True
        ElseIf (cantRecomendar = 4) Then
            goCFG.cant_actores4.Checked = True
        ElseIf (cantRecomendar = 5) Then
            goCFG.cant_actores5.Checked = True
        ElseIf (cantRecomendar = 6) Then
            goCFG.cant_actores6.Checked = True
        ElseIf (cantRecomendar = 7) Then
            goCFG.cant_actores7.Checked = True
        ElseIf (cantRecomendar = 8) Then
            goCFG.cant_actores8.Checked = True
        Else
            goCFG.cant_actores0.Checked = True
        End If

        'auto actualizar recomendaciones
        If (Auto_actualizar_recoms = "1") Then
            ' Fields 16 to 19 go to goRecomendaciones.MiFavControl instead of goCFG.
            goRecomendaciones.MiFavControl.actualizar.Checked = True
        Else
            goRecomendaciones.MiFavControl.actualizar.Checked = False
        End If

        'random
        If (random = "1") Then
            goRecomendaciones.MiFavControl.opc_random.Checked = True
        Else
            goRecomendaciones.MiFavControl.opc_random.Checked = False
        End If

        'recomendar solo Puntuadas
        If (Puntuadas = "1") Then
            goRecomendaciones.MiFavControl.opc_puntuadas.Checked = True
        Else
            goRecomendaciones.MiFavControl.opc_puntuadas.Checked = False
        End If

        'topMost
        If (topMost = "1") Then
            goRecomendaciones.MiFavControl.opc_topmost.Checked = True
        Else
            goRecomendaciones.MiFavControl.opc_topmost.Checked = False
        End If

        'sizeCaratula
        If (sizeCaratula = "3") Then
            ' A cover size of "3" or "2" selects that option, and anything else, including the
            ' default "1", selects the first. Each branch sets all three checks explicitly, so
            ' only one stays checked.
            goCFG.OPC_size_caratula1.Checked = False
            goCFG.OPC_size_caratula2.Checked = False
            goCFG.OPC_size_caratula3.Checked = True
        ElseIf (sizeCaratula = "2") Then
            goCFG.OPC_size_caratula1.Checked = False
            goCFG.OPC_size_caratula2.Checked = True
            goCFG.OPC_size_caratula3.Checked = False
        Else
            goCFG.OPC_size_caratula1.Checked = True
            goCFG.OPC_size_caratula2.Checked = False
            goCFG.OPC_size_caratula3.Checked = False
        End If
        ' Called only after the three size checks are final, so it sees the chosen size.
        EvalSizeCaratulasRecom(False)

        'redimensionar_img
        If (redimensionar_img = "1") Then
            goCFG.OPC_redimensionar.Checked = True
        Else
            goCFG.OPC_redimensionar.Checked = False
        End If

        'descargarImg
        If (descargarImg = "1") Then
            goCFG.OPC_descargarImagenes.Checked = True
        Else
            goCFG.OPC_descargarImagenes.Checked = False
        End If

        ' The two panel toggles live on this form, not on goCFG.
        If (panelAuxiliar = "1") Then
            Me.btnPanelAuxiliar.Checked = True
        Else
            Me.btnPanelAuxiliar.Checked = False
        End If

        If (panelSinopsis = "1") Then
            Me.btnPanelSinopsis.Checked = True
        Else
            Me.btnPanelSinopsis.Checked = False
        End If

        'cargamos la ultima bbdd usada si es que hay
        n_bbdd = IO.Path.GetFileNameWithoutExtension(BBDD_FILE)
        ' Only the bare file name is passed on: a stored path ending in cine.mdb gives "cine" as
        ' n_bbdd, which GetNewBBDD receives.
        GetNewBBDD(n_bbdd)

        If (modo_barrera = "1") Then
            goCFG.OPC_barrera.Checked = True
        Else
            goCFG.OPC_barrera.Checked = False
        End If

        If (modo_memoria = "1") Then
            goCFG.OPC_memoria.Checked = True
        Else
            goCFG.OPC_memoria.Checked = False
        End If

        If (MostrarTooltips = "1") Then
            ' The single tooltip field drives two menu checks on this form, which are always set
            ' alike.
            Me.OPC_ShowComentarios1.Checked = True
            Me.OPC_ShowComentarios2.Checked = True
        Else
            Me.OPC_ShowComentarios1.Checked = False
            Me.OPC_ShowComentarios2.Checked = False
        End If

        If (PrguntarActualizar = "1") Then
            goCFG.OPC_preguntarActualizar.Checked = True
        Else
            goCFG.OPC_preguntarActualizar.Checked = False
        End If

        If (AutoGuardarBBDD = "1") Then
            goCFG.OPC_GuardarSiempre.Checked = True
        Else
            goCFG.OPC_GuardarSiempre.Checked = False
        End If

        If (navegador_interno = "1") Then
            goCFG.OPC_navegadorInterno.Checked = True
        Else
            goCFG.OPC_navegadorInterno.Checked = False
        End If

        If (OPC_Contextual1 = "1") Then
            goCFG.OPC_Contextual1.Checked = True
        Else
            goCFG.OPC_Contextual1.Checked = False
        End If

        If (OPC_Contextual2 = "1") Then
            goCFG.OPC_Contextual2.Checked = True
        Else
            goCFG.OPC_Contextual2.Checked = False
        End If

        If (OPC_Contextual3 = "1") Then
            goCFG.OPC_Contextual3.Checked = True
        Else
            goCFG.OPC_Contextual3.Checked = False
        End If

        If (OPC_Contextual4 = "1") Then
            goCFG.OPC_Contextual4.Checked = True
        Else
            goCFG.OPC_Contextual4.Checked = False
        End If

        If (OPC_Contextual5 = "1") Then
            goCFG.OPC_Contextual5.Checked = True
        Else
            goCFG.OPC_Contextual5.Checked = False
        End If

        If (OPC_Contextual6 = "1") Then
            goCFG.OPC_Contextual6.Checked = True
        Else
            goCFG.OPC_Contextual6.Checked = False
        End If

        If (OPC_sonidos = "1") Then
            goCFG.OPC_sonidos.Checked = True
            ' Sounds, and further down the vopedia double-selection, admin-only and
            ' filmography-image options and the two playback options, also set a module-level flag
            ' besides the check box. Code reading those flags sees the loaded value without going
            ' through goCFG.
            sonidosActivados = True
        Else
            goCFG.OPC_sonidos.Checked = False
            sonidosActivados = False
        End If

        If (OPC_animaciones = "1") Then
            goCFG.OPC_animaciones.Checked = True
        Else
            goCFG.OPC_animaciones.Checked = False
        End If

        If (OPC_vopediaDescarga = "1") Then
            goCFG.OPC_vopediaDescarga.Checked = True
        Else
            goCFG.OPC_vopediaDescarga.Checked = False
        End If

        If (OPC_vopediaMostrar = "1") Then
            goCFG.OPC_vopediaMostrar.Checked = True
        Else
            goCFG.OPC_vopediaMostrar.Checked = False
        End If

        If (OPC_vopediaDobleSeleccion = "1") Then
            goCFG.OPC_vopediaDobleSeleccion.Checked = True
            vopediaDobleSeleccion = True
        Else
            goCFG.OPC_vopediaDobleSeleccion.Checked = False
            vopediaDobleSeleccion = False
        End If

        If (OPC_vopediaSoloAdm = "1") Then
            goCFG.OPC_vopediaSoloAdm.Checked = True
            vopediaSoloAdm = True
        Else
            goCFG.OPC_vopediaSoloAdm.Checked = False
            vopediaSoloAdm = False
        End If

        If (OPC_vopediaImgFilmo = "1") Then
            goCFG.OPC_vopediaImgFilmo.Checked = True
            vopediaImgFilmo = True
        Else
            goCFG.OPC_vopediaImgFilmo.Checked = False
            vopediaImgFilmo = False
        End If

        If (OPC_ocultarAlReproducir = "1") Then
            ' Field 45 is applied to OPC_ocultarRepr and field 46 to OPC_panelRepr, whose control
            ' names differ from the stored field names.
            goCFG.OPC_ocultarRepr.Checked = True
            ocultarAlReproducir = True
        Else
            goCFG.OPC_ocultarRepr.Checked = False
            ocultarAlReproducir = False
        End If

        If (OPC_panelAlReproducir = "1") Then
            goCFG.OPC_panelRepr.Checked = True
            panelAlReproducir = True
        Else
            goCFG.OPC_panelRepr.Checked = False
            panelAlReproducir = False
        End If

        'colores de listas
        cargar_config_color()

    End Sub

    ''' <summary>
    ''' Reads list colours from Ultimo.sch in d_schemes, one colour per line. The order is row
    ''' background, alternating background, selection background, text and grid, matching how
    ''' CambiarColores uses LISTAS_COLOR1 to 5.
    ''' </summary>
    Sub cargar_config_color()

        Dim scheme_file As String = d_schemes & "Ultimo.sch"
        'colores de listas
        Try
            ' Encoding.Default is used unless a byte-order mark is found, in which case the file's
            ' own encoding wins.
            Dim leer_opciones As New IO.StreamReader(scheme_file, System.Text.Encoding.Default, True)
            ' If the file has fewer than five lines, the missing ReadLine calls return Nothing and
            ' the Replace calls below throw into the Catch.
            Dim color1 As String = leer_opciones.ReadLine
            Dim color2 As String = leer_opciones.ReadLine
            Dim color3 As String = leer_opciones.ReadLine
            Dim color4 As String = leer_opciones.ReadLine
            Dim color5 As String = leer_opciones.ReadLine
            leer_opciones.Close()

            ' Normalises separators to single semicolons. "95, 95, 95" becomes "95  95  95", then
            ' "95;;95;;95", then "95;95;95", and "95,95,95" ends up the same way.
            color1 = color1.Replace(",", " ").Replace(" ", ";").Replace(";;", ";")
            color2 = color2.Replace(",", " ").Replace(" ", ";").Replace(";;", ";")
            color3 = color3.Replace(",", " ").Replace(" ", ";").Replace(";;", ";")
            color4 = color4.Replace(",", " ").Replace(" ", ";").Replace(";;", ";")
            color5 = color5.Replace(",", " ").Replace(" ", ";").Replace(";;", ";")

            Dim Col1 As String() = color1.Split(";")
            Dim Col2 As String() = color2.Split(";")
            Dim Col3 As String() = color3.Split(";")
            Dim Col4 As String() = color4.Split(";")
            Dim Col5 As String() = color5.Split(";")

            Dim r, g, b As Integer

            ' Only the first three parts are used, as red, green and blue. CInt fails on
            ' non-numeric text and Color.FromArgb throws for values outside 0 to 255; both end in
            ' the Catch.
            r = CInt(Col1(0))
            g = CInt(Col1(1))
            b = CInt(Col1(2))
            LISTAS_COLOR1 = Color.FromArgb(r, g, b)

            r = CInt(Col2(0))
            g = CInt(Col2(1))
            b = CInt(Col2(2))
            LISTAS_COLOR2 = Color.FromArgb(r, g, b)

            r = CInt(Col3(0))
            g = CInt(Col3(1))
            b = CInt(Col3(2))
            LISTAS_COLOR3 = Color.FromArgb(r, g, b)

            r = CInt(Col4(0))
            g = CInt(Col4(1))
            b = CInt(Col4(2))
            LISTAS_COLOR4 = Color.FromArgb(r, g, b)

            r = CInt(Col5(0))
            g = CInt(Col5(1))
            b = CInt(Col5(2))
            LISTAS_COLOR5 = Color.FromArgb(r, g, b)

        Catch ex As Exception
            ' With the default id of 0, all five colours are reset, including any already assigned
            ' from the file before the failure.
            ColoresTablaDefecto()
        End Try

        ' Runs on both paths, so the grids always get either the file's colours or the defaults.
        ColorearListas()

    End Sub


    ''' <summary>
    ''' Applies the same five colours to both grids, lista and lista_filtrado.
    ''' </summary>
    Sub ColorearListas()
        Me.CambiarColores(lista)
        Me.CambiarColores(lista_filtrado)
    End Sub

    ''' <summary>
    ''' For both normal and alternating rows, LISTAS_COLOR3 is the selection background and
    ''' LISTAS_COLOR4 is every text colour, selected or not, so only the background alternates. Any
    ''' exception is swallowed, and properties already set stay as they are.
    ''' </summary>
    Sub CambiarColores(ByVal L As DataGridView)
        Try
            L.RowsDefaultCellStyle.BackColor = LISTAS_COLOR1
            L.AlternatingRowsDefaultCellStyle.BackColor = LISTAS_COLOR2
            L.RowsDefaultCellStyle.SelectionBackColor = LISTAS_COLOR3
            L.AlternatingRowsDefaultCellStyle.SelectionBackColor = LISTAS_COLOR3
            L.RowsDefaultCellStyle.ForeColor = LISTAS_COLOR4
            L.AlternatingRowsDefaultCellStyle.ForeColor = LISTAS_COLOR4
            L.RowsDefaultCellStyle.SelectionForeColor = LISTAS_COLOR4
            L.AlternatingRowsDefaultCellStyle.SelectionForeColor = LISTAS_COLOR4
            L.GridColor = LISTAS_COLOR5
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' id 0 resets all five colours and 1 to 5 reset only the matching LISTAS_COLOR; any other id
    ''' changes nothing. The single-colour values are the same as those in the full set.
    ''' </summary>
    Sub ColoresTablaDefecto(Optional ByVal id As Integer = 0)
        Try

            If (id = 0) Then
                LISTAS_COLOR1 = Color.FromArgb(95, 95, 95)
                LISTAS_COLOR2 = Color.FromArgb(128, 128, 128)
                LISTAS_COLOR3 = Color.FromArgb(67, 52, 111)
                LISTAS_COLOR4 = Color.FromArgb(255, 255, 255)
                LISTAS_COLOR5 = Color.FromArgb(95, 95, 95)
            ElseIf (id = 1) Then
                LISTAS_COLOR1 = Color.FromArgb(95, 95, 95)
            ElseIf (id = 2) Then
                LISTAS_COLOR2 = Color.FromArgb(128, 128, 128)
            ElseIf (id = 3) Then
                LISTAS_COLOR3 = Color.FromArgb(67, 52, 111)
            ElseIf (id = 4) Then
                LISTAS_COLOR4 = Color.FromArgb(255, 255, 255)
            ElseIf (id = 5) Then
                LISTAS_COLOR5 = Color.FromArgb(95, 95, 95)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Matches the name case-insensitively through ToLower, so "DimGray" gives Color.DimGray. Each
    ''' of the fifteen listed names maps to its Color, and any unknown name returns White, the same
    ''' as "white".
    ''' </summary>
    Function select_color(ByVal color_str As String) As Color

        Select Case color_str.ToLower
            Case "black" : Return Color.Black
            Case "white" : Return Color.White
            Case "silver" : Return Color.Silver
            Case "dimgray" : Return Color.DimGray
            Case "red" : Return Color.Red
            Case "firebrick" : Return Color.Firebrick
            Case "maroon" : Return Color.Maroon
            Case "green" : Return Color.Green
            Case "greenyellow" : Return Color.GreenYellow
            Case "blue" : Return Color.Blue
            Case "lightsteelblue" : Return Color.LightSteelBlue
            Case "yellow" : Return Color.Yellow
            Case "gold" : Return Color.Gold
            Case "orange" : Return Color.Orange
            Case "purple" : Return Color.Purple
            Case Else
                Return Color.White
        End Select

    End Function

    ''' <summary>
    ''' CreateDirectory builds any missing parent folders and does nothing for a folder that already
    ''' exists. All calls share one Try, so the first failure silently skips every folder after it.
    ''' </summary>
    Sub crear_directorios()
        Try
            My.Computer.FileSystem.CreateDirectory(d_config)
            My.Computer.FileSystem.CreateDirectory(d_errores)
            My.Computer.FileSystem.CreateDirectory(d_licencias)
            My.Computer.FileSystem.CreateDirectory(d_recomendaciones)
            My.Computer.FileSystem.CreateDirectory(d_prestamos)
            My.Computer.FileSystem.CreateDirectory(d_skins_main)
            My.Computer.FileSystem.CreateDirectory(d_schemes)
            My.Computer.FileSystem.CreateDirectory(d_export)
            My.Computer.FileSystem.CreateDirectory(d_cnt)
            My.Computer.FileSystem.CreateDirectory(d_scripts)
            My.Computer.FileSystem.CreateDirectory(d_bbdd)
            My.Computer.FileSystem.CreateDirectory(d_def_bbdd)
            My.Computer.FileSystem.CreateDirectory(def_datos)
            My.Computer.FileSystem.CreateDirectory(def_imagenes)
            My.Computer.FileSystem.CreateDirectory(def_sinopsis)
            My.Computer.FileSystem.CreateDirectory(d_datos)
            My.Computer.FileSystem.CreateDirectory(d_imagenes)
            My.Computer.FileSystem.CreateDirectory(d_sinopsis)
            My.Computer.FileSystem.CreateDirectory(d_peliculas)
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' ACTIVADOS = True enables tbSinopsis and btn_imprimir and False disables them, always both
    ''' together.
    ''' </summary>
    Sub estado_btns(ByVal ACTIVADOS As Boolean)

        If (ACTIVADOS = False) Then
            Me.tbSinopsis.Enabled = False
            Me.btn_imprimir.Enabled = False
        Else
            Me.tbSinopsis.Enabled = True
            Me.btn_imprimir.Enabled = True
        End If

    End Sub

End Class
