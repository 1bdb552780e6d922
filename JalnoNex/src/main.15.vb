' Manages the movie catalogue shown in three grids on the main form: lista_aux is the backup copy,
' lista is the main visible list, and lista_filtrado holds search results and is shown whenever
' lista is hidden. RowsAdd and RowsDel add or remove a title in one grid, chosen by a number.
' BorrarSeleccion collects the selected titles and runs RowsDel on all three grids, deletes each
' title's image folder and synopsis file, and then saves. The remaining handlers wire buttons,
' menus and search controls to shared helpers, and most wrap their work in BAJO_CONSUMO(True,
' False) … BAJO_CONSUMO(False, False).
Imports System.IO
Imports System.IO.File
Imports System.IO.Directory
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.Management

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Agrega una fila por cada lista que se encuentre en el proyecto, las dos primeras listas están ocultas, SOLO USAR PARA AGREGAR PELICULAS.
    ''' </summary>
    ''' <param name="titulo" >Titulo de la película a ser agregada</param>
    ''' <remarks>
    ''' La primera lista, es el respaldo, la segunda lista, es la lista filtrada, la tercera lista, es la lista visible.
    ''' </remarks>
    Public Sub RowsAdd(ByVal listaNum As Integer, ByVal titulo As String)

        'Verificación del cerrojo de licencia.
        If CerrojoLicencia(True) = True Then
            ' When the license lock reports True, no grid is touched and the method returns at
            ' once.
            Exit Sub
        End If

        Try
            ' peli only carries the default values for the new row; the grids receive copies of
            ' its fields.
            Dim peli As New main.PELICULA
            Dim nueva_fila As Integer

            ' The title goes through FiltrarCadenas before the empty check, so the check applies
            ' to the filtered value and not to the raw input.
            FiltrarCadenas(titulo, True)

            ' An empty title adds no row in any grid. A listaNum other than 0, 1 or 2 also adds
            ' nothing.
            If titulo <> "" Then

                ' These defaults are the same ones RowsDel writes back when it clears the data of
                ' a file-backed row: "No vista", empty text fields, "DVDRip" and lock "0".
                peli.NOMBRE = titulo
                peli.PUNTUACION = "No vista"
                peli.ACTORES = ""
                peli.DIRECTOR = ""
                peli.PAIS = ""
                peli.GENERO = ""
                peli.AÑO = ""
                peli.CALIDAD = "DVDRip" 'Valor por defecto
                peli.BLOQUEO = "0" 'Por Defecto

                'SI EL LISTANUM ES 0, SE AGREGARA A LA LISTA STATICA.........
                If listaNum = 0 Then
                    'AGREGAMOS UNA FILA A LA LISTA RESPALDO.
                    lista_aux.Rows.Add()
                    ' The new row is taken to be the last one. For example, a grid with 5 rows has
                    ' a Count of 6 after Rows.Add, so the new row's index is 5.
                    nueva_fila = lista_aux.Rows.Count - 1

                    'Obteniendo el index de la nueva fila insertada.
                    lista_aux(a4.Index, nueva_fila).Value = peli.NOMBRE
                    lista_aux(a5.Index, nueva_fila).Value = peli.PUNTUACION
                    lista_aux(a6.Index, nueva_fila).Value = peli.ACTORES
                    lista_aux(a7.Index, nueva_fila).Value = peli.DIRECTOR
                    lista_aux(a8.Index, nueva_fila).Value = peli.PAIS
                    lista_aux(a9.Index, nueva_fila).Value = peli.GENERO
                    lista_aux(a10.Index, nueva_fila).Value = peli.AÑO
                    lista_aux(a11.Index, nueva_fila).Value = peli.CALIDAD
                    ' The lock value "0" and the rateTP image are written as a pair.
                    ' btn_desbloquear and cambiar_datos_tablas also keep the index column and the
                    ' image column in step.
                    lista_aux(a1.Index, nueva_fila).Value = peli.BLOQUEO '(RATE)
                    lista_aux(a2.Index, nueva_fila).Value = rateTP.Image
                    lista_aux(a12.Index, nueva_fila).Value = EXTENSION_IMAGEN

                    ' The index passed here is the new row's position in lista_aux, not in lista.
                    evaluar_txt_img(nueva_fila)
                    'SI EL LISTANUM ES 1, SE AGREGARA A LA LISTA FIJA.........
                ElseIf listaNum = 1 Then
                    ' listaNum 1 writes only to lista. It uses lista's own columns (ctitulo,
                    ' cestado, …), which play the same roles as a4…a12 in lista_aux.
                    lista.Rows.Add()
                    nueva_fila = lista.Rows.Count - 1

                    'Obteniendo el index de la nueva fila insertada.
                    lista(ctitulo.Index, nueva_fila).Value = titulo
                    lista(cestado.Index, nueva_fila).Value = peli.PUNTUACION
                    lista(cactores.Index, nueva_fila).Value = peli.ACTORES
                    lista(cdirector.Index, nueva_fila).Value = peli.DIRECTOR
                    lista(cpais.Index, nueva_fila).Value = peli.PAIS
                    lista(cgenero.Index, nueva_fila).Value = peli.GENERO
                    lista(caño.Index, nueva_fila).Value = peli.AÑO
                    lista(ccalidad.Index, nueva_fila).Value = peli.CALIDAD
                    lista(clock_index.Index, nueva_fila).Value = peli.BLOQUEO '(RATE)
                    lista(clock.Index, nueva_fila).Value = rateTP.Image
                    ' Both the cover column and the loan column start with the img_NULL
                    ' placeholder image.
                    lista(cimagen.Index, nueva_fila).Value = img_NULL.Image
                    lista(cprestada.Index, nueva_fila).Value = img_NULL.Image
                    ' The format column holds EXTENSION_IMAGEN. RowsDel later uses this value to
                    ' tell title-only entries apart from real files, and it removes such rows
                    ' outright.
                    lista(cformato.Index, nueva_fila).Value = EXTENSION_IMAGEN
                    lista(cfecha_mod.Index, nueva_fila).Value = ""

                    evaluar_txt_img(nueva_fila)
                    'SI EL LISTANUM ES 2, SE AGREGARA A LAS LISTAS FIJA Y VISIBLE (LISTAS QUE DEPENDEN ENTRE SI.........
                ElseIf listaNum = 2 Then


                    ' listaNum 2 fills both grids, and each gets its own row index because the two
                    ' grids can have different row counts.
                    lista_aux.Rows.Add()
                    Dim nueva_Fila_aux As Integer = lista_aux.Rows.Count - 1

                    'AGREGAMOS UNA FILA A LA LISTA RESPALDO.
                    lista_aux(a4.Index, nueva_Fila_aux).Value = peli.NOMBRE
                    lista_aux(a5.Index, nueva_Fila_aux).Value = peli.PUNTUACION
                    lista_aux(a6.Index, nueva_Fila_aux).Value = peli.ACTORES
                    lista_aux(a7.Index, nueva_Fila_aux).Value = peli.DIRECTOR
                    lista_aux(a8.Index, nueva_Fila_aux).Value = peli.PAIS
                    lista_aux(a9.Index, nueva_Fila_aux).Value = peli.GENERO
                    lista_aux(a10.Index, nueva_Fila_aux).Value = peli.AÑO
                    lista_aux(a11.Index, nueva_Fila_aux).Value = peli.CALIDAD
                    lista_aux(a1.Index, nueva_Fila_aux).Value = peli.BLOQUEO '(RATE)
                    lista_aux(a2.Index, nueva_Fila_aux).Value = rateTP.Image
                    lista_aux(a12.Index, nueva_Fila_aux).Value = EXTENSION_IMAGEN

                    lista.Rows.Add()
                    Dim nueva_fila2 As Integer = lista.Rows.Count - 1

                    'Obteniendo el index de la nueva fila insertada.
                    lista(ctitulo.Index, nueva_fila2).Value = titulo
                    lista(cestado.Index, nueva_fila2).Value = peli.PUNTUACION
                    lista(cactores.Index, nueva_fila2).Value = peli.ACTORES
                    lista(cdirector.Index, nueva_fila2).Value = peli.DIRECTOR
                    lista(cpais.Index, nueva_fila2).Value = peli.PAIS
                    lista(cgenero.Index, nueva_fila2).Value = peli.GENERO
                    lista(caño.Index, nueva_fila2).Value = peli.AÑO
                    lista(ccalidad.Index, nueva_fila2).Value = peli.CALIDAD
                    lista(clock_index.Index, nueva_fila2).Value = peli.BLOQUEO '(RATE)
                    lista(clock.Index, nueva_fila2).Value = rateTP.Image
                    lista(cimagen.Index, nueva_fila2).Value = img_NULL.Image
                    lista(cprestada.Index, nueva_fila2).Value = img_NULL.Image
                    lista(cformato.Index, nueva_fila2).Value = EXTENSION_IMAGEN
                    lista(cfecha_mod.Index, nueva_fila2).Value = ""
                    ' Only this branch clears the synopsis column; the listaNum 1 branch leaves it
                    ' untouched.
                    lista(csinopsis.Index, nueva_fila2).Value = ""

                    ' evaluar_txt_img gets the index in lista here, since lista is the grid the
                    ' user sees.
                    evaluar_txt_img(nueva_fila2)

                End If
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Removes or clears the rows whose filtered title equals the filtered titulo in one grid (0 =
    ''' lista_aux, 1 = lista, 2 = lista_filtrado). For each match it also tries to delete that
    ''' title's image folder and its synopsis .ini file. Any exception ends the scan silently.
    ''' </summary>
    Public Sub RowsDel(ByVal listaNum As Integer, ByVal titulo As String)

        Dim intRow As Integer = 0
        Dim c_titulof As String
        Dim t_formato As String
        Dim c_titulo As String

        Try
            'Cuando listaNum es 0, se borra de la lista principal
            If listaNum = 0 Then
                ' After each removal the scan restarts at row 0, because RemoveAt shifts the later
                ' rows up. This way every duplicate title in lista_aux is removed, at the cost of
                ' rescanning from the top.
                Do Until intRow >= lista_aux.Rows.Count
                    c_titulo = lista_aux(a4.Index, intRow).Value
                    ' Both sides are filtered on every pass, so titles that differ only in what
                    ' FiltrarCadenas changes are treated as equal.
                    FiltrarCadenas(c_titulo, True)
                    FiltrarCadenas(titulo, True)

                    If titulo = c_titulo Then

                        'Borrando File.
                        lista_aux.Rows.RemoveAt(intRow)
                        'QUITAMOS EL FOLDER DE LAS IMAGENES (SI LLEGARA A EXISTIR)
                        Try
                            ' A missing folder or a locked file throws, and each attempt is
                            ' wrapped in its own Try, so a failure here does not stop the removal
                            ' of the row.
                            My.Computer.FileSystem.DeleteDirectory(d_imagenes & titulo, FileIO.DeleteDirectoryOption.DeleteAllContents)
                        Catch ex As Exception

                        End Try

                        'QUITAMOS EL INI (SINOPSIS) ASOCIADO A LA PELICULA (SI LLEGARA A EXISTIR)
                        Try
                            My.Computer.FileSystem.DeleteFile(d_sinopsis & titulo & ".ini")
                        Catch ex As Exception

                        End Try
                        ' No increment on a match, because the restart already covers the rows
                        ' that moved up.
                        intRow = 0
                    Else
                        intRow = intRow + 1
                    End If
                Loop

                'Cuando listaNum es 1 se borra de la lista visible
            ElseIf listaNum = 1 Then

                Dim f_titulo As String
                ' In lista, a match may keep its row. What happens depends on the format column,
                ' as the branch below shows.
                Do Until intRow >= lista.Rows.Count
                    f_titulo = lista(ctitulo.Index, intRow).Value
                    t_formato = lista(cformato.Index, intRow).Value

                    FiltrarCadenas(f_titulo, True)
                    FiltrarCadenas(titulo, True)

                    If titulo = f_titulo Then

                        'Quitando las peliculas agregada por el administrador.
                        If (t_formato.ToLower = EXTENSION_IMAGEN.ToLower) = True Then
                            ' A row whose format equals EXTENSION_IMAGEN (compared
                            ' case-insensitively) was added by title through RowsAdd and has no
                            ' file behind it, so the whole row is removed.
                            lista.Rows.RemoveAt(intRow)

                            'Quitando otro tipo de peliculas.
                        Else

                            'SI ES VIDEO NORMAL, SE BORRARA SOLO LA INFORMACION.
                            lista(cestado.Index, intRow).Value = "No vista"
                            ' For a row backed by a real video file, the row stays and its
                            ' metadata is set back to the defaults RowsAdd uses.
                            lista(cactores.Index, intRow).Value = ""
                            lista(cdirector.Index, intRow).Value = ""
                            lista(cpais.Index, intRow).Value = ""
                            lista(cgenero.Index, intRow).Value = ""
                            lista(caño.Index, intRow).Value = ""
                            lista(ccalidad.Index, intRow).Value = "DVDRip"
                            lista(clock_index.Index, intRow).Value = "0"
                            lista(clock.Index, intRow).Value = rateTP.Image
                            ' The cover and text state is refreshed for the row that was reset.
                            evaluar_txt_img(intRow)

                        End If

                        'QUITAMOS EL FOLDER DE LAS IMAGENES (SI LLEGARA A EXISTIR)
                        Try
                            My.Computer.FileSystem.DeleteDirectory(d_imagenes & titulo, FileIO.DeleteDirectoryOption.DeleteAllContents)
                        Catch ex As Exception

                        End Try

                        'QUITAMOS EL INI (SINOPSIS) ASOCIADO A LA PELICULA (SI LLEGARA A EXISTIR)
                        Try
                            My.Computer.FileSystem.DeleteFile(d_sinopsis & titulo & ".ini")
                        Catch ex As Exception

                        End Try

                    End If

                    ' Unlike the lista_aux branch, the index always moves forward here, whether or
                    ' not a row was removed.
                    intRow += 1

                Loop

                'Cuando listaNum es 2 se modificará la lista filtrada.
            ElseIf listaNum = 2 Then
                ' lista_filtrado uses its own column set: c4 is the title and c3 the path.
                Do Until intRow >= lista_filtrado.Rows.Count
                    c_titulof = lista_filtrado(c4.Index, intRow).Value
                    FiltrarCadenas(c_titulof, True)
                    FiltrarCadenas(titulo, True)

                    If titulo = c_titulof Then
                        lista_filtrado.Rows.RemoveAt(intRow)

                        'QUITAMOS EL FOLDER DE LAS IMAGENES (SI LLEGARA A EXISTIR)
                        Try
                            My.Computer.FileSystem.DeleteDirectory(d_imagenes & titulo, FileIO.DeleteDirectoryOption.DeleteAllContents)
                        Catch ex As Exception

                        End Try

                        'QUITAMOS EL INI (SINOPSIS) ASOCIADO A LA PELICULA (SI LLEGARA A EXISTIR)
                        Try
                            My.Computer.FileSystem.DeleteFile(d_sinopsis & titulo & ".ini")
                        Catch ex As Exception

                        End Try

                    End If
                    intRow += 1

                Loop
            End If
        Catch ex As Exception
        End Try

    End Sub
