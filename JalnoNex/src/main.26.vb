' Builds the catalogue's movie grids and the hover detail panel. AgregarRowFromCNT takes a
' nine-field record and, if EdadSuficiente accepts its rating against the account's rating, adds a
' row to both the visible grid lista and the mirror grid lista_aux. The BuscarInfo functions read
' a title back from lista, lista_filtrado or lista_aux into a PELICULA, with the synopsis taken
' from an .ini file under d_sinopsis. Mouse moves and wheel turns over lista or lista_filtrado
' hit-test the row under the cursor and pass its title to PanelExtendido. That method fills
' p_info_extendido and puts it beside the pointer through MoverPInfo.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Text
Imports System.Timers

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the record passes the age check, even if no row was added because titulo
    ''' is empty or already in TE. It returns False when the check fails or anything throws. A short
    ''' info array (fewer than nine items) throws when indexed, so it is caught and returns False.
    ''' </summary>
    Function AgregarRowFromCNT(ByVal titulo As String, ByVal info() As String, ByVal TE As ListBox, ByVal IMPORTAR_PUNTUACION_PERSONAL As Boolean) As Boolean
        ' When CerrojoLicencia(True) returns True the function exits before touching the grids, so
        ' its result is the default False.
        If CerrojoLicencia(True) = True Then Exit Function
        Try
            Dim p_actual As PELICULA
            ' info is read by position: 0 name, 1 score, 2 actors, 3 director, 4 country, 5 genre,
            ' 6 year, 7 quality, 8 rating code. The same order is written to both grids below.
            p_actual.NOMBRE = info(0)
            p_actual.PUNTUACION = info(1)
            p_actual.ACTORES = info(2)
            p_actual.DIRECTOR = info(3)
            p_actual.PAIS = info(4)
            p_actual.GENERO = info(5)
            p_actual.AÑO = info(6)
            p_actual.CALIDAD = info(7)
            p_actual.BLOQUEO = info(8)
            ' Without a personal score import, every imported entry starts as "No vista" whatever
            ' info(1) held.
            If IMPORTAR_PUNTUACION_PERSONAL = False Then p_actual.PUNTUACION = "No vista"
            'lista
            Dim c As Integer = 0
            ' The rating filter runs before the title checks, so an unsuitable rating returns
            ' False even for an empty or duplicate title.
            If EdadSuficiente(p_actual.BLOQUEO) = True Then
                If Not titulo = "" Then
                    ' The duplicate check looks in TE, but the title is added to lista_imagenes.
                    ' Both lists must be the same one, or kept in step, for repeats to be caught.
                    If Not TE.Items.Contains(titulo) Then
                        lista_imagenes.Items.Add(titulo)
                        lista.Rows.Add()
                        ' The new row is always the last one, so its index is Rows.Count - 1. With
                        ' three rows before Add, c becomes 3.
                        c = lista.Rows.Count - 1
                        lista.Item(ctitulo.Index, c).Value = p_actual.NOMBRE
                        lista.Item(cestado.Index, c).Value = p_actual.PUNTUACION
                        lista.Item(cactores.Index, c).Value = p_actual.ACTORES
                        lista.Item(cdirector.Index, c).Value = p_actual.DIRECTOR
                        lista.Item(cpais.Index, c).Value = p_actual.PAIS
                        lista.Item(cgenero.Index, c).Value = p_actual.GENERO
                        lista.Item(caño.Index, c).Value = p_actual.AÑO
                        lista.Item(ccalidad.Index, c).Value = p_actual.CALIDAD
                        lista.Item(clock_index.Index, c).Value = p_actual.BLOQUEO
                        ' Image, date and lock cells are seeded first, so the row has a value in
                        ' every image column even before the rating branch below picks the badge.
                        lista.Item(cformato.Index, c).Value = EXTENSION_IMAGEN
                        lista.Item(cfecha_mod.Index, c).Value = ""
                        lista.Item(clock.Index, c).Value = rateTP.Image
                        lista.Item(cimagen.Index, c).Value = img_NULL.Image
                        lista.Item(cprestada.Index, c).Value = img_NULL.Image
                        ' The rating is matched by substring in a fixed order, and the first hit
                        ' wins. "18" gives rate18, and a code with none of 99/18/16/12/07 falls
                        ' back to the all-ages badge. The same order is used in lista_aux and in
                        ' PanelExtendido, so all three badges agree.
                        If p_actual.BLOQUEO.Contains("99") = True Then
                            lista.Item(clock.Index, c).Value = rate99.Image
                        ElseIf p_actual.BLOQUEO.Contains("18") = True Then
                            lista.Item(clock.Index, c).Value = rate18.Image
                        ElseIf p_actual.BLOQUEO.Contains("16") = True Then
                            lista.Item(clock.Index, c).Value = rate16.Image
                        ElseIf p_actual.BLOQUEO.Contains("12") = True Then
                            lista.Item(clock.Index, c).Value = rate12.Image
                        ElseIf p_actual.BLOQUEO.Contains("07") = True Then
                            lista.Item(clock.Index, c).Value = rate07.Image
                        Else
                            lista.Item(clock.Index, c).Value = rateTP.Image
                        End If
                        Dim informacion_auxliar As String = ""
                        ' The synopsis file is named after the movie's NOMBRE. A missing or
                        ' unreadable file leaves the cell empty and does not abort the add.
                        If My.Computer.FileSystem.FileExists(d_sinopsis + p_actual.NOMBRE + ".ini") = True Then
                            Try
                                Dim sr As New StreamReader(d_sinopsis + p_actual.NOMBRE + ".ini", Encoding.Default, True)
                                informacion_auxliar = sr.ReadToEnd
                                sr.Close()
                            Catch ex As Exception
                                informacion_auxliar = ""
                            End Try
                        Else : informacion_auxliar = ""
                        End If
                        lista.Item(csinopsis.Index, c).Value = informacion_auxliar

                        ' lista_aux receives the same fields as lista, under its own a-columns,
                        ' and BuscarInfoBBDD later searches it. Adding to one grid without the
                        ' other would make the two lookups disagree.
                        lista_aux.Rows.Add()
                        c = lista_aux.Rows.Count - 1
                        lista_aux.Item(a4.Index, c).Value = p_actual.NOMBRE
                        lista_aux.Item(a5.Index, c).Value = p_actual.PUNTUACION
                        lista_aux.Item(a6.Index, c).Value = p_actual.ACTORES
                        lista_aux.Item(a7.Index, c).Value = p_actual.DIRECTOR
                        lista_aux.Item(a8.Index, c).Value = p_actual.PAIS
                        lista_aux.Item(a9.Index, c).Value = p_actual.GENERO
                        lista_aux.Item(a10.Index, c).Value = p_actual.AÑO
                        lista_aux.Item(a11.Index, c).Value = p_actual.CALIDAD
                        lista_aux.Item(a1.Index, c).Value = p_actual.BLOQUEO
                        lista_aux.Item(a12.Index, c).Value = EXTENSION_IMAGEN
                        'rate
                        If p_actual.BLOQUEO.Contains("99") = True Then
                            lista_aux.Item(a2.Index, c).Value = rate99.Image
                        ElseIf p_actual.BLOQUEO.Contains("18") = True Then
                            lista_aux.Item(a2.Index, c).Value = rate18.Image
                        ElseIf p_actual.BLOQUEO.Contains("16") = True Then
                            lista_aux.Item(a2.Index, c).Value = rate16.Image
                        ElseIf p_actual.BLOQUEO.Contains("12") = True Then
                            lista_aux.Item(a2.Index, c).Value = rate12.Image
                        ElseIf p_actual.BLOQUEO.Contains("07") = True Then
                            lista_aux.Item(a2.Index, c).Value = rate07.Image
                        Else
                            lista_aux.Item(a2.Index, c).Value = rateTP.Image
                        End If
                    End If
                End If
                ' True here means the rating was accepted, not that a row was created.
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any failure, such as a grid column error or a short info array, is reported only as
            ' False. Rows already added before the failure stay in place.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Decides whether a movie rating code may be shown under the account rating CuentaRate. With
    ''' CuentaRate "16", a movie rated 18 or 99 returns False, and a movie rated 12 returns True. An
    ''' account code outside the listed ones falls through to False.
    ''' </summary>
    Function EdadSuficiente(ByVal rate_movie As String) As Boolean
        ' "tp" in any case is rewritten to "0" in CuentaRate itself, so the change persists for
        ' later calls.
        If CuentaRate.ToLower = "tp" Then CuentaRate = "0"
        ' Account rating 99 accepts every movie without looking at rate_movie.
        If CuentaRate = "99" Then : Return True
        ElseIf CuentaRate = "18" Then
            ' rate_movie is a string compared with numbers, so VB converts it before comparing.
            ' The higher ratings are excluded one by one, and everything else passes.
            If Not rate_movie = 99 Then : Return True
            End If
        ElseIf CuentaRate = "16" Then
            If Not rate_movie = 99 And Not rate_movie = 18 Then : Return True
            End If
        ElseIf CuentaRate = "12" Then
            If Not rate_movie = 99 And Not rate_movie = 18 And Not rate_movie = 16 Then : Return True
            End If
        ElseIf CuentaRate = "07" Then
            If Not rate_movie = 99 And Not rate_movie = 18 And Not rate_movie = 16 And Not rate_movie = 12 Then : Return True
            End If
        ElseIf CuentaRate = "0" Then
            ' Account rating 0 accepts only movies whose rating converts to 0.
            If rate_movie = 0 Then : Return True
            End If
        End If
        ' Reached both when a lower account rating rejects the movie and when CuentaRate matches
        ' none of the branches.
        Return False
    End Function

    ''' <summary>
    ''' BAJO_CONSUMO is called with True before and False after the web search dialog. The dialog is
    ''' shown modally only when HayRed(True) returns True, and it is disposed once it closes.
    ''' </summary>
    Sub SearchCNTs()
        Dim buscador As SearchCNTinWeb
        BAJO_CONSUMO(True, False)
        If HayRed(True) = True Then
            buscador = New SearchCNTinWeb
            buscador.ShowDialog()
            buscador.Dispose()
        End If
        BAJO_CONSUMO(False, False)
    End Sub

    ''' <summary>
    ''' An empty title hides the panel. Otherwise the record is looked up in whichever grid is
    ''' visible, and if neither grid is visible nothing changes. Any failure while filling the panel
    ''' hides it.
    ''' </summary>
    Sub PanelExtendido(ByVal titulo As String)
        Try
            If Not titulo = "" Then
                Dim p_extendida As PELICULA = Nothing
                ' lista is checked first. If both grids are visible, the lookup goes to lista
                ' rather than lista_filtrado.
                If lista.Visible = True Then
                    p_extendida = BuscarInfoLista(titulo)
                ElseIf lista_filtrado.Visible = True Then
                    p_extendida = BuscarInfoFiltrado(titulo)
                Else : Exit Sub
                End If
                extend_titulo.Text = titulo
                extend_director.Text = p_extendida.DIRECTOR
                extend_genero.Text = p_extendida.GENERO
                extend_pais.Text = p_extendida.PAIS
                extend_año.Text = p_extendida.AÑO
                extend_reparto.Text = p_extendida.ACTORES
                ' Each empty field is shown as "Desconocido" so no label in the panel is left
                ' blank.
                If extend_director.Text = "" Then extend_director.Text = "Desconocido"
                If extend_genero.Text = "" Then extend_genero.Text = "Desconocido"
                If extend_pais.Text = "" Then extend_pais.Text = "Desconocido"
                If extend_año.Text = "" Then extend_año.Text = "Desconocido"
                If extend_reparto.Text = "" Then extend_reparto.Text = "Desconocido"
                extend_imagen.BorderStyle = BorderStyle.FixedSingle
                ' The lent-out marker is reset to img_NULL and hidden when the title is not lent,
                ' so a previous hover leaves no stale icon.
                If Prestada(titulo) = True Then
                    extend_prestada.Image = logo_prestado.Image
                    extend_prestada.Visible = True
                Else
                    extend_prestada.Image = img_NULL.Image
                    extend_prestada.Visible = False
                End If

                Try
                    ' Uses the same substring order as the grid badges. If the rating lookup
                    ' throws, the badge is cleared and hidden instead of the whole panel closing.
                    Dim rate As String = GetRateActual(titulo)
                    If rate.Contains("99") = True Then
                        extend_rate.Image = rate99.Image
                    ElseIf rate.Contains("18") = True Then
                        extend_rate.Image = rate18.Image
                    ElseIf rate.Contains("16") = True Then
                        extend_rate.Image = rate16.Image
                    ElseIf rate.Contains("12") = True Then
                        extend_rate.Image = rate12.Image
                    ElseIf rate.Contains("07") = True Then
                        extend_rate.Image = rate07.Image
                    Else
                        extend_rate.Image = rateTP.Image
                    End If
                    extend_rate.Visible = True
                Catch ex As Exception
                    extend_rate.Image = img_NULL.Image
                    extend_rate.Visible = False
                End Try

                Try
                    Dim path As String = GetImagenDefecto(titulo)
                    Dim pcituref As New PictureBox
                    ' Backslashes are turned into the platform separator before loading. The image
                    ' is loaded into a throwaway PictureBox, and its Image becomes the panel
                    ' background.
                    pcituref.Load(path.Replace("\", IO.Path.DirectorySeparatorChar))
                    extend_imagen.BackgroundImage = pcituref.Image
                    extend_imagen.BackgroundImageLayout = ImageLayout.Stretch
                Catch ex As Exception
                    ' Any load failure, such as a missing file or a bad path, shows the
                    ' empty-cover placeholder.
                    extend_imagen.BackgroundImage = caratula_vacia.Image
                End Try

                ' Showing the panel also moves it to the current pointer position.
                PanelExtendidoMostrar(True)
            Else : PanelExtendidoMostrar(False)
            End If
        Catch ex As Exception
            PanelExtendidoMostrar(False)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving either grid hides the panel. The panel's MouseEnter handler shows it again when the
    ''' pointer moves onto the panel itself.
    ''' </summary>
    Private Sub lista_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lista.MouseLeave
        If p_info_extendido.Visible = True Then PanelExtendidoMostrar(False)
    End Sub

    Private Sub lista_filtrado_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lista_filtrado.MouseLeave
        If p_info_extendido.Visible = True Then PanelExtendidoMostrar(False)
    End Sub

    ''' <summary>
    ''' Hiding the panel also clears the text labels. Images are left as they were, because the next
    ''' PanelExtendido call overwrites them.
    ''' </summary>
    Sub PanelExtendidoMostrar(ByVal estado As Boolean)
        If estado = True Then
            MoverPInfo()
            p_info_extendido.Show()
            p_info_extendido.BringToFront()
        Else
            p_info_extendido.Hide()
            extend_titulo.Text = ""
            extend_director.Text = ""
            extend_genero.Text = ""
            extend_pais.Text = ""
            extend_año.Text = ""
            extend_reparto.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Puts the panel 10 pixels right of and below the pointer. Near the right edge or the status
    ''' bar it moves the panel to the left of or above the pointer, with a 30 pixel gap. Example:
    ''' form width 800, panel width 300 and pointer x 600 exceed 500, so x becomes 600 - 330 = 270.
    ''' </summary>
    Sub MoverPInfo()
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim posicion_raton As Point = Me.PointToClient(MousePosition)
        x = posicion_raton.X
        y = posicion_raton.Y
        ' Both limits are checked first, so a pointer in the bottom-right corner flips both axes.
        ' The later branches handle one edge at a time.
        If x > Me.Width - p_info_extendido.Width And y > StatusStrip1.Location.Y - p_info_extendido.Height Then
            x = x - (p_info_extendido.Width + 30)
            y = y - (p_info_extendido.Height + 30)
        ElseIf y > StatusStrip1.Location.Y - p_info_extendido.Height Then
            x = x + 10
            y = y - (p_info_extendido.Height + 30)
        ElseIf x > Me.Width - p_info_extendido.Width Then
            x = x - (p_info_extendido.Width + 30)
            y = y + 10
        Else
            x = x + 10
            y = y + 10
        End If
        ' A failure while setting Location is ignored, and the panel stays where it was.
        Try
            p_info_extendido.Location = New Point(x, y)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the panel shown when the pointer moves onto it. MoverPInfo runs again, so the panel
    ''' follows the pointer.
    ''' </summary>
    Private Sub p_info_extendido_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles p_info_extendido.MouseEnter
        PanelExtendidoMostrar(True)
    End Sub

    ''' <summary>
    ''' Works only while btnPanelAuxiliar is checked; otherwise the panel is hidden. An empty grid
    ''' also hides it.
    ''' </summary>
    Sub PANEL_EXTEND1()
        If btnPanelAuxiliar.Checked = True Then
            Try
                If lista.Rows.Count = 0 Then : PanelExtendidoMostrar(False) : Exit Sub : End If
                ' PointToScreen of the grid's own Location gives the grid's screen origin plus
                ' Left/Top. Adding Left/Top back cancels that offset, so X and Y end up as client
                ' coordinates inside lista, ready for HitTest.
                Dim ptscreen As Point = lista.PointToScreen(lista.Location)
                Dim X As Integer = MousePosition.X - ptscreen.X + lista.Left
                Dim Y As Integer = MousePosition.Y - ptscreen.Y + lista.Top
                Dim hit As DataGridView.HitTestInfo = lista.HitTest(X, Y)
                ' Over a header or blank area HitTest gives RowIndex -1. Reading that cell throws,
                ' and the Catch hides the panel.
                Dim titulo As String = lista.Item(ctitulo.Index, hit.RowIndex).Value
                PanelExtendido(titulo)
            Catch ex As Exception
                PanelExtendidoMostrar(False)
            End Try
        Else
            PanelExtendidoMostrar(False)
        End If
    End Sub

    ''' <summary>
    ''' Same steps as PANEL_EXTEND1, but for lista_filtrado, whose title is in column c4.
    ''' </summary>
    Sub PANEL_EXTEND2()
        If btnPanelAuxiliar.Checked = True Then
            Try
                If lista_filtrado.Rows.Count = 0 Then : PanelExtendidoMostrar(False) : Exit Sub : End If
                Dim ptscreen As Point = lista_filtrado.PointToScreen(lista_filtrado.Location)
                Dim X As Integer = MousePosition.X - ptscreen.X + lista_filtrado.Left
                Dim Y As Integer = MousePosition.Y - ptscreen.Y + lista_filtrado.Top
                Dim hit As DataGridView.HitTestInfo = lista_filtrado.HitTest(X, Y)
                ' A -1 RowIndex outside any row throws here and hides the panel through the Catch.
                Dim titulo As String = lista_filtrado.Item(c4.Index, hit.RowIndex).Value
                PanelExtendido(titulo)
            Catch ex As Exception
                PanelExtendidoMostrar(False)
            End Try
        Else
            PanelExtendidoMostrar(False)
        End If
    End Sub

    ''' <summary>
    ''' Both mouse movement and wheel scrolling refresh the panel, so it follows the row under a
    ''' still pointer while the grid scrolls.
    ''' </summary>
    Private Sub lista_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista.MouseMove
        PANEL_EXTEND1()
    End Sub

    Private Sub lista_filtrado_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista_filtrado.MouseMove
        PANEL_EXTEND2()
    End Sub

    Private Sub lista_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista.MouseWheel
        PANEL_EXTEND1()
    End Sub

    Private Sub lista_filtrado_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista_filtrado.MouseWheel
        PANEL_EXTEND2()
    End Sub

    ''' <summary>
    ''' Scans lista_aux for the first row whose title matches titulo_filtrado without regard to
    ''' case. The title is passed through FiltrarCadenas with both flag values before comparing.
    ''' With no match, or on an error, it returns a record with empty fields.
    ''' </summary>
    Function BuscarInfoBBDD(ByVal titulo_filtrado As String) As PELICULA
        Dim encontrado As Boolean = False
        Dim comprobador As String = ""
        Dim c As Integer = 0
        Dim resultado As PELICULA
        resultado.NOMBRE = ""
        resultado.PUNTUACION = ""
        resultado.ACTORES = ""
        resultado.DIRECTOR = ""
        resultado.PAIS = ""
        resultado.GENERO = ""
        resultado.AÑO = ""
        resultado.CALIDAD = ""
        resultado.BLOQUEO = ""
        Try
            ' A linear scan: c stops at the matching row or runs past the end, and encontrado
            ' tells the two apart.
            While c < lista_aux.Rows.Count
                comprobador = lista_aux.Item(a4.Index, c).Value
                FiltrarCadenas(comprobador, True)
                FiltrarCadenas(comprobador, False)
                ' Only this lookup lowercases both sides. BuscarInfoLista and BuscarInfoFiltrado
                ' compare exactly.
                If titulo_filtrado.ToLower = comprobador.ToLower Then
                    encontrado = True
                    Exit While
                Else
                    encontrado = False
                    c = c + 1
                End If
            End While
            If encontrado = True Then
                resultado.NOMBRE = lista_aux.Item(a4.Index, c).Value
                resultado.PUNTUACION = lista_aux.Item(a5.Index, c).Value
                resultado.ACTORES = lista_aux.Item(a6.Index, c).Value
                resultado.DIRECTOR = lista_aux.Item(a7.Index, c).Value
                resultado.PAIS = lista_aux.Item(a8.Index, c).Value
                resultado.GENERO = lista_aux.Item(a9.Index, c).Value
                resultado.AÑO = lista_aux.Item(a10.Index, c).Value
                resultado.CALIDAD = lista_aux.Item(a11.Index, c).Value
                resultado.BLOQUEO = lista_aux.Item(a1.Index, c).Value
                Try
                    ' The synopsis file is opened under the search term titulo_filtrado, not the
                    ' row's stored name. A missing file gives an empty SINOPSIS.
                    Dim sr As New StreamReader(d_sinopsis + titulo_filtrado + ".ini", Encoding.Default, True)
                    resultado.SINOPSIS = sr.ReadToEnd
                    sr.Close()
                Catch ex As Exception
                    resultado.SINOPSIS = ""
                End Try
                Return resultado
            End If
        Catch ex As Exception
        End Try
        ' Reached on no match or on an exception, and returns the blank record.
        Return resultado
    End Function

    ''' <summary>
    ''' Finds the first lista row whose ctitulo equals titulo_buscado after both go through
    ''' FiltrarCadenas(…, False). It returns that row's fields plus the synopsis file's text.
    ''' </summary>
    Function BuscarInfoLista(ByVal titulo_buscado As String) As PELICULA
        Dim encontrado As Boolean = False
        Dim c As Integer = 0
        Dim resultado As PELICULA
        resultado = Nothing
        resultado.NOMBRE = ""
        resultado.PUNTUACION = ""
        resultado.ACTORES = ""
        resultado.DIRECTOR = ""
        resultado.PAIS = ""
        resultado.GENERO = ""
        resultado.AÑO = ""
        resultado.CALIDAD = ""
        resultado.BLOQUEO = ""
        Try
            While c < lista.Rows.Count
                resultado.NOMBRE = lista.Item(ctitulo.Index, c).Value
                ' Both the search term and each row's title go through the same FiltrarCadenas
                ' call, so the exact comparison below sees them treated the same way.
                FiltrarCadenas(titulo_buscado, False)
                FiltrarCadenas(resultado.NOMBRE, False)
                ' NOMBRE is used as the loop's scratch value, so after a miss it holds the last
                ' compared title rather than an empty string.
                If titulo_buscado = resultado.NOMBRE Then
                    encontrado = True
                    Exit While
                Else
                    encontrado = False
                    c = c + 1
                End If
            End While
            If encontrado = True Then
                resultado.NOMBRE = lista.Item(ctitulo.Index, c).Value
                resultado.PUNTUACION = lista.Item(cestado.Index, c).Value
                resultado.ACTORES = lista.Item(cactores.Index, c).Value
                resultado.DIRECTOR = lista.Item(cdirector.Index, c).Value
                resultado.PAIS = lista.Item(cpais.Index, c).Value
                resultado.GENERO = lista.Item(cgenero.Index, c).Value
                resultado.AÑO = lista.Item(caño.Index, c).Value
                resultado.CALIDAD = lista.Item(ccalidad.Index, c).Value
                resultado.BLOQUEO = lista.Item(clock_index.Index, c).Value
                Try
                    ' As in BuscarInfoBBDD, the file name comes from titulo_buscado. A read
                    ' failure leaves SINOPSIS empty but still returns the found fields.
                    Dim sr As New StreamReader(d_sinopsis + titulo_buscado + ".ini", Encoding.Default, True)
                    resultado.SINOPSIS = sr.ReadToEnd
                    sr.Close()
                Catch ex As Exception
                    resultado.SINOPSIS = ""
                End Try
                Return resultado
            End If
        Catch ex As Exception
        End Try
        Return resultado
    End Function

    ''' <summary>
    ''' Same scan as BuscarInfoLista, run over lista_filtrado, whose columns are c4 to c11 for the
    ''' fields and c1 for the rating code.
    ''' </summary>
    Function BuscarInfoFiltrado(ByVal titulo_buscado As String) As PELICULA
        Dim encontrado As Boolean = False
        Dim c As Integer = 0
        Dim resultado As PELICULA
        resultado = Nothing
        resultado.NOMBRE = ""
        resultado.PUNTUACION = ""
        resultado.ACTORES = ""
        resultado.DIRECTOR = ""
        resultado.PAIS = ""
        resultado.GENERO = ""
        resultado.AÑO = ""
        resultado.CALIDAD = ""
        resultado.BLOQUEO = ""
        Try
            While c < lista_filtrado.Rows.Count
                ' The title column here is c4. The field order matches lista_aux's a4 to a11, with
                ' c1 in place of a1 for the rating code.
                resultado.NOMBRE = lista_filtrado.Item(c4.Index, c).Value
                FiltrarCadenas(titulo_buscado, False)
                FiltrarCadenas(resultado.NOMBRE, False)
                If titulo_buscado = resultado.NOMBRE Then
                    encontrado = True
                    Exit While
                Else
                    encontrado = False
                    c = c + 1
                End If
            End While
            If encontrado = True Then
                resultado.NOMBRE = lista_filtrado.Item(c4.Index, c).Value
                resultado.PUNTUACION = lista_filtrado.Item(c5.Index, c).Value
                resultado.ACTORES = lista_filtrado.Item(c6.Index, c).Value
                resultado.DIRECTOR = lista_filtrado.Item(c7.Index, c).Value
                resultado.PAIS = lista_filtrado.Item(c8.Index, c).Value
                resultado.GENERO = lista_filtrado.Item(c9.Index, c).Value
                resultado.AÑO = lista_filtrado.Item(c10.Index, c).Value
                resultado.CALIDAD = lista_filtrado.Item(c11.Index, c).Value
                resultado.BLOQUEO = lista_filtrado.Item(c1.Index, c).Value
                Try
                    Dim sr As New StreamReader(d_sinopsis + titulo_buscado + ".ini", Encoding.Default, True)
                    resultado.SINOPSIS = sr.ReadToEnd
                    sr.Close()
                Catch ex As Exception
                    resultado.SINOPSIS = ""
                End Try
                Return resultado
            End If
        Catch ex As Exception
        End Try
        Return resultado
    End Function

    ''' <summary>
    ''' Appends one line to ErrorsLog.txt in d_programa, creating the file if it does not exist.
    ''' Write errors are ignored, so logging never interrupts the caller.
    ''' </summary>
    Sub LogErroresAdd(ByVal str As String)
        Try
            Dim fs As New StreamWriter(d_programa + "ErrorsLog.txt", True, Encoding.Default)
            ' Each entry is the current date and time, then " - ", then the message.
            fs.WriteLine(Date.Now + " - " + str)
            fs.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handling the event stops the grid from showing its default error dialog for bad cell values.
    ''' Cancel marks the failed operation as cancelled.
    ''' </summary>
    Private Sub lista_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles lista.DataError
        e.Cancel = True
    End Sub

    Private Sub lista_filtrado_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles lista_filtrado.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Opens the CM_Rate menu attached to the rating button. Any error while showing it is ignored.
    ''' </summary>
    Private Sub btn_RATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_RATE.Click
        Try
            Dim p As New Point(btn_RATE.Location.Y, btn_RATE.Location.Y)
            CM_Rate.Show(btn_RATE, p, ToolStripDropDownDirection.Default)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each rating item passes its code to btn_bloquear. The codes are the same strings that
    ''' EdadSuficiente and the badge selection test for.
    ''' </summary>
    Private Sub Set99_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set99.Click
        btn_bloquear("99")
    End Sub

    Private Sub Set18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set18.Click
        btn_bloquear("18")
    End Sub

    Private Sub Set16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set16.Click
        btn_bloquear("16")
    End Sub

    Private Sub Set12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set12.Click
        btn_bloquear("12")
    End Sub

    Private Sub Set07_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Set07.Click
        btn_bloquear("07")
    End Sub

    ''' <summary>
    ''' The all-ages item does not pass a code. It calls btn_desbloquear instead.
    ''' </summary>
    Private Sub SetTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetTP.Click
        btn_desbloquear()
    End Sub
End Class
