Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "SERVICIOS EXTERNOS"

    Private Sub btn_servicios_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles _
        btn_servicios.MouseClick
        Try
            ' Como btn_OtherOptions, el menú se abre con el botón izquierdo.
            If e.Button = Windows.Forms.MouseButtons.Left Then
                CM_Servicios.Show(btn_servicios, New Point(btn_servicios.Location.Y, btn_servicios.Location.Y), ToolStripDropDownDirection.Default)
            End If
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Las demás páginas de CM_Servicios se abren como "Acceso a Filmaffinity": en el navegador del
    ''' programa y solo con red. "Acceso a ZonaDvd" abre su portada; "Buscar título actual" busca el
    ''' título seleccionado en ese sitio con una búsqueda web limitada a él (sin título, la portada).
    ''' </summary>
    Private Sub ServiciosWeb_Click(sender As System.Object, e As System.EventArgs) Handles _
        AccesoAZonaDvdToolStripMenuItem.Click, BuscarTítuloActualEnZonaDvdcomToolStripMenuItem.Click, _
        CarteleraEspañaToolStripMenuItem.Click, VerPróximosEstrenosEnEspañaToolStripMenuItem.Click, _
        YaALaVentaEnDVDBluRayToolStripMenuItem.Click, PróximamenteALaVentaEnDVDBluRayToolStripMenuItem.Click, _
        YaEnAlquilerToolStripMenuItem.Click, PróximamenteEnAlquilerToolStripMenuItem.Click, _
        TOPFilmaffinityToolStripMenuItem.Click, ToolStripMenuItem1.Click, ToolStripMenuItem17.Click, _
        PelículasPorTemasToolStripMenuItem.Click, ÚltimasCríticasToolStripMenuItem.Click, VerTaquillaToolStripMenuItem.Click

        Dim fa As String = "http://www.filmaffinity.com/" + IDIOMA_BUSQUEDA + "/"
        Dim url As String = "http://www.zonadvd.com/"
        Dim titulo As String = ObtenerTituloSeleccionado(-1, True)
        Select Case True
            Case sender Is BuscarTítuloActualEnZonaDvdcomToolStripMenuItem AndAlso titulo <> "" : url = "http://www.google.es/search?q=site:www.zonadvd.com+" + Uri.EscapeDataString(titulo)
            Case sender Is CarteleraEspañaToolStripMenuItem : url = fa + "cat_new_th_es.html"
            Case sender Is VerPróximosEstrenosEnEspañaToolStripMenuItem : url = fa + "cat_upc_th_es.html"
            Case sender Is YaALaVentaEnDVDBluRayToolStripMenuItem : url = fa + "cat_new_sa_es.html"
            Case sender Is PróximamenteALaVentaEnDVDBluRayToolStripMenuItem : url = fa + "cat_upc_sa_es.html"
            Case sender Is YaEnAlquilerToolStripMenuItem : url = fa + "cat_new_re_es.html"
            Case sender Is PróximamenteEnAlquilerToolStripMenuItem : url = fa + "cat_upc_re_es.html"
            Case sender Is TOPFilmaffinityToolStripMenuItem : url = fa + "topgen.php"
            Case sender Is ToolStripMenuItem1 : url = fa + "topcat_new_th_es.html"
            Case sender Is ToolStripMenuItem17 : url = fa + "oscar_data.php"
            Case sender Is PelículasPorTemasToolStripMenuItem : url = fa + "topics.php"
            Case sender Is ÚltimasCríticasToolStripMenuItem : url = fa + "lastreviews.php"
            Case sender Is VerTaquillaToolStripMenuItem : url = fa + "boxoffice.php"
        End Select

        If HayRed(True) = True Then
            BAJO_CONSUMO(True, False)
            OcultarGlobales(True)
            CargarExtras(url, If(url.StartsWith(fa), "Cargando Filmaffinity..", "Cargando ZonaDvd.."))
            BAJO_CONSUMO(False, False)
        End If
    End Sub

    ''' <summary>
    ''' El trailer del título seleccionado: player.html (f_youtube) lleva el reproductor de YouTube
    ''' (YouTubeScript) con la búsqueda "título trailer". Si el vídeo no es el de la película
    ''' (YouTubePlayer devuelve No), se abre esa búsqueda en YouTube.
    ''' </summary>
    Private Sub TrailersDisponiblesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles _
        TrailersDisponiblesToolStripMenuItem.Click
        Dim busqueda_trailer As String = Uri.EscapeDataString(ObtenerTituloSeleccionado(-1, True) + " trailer")
        If HayRed(True) = True Then
            BAJO_CONSUMO(True, False)
            OcultarGlobales(True)
            Try
                My.Computer.FileSystem.WriteAllText(f_youtube, YouTubeScript.Text.Replace("#URL#", "http://www.youtube.com/embed?listType=search&list=" + busqueda_trailer), False, System.Text.Encoding.Default)
                Dim yt As New YouTubePlayer
                yt.URL_REQUEST = f_youtube
                If yt.ShowDialog() = Windows.Forms.DialogResult.No Then
                    NAVEGADOR("http://www.youtube.com/results?search_query=" + busqueda_trailer, False)
                End If
            Catch ex As Exception
            End Try
            BAJO_CONSUMO(False, False)
        End If
    End Sub

    Private Sub WebOficialToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles WebOficialToolStripMenuItem1.Click
        navegar(web_oficial)
    End Sub

    Private Sub BlogOficialToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles BlogOficialToolStripMenuItem1.Click
        navegar(blog_oficial)
    End Sub

    Private Sub ComunidadDeDesarrolloToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ComunidadDeDesarrolloToolStripMenuItem1.Click
        navegar(comunidad)
    End Sub

    Private Sub NoticiasDelDesarrolladorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NoticiasDelDesarrolladorToolStripMenuItem.Click
        buscar_noticias()
    End Sub

    Private Sub LogDeActualizacionesToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles LogDeActualizacionesToolStripMenuItem1.Click
        logUpdates()
    End Sub

    ''' <summary>
    ''' Registro en línea del usuario (no la licencia), desde el aviso de versión no registrada.
    ''' Registro comprueba la red y la web antes de mostrarse; sin ellas se cierra al cargar.
    ''' </summary>
    Private Sub aviso_registro_Click(sender As System.Object, e As System.EventArgs) Handles aviso_registro.Click
        Dim r As New Registro
        r.comprobar_datos()
        r.Show()
    End Sub