#Region "BUSQUEDA DE VIDEOS"

    ''' <summary>
    ''' The delete button only forwards to BorrarSeleccion.
    ''' </summary>
    Private Sub btn_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_del.Click
        BorrarSeleccion()
    End Sub

#Region "FUNCION BORRAR SELECCION"
    ''' <summary>
    ''' Asks for confirmation, deletes every selected title from all three grids and from
    ''' lista_imagenes, then deletes f_bbdd and saves through guardar_datos. Cancelling partway
    ''' still saves whatever was already deleted.
    ''' </summary>
    Sub BorrarSeleccion()
        Try
            Dim info As New info_avanzada
            info.aviso_extendido(TIPO_AVISO.QUESTION, "Deseas eliminar las filas seleccionadas de la base de datos ??" & ChrW(13) & ChrW(13) & "NOTA: Si son archivos solo se borra la información.")
            If info.ShowDialog <> Windows.Forms.DialogResult.Yes Then
                ' Declining jumps past the deletion and the save, and goes straight to hiding the
                ' progress display and ending BAJO_CONSUMO.
                GoTo fin
            End If

            ' From here on, every exit path reaches BAJO_CONSUMO(False, False) at fin.
            BAJO_CONSUMO(True, False)

            Dim indice As Integer
            ' The ListBox is never shown; it only serves as a list of titles. The names are
            ' collected before anything is removed, because RowsDel changes the rows and their
            ' selection.
            Dim listado_peliculas_seleccionadas As New ListBox


            '**********************SOLO EL FILTRO
            listado_peliculas_seleccionadas.Items.Clear()

            'Listado las peliculas selecionadas a borrar.
            indice = 0
            Dim nombre As String = ""
            'revisamos la lista visible.
            If lista.Visible = True Then
                ' The selection is read from whichever grid is visible: lista, or lista_filtrado
                ' when lista is hidden.
                Do While indice < lista.Rows.Count
                    PROGRESO("1", lista.Rows.Count, indice, "Filtrando..")
                    If lista.Rows(indice).Selected = True Then
                        nombre = lista(ctitulo.Index, indice).Value
                        listado_peliculas_seleccionadas.Items.Add(nombre)
                    End If
                    ' Cancelling during collection skips all deletion but still goes through
                    ' salir, so the data is saved anyway.
                    If CancelarOperacion() = True Then
                        GoTo salir
                    End If
                    indice += 1
                Loop
            Else

                Do While indice < lista_filtrado.Rows.Count
                    PROGRESO("1", lista_filtrado.Rows.Count, indice, "Filtrando..")
                    If lista_filtrado.Rows(indice).Selected = True Then
                        nombre = lista_filtrado(c4.Index, indice).Value
                        listado_peliculas_seleccionadas.Items.Add(nombre)
                    End If
                    If CancelarOperacion() = True Then
                        GoTo salir
                    End If
                    indice += 1
                Loop
            End If

            'Leemos nombre por nombre del listado para borrarlo de la lista principal.
            Dim icount As Integer = 0
            ' Bar "1" is pinned at 1 of 1 to show the current title, while bar "2" counts titles.
            ' For example, with 3 selected titles, bar "2" shows 1/3, 2/3 and 3/3.
            For Each item As String In listado_peliculas_seleccionadas.Items
                icount += 1
                PROGRESO("1", 1, 1, "Borrando [" & item & "]..")
                PROGRESO("2", listado_peliculas_seleccionadas.Items.Count, icount, "Borrando [" & item & "]..")


                'obtenemos la imagen y archivo desde la lista visible.
                Dim stitulo_global As String = item
                '**items de la lista excepto el RATE
                'Borrando de la lista principal y de las otras listas.
                RowsDel(0, stitulo_global)

                ' Each title is removed from all three grids, so the image folder and .ini
                ' deletion is attempted up to three times. Attempts after the first fail quietly
                ' inside RowsDel.
                RowsDel(1, stitulo_global)

                RowsDel(2, stitulo_global)
                '*********************************************

                'Borrando del listado de imagenes.
                Dim ind As Integer = lista_imagenes.Items.IndexOf(stitulo_global)
                ' IndexOf returns -1 when the title has no entry in the image list, and that case
                ' is skipped.
                If ind <> -1 Then
                    lista_imagenes.Items.RemoveAt(ind)
                End If

                If CancelarOperacion() = True Then
                    GoTo salir
                End If
            Next
            sonido("borrar", -1)
            '********************************************

        Catch ex As Exception

        End Try

