Imports System.IO

Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "REPRODUCCION"

    ''' <summary>
    ''' Reproduce con su programa asociado el archivo de la película seleccionada. Queda guardada
    ''' como la última reproducida (de ella parten las recomendaciones) y, según las opciones, se
    ''' ocultan las ventanas y se muestra el panel de reproducción.
    ''' </summary>
    Public Sub reproducir()
        Dim fila As Integer = ObtenerRowSelected()
        Dim archivo As String = ""
        Try
            If lista.Visible Then
                archivo = lista.Item(cdir.Index, fila).Value
            Else
                archivo = lista_filtrado.Item(c3.Index, fila).Value
            End If
        Catch ex As Exception
            archivo = ""
        End Try

        If My.Computer.FileSystem.FileExists(archivo) Then
            Dim titulo As String = ObtenerTituloSeleccionado(fila, True)
            Try
                System.Diagnostics.Process.Start(archivo)
            Catch ex As Exception
                excepcion(ex)
                Exit Sub
            End Try

            GuardarArchivoreproducido(titulo)

            If Sistema.ocultarAlReproducir = True Then : OcultarGlobales(True) : formClose()
            End If

            If Sistema.panelAlReproducir = True Then
                Dim INF_PELICULA As PELICULA = BuscarInfoBBDD(titulo)
                ' Un archivo que no está en la base de datos muestra al menos su título.
                If INF_PELICULA.NOMBRE = "" Then INF_PELICULA.NOMBRE = titulo
                showPanelReproduccion(INF_PELICULA)
            End If
        Else
            Dim ventana_aux_avz As New info_avanzada
            ventana_aux_avz.aviso_extendido(TIPO_AVISO.CRITICAL, "El archivo seleccionado NO esta disponible.")
            If ventana_aux_avz.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
        End If
    End Sub

#End Region

#Region "CARATULAS"

    ''' <summary>
    ''' Carátulas desde el disco: cada imagen elegida pasa a ser una carátula más de cada fila
    ''' seleccionada, como hace buscar con las de la web (se copia como &lt;d_imagenes&gt;&lt;título&gt;.jpg
    ''' y Actualizar_imagenes_version_1_5 la lleva a la carpeta del título como la de por defecto).
    ''' </summary>
    Public Sub seleccionar_imagen_local()
        OcultarGlobales(True)
        OFD.Title = "Selecciona la carátula:"
        OFD.Filter = "Imagenes JPG (*.jpg)|*.jpg"
        OFD.FileName = ""
        OFD.Multiselect = True
        OFD.RestoreDirectory = False
        If My.Computer.FileSystem.DirectoryExists(LASTDIRECTORY) Then OFD.InitialDirectory = LASTDIRECTORY

        If OFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            LASTDIRECTORY = Path.GetDirectoryName(OFD.FileName)
            BAJO_CONSUMO(True, False)
            Try
                Dim tabla As DataGridView = lista_filtrado
                Dim columna_titulo As DataGridViewColumn = c4
                If lista.Visible Then
                    tabla = lista
                    columna_titulo = ctitulo
                End If
                For x As Integer = 0 To tabla.Rows.Count - 1
                    If tabla.Rows(x).Selected Then
                        Dim rt As String = d_imagenes & tabla(columna_titulo.Index, x).Value & ".jpg"
                        For Each str As String In OFD.FileNames
                            My.Computer.FileSystem.CopyFile(str, rt, True)
                            RedimensionarImagen(OPC_MINIATURAS, rt, 386, 548)
                            Actualizar_imagenes_version_1_5("", False, False)
                        Next
                    End If
                Next
            Catch ex As Exception
                excepcion(ex)
            End Try
            BAJO_CONSUMO(False, False)
            cargar_imagen(-1)
        End If
    End Sub

    ''' <summary>
    ''' Carátulas desde la web: abre el navegador en modo de captura de imágenes con el título
    ''' seleccionado (PreBusqueda, buscar).
    ''' </summary>
    Public Sub seleccionar_imagen_web()
        Dim titulo As String = ObtenerTituloSeleccionado(-1, True)
        If titulo = "" Then Exit Sub
        BAJO_CONSUMO(True, False)
        PreBusqueda(True, titulo)
        BAJO_CONSUMO(False, False)
    End Sub

#End Region

#Region "EXPORTAR CSV"

    ''' <summary>
    ''' Catálogo en CSV (separado por ";" y con cada campo entre comillas) en d_export: una línea de
    ''' cabecera y una por película con título, puntuación, director, país, género, año y reparto.
    ''' TIPO "seleccion" toma las filas seleccionadas y "tabla" todas las de la tabla visible;
    ''' "bbdd" toda la base de datos (lista_aux), por título.
    ''' </summary>
    Public Sub exportar_csv(ByVal TIPO As String)
        OcultarGlobales(True)
        My.Computer.FileSystem.CreateDirectory(d_export)
        Dim destino As String
        Dim num_pelicula As Integer = 0
        Dim dia, mes As String
        Dim f As New RenameBox
        f.Text = "Nombre del archivo.."
        dia = Now.Day
        mes = Now.Month
        If dia.Length = 1 Then dia = "0" & dia
        If mes.Length = 1 Then mes = "0" & mes
        f.nombre.Text = "VideOrganizer_catalogo_csv_" & dia & "." & mes & "." & Now.Year
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            If f.nombre.Text = "" Then GoTo fin
            destino = d_export & f.nombre.Text & ".csv"

            ' Cada tabla con sus columnas de título, puntuación, director, país, género, año y reparto.
            Dim tabla As DataGridView
            Dim columnas() As DataGridViewColumn
            If TIPO = "bbdd" Then
                lista_aux.Sort(a4, System.ComponentModel.ListSortDirection.Ascending)
                tabla = lista_aux
                columnas = New DataGridViewColumn() {a4, a5, a7, a8, a9, a10, a6}
            ElseIf lista.Visible = True Then
                tabla = lista
                columnas = New DataGridViewColumn() {ctitulo, cestado, cdirector, cpais, cgenero, caño, cactores}
            Else
                tabla = lista_filtrado
                columnas = New DataGridViewColumn() {c4, c5, c7, c8, c9, c10, c6}
            End If

            PROGRESO("3", tabla.Rows.Count, 0, "Exportando..")
            Try
                Dim w As New StreamWriter(destino, False, System.Text.Encoding.Default)
                w.WriteLine(linea_csv(New Object() {"Título", "Puntuación", "Director", "País", "Género", "Año", "Reparto"}))
                For fila As Integer = 0 To tabla.Rows.Count - 1
                    PROGRESO("3", tabla.Rows.Count, fila, "Exportando..")
                    Dim exportar_fila As Boolean = (TIPO = "bbdd" Or TIPO = "tabla")
                    If TIPO = "seleccion" Then exportar_fila = tabla.Rows(fila).Selected
                    If exportar_fila And Not tabla.Rows(fila).IsNewRow Then
                        Dim valores(columnas.Length - 1) As Object
                        For c As Integer = 0 To columnas.Length - 1
                            valores(c) = tabla.Item(columnas(c).Index, fila).Value
                        Next
                        w.WriteLine(linea_csv(valores))
                        num_pelicula = num_pelicula + 1
                    End If
                Next
                w.Close()

                If My.Computer.FileSystem.FileExists(destino) = True Then
                    Try
                        System.Diagnostics.Process.Start(destino)
                    Catch ex As Exception
                    End Try
                End If
                ocultar_progreso(True)
                Dim aviso As info_avanzada = New info_avanzada
                If num_pelicula = 1 Then
                    aviso.aviso_extendido(TIPO_AVISO.DONE, "Catálogo exportado con exito" & Chr(13) & Chr(13) & "Se ha exportado 1 entrada.")
                Else
                    aviso.aviso_extendido(TIPO_AVISO.DONE, "Catálogo exportado con exito" & Chr(13) & Chr(13) & "Se han exportado " & num_pelicula & " entradas.")
                End If
                If aviso.ShowDialog = Windows.Forms.DialogResult.Yes Then
                End If
            Catch ex As Exception
                ocultar_progreso(True)
                Dim aviso As info_avanzada = New info_avanzada
                aviso.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al exportar el catálogo")
                If aviso.ShowDialog = Windows.Forms.DialogResult.Yes Then
                End If
            End Try
        End If
fin:
        ocultar_progreso(True)
    End Sub

    ''' <summary>
    ''' Una línea CSV: cada valor entre comillas (las suyas duplicadas) y separados por ";".
    ''' </summary>
    Private Function linea_csv(ByVal valores() As Object) As String
        Dim campos(valores.Length - 1) As String
        For i As Integer = 0 To valores.Length - 1
            Dim valor As String = "" & valores(i)
            campos(i) = """" & valor.Replace("""", """""") & """"
        Next
        Return String.Join(";", campos)
    End Function

#End Region

End Class
