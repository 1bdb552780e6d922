' Keeps the movie grid's indicator cells (rating icon, cover and synopsis availability, loan
' state) in step with files on disk, opens the cover viewer for a row and acts on the user's
' choice there, fills the actor lists and search suggestions, prints the grid, resizes cover
' JPEGs, and supplies string helpers for titles. Almost every method that reads the grid branches
' on lista.Visible: it uses either the full grid lista or the filtered grid lista_filtrado, whose
' columns play the same roles under other names (ctitulo/c4, cactores/c6, clock_index/c1). Row
' indexes default to ObtenerRowSelected. Most methods end in an empty Catch, so a failing cell or
' file leaves the interface as it was.
Imports System.Data.OleDb
Imports System.Management
Imports System.IO
Imports VideOrganizerTB
Imports VideOrganizerPC
Imports IWshRuntimeLibrary

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the indicator cells of one row from disk. If a cell access throws, the outer
    ''' Catch stops the update where it failed, so some cells of the row can keep their old values.
    ''' </summary>
    Sub evaluar_txt_img(Optional ByVal R As Integer = -1)
        Try
            ' -1 is the sentinel for the row currently selected in whichever grid is visible.
            If R = -1 Then
                R = ObtenerRowSelected()
            End If
            Dim titulo As String = ObtenerTituloSeleccionado(R, True)
            ' Availability comes only from file existence. For title "Alien" the checks are
            ' d_sinopsis & "Alien.ini" and d_imagenes & "Alien\001.jpg", so a cover folder lacking
            ' 001.jpg counts as having no image.
            Dim txt As Boolean = My.Computer.FileSystem.FileExists(d_sinopsis & titulo & ".ini")
            Dim img As Boolean = My.Computer.FileSystem.FileExists(d_imagenes & titulo & "\001.jpg")
            If lista.Visible Then
                ' The rating icon is rebuilt from the text kept in the clock_index column. Its own
                ' Try keeps a GetRateImage failure from skipping the availability and loan cells
                ' below.
                Dim RATE_ACTUAL As String = lista.Item(clock_index.Index, R).Value
                Try
                    lista.Item(clock.Index, R).Value = GetRateImage(RATE_ACTUAL)
                Catch ex As Exception

                End Try

                ' State code is 3 for image and synopsis, 2 for synopsis only, 1 for image only, 0
                ' for neither. The icon goes in cimagen and the same code as a digit string in
                ' cis_index.
                If img And txt Then 'img 3
                    lista.Item(cimagen.Index, R).Value = logo_3_on.Image
                    lista.Item(cis_index.Index, R).Value = "3"
                ElseIf Not img And txt Then 'img 2
                    lista.Item(cimagen.Index, R).Value = logo_2_on.Image
                    lista.Item(cis_index.Index, R).Value = "2"
                ElseIf img And Not txt Then 'img 1
                    lista.Item(cimagen.Index, R).Value = logo_1_on.Image
                    lista.Item(cis_index.Index, R).Value = "1"
                ElseIf Not img And Not txt Then 'img 0
                    lista.Item(cimagen.Index, R).Value = img_NULL.Image
                    lista.Item(cis_index.Index, R).Value = "0"
                Else 'No encontrado
                    lista.Item(cimagen.Index, R).Value = img_NULL.Image
                    lista.Item(cis_index.Index, R).Value = "0"
                End If

                ' Loan state is asked of Prestada by title and shown as logo_prestado or img_NULL,
                ' with "1" or "0" in cp_index.
                If Prestada(titulo) Then
                    lista.Item(cprestada.Index, R).Value = logo_prestado.Image
                    lista.Item(cp_index.Index, R).Value = "1"
                Else
                    lista.Item(cprestada.Index, R).Value = img_NULL.Image
                    lista.Item(cp_index.Index, R).Value = "0"
                End If
            Else
                ' Same logic for the filtered grid: c1 holds the rating text, c2 its icon, c14/c17
                ' the availability icon and code, c16/c18 the loan icon and code.
                Dim RATE_ACTUAL As String = lista_filtrado.Item(c1.Index, R).Value
                Try
                    lista_filtrado.Item(c2.Index, R).Value = GetRateImage(RATE_ACTUAL)
                Catch ex As Exception

                End Try

                If img And txt Then 'img 3
                    lista_filtrado.Item(c14.Index, R).Value = logo_3_on.Image
                    lista_filtrado.Item(c17.Index, R).Value = "3"
                ElseIf Not img And txt Then 'img 2
                    lista_filtrado.Item(c14.Index, R).Value = logo_2_on.Image
                    lista_filtrado.Item(c17.Index, R).Value = "2"
                ElseIf img And Not txt Then 'img 1
                    lista_filtrado.Item(c14.Index, R).Value = logo_1_on.Image
                    lista_filtrado.Item(c17.Index, R).Value = "1"
                ElseIf Not img And Not txt Then 'img 0
                    lista_filtrado.Item(c14.Index, R).Value = img_NULL.Image
                    lista_filtrado.Item(c17.Index, R).Value = "0"
                Else 'No encontrado
                    lista_filtrado.Item(c14.Index, R).Value = img_NULL.Image
                    lista_filtrado.Item(c17.Index, R).Value = "0"
                End If

                If Prestada(titulo) Then
                    lista_filtrado.Item(c16.Index, R).Value = logo_prestado.Image
                    lista_filtrado.Item(c18.Index, R).Value = "1"
                Else
                    lista_filtrado.Item(c16.Index, R).Value = img_NULL.Image
                    lista_filtrado.Item(c18.Index, R).Value = "0"
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Gathers the row's details, shows the cover viewer modally, then either starts a new search
    ''' or opens VideOpedia according to what the viewer returns. OcultarGlobales(True) runs before
    ''' anything else.
    ''' </summary>
    Sub ver_imagen(ByVal R As Integer)
        OcultarGlobales(True)
        Try
            Dim img_actual As String = ""
            Dim titulo_sel As String = ""
            Dim dir As String = ""
            Dim act As String = ""
            Dim sinop As String = ""
            Dim rate As String = ""
            If lista.Visible Then
                Try
                    ' Each optional field has its own Try because Value.ToString throws on an
                    ' empty (Nothing) cell. The field then becomes "" and later "No disponible"
                    ' instead of aborting the viewer.
                    dir = lista.Item(cdirector.Index, R).Value.ToString
                Catch ex As Exception
                    dir = ""
                End Try
                Try
                    act = lista.Item(cactores.Index, R).Value.ToString
                Catch ex As Exception
                    act = ""
                End Try
                Try
                    ' The synopsis is read from the tbSinopsis box, not from row R, so it is
                    ' whatever that box currently shows.
                    sinop = tbSinopsis.Text
                Catch ex As Exception
                    sinop = ""
                End Try
                ' The title is not guarded. An empty title cell throws into the outer Catch and no
                ' viewer opens.
                titulo_sel = lista.Item(ctitulo.Index, R).Value.ToString
                img_actual = GetImagenDefecto(titulo_sel)
                rate = lista.Item(clock_index.Index, R).Value
            Else
                Try
                    dir = lista_filtrado.Item(c7.Index, R).Value.ToString
                Catch ex As Exception
                    dir = ""
                End Try
                Try
                    act = lista_filtrado.Item(c6.Index, R).Value.ToString
                Catch ex As Exception
                    act = ""
                End Try
                Try
                    sinop = tbSinopsis.Text
                Catch ex As Exception
                    sinop = ""
                End Try
                titulo_sel = lista_filtrado.Item(c4.Index, R).Value.ToString
                img_actual = GetImagenDefecto(titulo_sel)
                rate = lista_filtrado.Item(c1.Index, R).Value
            End If

            If dir = "" Then
                dir = "No disponible"
            End If
            If act = "" Then
                act = "No disponible"
            End If
            ' The blocked-content message is treated like a missing synopsis.
            If sinop = "" Or sinop = "El contenido de esta película esta bloqueado" Then
                sinop = "No disponible"
            Else
                ' Hyphens become carriage returns and runs are collapsed. A single Replace is not
                ' enough: "a---b" gives "a\r\r\rb", one pass gives "a\r\rb", and the loop repeats
                ' until only "a\rb" is left.
                sinop = sinop.Replace("-", Chr(13)) 'reemplazar guiones "-" por return
                While sinop.Contains(Chr(13) & Chr(13)) = True
                    sinop = sinop.Replace(Chr(13) & Chr(13), Chr(13)) 'eliminar posibles saltos de línea dobles
                End While
            End If
            ' The viewer receives the VideOpedia download and display options, the admin flag and
            ' the image root, plus the cover folder of this title as its current directory.
            Dim f As New VisorCaratulas()
            f.vVideopediaDescarga = goCFG.OPC_vopediaDescarga.Checked
            f.vVideopediaMostrar = goCFG.OPC_vopediaMostrar.Checked
            f.CuentaAdministrador = CuentaAdministrador
            f.d_imagenes = d_imagenes
            f.dir_actual.Text = d_imagenes & titulo_sel & "\"
            ' Quality, country and score come from the selected row (R_act), not from R, so they
            ' match R only when R is the selected row.
            Dim R_act As Integer = Me.ObtenerRowSelected

            If lista.Visible Then
                f.CALIDAD_ACTUAL = lista.Item(ccalidad.Index, R_act).Value
                f.PAIS_ACTUAL = lista.Item(cpais.Index, R_act).Value
                f.PUNTUACION_ACTUAL = lista.Item(cestado.Index, R_act).Value
            Else
                f.CALIDAD_ACTUAL = lista_filtrado.Item(c11.Index, R_act).Value
                f.PAIS_ACTUAL = lista_filtrado.Item(c8.Index, R_act).Value
                f.PUNTUACION_ACTUAL = lista_filtrado.Item(c5.Index, R_act).Value
            End If

            ' Counts the .jpg files in the title's cover folder and caps the count at 999 before
            ' it is assigned to the viewer's total counter.
            Dim IMG_TOTAL As Integer = ContarArchivosDir(d_imagenes & titulo_sel & "\", True, ".jpg")
            If IMG_TOTAL > 999 Then
                IMG_TOTAL = 999
            End If
            f.contador_total.Value = IMG_TOTAL
            ' The viewer opens only when the folder holds at least one image. With zero images the
            ' method goes straight to reloading the cover below.
            If f.contador_total.Value > 0 Then
                Dim img_defecto_num As String = GetNumImagenDefecto(titulo_sel)
                ' The default image number is text such as "001", which CInt turns into 1. A
                ' non-numeric value throws and skips the viewer.
                f.contador_actual.Value = CInt(img_defecto_num)

                f.Text = "Visor de carátulas"
                f.ldirector.Text = dir
                f.lreparto.Text = act
                f.ldescripcion.Text = sinop
                f.img_actual = img_actual
                f.iAUX.Load(img_actual.Replace("\", IO.Path.DirectorySeparatorChar))
                f.RATE_ACTUAL = rate
                Dim resultado As DialogResult = Nothing
                ' BAJO_CONSUMO is switched on only for the time the modal dialog is open and
                ' switched off right after it closes.
                BAJO_CONSUMO(True, False)
                resultado = f.ShowDialog
                ' The viewer's outputs are copied before Dispose because they are needed after the
                ' form is released.
                Dim cargarVideoPedia As Boolean = f.cargarVideoPedia
                Dim buscarEnVideoPedia As String = f.buscarEnVideoPedia
                f.Dispose()
                BAJO_CONSUMO(False, False)
                ' DialogResult.Yes means the viewer asks for a new search. Its search type and
                ' text are copied into this form before NewBusqueda runs.
                If resultado = Windows.Forms.DialogResult.Yes Then
                    Me.t_busq.SelectedIndex = f.t_busq
                    Me.busqueda.Text = f.busqueda
                    Me.NewBusqueda()
                Else
                    If cargarVideoPedia Then
                        mostrarOcultarVideOpedia(False, False)
                    ElseIf buscarEnVideoPedia <> "" Then
                        If goVideOpedia.disponibles1.Items.Count > 0 Then
                            mostrarOcultarVideOpedia(False, False)
                        Else
                            mostrarOcultarVideOpedia(True, False)
                        End If
                        goVideOpedia.busq.Text = buscarEnVideoPedia
                        goVideOpedia.buscador()
                    End If
                End If
            End If

            ' Reloads the cover of the selected row and toggles TopMost on and off, which brings
            ' this form to the front without leaving it always on top.
            cargar_imagen(-1)
            Me.TopMost = True
            Me.TopMost = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves only what is not a letter or a space, writing the result back through ByRef. Accents
    ''' are removed first so accented vowels are caught, and the string is lowercased so the
    ''' lowercase list covers both cases. Example: "Ocean's 11" becomes "'11", because apostrophes
    ''' and other punctuation survive.
    ''' </summary>
    Sub QuitarLetras(ByRef str As String)
        QuitarAcentos(str)
        str = str.ToLower
        str = str.Replace("a", "")
        str = str.Replace("b", "")
        str = str.Replace("c", "")
        str = str.Replace("d", "")
        str = str.Replace("e", "")
        str = str.Replace("f", "")
        str = str.Replace("g", "")
        str = str.Replace("h", "")
        str = str.Replace("i", "")
        str = str.Replace("j", "")
        str = str.Replace("k", "")
        str = str.Replace("l", "")
        str = str.Replace("m", "")
        str = str.Replace("n", "")
        str = str.Replace("ñ", "")
        str = str.Replace("o", "")
        str = str.Replace("p", "")
        str = str.Replace("q", "")
        str = str.Replace("r", "")
        str = str.Replace("s", "")
        str = str.Replace("t", "")
        str = str.Replace("u", "")
        str = str.Replace("v", "")
        str = str.Replace("w", "")
        str = str.Replace("x", "")
        str = str.Replace("y", "")
        str = str.Replace("z", "")
        str = str.Replace(" ", "")
    End Sub

    ''' <summary>
    ''' True when any ASCII digit 0 to 9 appears anywhere in the string; an empty string gives
    ''' False. The Or operators do not short-circuit, so each pair is always tested together.
    ''' </summary>
    Function ContieneNum(ByVal str As String) As Boolean

        If str.Contains("0") Or str.Contains("1") Then
            Return True
        ElseIf str.Contains("2") Or str.Contains("3") Then
            Return True
        ElseIf str.Contains("4") Or str.Contains("5") Then
            Return True
        ElseIf str.Contains("6") Or str.Contains("7") Then
            Return True
        ElseIf str.Contains("8") Or str.Contains("9") Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Prints whichever grid is visible through PrintDGV.Print_DataGridView. Any exception,
    ''' including one from printing, is swallowed.
    ''' </summary>
    Public Sub imprimir()
        Try
            Dim tempDGV As DataGridView
            ' Only the ordinary-row text color is saved, and afterwards it is written back to both
            ' the ordinary and the alternating row styles.
            Dim color_para As Color
            If lista.Visible Then
                color_para = lista.RowsDefaultCellStyle.ForeColor
                tempDGV = lista
            Else
                color_para = lista_filtrado.RowsDefaultCellStyle.ForeColor
                tempDGV = lista_filtrado
            End If
            ' Text is forced to black for printing and restored once Print_DataGridView finishes.
            tempDGV.RowsDefaultCellStyle.ForeColor = Color.Black
            tempDGV.AlternatingRowsDefaultCellStyle.ForeColor = Color.Black
            Try
                PrintDGV.Print_DataGridView(tempDGV)
            Finally
                tempDGV.RowsDefaultCellStyle.ForeColor = color_para
                tempDGV.AlternatingRowsDefaultCellStyle.ForeColor = color_para
            End Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Splits the selected row's cast into four actor combo boxes. When VideOpedia is visible it
    ''' also builds that window's actor list with thumbnails. The BuscarVideos buttons are enabled
    ''' afterwards from the result.
    ''' </summary>
    Public Sub cargar_Actores_peli_actual()
        Dim r As Integer = ObtenerRowSelected()
        Dim array() As String
        Dim actores As String
        Dim i As Integer = 0
        ' An invisible ListBox serves as a set of names already added to VideOpedia, so a repeated
        ' actor gets one entry and one thumbnail.
        Dim lista_incluidos As New ListBox
        Try
            If lista.Visible Then
                actores = lista.Item(cactores.Index, r).Value
            Else
                actores = lista_filtrado.Item(c6.Index, r).Value
            End If
            ' Normalizes the comma separators before splitting: "Ana , Luis, Eva ,Juan" becomes
            ' "Ana,Luis,Eva,Juan". Spaces elsewhere in a name are kept.
            actores = actores.Replace(" , ", ",")
            actores = actores.Replace(", ", ",")
            actores = actores.Replace(" ,", ",")
            array = actores.Split(",")
            ' Every target list and the thumbnail ImageList are cleared first, so calling this
            ' again for another movie replaces the entries instead of adding to them.
            cm_actores.Items.Clear()
            cm_actores_no_sort.Items.Clear()
            cm_act_web1.Items.Clear()
            cm_act_web2.Items.Clear()
            goVideOpedia.disponibles2.Items.Clear()
            goVideOpedia.listaMiniaturas2.Images.Clear()
            lista_incluidos.Items.Clear()
            For Each actor As String In array
                ' Empty pieces come from doubled or trailing commas and are skipped.
                If Not actor = "" Then
                    Try
                        cm_actores.Items.Add(actor)
                        cm_actores_no_sort.Items.Add(actor)
                        cm_act_web1.Items.Add(actor)
                        cm_act_web2.Items.Add(actor)
                    Catch ex As Exception

                    End Try
                    If goVideOpedia.Visible Then
                        ' The VideOpedia key is the lowercased name after validarNombre.
                        ' Deduplication and the thumbnail file name both use that key, not the
                        ' name shown in the combo boxes.
                        Dim actor_X As String = actor.ToLower
                        Dim img_error As Boolean = False
                        goVideOpedia.validarNombre(actor_X)
                        If Not lista_incluidos.Items.Contains(actor_X) Then
                            Try
                                ' DoEvents runs once every ten actors added, counting from the
                                ' first, so the window keeps repainting during a long cast list
                                ' without paying the cost on every item.
                                If i Mod 10 = 0 Then
                                    Application.DoEvents()
                                End If
                                ' Thumbnail path example: key "ana lopez" maps to di_videopedia &
                                ' "ana lopez.jpg".
                                Dim URL As String = di_videopedia & actor_X & ".jpg"
                                Dim auxPic As New PictureBox
                                If My.Computer.FileSystem.FileExists(URL) Then
                                    ' Loading is tried at most twice. After a second failure the
                                    ' actor gets no VideOpedia entry at all, while an actor with
                                    ' no file is still listed with image index -1.
                                    Do
                                        Try
                                            auxPic.Load(URL.Replace("\", IO.Path.DirectorySeparatorChar))
                                            goVideOpedia.listaMiniaturas2.Images.Add(auxPic.Image)
                                            ' The new image is the last one in the ImageList, so
                                            ' Count - 1 is its index, stored in the ComboItem to
                                            ' pair name and thumbnail.
                                            Dim id As Integer = goVideOpedia.listaMiniaturas2.Images.Count - 1
                                            goVideOpedia.disponibles2.Items.Add(New ComboItem(actor_X, id))
                                            Exit Do
                                        Catch ex As Exception
                                            If Not img_error Then
                                                img_error = True
                                                Continue Do
                                            End If
                                            Exit Do
                                        End Try
                                    Loop
                                Else
                                    goVideOpedia.disponibles2.Items.Add(New ComboItem(actor_X, -1))
                                End If
                                lista_incluidos.Items.Add(actor_X)

                                i = i + 1
                            Catch ex As Exception

                            End Try
                        End If
                    End If
                Else
                End If
            Next
            ' Sorted is set False then True to make the combo re-sort the items just added.
            ' cm_actores_no_sort keeps the cast order.
            Me.cm_actores.Sorted = False
            Me.cm_actores.Sorted = True
        Catch ex As Exception
        End Try
        ' Runs outside the Try, so the buttons follow the real item count even when filling
        ' stopped early.
        If cm_actores.Items.Count = 0 Then
            BuscarVideos1.Enabled = False
            BuscarVideos2.Enabled = False
        Else
            BuscarVideos1.Enabled = True
            BuscarVideos2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Switches the search type to index 1, the actor list in tipo_busqueda, and searches for the
    ''' actor chosen in the sorted or the cast-order combo. NewBusqueda runs even when the chosen
    ''' combo is empty.
    ''' </summary>
    Sub filtrar_actor_sublista(ByVal lista_ordenada As Boolean)
        If lista_ordenada Then
            If Not cm_actores.Items.Count = 0 Then
                Try
                    ' GLOBAL_HACER_BUSQ is False only while SelectedIndex changes and is set True
                    ' again before CambiarCampoBusqueda.
                    GLOBAL_HACER_BUSQ = False
                    t_busq.SelectedIndex = 1
                    GLOBAL_HACER_BUSQ = True
                    CambiarCampoBusqueda(Me.cm_actores.Text)
                Catch ex As Exception

                End Try
            End If
        Else
            If Not cm_actores_no_sort.Items.Count = 0 Then
                Try
                    GLOBAL_HACER_BUSQ = False
                    t_busq.SelectedIndex = 1
                    GLOBAL_HACER_BUSQ = True
                    CambiarCampoBusqueda(Me.cm_actores_no_sort.Text)
                Catch ex As Exception

                End Try
            End If
        End If
        NewBusqueda()
    End Sub
    ''' <summary>
    ''' Does nothing until INICIADO is set. With search type 5 the condition box is enabled and gets
    ''' index 5 only if it was disabled or had nothing selected, so a condition already chosen is
    ''' kept. Any other type disables it and clears the selection.
    ''' </summary>
    Sub CheckCondicionantes()
        If INICIADO Then
            If Me.t_busq.SelectedIndex = 5 Then
                If Not t_condicionante.Enabled Or t_condicionante.SelectedIndex = -1 Then
                    t_condicionante.Enabled = True
                    t_condicionante.SelectedIndex = 5
                End If
            Else
                t_condicionante.Enabled = False
                t_condicionante.SelectedIndex = -1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the suggestion items and the autocomplete source together for the chosen search
    ''' type: 0 titles, 1 actors, 2 directors (from the hidden lists b_titulos, b_actores,
    ''' b_directores), 7 formats, 10 age ratings, 11 score labels. Any other index leaves both
    ''' empty.
    ''' </summary>
    Sub tipo_busqueda(ByVal HACER_BUSQUEDA As Boolean)
        busqueda.Items.Clear()
        busqueda.AutoCompleteCustomSource.Clear()
        Dim i As Integer = 0
        Dim temp As String = ""
        If Me.t_busq.SelectedIndex = 0 Then
            While i < b_titulos.Items.Count
                temp = b_titulos.Items.Item(i).ToString
                ' Empty entries in the source lists are skipped so they do not show up as blank
                ' suggestions.
                If Not temp = "" Then
                    busqueda.Items.Add(temp)
                    busqueda.AutoCompleteCustomSource.Add(temp)
                End If
                i = i + 1
            End While
        ElseIf Me.t_busq.SelectedIndex = 1 Then
            While i < b_actores.Items.Count
                temp = b_actores.Items.Item(i).ToString
                If Not temp = "" Then
                    busqueda.Items.Add(temp)
                    busqueda.AutoCompleteCustomSource.Add(temp)
                End If
                i = i + 1
            End While
        ElseIf Me.t_busq.SelectedIndex = 2 Then
            While i < b_directores.Items.Count
                temp = b_directores.Items.Item(i).ToString
                If Not temp = "" Then
                    busqueda.Items.Add(temp)
                    busqueda.AutoCompleteCustomSource.Add(temp)
                End If
                i = i + 1
            End While
        ElseIf Me.t_busq.SelectedIndex = 7 Then
            ' Formats are added in upper case, so the suggestions read as "AVI" whatever case
            ' GetListFormats returns.
            Dim Format() As String = GestorFormatos.GetListFormats()
            For Each str As String In Format
                busqueda.Items.Add(str.ToUpper)
                busqueda.AutoCompleteCustomSource.Add(str.ToUpper)
            Next
        ElseIf Me.t_busq.SelectedIndex = 10 Then
            busqueda.Items.Add("Solo administrador")
            busqueda.AutoCompleteCustomSource.Add("Solo administrador")
            busqueda.Items.Add("Mayores de 18 años")
            busqueda.AutoCompleteCustomSource.Add("Mayores de 18 años")
            busqueda.Items.Add("Mayores de 16 años")
            busqueda.AutoCompleteCustomSource.Add("Mayores de 16 años")
            busqueda.Items.Add("Mayores de 12 años")
            busqueda.AutoCompleteCustomSource.Add("Mayores de 12 años")
            ' The age is zero-padded so that after the alphabetical re-sort "07" sits before "12"
            ' instead of after "18".
            busqueda.Items.Add("Mayores de 07 años")
            busqueda.AutoCompleteCustomSource.Add("Mayores de 07 años")
            busqueda.Items.Add("Para todos los públicos")
            busqueda.AutoCompleteCustomSource.Add("Para todos los públicos")
        ElseIf Me.t_busq.SelectedIndex = 11 Then
            busqueda.Items.Add("No vista")
            busqueda.AutoCompleteCustomSource.Add("No vista")
            ' Scores are zero-padded for the same reason: alphabetically "10" follows "09", while
            ' an unpadded "2" would come after "10".
            busqueda.Items.Add("10 - Excelente")
            busqueda.AutoCompleteCustomSource.Add("10 - Excelente")
            busqueda.Items.Add("09 - Muy buena")
            busqueda.AutoCompleteCustomSource.Add("09 - Muy buena")
            busqueda.Items.Add("08 - Notable")
            busqueda.AutoCompleteCustomSource.Add("08 - Notable")
            busqueda.Items.Add("07 - Buena")
            busqueda.AutoCompleteCustomSource.Add("07 - Buena")
            busqueda.Items.Add("06 - Interesante")
            busqueda.AutoCompleteCustomSource.Add("06 - Interesante")
            busqueda.Items.Add("05 - Pasable")
            busqueda.AutoCompleteCustomSource.Add("05 - Pasable")
            busqueda.Items.Add("04 - Regular")
            busqueda.AutoCompleteCustomSource.Add("04 - Regular")
            busqueda.Items.Add("03 - Floja")
            busqueda.AutoCompleteCustomSource.Add("03 - Floja")
            busqueda.Items.Add("02 - Mala")
            busqueda.AutoCompleteCustomSource.Add("02 - Mala")
            busqueda.Items.Add("01 - Muy mala")
            busqueda.AutoCompleteCustomSource.Add("01 - Muy mala")
        Else
            busqueda.Items.Clear()
            busqueda.AutoCompleteCustomSource.Clear()
        End If
        ' Either runs the search right away or clears the typed text so an old term does not
        ' remain for the new type.
        If HACER_BUSQUEDA Then
            NewBusqueda()
        Else
            busqueda.Text = ""
        End If
        ' The re-sort happens after NewBusqueda, on the final item list.
        busqueda.Sorted = False
        busqueda.Sorted = True
    End Sub

    ''' <summary>
    ''' Overwrites the JPEG at RUTA with a copy scaled to W×H (386×548 by default). When asked, it
    ''' also writes a 72×92 thumbnail with the same file name into d_imagenes &amp; "Miniaturas\".
    ''' </summary>
    Public Sub RedimensionarImagen(ByVal CREAR_MINIATURAS As Boolean, ByVal RUTA As String, Optional ByVal W As Integer = 386, Optional ByVal H As Integer = 548)
        ' Nothing happens unless the resize option is on and the file is an existing .jpg.
        ' GDI+ loads and saves by the native path, where "\" is no separator outside Windows.
        RUTA = RUTA.Replace("\", IO.Path.DirectorySeparatorChar)
        If goCFG.OPC_redimensionar.Checked Then
            If My.Computer.FileSystem.FileExists(RUTA) And System.IO.Path.GetExtension(RUTA).ToLower = ".jpg" Then
                ' The PictureBox only loads the file and carries the target size. The Bitmap
                ' constructor stretches to exactly that size and does not keep the aspect ratio.
                Dim pic_caratula As New PictureBox
                pic_caratula.Width = W
                pic_caratula.Height = H
                ' Load is outside the Try, so an unreadable or corrupt file throws to the caller
                ' instead of being swallowed.
                pic_caratula.Load(RUTA)
                Try
                    Using bmp_caratula As New Bitmap(pic_caratula.Image, pic_caratula.Width, pic_caratula.Height)
                    bmp_caratula.Save(RUTA, System.Drawing.Imaging.ImageFormat.Jpeg)
                    End Using
                    If CREAR_MINIATURAS Then
                        ' CreateDirectory does nothing when the folder already exists, so calling
                        ' it before every thumbnail is harmless.
                        My.Computer.FileSystem.CreateDirectory(d_imagenes & "Miniaturas\")
                        Using bmp_miniatura As New Bitmap(pic_caratula.Image, 72, 92)
                        bmp_miniatura.Save(d_imagenes & "Miniaturas\" & System.IO.Path.GetFileName(RUTA), System.Drawing.Imaging.ImageFormat.Jpeg)
                        End Using
                    End If
                Catch ex As Exception

                Finally
                    ' Finally releases the loaded image and the PictureBox whether or not saving
                    ' succeeded.
                    pic_caratula.Image.Dispose()
                    pic_caratula.Dispose()
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes a copy of F_ORIGEN scaled to Width×Height into F_DESTINO and reports the outcome. It
    ''' returns False when the source is missing, has no .jpg extension (case-insensitive, so
    ''' "X.JPG" passes) or the save fails. A load failure is not caught and reaches the caller.
    ''' </summary>
    Public Function ReducirImagenCatalogo(ByVal F_ORIGEN As String, Optional ByVal F_DESTINO As String = "", Optional ByVal Width As Integer = 386, Optional ByVal Height As Integer = 548) As Boolean
        ' GDI+ loads and saves by the native path, where "\" is no separator outside Windows.
        F_ORIGEN = F_ORIGEN.Replace("\", IO.Path.DirectorySeparatorChar)
        F_DESTINO = F_DESTINO.Replace("\", IO.Path.DirectorySeparatorChar)

        If My.Computer.FileSystem.FileExists(F_ORIGEN) And System.IO.Path.GetExtension(F_ORIGEN).ToLower = ".jpg" Then
            Dim pic_caratula As New PictureBox
            pic_caratula.Width = Width
            pic_caratula.Height = Height
            pic_caratula.Load(F_ORIGEN)
            Try
                Dim bmp_caratula As New Bitmap(pic_caratula.Image, pic_caratula.Width, pic_caratula.Height)
                bmp_caratula.Save(F_DESTINO, System.Drawing.Imaging.ImageFormat.Jpeg)
                Return True
            Catch ex As Exception
                Return False
            End Try
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Builds a quoted copy of the title for FiltrarCadenas but passes the unquoted title to
    ''' buscar. Example: He said "Hi" becomes "He said Hi" with one pair of quotes. The progress
    ''' display is hidden even when the search throws.
    ''' </summary>
    Sub PreBusqueda(ByVal modo_imagenes As Boolean, ByRef titulo As String)
        Dim tit As String = titulo.Replace("""", "")
        tit = """" & tit & """"
        Try
            FiltrarCadenas(tit, True)
            buscar(modo_imagenes, titulo)
        Catch ex As Exception

        End Try
        ocultar_progreso(True)
    End Sub

    ''' <summary>
    ''' Replaces Spanish number words with digits as plain substrings, case-sensitively and in the
    ''' order listed. So "dieciocho" becomes "dieci8" and "luna" becomes "l1", while "Dos" with a
    ''' capital stays unchanged.
    ''' </summary>
    Sub LetrasNumeros(ByRef str As String)
        str = str.Replace("uno", "1")
        str = str.Replace("una", "1")
        str = str.Replace("dos", "2")
        str = str.Replace("tres", "3")
        str = str.Replace("cuatro", "4")
        str = str.Replace("cinco", "5")
        str = str.Replace("seis", "6")
        str = str.Replace("siete", "7")
        str = str.Replace("ocho", "8")
        str = str.Replace("nueve", "9")
        str = str.Replace("diez", "10")
        str = str.Replace("once", "11")
        str = str.Replace("doce", "12")
        str = str.Replace("trece", "13")
        str = str.Replace("catorce", "14")
        str = str.Replace("quince", "15")
    End Sub
    ''' <summary>
    ''' Replaces each of ; : , . - _ ( ) and the double quote with sep, a space by default, writing
    ''' back through ByRef. Runs are not collapsed: "Alien: el octavo" becomes "Alien  el octavo"
    ''' with two spaces.
    ''' </summary>
    Sub ReemplazarSignos1(ByRef str As String, Optional ByVal sep As String = " ")
        str = str.Replace(";", sep)
        str = str.Replace(":", sep)
        str = str.Replace(",", sep)
        str = str.Replace(".", sep)
        str = str.Replace("-", sep)
        str = str.Replace("_", sep)
        str = str.Replace("(", sep)
        str = str.Replace(")", sep)
        str = str.Replace("""", sep)
    End Sub
End Class