' Reached after the loop ends, after a cancel, and after an exception in the block above, so the
' save steps below always run once the user has confirmed.
salir:

        Try
            ' f_bbdd is deleted before guardar_datos(False), so the saved data comes only from the
            ' current grid contents.
            My.Computer.FileSystem.DeleteFile(f_bbdd)
        Catch ex As Exception

        End Try
        Dim index_sel_del As Integer
        ' The side panels are reloaded for whatever row is selected after the deletions, since the
        ' previously shown row may be gone.
        index_sel_del = ObtenerRowSelected()
        cargar_sinopsis(index_sel_del)
        cargar_imagen(index_sel_del)
        eval_reproduccion_borrado_copia(index_sel_del)
        cargar_Actores_peli_actual()
        guardar_datos(False)

' The confirm-declined path joins here and skips the save block.
fin:

        ocultar_progreso(True)

        BAJO_CONSUMO(False, False)


    End Sub

    ''' <summary>
    ''' Borra el file relacionado con la información seleccionada.
    ''' </summary>
    ''' <param name="p">Indice de la fila selecciona a eliminar su archivo.</param>
    ''' <remarks></remarks>
    Public Sub btn_del_file(ByVal p As Integer)


        ' Deletes the file on disk for row p of the visible grid, after asking. Only the grid rows
        ' are refreshed afterwards, through actualizar_lista.
        Dim ruta_file As String = ""
        Dim titulo_file As String = ""
        ' Row p must be a valid index in whichever grid is visible; the path is read from cdir or
        ' c3 accordingly.
        If lista.Visible = True Then
            ruta_file = lista(cdir.Index, p).Value
            titulo_file = lista(ctitulo.Index, p).Value
        Else
            ruta_file = lista_filtrado(c3.Index, p).Value
            titulo_file = lista_filtrado(c4.Index, p).Value
        End If

        Dim info As New info_avanzada
        info.aviso_extendido(TIPO_AVISO.QUESTION, "Estas seguro de que deseas borrar el siguiente archivo ??" & ChrW(13) & ChrW(13) & ruta_file)
        If info.ShowDialog = Windows.Forms.DialogResult.Yes Then


            ' A path that does not exist gets an error notice, and no delete is attempted.
            If My.Computer.FileSystem.FileExists(ruta_file) = False Then

                Dim ax As New info_avanzada
                ax.aviso_extendido(TIPO_AVISO.CRITICAL, "Este archivo no puede borrarse.")
                If ax.ShowDialog = Windows.Forms.DialogResult.Yes Then
                End If

            Else

                Try
                    My.Computer.FileSystem.DeleteFile(ruta_file)
                    Dim inf As New info_avanzada
                    inf.aviso_extendido(TIPO_AVISO.DONE, "El archivo ha sido borrado con exito")
                    If inf.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    End If

                    ' The lists are refreshed only after a successful delete. A failure goes to
                    ' excepcion instead.
                    actualizar_lista(False, True)
                Catch ex As Exception
                    excepcion(ex)
                End Try


                'FIN DEL BORRADO DE ARCHIVOS.
            End If
        End If

    End Sub
#End Region

    Private Sub btn_copiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_copiar.Click

        copiar_archivo_seleccionado()

    End Sub

#End Region

    ''' <summary>
    ''' Opens the internal browser window at DIRECCION. It does nothing when HayRed(True) reports no
    ''' network.
    ''' </summary>
    Public Sub navegar(ByVal DIRECCION As String)

        If HayRed(True) = True Then
        Else
            Exit Sub
        End If


        BAJO_CONSUMO(True, False)

        OcultarGlobales(True)

        Dim na As New navegator
        na.popcs.BackgroundImage = goSkin.skin_superior.BackgroundImage
        na.URL_REQUEST = DIRECCION
        na.MODO_IMG = False

        ' Show does not block, so BAJO_CONSUMO(False, False) runs as soon as the window opens and
        ' does not wait for it to close.
        na.Show()

        BAJO_CONSUMO(False, False)

    End Sub
    ''' <summary>
    ''' Both the menu entry and the sub-button save with the same guardar_datos(False) call.
    ''' </summary>
    Private Sub GuardarCambiosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mp_btn_03.Click, btnSubGuardar.Click

        guardar_datos(False)

    End Sub

    '************************* EVENTOS DEL BUSQUEDADOR ************************'

    Private Sub busqueda_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles busqueda.GotFocus
        busqueda.BackColor = Color.Azure
    End Sub

    Private Sub busqueda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles busqueda.KeyDown
        ' Pressing Enter in the search box starts a new search.
        If e.KeyCode = Keys.Return Then NewBusqueda()
    End Sub

    Private Sub busqueda_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles busqueda.LostFocus
        busqueda.BackColor = Color.Lavender
    End Sub

    Private Sub Button3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        btn_borrar_criterio()
    End Sub

    ''' <summary>
    ''' Clearing the text and running NewBusqueda restores the unfiltered results. The image and
    ''' synopsis are then reloaded for the row that is selected after that.
    ''' </summary>
    Public Sub btn_borrar_criterio()

        busqueda.Text = ""
        NewBusqueda()

        Dim index_fila_selected As Integer = ObtenerRowSelected()
        cargar_imagen(index_fila_selected)
        cargar_sinopsis(index_fila_selected)

    End Sub

    Public Sub btn_bloquear(ByVal RATE As String)

        bloquear_video(RATE)

    End Sub
    ''' <summary>
    ''' Sets the lock back to "0" with the rateTP image for every selected row in the visible grid,
    ''' then mirrors the change into the other grid through cambiar_datos_tablas. Only the
    ''' administrator account can do this.
    ''' </summary>
    Public Sub btn_desbloquear()

        Dim cont As Integer = 0
        Dim fila As Integer
        Dim titulo_aux As String = ""

        ' For any other account, nothing changes and a notice is shown instead. The selected row's
        ' panels are still reloaded at the end.
        If CuentaAdministrador = True Then
            If lista.Visible = True Then
                While cont < lista.Rows.Count
                    PROGRESO("3", lista.Rows.Count, cont, "Cambiando calificación (" & cont & "/" & lista.Rows.Count & ")..")
                    If lista.Rows(cont).Selected = True Then
                        lista(clock.Index, cont).Value = rateTP.Image
                        lista(clock_index.Index, cont).Value = "0"
                        cargar_sinopsis(cont)
                        titulo_aux = lista(ctitulo.Index, cont).Value
                        ' The integer 0 becomes the string "0" for the RATE parameter, which
                        ' matches the value written to the lock index column above.
                        cambiar_datos_tablas(titulo_aux, 0)
                    End If
                    cont += 1
                End While
            Else
                While cont < lista_filtrado.Rows.Count
                    PROGRESO("3", lista_filtrado.Rows.Count, cont, "Cambiando calificación (" & cont & "/" & lista_filtrado.Rows.Count & ")..")
                    If lista_filtrado.Rows(cont).Selected = True Then
                        lista_filtrado(c2.Index, cont).Value = rateTP.Image
                        lista_filtrado(c1.Index, cont).Value = "0"
                        cargar_sinopsis(cont)
                        titulo_aux = lista_filtrado(c4.Index, cont).Value
                        cambiar_datos_tablas(titulo_aux, 0)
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
        ' After the loop, the panels show the currently selected row. The progress display is
        ' hidden on both paths.
        fila = ObtenerRowSelected()
        cargar_imagen(fila)
        cargar_sinopsis(fila)
        ocultar_progreso(True)

    End Sub
    ''' <summary>
    ''' Copies a lock value into the grid that is not visible: lista when it is hidden, and
    ''' lista_filtrado otherwise. Only the first row whose title is exactly equal is updated. The
    ''' titles are not passed through FiltrarCadenas, so they must match character for character.
    ''' </summary>
    Public Sub cambiar_datos_tablas(ByVal titulo As String, ByVal RATE As String)

        Dim icount As Integer = 0

        If lista.Visible = False Then
            Do While icount < lista.Rows.Count
                ' The method returns on the first match, so duplicate titles after it keep their
                ' old lock values.
                If lista(ctitulo.Index, icount).Value = titulo Then
                    lista(clock.Index, icount).Value = GetRateImage(RATE)
                    lista(clock_index.Index, icount).Value = RATE
                    Return
                End If
                icount = icount + 1
            Loop
        Else
            Do While icount < lista_filtrado.Rows.Count
                If lista_filtrado(c4.Index, icount).Value = titulo Then
                    lista_filtrado(c2.Index, icount).Value = GetRateImage(RATE)
                    lista_filtrado(c1.Index, icount).Value = RATE
                    Return
                End If
                icount = icount + 1
            Loop
        End If


    End Sub
