Imports System.IO
Imports System.Text

Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "CARGA DE LA LISTA DE PELICULAS"

    '--------------------------------------------------------------------------------------
    'Lee el directorio de las películas guardado (DirVideos.ini) y lista sus archivos
    '--------------------------------------------------------------------------------------
    Public Sub cargar_dir_videos()
        Dim ruta As String = ""
        Try
            Dim lector As New StreamReader(f_videos, System.Text.Encoding.Default, True)
            ruta = lector.ReadLine
            lector.Close()
        Catch ex As Exception
            ruta = ""
        End Try

        ' Sin directorio guardado (o si ya no existe) la lista queda vacía y main_Load muestra la
        ' ventana de inicio. Los datos de la base de datos se cargan después, con CargarDirConcreto,
        ' una vez elegida la base de datos.
        If ruta <> "" AndAlso My.Computer.FileSystem.DirectoryExists(ruta) Then
            goCFG.d_peliculas.Text = ruta
            actualizar_lista(False, False)
        Else
            goCFG.d_peliculas.Text = goCFG.d_peliculas_def
        End If
    End Sub

    Public Sub CargarDirConcreto(ByVal directorio As String)
        goCFG.d_peliculas.Text = directorio
        actualizar_lista(False, True)
    End Sub

    Public Sub seleccionar_dir_pelis_inicio()
        goCFG.seleccionar_dir_pelis(False)
        CargarDirConcreto(goCFG.d_peliculas.Text)
    End Sub

    '--------------------------------------------------------------------------------------
    'Vuelve a crear la lista con los archivos del directorio de películas. guardar: guarda antes
    'los cambios de la lista actual. cargar_bbdd: une a cada fila su información de la base de
    'datos y, si esta activada la opción, agrega las entradas de la base de datos sin archivo.
    '--------------------------------------------------------------------------------------
    Public Sub actualizar_lista(ByVal guardar As Boolean, ByVal cargar_bbdd As Boolean)

        If guardar = True Then guardar_datos(False)

        BAJO_CONSUMO(True, False)
        goProgress.NoCancelable()

        If lista_filtrado.Visible = True Then actualizar_datos_tabla_original_de_tabla_filtrado()
        lista_filtrado.Rows.Clear()
        lista.Rows.Clear()

        Dim fila As Integer = 0
        Dim titulo As String = ""
        Dim extension As String = ""
        Dim titulos_archivos As New ListBox

        'archivos del directorio de películas
        Try
            Dim info As New DirectoryInfo(goCFG.d_peliculas.Text)
            Dim archivos() As FileInfo
            If goCFG.OPC_incluirSubdirs.Checked = True Then
                archivos = info.GetFiles("**", SearchOption.AllDirectories)
            Else
                archivos = info.GetFiles("**", SearchOption.TopDirectoryOnly)
            End If

            Dim contador As Integer = 0
            For Each archivo As FileInfo In archivos
                contador += 1
                If contador Mod DIVISOR = 0 Then
                    PROGRESO("3", archivos.Length, contador, "Cargando lista de películas (" & contador & "/" & archivos.Length & ")..")
                End If

                extension = Path.GetExtension(archivo.FullName)
                If GestorFormatos.ExtensionValida(extension) Then
                    titulo = Path.GetFileNameWithoutExtension(archivo.FullName)

                    lista.Rows.Add()
                    fila = lista.Rows.Count - 1
                    lista(cdir.Index, fila).Value = archivo.FullName
                    lista(ctitulo.Index, fila).Value = titulo
                    lista(cestado.Index, fila).Value = "No vista"
                    lista(cactores.Index, fila).Value = ""
                    lista(cdirector.Index, fila).Value = ""
                    lista(cpais.Index, fila).Value = ""
                    lista(cgenero.Index, fila).Value = ""
                    lista(caño.Index, fila).Value = ""
                    lista(ctamaño.Index, fila).Value = SizeFile(archivo.FullName)
                    lista(ccalidad.Index, fila).Value = "DVDRip"
                    lista(cformato.Index, fila).Value = extension.ToLower.Replace(".", "").ToUpper
                    lista(cfecha_mod.Index, fila).Value = archivo.LastWriteTime.ToString("dd.MM.yyyy")
                    lista(csinopsis.Index, fila).Value = ""
                    lista(clock_index.Index, fila).Value = "0"
                    lista(clock.Index, fila).Value = rateTP.Image
                    lista(cimagen.Index, fila).Value = img_NULL.Image
                    lista(cis_index.Index, fila).Value = "0"
                    lista(cprestada.Index, fila).Value = img_NULL.Image
                    lista(cp_index.Index, fila).Value = "0"

                    FiltrarCadenas(titulo, True)
                    QuitarAcentos(titulo)
                    titulos_archivos.Items.Add(titulo.ToLower)
                End If
            Next
        Catch ex As Exception
        End Try

        If cargar_bbdd = True Then

            'entradas de la base de datos sin archivo (ENTRADA BBDD)
            If goCFG.OPC_MOSTRAR_IMG_VIRTUALES.Checked = True Then
                cargar_datos_solo_bbdd()
                cargar_imagenes_virtuales(True)
                For Each entrada As String In lista_imagenes.Items
                    titulo = entrada
                    FiltrarCadenas(titulo, True)
                    QuitarAcentos(titulo)
                    If titulo <> "" And titulos_archivos.Items.Contains(titulo.ToLower) = False Then
                        lista.Rows.Add()
                        fila = lista.Rows.Count - 1
                        lista(cdir.Index, fila).Value = ""
                        lista(ctitulo.Index, fila).Value = entrada
                        lista(cestado.Index, fila).Value = "No vista"
                        lista(cactores.Index, fila).Value = ""
                        lista(cdirector.Index, fila).Value = ""
                        lista(cpais.Index, fila).Value = ""
                        lista(cgenero.Index, fila).Value = ""
                        lista(caño.Index, fila).Value = ""
                        lista(ctamaño.Index, fila).Value = ""
                        lista(ccalidad.Index, fila).Value = "DVDRip"
                        lista(cformato.Index, fila).Value = EXTENSION_IMAGEN
                        lista(cfecha_mod.Index, fila).Value = ""
                        lista(csinopsis.Index, fila).Value = ""
                        lista(clock_index.Index, fila).Value = "0"
                        lista(clock.Index, fila).Value = rateTP.Image
                        lista(cimagen.Index, fila).Value = img_NULL.Image
                        lista(cis_index.Index, fila).Value = "0"
                        lista(cprestada.Index, fila).Value = img_NULL.Image
                        lista(cp_index.Index, fila).Value = "0"
                        titulos_archivos.Items.Add(titulo.ToLower)
                    End If
                Next
            Else
                lista_imagenes.Items.Clear()
            End If

            'información de la base de datos
            cargar_datos()

            'texto de la sinopsis para el buscador
            fila = 0
            While fila < lista.Rows.Count
                titulo = lista(ctitulo.Index, fila).Value
                FiltrarCadenas(titulo, True)
                Try
                    If My.Computer.FileSystem.FileExists(d_sinopsis & titulo & ".ini") Then
                        Dim sr As New StreamReader(d_sinopsis & titulo & ".ini", Encoding.Default, True)
                        lista(csinopsis.Index, fila).Value = sr.ReadToEnd
                        sr.Close()
                    End If
                Catch ex As Exception
                End Try
                fila += 1
            End While
        End If

        lista.Sort(ctitulo, System.ComponentModel.ListSortDirection.Ascending)
        evaluar_txt_img_all()

        If busqueda.Text <> "" Then NewBusqueda()
        SelectPrimeraFila()

        ocultar_progreso(True)
        BAJO_CONSUMO(False, False)

    End Sub

    Public Sub evaluar_txt_img_all()
        Dim fila As Integer = 0
        If lista.Visible = True Then
            While fila < lista.Rows.Count
                evaluar_txt_img(fila)
                fila += 1
            End While
        Else
            While fila < lista_filtrado.Rows.Count
                evaluar_txt_img(fila)
                fila += 1
            End While
        End If
    End Sub

