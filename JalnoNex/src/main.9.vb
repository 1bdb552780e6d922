' Fills film rows of the main grid (lista) or the filtered grid (lista_filtrado) with data. The
' data comes from a search object loaded at run time from the scripts assembly, or is copied from
' a similar entry already held in lista_aux. Button and menu handlers go through
' datos_automaticos, which checks the network, the row counts and administrator rights. It then
' calls buscar_datos_en_web_diferentes, which runs one search per distinct selected title, or
' buscar_datos_en_web_iguales, which tries BuscarSimilitudes first and then runs one search whose
' result goes to every selected row. Both paths reach buscar_informacion_web, which exchanges
' results with the script through a temporary text file and writes grid cells, a synopsis .ini and
' a resized .jpg named after the title. The tcontrol_eventos timer is switched off during the web
' searches and set back to its saved state before those methods return.
Imports System.IO

Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "localizar informacion en la web"
    ''' <summary>
    ''' Searches one title and writes the result according to tipo. A fila below zero means the
    ''' target rows come from IndexOf on the title; otherwise fila is the only target row. ABORTAR
    ''' is set from the results dialog. ENCO is a running count of titles that returned data, raised
    ''' by one on each hit. Every exception is swallowed, so callers learn the outcome only through
    ''' ABORTAR and ENCO.
    ''' </summary>
    Sub buscar_informacion_web(ByVal pelicula As String, ByVal fila As Integer, ByVal tipo As String, ByRef ABORTAR As Boolean, ByVal MOSTRAR_LISTA_SELECCION_SI_VARIOS_RESULTADOS As Boolean, ByRef ENCO As Integer)
        ' Every field starts empty, so when no result file is read the found-data test further
        ' down sees nothing filled in.
        Dim info_pelicula As New PELICULA
        Dim posiciones() As String = Nothing
        updates.buscar_actualizaciones()
        info_pelicula.NOMBRE = pelicula
        info_pelicula.ACTORES = ""
        info_pelicula.AÑO = ""
        info_pelicula.BLOQUEO = ""
        info_pelicula.CALIDAD = ""
        info_pelicula.DIRECTOR = ""
        info_pelicula.GENERO = ""
        info_pelicula.PUNTUACION = ""
        info_pelicula.PAIS = ""
        info_pelicula.PUNTUACION = ""
        info_pelicula.SINOPSIS = ""
        info_pelicula.NULO = ""

        ' The title is cleaned here, and the cleaned form is both the search text and the base
        ' name of the synopsis and image files.
        FiltrarCadenas(pelicula, True)

        Try
            Dim m() As Char = {":"}
            'carga de las posiciones de las filas seleccionadas
            If fila < 0 Then
                ' Positions arrive as strings; the For Each loops below convert each one to
                ' Integer when they iterate as Integer.
                posiciones = IndexOf(pelicula, False)
            Else
                ' A single row is turned into the same array shape: fila 7 gives "7", which splits
                ' on ':' into {"7"}.
                Dim a As String = CType(fila, String)
                posiciones = a.Split(m)
            End If
            ' Lowercased so the later comparisons with "diferentes" and "iguales" accept any
            ' casing from the caller.
            tipo = tipo.ToLower
            OcultarGlobales(True)

            ' A negative counter is reset to zero so the later increment counts from zero.
            If ENCO < 0 Then ENCO = 0
            If My.Computer.FileSystem.FileExists(f_scripts) Then
                Dim ARCH As String = ""
                Try
                    Dim assembly As System.Reflection.Assembly
                    ' The search code lives in the assembly at f_scripts and is loaded on each
                    ' call. The instance is held as Object, so DescargarImagenes, SetRutaImagenes
                    ' and buscarInfo are late-bound: a missing member fails at run time and lands
                    ' in the Catch below.
                    assembly = System.Reflection.Assembly.LoadFrom(f_scripts)
                    Dim OBJ As Object
                    OBJ = assembly.CreateInstance("VideorganizerScripts.filmaffinity")

                    'archivo donde se almacena el resultado del buscador
                    ARCH = My.Computer.FileSystem.GetTempFileName

                    'configuracion del objeto de script
                    OBJ.DescargarImagenes(goCFG.OPC_descargarImagenes.Checked)
                    ' Images go to d_imagenes, the same folder from which the title's .jpg is
                    ' resized further down.
                    OBJ.SetRutaImagenes(d_imagenes)

                    'realiza la busqueda de la informacion en el servidor
                    Dim MANUAL = False
                    If MANUAL Then
                        buscarInfo(pelicula, fila, "", ARCH)
                    Else
                        ' The script writes its result into ARCH. The empty third argument asks
                        ' for a plain search by title; a later call passes the path the user
                        ' picked in the chooser instead.
                        OBJ.buscarInfo(pelicula, fila, "", ARCH)
                    End If

                    While True
                        'carga de la informacion descargada en el archivo temporal
                        If My.Computer.FileSystem.FileExists(ARCH) Then
                            ' File layout: six lines (name, actors, year, director, genre,
                            ' country), then everything left over is the synopsis. GetTempFileName
                            ' has already created ARCH as an empty file, so this branch also runs
                            ' when the script wrote nothing. ReadLine past the end yields Nothing,
                            ' which VB's = and <> treat as "", so a short or empty file counts as
                            ' no data.
                            Dim registro As New StreamReader(ARCH, System.Text.Encoding.Default, True)
                            info_pelicula.NOMBRE = registro.ReadLine
                            info_pelicula.ACTORES = registro.ReadLine
                            info_pelicula.AÑO = registro.ReadLine
                            info_pelicula.DIRECTOR = registro.ReadLine
                            info_pelicula.GENERO = registro.ReadLine
                            info_pelicula.PAIS = registro.ReadLine
                            info_pelicula.SINOPSIS = registro.ReadToEnd
                            registro.Close()
                        Else
                            'el archivo temporal no se creó debido a que el servidor no responde o a que el título no 
                            'ha podido ser evaluado
                        End If

                        'si hay varios resultados o faltan datos se muestra la lista de selección
                        If (info_pelicula.NOMBRE = "varios" Or info_pelicula.NOMBRE = "" Or (info_pelicula.AÑO = "" And info_pelicula.DIRECTOR = "" And info_pelicula.PAIS = "")) And MOSTRAR_LISTA_SELECCION_SI_VARIOS_RESULTADOS Then
                            ' The chooser opens when the name is "varios" or empty, or when year,
                            ' director and country are all empty, and only if the caller allows
                            ' it. Otherwise the loop ends at once with whatever was read, even if
                            ' that is empty.
                            Dim vda As New buscarResultadosFA
                            vda.busq.Text = pelicula
                            vda.NOMBRE_ORIGINAL = pelicula
                            vda.wbhide.Focus()
                            vda.p1.BackgroundImage = panel_menu.BackgroundImage
                            vda.p2.BackgroundImage = panel_menu.BackgroundImage
                            vda.buscar()
                            Dim r = vda.ShowDialog()
                            ' ABORTAR is copied whatever the dialog result, so a batch caller can
                            ' stop after this title.
                            ABORTAR = vda.ABORTAR

                            ' Yes reruns the script with the chosen path, and the loop rereads
                            ' ARCH and checks again, so the user can keep choosing until data
                            ' arrives. Any other answer returns with nothing written to the grid,
                            ' and Finally still deletes ARCH.
                            If r = Windows.Forms.DialogResult.Yes Then
                                Dim ruta_pelicula = vda.RUTA_SELECCIONADA

                                'inicia la búsqueda de información en el servidor
                                If MANUAL Then
                                    buscarInfo(pelicula, fila, ruta_pelicula, ARCH)
                                Else
                                    OBJ.buscarInfo(pelicula, fila, ruta_pelicula, ARCH)
                                End If
                            Else : Exit Sub
                            End If
                        Else : Exit While
                        End If
                    End While

                    ' Any one of six non-empty fields counts as found; for example, a result
                    ' holding only a year still raises ENCO. With all six empty the method returns
                    ' and no cell or file is touched.
                    If info_pelicula.ACTORES <> "" Or info_pelicula.DIRECTOR <> "" Or info_pelicula.PAIS <> "" Or info_pelicula.GENERO <> "" Or info_pelicula.AÑO <> "" Or info_pelicula.SINOPSIS <> "" Then
                        ENCO += 1
                    Else : Exit Sub
                    End If

                    ' "diferentes" writes only to the positions gathered at the start, that is,
                    ' the rows holding this title.
                    If tipo = "diferentes" Then

                        ' lista.Visible decides which grid is live. The main grid has a synopsis
                        ' column; the filtered grid (c6 to c10) has none, so there the synopsis
                        ' reaches only the .ini file.
                        If lista.Visible Then
                            'carga la informacion descargada en la lista principal
                            For Each h As Integer In posiciones
                                lista.Item(cactores.Index, h).Value = info_pelicula.ACTORES
                                lista.Item(cdirector.Index, h).Value = info_pelicula.DIRECTOR
                                lista.Item(cpais.Index, h).Value = info_pelicula.PAIS
                                lista.Item(cgenero.Index, h).Value = info_pelicula.GENERO
                                lista.Item(caño.Index, h).Value = info_pelicula.AÑO
                                lista.Item(csinopsis.Index, h).Value = info_pelicula.SINOPSIS

                                'grabar el archivo de la sinopsis
                                Try
                                    ' The synopsis file is d_sinopsis plus the title plus ".ini",
                                    ' replaced rather than appended. A failed write is ignored, so
                                    ' the grid values already set remain.
                                    Dim registro2 As New StreamWriter(d_sinopsis & pelicula & ".ini", False, System.Text.Encoding.Default)
                                    registro2.Write(info_pelicula.SINOPSIS)
                                    registro2.Close()
                                Catch ex As Exception
                                End Try

                                'carga la imagen en el picturebox y la salva en el directorio de imágenes
                                'estableciendo automáticamente un tamaño optimo
                                Dim ruta_imagen = d_imagenes & pelicula & ".jpg"
                                ' Resizes the title's .jpg to 386 by 548, as governed by
                                ' OPC_MINIATURAS. The same .ini and .jpg are processed again for
                                ' every position of the title, since all positions share one name.
                                RedimensionarImagen(OPC_MINIATURAS, ruta_imagen, 386, 548)
                                Actualizar_imagenes_version_1_5("", False, False)
                            Next
                        Else
                            'carga la informacion descargada en la lista filtrada
                            For Each h As Integer In posiciones
                                lista_filtrado.Item(c6.Index, h).Value = info_pelicula.ACTORES
                                lista_filtrado.Item(c7.Index, h).Value = info_pelicula.DIRECTOR
                                lista_filtrado.Item(c8.Index, h).Value = info_pelicula.PAIS
                                lista_filtrado.Item(c9.Index, h).Value = info_pelicula.GENERO
                                lista_filtrado.Item(c10.Index, h).Value = info_pelicula.AÑO

                                'grabar el archivo de la sinopsis
                                Try
                                    Dim registro2 As New StreamWriter(d_sinopsis & pelicula & ".ini", False, System.Text.Encoding.Default)
                                    registro2.Write(info_pelicula.SINOPSIS)
                                    registro2.Close()
                                Catch ex As Exception
                                End Try

                                'carga la imagen en el picturebox y la salva en el directorio de imágenes
                                'estableciendo automáticamente un tamaño optimo
                                Dim ruta_imagen = d_imagenes & pelicula & ".jpg"
                                RedimensionarImagen(OPC_MINIATURAS, ruta_imagen, 386, 548)
                                Actualizar_imagenes_version_1_5("", False, False)
                            Next
                        End If
                    ElseIf tipo = "iguales" Then

                        ' "iguales" does not use posiciones. It writes the one result to every
                        ' selected row of the visible grid whatever their titles: with rows 2 and
                        ' 5 selected, both receive it, while the file names still use the searched
                        ' title.
                        Dim j As Integer = 0
                        'carga la informacion descargada en la lista principal
                        If lista.Visible Then

                            While j < lista.Rows.Count
                                If lista.Rows(j).Selected Then
                                    lista.Item(cactores.Index, j).Value = info_pelicula.ACTORES
                                    lista.Item(cdirector.Index, j).Value = info_pelicula.DIRECTOR
                                    lista.Item(cpais.Index, j).Value = info_pelicula.PAIS
                                    lista.Item(cgenero.Index, j).Value = info_pelicula.GENERO
                                    lista.Item(caño.Index, j).Value = info_pelicula.AÑO
                                    lista.Item(csinopsis.Index, j).Value = info_pelicula.SINOPSIS

                                    'grabar el archivo de la sinopsis
                                    Try
                                        Dim registro2 As New StreamWriter(d_sinopsis & pelicula & ".ini", False, System.Text.Encoding.Default)
                                        registro2.Write(info_pelicula.SINOPSIS)
                                        registro2.Close()
                                    Catch ex As Exception
                                    End Try

                                    'carga la imagen en el picturebox y la salva en el directorio de imágenes
                                    'estableciendo automáticamente un tamaño optimo
                                    Dim ruta_imagen = d_imagenes & pelicula & ".jpg"
                                    RedimensionarImagen(OPC_MINIATURAS, ruta_imagen, 386, 548)
                                    Actualizar_imagenes_version_1_5("", False, False)
                                End If
                                j += 1
                            End While

                            Try
                                'eliminar la copia generada en la cache
                                My.Computer.FileSystem.DeleteFile(d_imagenes & pelicula & ".jpg")
                            Catch ex As Exception
                            End Try
                        Else
                            'carga la informacion descargada en la lista filtrado
                            While j < lista_filtrado.Rows.Count
                                If lista_filtrado.Rows(j).Selected Then
                                    lista_filtrado.Item(c6.Index, j).Value = info_pelicula.ACTORES
                                    lista_filtrado.Item(c7.Index, j).Value = info_pelicula.DIRECTOR
                                    lista_filtrado.Item(c8.Index, j).Value = info_pelicula.PAIS
                                    lista_filtrado.Item(c9.Index, j).Value = info_pelicula.GENERO
                                    lista_filtrado.Item(c10.Index, j).Value = info_pelicula.AÑO

                                    'grabar el archivo de la sinopsis
                                    Try
                                        Dim registro2 As New StreamWriter(d_sinopsis & pelicula & ".ini", False, System.Text.Encoding.Default)
                                        registro2.Write(info_pelicula.SINOPSIS)
                                        registro2.Close()
                                    Catch ex As Exception
                                    End Try

                                    'carga la imagen en el picturebox y la salva en el directorio de imágenes
                                    'estableciendo automáticamente un tamaño optimo
                                    Dim ruta_imagen = d_imagenes & pelicula & ".jpg"
                                    RedimensionarImagen(OPC_MINIATURAS, ruta_imagen, 386, 548)
                                    Actualizar_imagenes_version_1_5("", False, False)
                                End If
                                j += 1
                            End While
                        End If
                    End If
                Catch ex As Exception
                Finally
                    ' The temporary result file is removed on every way out of the inner Try,
                    ' including the Exit Sub after a declined chooser or an empty result.
                    BorrarArchivosTemporales(ARCH)
                End Try
            Else
                Dim info_avz As New info_avanzada
                ' Without the scripts assembly no search happens, ENCO is unchanged and only this
                ' warning appears.
                info_avz.aviso_extendido(TIPO_AVISO.CRITICAL, "Imposible encontrar la libreria .dll de descarga de información.")
                If info_avz.ShowDialog = DialogResult.Yes Then
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "AUTOCOMPLETAR DATOS"
    Private Sub btn_autocomplete0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_autocomplete0.Click, mp_btn_09.Click, Rellenar4.Click
        btn_autocompletar_tabla()
    End Sub
    ''' <summary>
    ''' "diferentes" means one search per distinct selected title; "iguales" means one result shared
    ''' by all selected rows. The menu items further down map onto the same two modes.
    ''' </summary>
    Private Sub btn_autocomplete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_autocomplete1.Click, mp_btn_10.Click
        datos_automaticos("diferentes")
    End Sub
    Private Sub btn_autocomplete2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_autocomplete2.Click, mp_btn_11.Click
        datos_automaticos("iguales")
    End Sub

    Private Sub BuscarDatosEnLaWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rellenar5.Click
        datos_automaticos("diferentes")
    End Sub
    Private Sub RellenarLaFilasSeleccionadasConDatosDistintosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rellenar6.Click
        datos_automaticos("iguales")
    End Sub
    ''' <summary>
    ''' Shared entry for both modes. The BAJO_CONSUMO(True, False) call is paired with the False
    ''' call at the end. The image, synopsis and progress refresh run whether or not a search took
    ''' place, for example with no network or with both grids empty.
    ''' </summary>
    Sub datos_automaticos(ByVal BTN As String) 'diferentes , iguales
        BAJO_CONSUMO(True, False)
        BTN = BTN.ToLower

        If HayRed(True) Then
            If (lista.Rows.Count <> 0 Or lista_filtrado.Rows.Count <> 0) Then
                ' Searches need administrator rights; otherwise error_administrador is shown and
                ' nothing is fetched.
                If CuentaAdministrador Then
                    If BTN = "iguales" Then
                        buscar_datos_en_web_iguales()
                    Else '"diferentes"
                        buscar_datos_en_web_diferentes()
                    End If

                    ' The grid is saved only after a search, and only when the always-save option
                    ' is checked.
                    If goCFG.OPC_GuardarSiempre.Checked Then guardar_datos(False) 'guarda los cambios
                Else : error_administrador()
                End If
            End If
        End If
        cargar_imagen(-1)
        cargar_sinopsis(-1)
        evaluar_txt_img_all()
        ocultar_progreso(True)
        BAJO_CONSUMO(False, False)
    End Sub

    ''' <summary>
    ''' Collects the distinct cleaned titles of the selected rows and then searches each one once
    ''' with fila -1, so buscar_informacion_web finds every row of that title by itself. For
    ''' example, five selected rows carrying two titles lead to two searches.
    ''' </summary>
    Sub buscar_datos_en_web_diferentes()
        Dim CONTADOR As Integer = 0 'Contador interno
        Dim j As Integer = 0
        Dim ABORTAR = False
        ' The timer state is saved and the timer switched off for the run; each return path below
        ' restores the saved state.
        Dim AUTO_EVENT_CONTROL = tcontrol_eventos.Enabled  'capturo el valor actual de la propiedad enabled
        tcontrol_eventos.Enabled = False
        OcultarGlobales(True)

        'limpia la lista de títulos
        Dim lista_titulos = New ListBox

        ' The ListBox serves only as a duplicate-free collection: Contains is an exact string
        ' match on the cleaned titles.
        If lista.Visible Then
            While j < lista.Rows.Count
                Dim temp As String = lista.Item(ctitulo.Index, j).Value
                FiltrarCadenas(temp, True)
                If lista.Rows(j).Selected Then
                    If Not lista_titulos.Items.Contains(temp) Then lista_titulos.Items.Add(temp)
                End If
                j += 1
            End While
        Else
            While j < lista_filtrado.Rows.Count
                Dim temp As String = lista_filtrado.Item(c4.Index, j).Value
                FiltrarCadenas(temp, True)
                If lista_filtrado.Rows(j).Selected Then
                    If Not lista_titulos.Items.Contains(temp) Then lista_titulos.Items.Add(temp)
                End If
                j += 1
            End While
        End If

        Dim ENCO As Integer = 0
        CONTADOR = 0
        ' The progress display is set as not cancellable, yet the loop still polls
        ' CancelarOperacion after each title.
        goProgress.NoCancelable()
        For Each s As String In lista_titulos.Items
            CONTADOR += 1
            ' With five titles, the second pass shows "Buscando información (2/5)..".
            PROGRESO("3", lista_titulos.Items.Count, CONTADOR, "Buscando información (" & CONTADOR & "/" & lista_titulos.Items.Count & ")..")
            ' The network is checked before each title. On loss the batch stops with a warning,
            ' and the titles already handled keep their data.
            If HayRed(True) Then
                buscar_informacion_web(s, -1, "diferentes", ABORTAR, True, ENCO)
                ' agregar_registro runs for each searched title whether or not data was found.
                agregar_registro(s)

                If ABORTAR Then
                    tcontrol_eventos.Enabled = AUTO_EVENT_CONTROL 'restituyo su nuevo valor a la propiedad enabled
                    Exit Sub
                End If
            Else
                Dim info_avz As New info_avanzada
                info_avz.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha perdido la conexión con el servidor." & vbCr & vbCr & "La búsqueda se ha cancelado.")
                If info_avz.ShowDialog = DialogResult.Yes Then
                End If

                tcontrol_eventos.Enabled = AUTO_EVENT_CONTROL 'restituyo su nuevo valor a la propiedad enabled
                Exit Sub
            End If
            If CancelarOperacion() Then Exit For
        Next s

        tcontrol_eventos.Enabled = AUTO_EVENT_CONTROL 'restituyo su nuevo valor a la propiedad enabled
    End Sub
    ''' <summary>
    ''' Looks in lista_aux for titles that contain the searched one or are contained in it, lets the
    ''' user pick one, and copies that entry's stored data into row R of the visible grid. True
    ''' means the row was filled, so the web search can be skipped. With no As clause the result is
    ''' Object, and the caller compares it with True. Any exception ends in False.
    ''' </summary>
    Function BuscarSimilitudes(ByVal titulo_buscado As String, ByVal R As Integer)
        Try
            Dim CONTADOR As Integer = 0
            Dim titulo_aux As String = "" 'entrada
            Dim similares = ""
            FiltrarCadenas(titulo_buscado, True)

            While CONTADOR < lista_aux.Rows.Count
                titulo_aux = lista_aux.Item(a4.Index, CONTADOR).Value.ToString.ToLower

                ' Example: searching "alien" when lista_aux holds "alien", "aliens", "alien 3" and
                ' "aliens" gives similares "aliens,alien 3". The exact match is left out and the
                ' repeat is dropped.
                If titulo_aux.Contains(titulo_buscado.ToLower) Or titulo_buscado.ToLower.Contains(titulo_aux) Then
                    If titulo_aux <> titulo_buscado.ToLower Then
                        If similares = "" Then
                            similares = titulo_aux
                        ElseIf Not ("," & similares & ",").Contains("," & titulo_aux & ",") Then
                            similares += "," & titulo_aux
                        End If
                    End If
                End If

                CONTADOR += 1
            End While

            Dim actual = ""
            If similares <> "" Then
                Dim seleccion As New SeleccionIndividual
                seleccion.MOSTRAR_CADENA_ORIGINAL = False
                seleccion.aviso.Text = "Entradas similares a '" & titulo_buscado & "'"
                seleccion.VALOR = similares
                ' Only a Yes answer goes on. The chosen text is then matched, ignoring case, to
                ' the first lista_aux row with that title.
                If seleccion.ShowDialog = DialogResult.Yes Then
                    CONTADOR = 0
                    'buscar fila con el valor seleccionado
                    While CONTADOR < lista_aux.Rows.Count
                        'capturo una entrada de la lista auxiliar
                        titulo_aux = lista_aux.Item(a4.Index, CONTADOR).Value.ToString.ToLower

                        'comparo si ha sido el elemento seleccionado
                        If titulo_aux = seleccion.lista.Text.ToLower Then
                            'si lo ha sido leo sus datos y los salvo en mi entidad
                            Dim info_pelicula As New PELICULA
                            info_pelicula.NOMBRE = CType(lista_aux.Item(a4.Index, CONTADOR).Value, String)
                            info_pelicula.PUNTUACION = CType(lista_aux.Item(a5.Index, CONTADOR).Value, String)
                            info_pelicula.ACTORES = CType(lista_aux.Item(a6.Index, CONTADOR).Value, String)
                            info_pelicula.DIRECTOR = CType(lista_aux.Item(a7.Index, CONTADOR).Value, String)
                            info_pelicula.PAIS = CType(lista_aux.Item(a8.Index, CONTADOR).Value, String)
                            info_pelicula.GENERO = CType(lista_aux.Item(a9.Index, CONTADOR).Value, String)
                            info_pelicula.AÑO = CType(lista_aux.Item(a10.Index, CONTADOR).Value, String)
                            info_pelicula.CALIDAD = CType(lista_aux.Item(a11.Index, CONTADOR).Value, String)
                            ' The lock value comes from column a1 and decides the rating icon
                            ' below.
                            info_pelicula.BLOQUEO = CType(lista_aux.Item(a1.Index, CONTADOR).Value, String)

                            'vuelco los datos en la lista de informacion del conjunto
                            If lista.Visible Then
                                ' actual is the row's title as stored in the cell; cleaned below, it
                                ' names the copied synopsis and poster.
                                actual = lista.Item(ctitulo.Index, R).Value
                                lista.Item(cestado.Index, R).Value = info_pelicula.PUNTUACION
                                lista.Item(cactores.Index, R).Value = info_pelicula.ACTORES
                                lista.Item(cdirector.Index, R).Value = info_pelicula.DIRECTOR
                                lista.Item(cpais.Index, R).Value = info_pelicula.PAIS
                                lista.Item(cgenero.Index, R).Value = info_pelicula.GENERO
                                lista.Item(caño.Index, R).Value = info_pelicula.AÑO
                                lista.Item(ccalidad.Index, R).Value = info_pelicula.CALIDAD
                                ' The icon is chosen by substring, tested in the order 99, 18, 16,
                                ' 12, 07, else TP. For example, "18" shows rate18, and a value
                                ' containing both 99 and 18 shows rate99 because 99 is tested
                                ' first.
                                lista.Item(clock_index.Index, R).Value = info_pelicula.BLOQUEO

                                'cargo la imagen asociada al estado
                                If info_pelicula.BLOQUEO.Contains("99") Then
                                    lista.Item(clock.Index, R).Value = rate99.Image
                                ElseIf info_pelicula.BLOQUEO.Contains("18") Then
                                    lista.Item(clock.Index, R).Value = rate18.Image
                                ElseIf info_pelicula.BLOQUEO.Contains("16") Then
                                    lista.Item(clock.Index, R).Value = rate16.Image
                                ElseIf info_pelicula.BLOQUEO.Contains("12") Then
                                    lista.Item(clock.Index, R).Value = rate12.Image
                                ElseIf info_pelicula.BLOQUEO.Contains("07") Then
                                    lista.Item(clock.Index, R).Value = rate07.Image
                                Else
                                    lista.Item(clock.Index, R).Value = rateTP.Image
                                End If
                            Else
                                ' The filtered grid receives the same values in its c columns,
                                ' with c1 as the lock value and c2 as the icon.
                                actual = lista_filtrado.Item(c4.Index, R).Value
                                lista_filtrado.Item(c5.Index, R).Value = info_pelicula.PUNTUACION
                                lista_filtrado.Item(c6.Index, R).Value = info_pelicula.ACTORES
                                lista_filtrado.Item(c7.Index, R).Value = info_pelicula.DIRECTOR
                                lista_filtrado.Item(c8.Index, R).Value = info_pelicula.PAIS
                                lista_filtrado.Item(c9.Index, R).Value = info_pelicula.GENERO
                                lista_filtrado.Item(c10.Index, R).Value = info_pelicula.AÑO
                                lista_filtrado.Item(c11.Index, R).Value = info_pelicula.CALIDAD
                                lista_filtrado.Item(c1.Index, R).Value = info_pelicula.BLOQUEO

                                If info_pelicula.BLOQUEO.Contains("99") Then
                                    lista_filtrado.Item(c2.Index, R).Value = rate99.Image
                                ElseIf info_pelicula.BLOQUEO.Contains("18") Then
                                    lista_filtrado.Item(c2.Index, R).Value = rate18.Image
                                ElseIf info_pelicula.BLOQUEO.Contains("16") Then
                                    lista_filtrado.Item(c2.Index, R).Value = rate16.Image
                                ElseIf info_pelicula.BLOQUEO.Contains("12") Then
                                    lista_filtrado.Item(c2.Index, R).Value = rate12.Image
                                ElseIf info_pelicula.BLOQUEO.Contains("07") Then
                                    lista_filtrado.Item(c2.Index, R).Value = rate07.Image
                                Else
                                    lista_filtrado.Item(c2.Index, R).Value = rateTP.Image
                                End If
                            End If

                            'hacemos copia de la imagen y la sinopsis con el nuevo nombre en el directorio de imagenes
                            ' Named by the cleaned title, as cargar_sinopsis and GetImagenDefecto read them.
                            FiltrarCadenas(actual, True)
                            Try
                                ' The synopsis copy overwrites the current row's; the poster becomes
                                ' the row's next and default cover. Each copy has its own catch, so a
                                ' missing synopsis does not stop the poster copy.
                                My.Computer.FileSystem.CopyFile(d_sinopsis & info_pelicula.NOMBRE & ".ini", d_sinopsis & actual & ".ini", True)
                                ' The row's synopsis view is reloaded from the file just copied;
                                ' without a source .ini it is not reloaded.
                                cargar_sinopsis(R)
                            Catch ex As Exception
                            End Try

                            Try
                                My.Computer.FileSystem.CopyFile(GetImagenDefecto(info_pelicula.NOMBRE), d_imagenes & actual & ".jpg", True)
                                Actualizar_imagenes_version_1_5("", False, False)
                                cargar_imagen(R)
                            Catch ex As Exception
                            End Try

                            ' Returning True tells buscar_datos_en_web_iguales to skip the web
                            ' request.
                            Return True
                        Else
                            ' The counter advances only on a non-match, because a match returns,
                            ' so the loop ends either way.
                            CONTADOR += 1
                        End If
                    End While
                End If
            End If
        Catch ex As Exception
        End Try

        ' Reached when there is no similar entry, when the dialog is declined, when no row matches
        ' the choice, or after an exception.
        Return False
    End Function
    ''' <summary>
    ''' Fills the selected rows from a single title: first from a similar local entry, and if none
    ''' is used, from one web search whose result goes to every selected row.
    ''' </summary>
    Sub buscar_datos_en_web_iguales()
        Dim fila = ObtenerRowSelected()
        Dim titulo = ObtenerTituloSeleccionado(-1, True)
        Dim CONTADOR As Integer = 0
        ' When a similar entry was copied, no web request is made and the timer is never touched.
        If BuscarSimilitudes(titulo, fila) = True Then Exit Sub

        Dim AUTO_EVENT_CONTROL = tcontrol_eventos.Enabled  'capturo el valor actual de la propiedad enabled
        tcontrol_eventos.Enabled = False
        Dim abortar = False
        ' fila is passed as the target, but in "iguales" mode every selected row is written.
        ' CONTADOR serves as the found counter.
        buscar_informacion_web(titulo, fila, "iguales", abortar, True, CONTADOR)
        ' Recorded after the search whether it found data, was aborted or failed.
        agregar_registro(titulo)
        tcontrol_eventos.Enabled = AUTO_EVENT_CONTROL 'restituyo su nuevo valor a la propiedad enabled

        If abortar Then Exit Sub
    End Sub
#End Region

End Class