#End Region

#Region "BOTONES Y MENU DE LA TABLA"

    Private Sub btn_add_Click(sender As System.Object, e As System.EventArgs) Handles btn_add.Click
        BotonAddEntrada(New RichTextBox)
    End Sub

    Private Sub btn_videopedia_Click(sender As System.Object, e As System.EventArgs) Handles btn_videopedia.Click, btn_videopedia2.Click
        mostrarOcultarVideOpedia(True, goVideOpedia.Visible)
    End Sub

    ''' <summary>
    ''' La película seleccionada pasa a la lista de espera (favoritos), cargada antes para que
    ''' AddImg la guarde entera.
    ''' </summary>
    Private Sub btn_recom2_Click(sender As System.Object, e As System.EventArgs) Handles btn_recom2.Click
        Dim fila As Integer = ObtenerRowSelected()
        Dim ruta As String = CStr(If(lista.Visible, lista.Item(cdir.Index, fila).Value, lista_filtrado.Item(c3.Index, fila).Value))
        If ruta = "" Then ruta = ObtenerTituloSeleccionado(fila, True)
        NewMostrarFavs()
        goFavoritos.MiFavControl.AddImg(ruta)
    End Sub

    Private Sub btn_recom4_Click(sender As System.Object, e As System.EventArgs) Handles btn_recom4.Click
        NewMostrarFavs()
    End Sub

    Private Sub btn_gestor_archivos_Click(sender As System.Object, e As System.EventArgs) Handles btn_gestor_archivos.Click
        AdecuarNombres()
    End Sub

    Private Sub CargarUbicacionArchivo_Click(sender As System.Object, e As System.EventArgs) Handles CargarUbicacionArchivo.Click
        Dim fila As Integer = ObtenerRowSelected()
        Dim archivo As String = CStr(If(lista.Visible, lista.Item(cdir.Index, fila).Value, lista_filtrado.Item(c3.Index, fila).Value))
        If My.Computer.FileSystem.FileExists(archivo) Then Process.Start(System.IO.Path.GetDirectoryName(archivo))
    End Sub

    Private Sub btn_show_sinopsis_Click(sender As System.Object, e As System.EventArgs) Handles btn_show_sinopsis.Click
        MostrarSynopsis()
    End Sub

    Private Sub btn_show_comentarios_Click(sender As System.Object, e As System.EventArgs) Handles btn_show_comentarios.Click
        MostrarSynopsis(True)
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem14.Click
        cargar_registro_eventos()
    End Sub

    Private Sub ToolStripMenuItem15_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem15.Click
        goErroresSistema.tipoREGISTRO(2)
        goErroresSistema.Show()
    End Sub

#End Region

#Region "PRESTAMOS"

    ''' <summary>
    ''' Presta la película seleccionada: NuevoPrestamo pide el amigo y las fechas, y el préstamo se
    ''' añade a la lista (f_prestamos) como lo lee GestorPrestamos.
    ''' </summary>
    Private Sub btn_prestar_Click(sender As System.Object, e As System.EventArgs) Handles btn_prestar.Click
        Dim titulo As String = ObtenerTituloSeleccionado(-1, True)
        If titulo = "" Then Exit Sub
        BAJO_CONSUMO(True, False)
        Dim np As New NuevoPrestamo
        If np.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim sw As New System.IO.StreamWriter(f_prestamos, True, System.Text.Encoding.Default)
                sw.WriteLine(titulo + "|" + np.amigo.Text + "|" + np.fecha1.Value.ToShortDateString + "|" + np.fecha2.Value.ToShortDateString + "|pendiente")
                sw.Close()
            Catch ex As Exception
            End Try
            evaluar_txt_img_all()
        End If
        BAJO_CONSUMO(False, False)
    End Sub

    Private Sub btn_devolver_Click(sender As System.Object, e As System.EventArgs) Handles btn_devolver.Click, btn_prestamos.Click
        BAJO_CONSUMO(True, False)
        Dim gp As New GestorPrestamos
        gp.ShowDialog()
        evaluar_txt_img_all()
        BAJO_CONSUMO(False, False)
    End Sub