#Region "ADMINISTRADOR DE USUARIOS"

    ''' <summary>
    ''' Opens the user manager as a modal dialog, and only for the administrator account.
    ''' </summary>
    Public Sub btn_users()

        BAJO_CONSUMO(True, False)

        '************************* VENTANA USUARIOS **************************'
        If CuentaAdministrador = True Then

            OcultarGlobales(True)
            Dim na As New AdminUsuarios
            na.ptools.BackgroundImage = goSkin.skin_superior.BackgroundImage
            CambiarColores(na.lista)
            ' An Abort result from the user manager makes the main program exit through
            ' salir(False).
            If na.ShowDialog() = Windows.Forms.DialogResult.Abort Then
                salir(False)
            End If

        Else
            Dim info As New info_avanzada
            info.aviso_extendido(TIPO_AVISO.CRITICAL, "Solo el administrador puede acceder a esta sección")
            If info.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
        End If

        BAJO_CONSUMO(False, False)

    End Sub

    ''' <summary>
    ''' Opción para cerrar la sesión actual, y regresar a la cuenta del Administrador.
    ''' </summary>
    Public Sub cerrar_sesion()
        ' Only a Yes answer restarts the session, and the restart keeps only the configuration.
        Dim info As New info_avanzada
        info.aviso_extendido(TIPO_AVISO.QUESTION, "Deseas cerrar la sesión actual ??")
        If info.ShowDialog = Windows.Forms.DialogResult.Yes Then
            reiniciar_guardando_solo_configuracion(True)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The support window opens on its "log" tab, and only when the network check passes.
    ''' </summary>
    Public Sub logUpdates()
        BAJO_CONSUMO(True, False)
        If HayRed(True) = True Then
            Dim sope As New soporte
            sope.SelectTab("log")
            sope.ShowDialog()
        End If
        BAJO_CONSUMO(False, False)

    End Sub
    Public Sub creditos()

        BAJO_CONSUMO(True, False)
        Dim ac As New AcercaDe
        ac.ShowDialog()
        BAJO_CONSUMO(False, False)

    End Sub
#Region "EVENTOS DEL TIPO DE BUSQUEDA"

    Private Sub t_busq_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles t_busq.MouseClick, t_condicionante.MouseClick
        ' A mouse click on either selector sets GLOBAL_HACER_BUSQ, which is then passed to
        ' tipo_busqueda by the selection-change handlers below.
        GLOBAL_HACER_BUSQ = True
    End Sub

    Private Sub t_busq_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_busq.SelectedIndexChanged
        ' The INICIADO guard keeps these handlers from running searches while the form is still
        ' starting and the controls are being filled.
        If INICIADO = True Then
            CheckCondicionantes()
            tipo_busqueda(GLOBAL_HACER_BUSQ)
        End If
    End Sub
#End Region

    Private Sub t_condicionante_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_condicionante.SelectedIndexChanged
        If INICIADO = True Then
            tipo_busqueda(GLOBAL_HACER_BUSQ)
        End If
    End Sub
    Private Sub busqueda_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles busqueda.SelectedIndexChanged

        If INICIADO = True Then
            CheckCondicionantes()
            tipo_busqueda(GLOBAL_HACER_BUSQ)
        End If

    End Sub

    Private Sub Contiene_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Contiene.CheckedChanged
        If INICIADO = True Then
            ' The labels are updated before the new search runs.
            eval_contiene()
            NewBusqueda()
        End If
    End Sub

    Private Sub SoloLectura_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoloLectura.CheckedChanged
        If INICIADO = True Then
            Call evaluar_sololectura()
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_imprimir.Click
        imprimir()
    End Sub

    ''' <summary>
    ''' Switches every criterion label between "Buscar" (include) and "Excluir" (exclude) wording,
    ''' following Contiene.Checked. BuscarPor0 is enabled on every call, in both modes.
    ''' </summary>
    Public Sub eval_contiene()
        BuscarPor0.Enabled = True
        If Contiene.Checked = True Then

            BuscarVideos1.Text = "Buscar uno de estos actores.."
            BuscarPor0.Text = "Buscar títulos con esta palabra.."
            BuscarPor1.Text = "Buscar títulos con este director.."
            BuscarPor2.Text = "Buscar títulos con este género.."
            BuscarPor3.Text = "Buscar títulos con este país.."
            BuscarPor4.Text = "Buscar títulos con este año.."
            BuscarPor5.Text = "Buscar títulos con esta calidad.."
            BuscarPor6.Text = "Buscar títulos con este formato.."
            BuscarPor7.Text = "Buscar títulos con esta fecha.."
            BuscarPor10.Text = "Buscar títulos con esta calificación.."
            BuscarPor11.Text = "Buscar títulos con esta puntuación.."

        Else

            BuscarVideos1.Text = "Excluir uno de estos actores.."
            BuscarPor0.Text = "Excluir títulos con esta palabra.."
            BuscarPor1.Text = "Excluir títulos con este director.."
            BuscarPor2.Text = "Excluir títulos con este género.."
            BuscarPor3.Text = "Excluir títulos con este país.."
            BuscarPor4.Text = "Excluir títulos con este año.."
            BuscarPor5.Text = "Excluir títulos con esta calidad.."
            BuscarPor6.Text = "Excluir títulos con este formato.."
            BuscarPor7.Text = "Excluir títulos con esta fecha.."
            BuscarPor10.Text = "Excluir títulos con esta calificación.."
            BuscarPor11.Text = "Excluir títulos con esta puntuación.."

        End If
    End Sub

    Public Sub error_administrador()

        Dim info As New info_avanzada
        info.aviso_extendido(TIPO_AVISO.CRITICAL, "Esta opción solo esta disponible desde la cuenta del administrador")
        ' Whatever the dialog returns, the method ends here, so the Exit Sub has no further
        ' effect.
        If info.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

    End Sub

    Private Sub tapa_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tapa.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            btn_tapa()
        End If
    End Sub
    ''' <summary>
    ''' With a row selected, shows that row's cover. With no selection, it sorts by title and shows
    ''' the first row's cover, passing -1 to evaluar_txt_img.
    ''' </summary>
    Public Sub btn_tapa()
        'Si existen filas seleccionadas.
        If HayFilasSeleccionadas() = True Then
            Dim fila As Integer = ObtenerRowSelected()
            ver_imagen(fila)
            evaluar_txt_img(fila)
        Else
            'Si NO existen filas seleccionadas.
            OrdenarXTitulo()
            ver_imagen(0)
            evaluar_txt_img(-1)
        End If
    End Sub
    Private Sub caratula_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles caratula.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            'Si se presiona el botón izquierdo, abrir la imagen grande.
            ver_imagen(ObtenerRowSelected())
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_changename.Click

        'Renombrar el archivo seleccionado.
        renombrar_archivo_seleccionado()

    End Sub
    Private Sub SalirDelProgramaToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SalirDelProgramaToolStripMenuItem1.Click, mp_btn_06.Click
        salir(False)
    End Sub

#Region "MENU DEL ICONO DEL SISTEMA"

    Private Sub cm_restaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cm_restaurar.Click
        mostrar()
    End Sub

    Private Sub cm_ocultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cm_ocultar.Click
        ' BLOQUEO_OCULTAR is set to False before ocultar is called, so ocultar runs with the flag
        ' cleared.
        BLOQUEO_OCULTAR = False
        ocultar()
    End Sub

    Private Sub cm_act_web1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cm_act_web1.SelectedIndexChanged
        ' Both actor menus do nothing without a network. Otherwise they search the web for the
        ' actor name selected in the menu.
        If HayRed(True) = True Then
        Else
            Exit Sub
        End If
        BAJO_CONSUMO(True, False)
        buscar_actor_en_web(cm_act_web1.Text)
        BAJO_CONSUMO(False, False)
    End Sub

    Private Sub cm_act_web2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cm_act_web2.SelectedIndexChanged
        If HayRed(True) = True Then
        Else
            Exit Sub
        End If
        BAJO_CONSUMO(True, False)
        buscar_actor_en_web(cm_act_web2.Text)
        BAJO_CONSUMO(False, False)
    End Sub

#End Region
    ''' <summary>
    ''' Autocompleta todos los datos de los archivos de la resma, NOMBRE,ACTORES,DIRECTOR,PAIS,GENERO,AÑO.
    ''' </summary>
    Public Sub btn_autocompletar_tabla()

        ' The network check comes first; without a network, nothing runs except hiding the
        ' progress display.
        If HayRed(True) = True Then
            BAJO_CONSUMO(True, False)

            ' Autocomplete runs only if at least one of the two grids has rows, and only for the
            ' administrator. Other accounts get the administrator-only notice.
            If lista.Rows.Count <> 0 Or lista_filtrado.Rows.Count <> 0 Then
                If CuentaAdministrador = True Then
                    btn_autocompletar_todo()
                Else
                    error_administrador()
                End If
            End If
            BAJO_CONSUMO(False, False)
        End If

        ocultar_progreso(True)
    End Sub

End Class