#End Region

#Region "CARATULA Y SINOPSIS DE LA FILA SELECCIONADA"

    ''' <summary>
    ''' fila -1 es la fila seleccionada de la lista visible.
    ''' </summary>
    Public Sub cargar_imagen(ByVal fila As Integer)
        IMAGEN_CARGADA = False
        Try
            If fila = -1 Then fila = ObtenerRowSelected()

            If (lista.Visible = True And lista.Rows.Count = 0) Or (lista.Visible = False And lista_filtrado.Rows.Count = 0) Then
                caratula.BackgroundImage = caratula_vacia.Image
                Exit Sub
            End If

            If fila_bloqueada_para_usuario_actual(fila) = True Then
                caratula.BackgroundImage = caratula_restringida.Image
                Exit Sub
            End If

            Dim imagen As String = GetImagenDefecto(ObtenerTituloSeleccionado(fila, True))
            If My.Computer.FileSystem.FileExists(imagen) Then
                caratula_aux.Load(imagen)
                caratula.BackgroundImage = caratula_aux.Image
                IMAGEN_CARGADA = True
            Else
                caratula.BackgroundImage = caratula_vacia.Image
            End If
        Catch ex As Exception
            caratula.BackgroundImage = caratula_vacia.Image
        End Try
    End Sub

    ''' <summary>
    ''' El archivo de sinopsis guarda los comentarios tras una línea de 40 guiones.
    ''' </summary>
    Public Sub cargar_sinopsis(ByVal fila As Integer)
        Dim separador As String = New String("-"c, 40)
        Dim texto As String = ""
        Try
            If fila = -1 Then fila = ObtenerRowSelected()

            If (lista.Visible = True And lista.Rows.Count = 0) Or (lista.Visible = False And lista_filtrado.Rows.Count = 0) Then
                tbSinopsis.Text = ""
                tbComentarios.Text = ""
                Exit Sub
            End If

            If fila_bloqueada_para_usuario_actual(fila) = True Then
                tbSinopsis.Text = "El contenido de esta película esta bloqueado"
                tbComentarios.Text = ""
                Exit Sub
            End If

            Dim titulo As String = ObtenerTituloSeleccionado(fila, True)
            If My.Computer.FileSystem.FileExists(d_sinopsis & titulo & ".ini") Then
                Dim sr As New StreamReader(d_sinopsis & titulo & ".ini", Encoding.Default, True)
                texto = sr.ReadToEnd
                sr.Close()
            End If

            If texto.Contains(separador) Then
                tbSinopsis.Text = texto.Substring(0, texto.IndexOf(separador)).Trim
                tbComentarios.Text = texto.Substring(texto.IndexOf(separador) + separador.Length).Trim
            Else
                tbSinopsis.Text = texto
                tbComentarios.Text = ""
            End If
        Catch ex As Exception
            tbSinopsis.Text = ""
            tbComentarios.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Ruta de la carátula por defecto del título: la que indica Imagenes\titulo\Defecto.ini o, si
    ''' no hay, 001.jpg. La ruta se devuelve aunque el archivo no exista.
    ''' </summary>
    Public Shared Function GetImagenDefecto(ByVal titulo As String) As String
        Dim carpeta As String = titulo
        Dim imagen As String = "001.jpg"
        Try
            voMain.FiltrarCadenas(carpeta, True)
        Catch ex As Exception
        End Try
        carpeta = d_imagenes & carpeta & "\"
        Try
            Dim lector As New StreamReader(carpeta & "Defecto.ini", System.Text.Encoding.Default, True)
            Dim linea As String = lector.ReadLine
            lector.Close()
            If linea.StartsWith("VideOrganizer.DefaultImage=") Then
                linea = linea.Replace("VideOrganizer.DefaultImage=", "").Trim
                If My.Computer.FileSystem.FileExists(carpeta & linea) Then imagen = linea
            End If
        Catch ex As Exception
        End Try
        ' GDI+ abre las imágenes por la ruta nativa, donde "\" no separa carpetas fuera de Windows.
        Return (carpeta & imagen).Replace("\", IO.Path.DirectorySeparatorChar)
    End Function

    ''' <summary>
    ''' Número de la carátula por defecto, por ejemplo "003" para 003.jpg.
    ''' </summary>
    Public Function GetNumImagenDefecto(ByVal titulo As String) As String
        Dim imagen As String = GetImagenDefecto(titulo)
        Return IO.Path.GetFileName(imagen).ToLower.Replace(".jpg", "")
    End Function

    Public Sub SetImagenDefecto(ByVal nombre As String, Optional ByVal numero As String = "001")
        FiltrarCadenas(nombre, True)
        Try
            Dim SW As New StreamWriter(d_imagenes & nombre & "\Defecto.ini", False, System.Text.Encoding.Default)
            SW.WriteLine("VideOrganizer.DefaultImage=" + numero + ".jpg")
            SW.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cuenta los archivos con la extensión dada (".jpg"). Un directorio que no existe da 0.
    ''' </summary>
    Public Function ContarArchivosDir(ByVal directorio As String, ByVal incluirSubdirectorios As Boolean, ByVal extension As String) As Integer
        Dim cantidad As Integer = 0
        Try
            Dim info As New DirectoryInfo(directorio)
            Dim archivos() As FileInfo
            If incluirSubdirectorios = True Then
                archivos = info.GetFiles("*", SearchOption.AllDirectories)
            Else
                archivos = info.GetFiles("*", SearchOption.TopDirectoryOnly)
            End If
            For Each archivo As FileInfo In archivos
                If archivo.Extension.ToLower = extension.ToLower Then cantidad += 1
            Next
        Catch ex As Exception
            cantidad = 0
        End Try
        Return cantidad
    End Function

#End Region

#Region "PRESTAMOS Y CALIFICACIONES"

    ''' <summary>
    ''' Busca el título en la lista de préstamos (titulo|amigo|fecha1|fecha2|estado); solo cuenta
    ''' un préstamo que no esté terminado.
    ''' </summary>
    Public Function Prestada(ByVal titulo As String) As Boolean
        Dim buscado As String = titulo
        Dim prestado As String = ""
        FiltrarCadenas(buscado, True)
        Try
            If My.Computer.FileSystem.FileExists(f_prestamos) = False Then Return False
            Dim lector As New StreamReader(f_prestamos, System.Text.Encoding.Default, True)
            While lector.EndOfStream = False
                Dim datos() As String = lector.ReadLine.Split("|")
                If datos.Length >= 5 Then
                    prestado = datos(0)
                    FiltrarCadenas(prestado, True)
                    If prestado.ToLower = buscado.ToLower And datos(4).ToLower <> "terminado" Then
                        lector.Close()
                        Return True
                    End If
                End If
            End While
            lector.Close()
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Icono de la calificación, con el mismo orden de comprobación que el resto del programa.
    ''' </summary>
    Public Function GetRateImage(ByVal rate As String) As Image
        If rate.Contains("99") Then
            Return rate99.Image
        ElseIf rate.Contains("18") Then
            Return rate18.Image
        ElseIf rate.Contains("16") Then
            Return rate16.Image
        ElseIf rate.Contains("12") Then
            Return rate12.Image
        ElseIf rate.Contains("07") Then
            Return rate07.Image
        Else
            Return rateTP.Image
        End If
    End Function

    ''' <summary>
    ''' Calificación que tiene ahora el título en la lista visible.
    ''' </summary>
    Public Function GetRateActual(ByVal titulo As String) As String
        Dim c As Integer = 0
        If lista.Visible = True Then
            While c < lista.Rows.Count
                If lista.Item(ctitulo.Index, c).Value = titulo Then Return lista.Item(clock_index.Index, c).Value
                c += 1
            End While
        Else
            While c < lista_filtrado.Rows.Count
                If lista_filtrado.Item(c4.Index, c).Value = titulo Then Return lista_filtrado.Item(c1.Index, c).Value
                c += 1
            End While
        End If
        Return ""
    End Function

    Public Function fila_bloqueada_para_usuario_actual(ByVal fila As Integer) As Boolean
        Try
            Dim rate As String
            If lista.Visible = True Then
                rate = lista.Item(clock_index.Index, fila).Value
            Else
                rate = lista_filtrado.Item(c1.Index, fila).Value
            End If
            If rate = "" Then rate = "0"
            Return Not EdadSuficiente(rate)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Igual que btn_desbloquear, pero pone la calificación RATE a las filas seleccionadas.
    ''' </summary>
    Public Sub bloquear_video(ByVal RATE As String)

        Dim cont As Integer = 0
        Dim fila As Integer
        Dim titulo_aux As String = ""

        If CuentaAdministrador = True Then
            If lista.Visible = True Then
                While cont < lista.Rows.Count
                    PROGRESO("3", lista.Rows.Count, cont, "Cambiando calificación (" & cont & "/" & lista.Rows.Count & ")..")
                    If lista.Rows(cont).Selected = True Then
                        lista(clock.Index, cont).Value = GetRateImage(RATE)
                        lista(clock_index.Index, cont).Value = RATE
                        cargar_sinopsis(cont)
                        titulo_aux = lista(ctitulo.Index, cont).Value
                        cambiar_datos_tablas(titulo_aux, RATE)
                    End If
                    cont += 1
                End While
            Else
                While cont < lista_filtrado.Rows.Count
                    PROGRESO("3", lista_filtrado.Rows.Count, cont, "Cambiando calificación (" & cont & "/" & lista_filtrado.Rows.Count & ")..")
                    If lista_filtrado.Rows(cont).Selected = True Then
                        lista_filtrado(c2.Index, cont).Value = GetRateImage(RATE)
                        lista_filtrado(c1.Index, cont).Value = RATE
                        cargar_sinopsis(cont)
                        titulo_aux = lista_filtrado(c4.Index, cont).Value
                        cambiar_datos_tablas(titulo_aux, RATE)
                    End If
                    cont += 1
                End While
            End If
        Else
            Dim info As New info_avanzada
            info.aviso_extendido(TIPO_AVISO.CRITICAL, "Lo siento pero no tienes privilegios para realizar esta operación.")
            If info.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            End If
        End If

        fila = ObtenerRowSelected()
        cargar_imagen(fila)
        cargar_sinopsis(fila)
        ocultar_progreso(True)

    End Sub

#End Region

#Region "ENTRADAS Y AUTOCOMPLETADO"

    ''' <summary>
    ''' Agrega una ENTRADA BBDD por cada línea; sin líneas, pide los títulos (NewImgVirtual).
    ''' </summary>
    Public Sub BotonAddEntrada(ByVal entradas As RichTextBox)

        If entradas.Text = "" Then
            OcultarGlobales(True)
            Dim NV As New NewImgVirtual
            If Not NV.ShowDialog = Windows.Forms.DialogResult.OK Then Exit Sub
            entradas.Text = NV.nombres.Text
        End If

        ' El navegador separa los títulos con vbCr.
        Dim titulo As String = ""
        For Each linea As String In entradas.Text.Replace(vbLf, vbCr).Split(vbCr)
            titulo = linea.Trim
            If titulo <> "" Then
                RowsAdd(2, titulo)
                FiltrarCadenas(titulo, True)
                If lista_imagenes.Items.Contains(titulo) = False Then lista_imagenes.Items.Add(titulo)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Busca la información de todas las filas de la lista visible.
    ''' </summary>
    Public Sub btn_autocompletar_todo()
        If lista.Visible = True Then
            lista.SelectAll()
        Else
            lista_filtrado.SelectAll()
        End If
        datos_automaticos("diferentes")
    End Sub

#End Region

#Region "BUSCADOR INTELIGENTE"

    ''' <summary>
    ''' 1 títulos, 2 actores, 3 directores.
    ''' </summary>
    Public Sub borrar_listas_auxiliares(ByVal lista_num As Integer)
        Select Case lista_num
            Case 1 : b_titulos.Items.Clear()
            Case 2 : b_actores.Items.Clear()
            Case 3 : b_directores.Items.Clear()
        End Select
    End Sub

    ''' <summary>
    ''' Con la búsqueda por fecha (índice 8) propone las fechas de la lista. tipo_busqueda vacía las
    ''' propuestas al cambiar de campo, así que se rellenan una vez por cambio.
    ''' </summary>
    Public Sub eval_busqueda_por_fecha()
        If t_busq.SelectedIndex = 8 And busqueda.Items.Count = 0 Then
            Dim fila As Integer = 0
            Dim fecha As String = ""
            While fila < lista.Rows.Count
                fecha = lista.Item(cfecha_mod.Index, fila).Value
                If fecha <> "" And busqueda.Items.Contains(fecha) = False Then
                    busqueda.Items.Add(fecha)
                    busqueda.AutoCompleteCustomSource.Add(fecha)
                End If
                fila += 1
            End While
        End If
    End Sub

    ''' <summary>
    ''' Quita las palabras cortas (artículos y preposiciones) que no sirven para comparar títulos.
    ''' </summary>
    Public Sub QuitarPalabrasCortas(ByRef titulo As String)
        Dim nuevo_titulo As String = ""
        Try
            For Each palabra As String In titulo.Split(" "c)
                Select Case palabra.ToLower
                    Case "", "y", "a", "el", "la", "las"
                    Case "les", "le", "mis", "con", "los"
                    Case "de", "en", "un", "una", "and"
                    Case "al"
                    Case Else
                        If nuevo_titulo = "" Then
                            nuevo_titulo = palabra
                        Else
                            nuevo_titulo = nuevo_titulo + " " + palabra
                        End If
                End Select
            Next
            titulo = nuevo_titulo
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Decide al azar, mitad y mitad, si una fila entra en las recomendaciones aleatorias (1 sí, 0 no).
    ''' </summary>
    Public Function SiNo(ByVal contador As Integer, ByVal fila As Integer) As Integer
        Randomize(contador + fila)
        If Rnd() < 0.5 Then
            Return 1
        Else
            Return 0
        End If
    End Function

#End Region

#Region "VENTANA"

    Public Sub eval_titulo()
        Dim titulo As String = "VideOrganizer " & version_actual_s
        If LOGUEADO = True Then titulo = titulo & " - [" & nombre_usuario & "]"
        ' Con la ventana activa se añade la película seleccionada.
        If VENTANA_ACTIVA = True Then
            Dim seleccionado As String = ObtenerTituloSeleccionado(-1, True)
            If seleccionado <> "" Then titulo = titulo & " - " & seleccionado
        End If
        Me.Text = titulo
    End Sub

    Public Function ContarFilasSeleccionadas(ByVal tabla As DataGridView) As Integer
        Dim contador As Integer = 0
        Dim fila As Integer = 0
        While fila < tabla.Rows.Count
            If tabla.Rows(fila).Selected = True Then contador += 1
            fila += 1
        End While
        Return contador
    End Function

#End Region

#Region "ESTADISTICAS"

    ''' <summary>
    ''' Posición del valor en el array, o -1 si no está. Los huecos libres (Nothing) no cuentan.
    ''' </summary>
    Public Function buscarEnArray(ByVal arr() As String, ByVal valor As String) As Integer
        Dim i As Integer = 0
        While i < arr.Length
            If arr(i) IsNot Nothing AndAlso arr(i) = valor Then Return i
            i += 1
        End While
        Return -1
    End Function

    ''' <summary>
    ''' Número de la puntuación: "08 - Notable" da "08"; "No vista" da "".
    ''' </summary>
    Public Function obtener_putuacion(ByVal puntuacion As String) As String
        If puntuacion.Contains(" - ") Then
            Return puntuacion.Substring(0, puntuacion.IndexOf(" - ")).Trim
        Else
            Return ""
        End If
    End Function

#End Region

End Class