#End Region

#Region "VIDEOPEDIA"

    ''' <summary>
    ''' Captura de la web la foto de una persona de videOpedia (di_videopedia\nombre.jpg) con
    ''' navegatorIMDB, desde las imágenes de Google. La pide la ventana de videOpedia para un nombre
    ''' sin foto.
    ''' </summary>
    Public Sub capturarImagenVideOpedia(ByVal nombre As String)
        If nombre = "" Or HayRed(True) = False Then Exit Sub
        BAJO_CONSUMO(True, False)
        My.Computer.FileSystem.CreateDirectory(di_videopedia)
        Dim nav As New navegatorIMDB
        nav.Tag = nombre
        nav.navegar("http://images.google.es/images?hl=es&um=1&sa=1&q=""" + nombre + """&btnG=Buscar+imágenes&aq=f&oq=", "google")
        If nav.ShowDialog() = Windows.Forms.DialogResult.OK Then cargar_Actores_peli_actual()
        BAJO_CONSUMO(False, False)
    End Sub

#End Region

#Region "EDICION DE SINOPSIS Y COMENTARIOS"

    ''' <summary>
    ''' El administrador sin el modo solo lectura escribe en los cuadros: al entrar se recuerdan la
    ''' fila y el texto con que empieza y se avisa de que se guarda al salir; al salir, si el texto
    ''' ha cambiado, se guarda en el archivo de sinopsis de esa fila.
    ''' </summary>
    Private Sub tbSinopsis_GotFocus(sender As Object, e As System.EventArgs) Handles tbSinopsis.GotFocus, tbComentarios.GotFocus
        If SoloLectura.Checked Or Not CuentaAdministrador Then Exit Sub
        If sender Is tbSinopsis Then
            pos_al_escribir_sinopsis = ObtenerRowSelected()
            mensaje_al_escribir_sinopsis = tbSinopsis.Text
        Else
            pos_al_escribir_comentarios = ObtenerRowSelected()
            mensaje_al_escribir_comentarios = tbComentarios.Text
        End If
        popUpShow("Modo edición", "Los cambios se guardarán al salir del cuadro.", sender, True)
    End Sub

    Private Sub tbSinopsis_LostFocus(sender As Object, e As System.EventArgs) Handles tbSinopsis.LostFocus, tbComentarios.LostFocus
        popUpShow("", "", sender, False)
        If SoloLectura.Checked Or Not CuentaAdministrador Then Exit Sub
        If sender Is tbSinopsis Then
            If tbSinopsis.Text <> mensaje_al_escribir_sinopsis Then guardar_sinopsis(pos_al_escribir_sinopsis)
        ElseIf tbComentarios.Text <> mensaje_al_escribir_comentarios Then
            guardar_sinopsis(pos_al_escribir_comentarios)
        End If
    End Sub

    ''' <summary>
    ''' Como en las tablas, el doble clic avisa del modo solo lectura.
    ''' </summary>
    Private Sub tbSinopsis_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles tbSinopsis.MouseDoubleClick, tbComentarios.MouseDoubleClick
        avisoReadOnly()
    End Sub

    ''' <summary>
    ''' El panel auxiliar sigue al ratón sobre las tablas; fuera de ellas, sobre los cuadros de texto,
    ''' se oculta.
    ''' </summary>
    Private Sub tbSinopsis_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles tbSinopsis.MouseMove, tbComentarios.MouseMove
        PanelExtendidoMostrar(False)
    End Sub

    ''' <summary>
    ''' Escribe la sinopsis y, tras la línea de 40 guiones, los comentarios (cargar_sinopsis).
    ''' </summary>
    Public Sub guardar_sinopsis(ByVal fila As Integer)
        Dim titulo As String = ObtenerTituloSeleccionado(fila, True)
        If titulo = "" Then Exit Sub
        Dim texto As String = tbSinopsis.Text
        If tbComentarios.Text <> "" Then texto += vbCrLf + New String("-"c, 40) + vbCrLf + tbComentarios.Text
        Try
            Dim sw As New System.IO.StreamWriter(d_sinopsis + titulo + ".ini", False, System.Text.Encoding.Default)
            sw.Write(texto)
            sw.Close()
        Catch ex As Exception
        End Try
        evaluar_txt_img(fila)
    End Sub

#End Region

End Class
