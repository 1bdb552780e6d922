' Builds the recommendations window from the last film stored in a per-account ini file, and wires
' the buttons and synopsis menu around it. Recomendaciones reads that film's six fields, fills the
' top strip with its poster and synopsis, picks a matching mode from the goCFG options, then walks
' the grid lista row by row and passes each related row to goRecomendaciones.MiFavControl.AddImg
' until the control's contador_objetos reaches MAXIMO_PERMITIDO. MostrarPanelRecomendaciones shows
' the window at the end, flagged as empty when nothing was added. RecomendacionesFilaSeleccionada
' calls GuardarArchivoreproducido with the selected title before Recomendaciones runs. The
' synopsis context menu copies text, filters the grid by the selected text through
' FiltradoDesdeSinopsis, or sends the text to a web search.
Imports System.IO
Imports VideOrganizerTB.VB

Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region ".- Favoritos o Reproducidas"

#Region ".- Recomendaciones"

    'RECOMENDACIONES DE FORMA LOCAL AL ULTIMO TITULO SELECCIONADO
    Public Sub Recomendaciones(ByVal mostrar_panel As Boolean)

        ' With an empty grid the method returns at once, so no panel is shown even when
        ' mostrar_panel is True.
        If lista.Rows.Count = 0 Then Exit Sub

        'Opciones de las recomendaciones
        goRecomendaciones.Visible = False
        ' The TopMost option is read again on every call, so a change to the checkbox takes effect
        ' on the next refresh.
        goRecomendaciones.TopMost = goRecomendaciones.MiFavControl.opc_topmost.Checked
        ' opc_random only matters in the genre, country and year modes, where SiNo can skip a
        ' matching row.
        Dim opcion_random As Boolean = goRecomendaciones.MiFavControl.opc_random.Checked
        ' When opc_puntuadas is checked, every matching row is added. When it is not, only rows
        ' whose estado cell reads "no vista" (case ignored) are added.
        Dim opcion_puntuadas As Boolean = goRecomendaciones.MiFavControl.opc_puntuadas.Checked

        ' The window was hidden just above, so this branch runs on every call that got past the
        ' empty-grid check.
        If goRecomendaciones.Visible = False Then
            ' The ini path is d_recomendaciones plus the account indicator with its brackets
            ' removed, so each account has its own file. For example, "[Casa]" becomes
            ' d_recomendaciones & "Casa.ini".
            f_recomendaciones = d_recomendaciones & Me.indicador_cuenta.Text.Replace("[", "").Replace("]", "") & ".ini"
            'SI EXISTE EL FICHERO INI
            If FileIO.FileSystem.FileExists(f_recomendaciones) Then
                ' Any exception while reading the files or scanning the grid falls to the Catch
                ' below, which shows the panel as empty when mostrar_panel is set.
                Try

                    ' EsImage decides whether the top strip (poster, synopsis, title) is filled
                    ' for the last film.
                    Dim EsImage As Boolean
                    'CARGA LOS DATOS DE LA ULTIMA PELICULA REPRODUCIDA
                    goRecomendaciones.MiFavControl.BorrarTodo(False)

                    ' The mode is a number from 1 to 6: title, actors, director, genre, country
                    ' and year, in that order.
                    Dim modo As Integer = 0

                    ' The reader uses the system default encoding, but a byte order mark at the
                    ' start of the file overrides it because detection is enabled.
                    Dim ConRec As New StreamReader(f_recomendaciones, System.Text.Encoding.Default, True)
                    ' The ini holds one value per line, in a fixed order: name, actors, director,
                    ' genre, country and year. ReadLine returns Nothing once the file runs out,
                    ' and a later ToLower or Split on such a field throws into the Catch.
                    Dim g As PELICULA
                    g.NOMBRE = ConRec.ReadLine
                    g.ACTORES = ConRec.ReadLine
                    g.DIRECTOR = ConRec.ReadLine
                    g.GENERO = ConRec.ReadLine
                    g.PAIS = ConRec.ReadLine
                    g.AÑO = ConRec.ReadLine
                    'No está incluida la siguiente foto, se saca del propio fichero ÍNI
                    ConRec.Close()

                    EsImage = False
                    ' The poster path comes from GetImagenDefecto for the film's name. The poster
                    ' is loaded only when that file exists.
                    Dim E As String = GetImagenDefecto(g.NOMBRE)
                    If FileIO.FileSystem.FileExists(E) Then
                        goRecomendaciones.MiFavControl.last_poster.Load(E)
                        EsImage = True
                    Else
                        EsImage = False
                    End If

                    ' Without a poster file, this method sets neither the synopsis, nor the title,
                    ' nor the ptop strip.
                    If EsImage Then
                        'CARGAR SINOPSIS
                        If FileIO.FileSystem.FileExists(d_sinopsis & g.NOMBRE & ".ini") Then
                            Try
                                ' The synopsis file is d_sinopsis plus the film name plus ".ini",
                                ' and all of it is read into the text box. When that file is
                                ' missing, the box is not touched here.
                                Dim LeerSinopsis = New StreamReader(d_sinopsis & g.NOMBRE & ".ini", System.Text.Encoding.Default, True)
                                goRecomendaciones.MiFavControl.last_sinopsis.Text = ""
                                goRecomendaciones.MiFavControl.last_sinopsis.Text = LeerSinopsis.ReadToEnd
                                LeerSinopsis.Close()

                                'Si no hay datos se no disponible
                                If goRecomendaciones.MiFavControl.last_sinopsis.Text = "" Then
                                    ' An empty synopsis file shows "No disponible". A read error
                                    ' shows the same text through the Catch.
                                    goRecomendaciones.MiFavControl.last_sinopsis.Text = "No disponible"
                                End If

                            Catch ex As Exception
                                goRecomendaciones.MiFavControl.last_sinopsis.Text = "No disponible"
                            End Try
                        End If

                        'CARGAR TITULO
                        goRecomendaciones.MiFavControl.last_titulo.Text = g.NOMBRE.ToUpper
                        ' ptop is shown only on this branch, that is, only when a poster was
                        ' found.
                        goRecomendaciones.MiFavControl.ptop.Visible = True

                    End If
                    'FIN CARGA DATOS DE LA PELICULA SELECCIONADA

                    If goCFG.Recom_titulo.Checked = True Then
                        ' The first checked option wins, in the order title, actors, director,
                        ' genre, country, year. If none is checked the mode falls back to actors
                        ' (2). The modos combo is then set to modo - 1.
                        modo = 1
                    ElseIf goCFG.Recom_actores.Checked = True Then
                        modo = 2
                    ElseIf goCFG.Recom_director.Checked = True Then
                        modo = 3
                    ElseIf goCFG.Recom_genero.Checked = True Then
                        modo = 4
                    ElseIf goCFG.Recom_pais.Checked = True Then
                        modo = 5
                    ElseIf goCFG.Recom_año.Checked = True Then
                        modo = 6
                    Else
                        modo = 2
                    End If

                    'Seleccion del modo de la combo
                    goRecomendaciones.MiFavControl.modos.SelectedIndex = (modo - 1)

                    'Limpia la lista de actores
                    goRecomendaciones.MiFavControl.actores.Items.Clear()
                    ' The actors combo is cleared and hidden before every scan. Only the actors
                    ' mode fills it again and may show it.
                    goRecomendaciones.MiFavControl.actores.Visible = False


                    'Recorrido por elementos visibles de la tabla
                    Dim Fila As Integer = 0
                    ' VALOR holds the search term being tried, and DATO holds the current row's
                    ' field in lower case. Both are shared by all six modes.
                    Dim VALOR As String = ""
                    Dim DATO As String = ""

                    ' Each case scans rows from 0 and stops when the grid ends or the control's
                    ' counter reaches MAXIMO_PERMITIDO. AddImg is the only call in this method
                    ' that can raise that counter.
                    Select Case modo
                        Case 1 'TITULO
                            'Recorre la tabla buscando el título o una parte del mismo
                            FiltrarCadenas(g.NOMBRE, True)
                            ' The reference name goes through FiltrarCadenas and
                            ' QuitarPalabrasCortas before it is split into words below.
                            QuitarPalabrasCortas(g.NOMBRE)
                            goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por título.."
                            goRecomendaciones.MiFavControl.tipo_recom.Text = "Título"

                            ' The split is on single spaces, so a double space gives an empty
                            ' word, which the length test below skips.
                            Dim arr() As String = g.NOMBRE.ToLower.Split(" ")

                            While goRecomendaciones.MiFavControl.contador_objetos < goRecomendaciones.MiFavControl.MAXIMO_PERMITIDO And Fila < lista.Rows.Count
                                ' The row title is compared raw and lower-cased here. The
                                ' normalized form is only used later, for the clone check.
                                DATO = lista.Item(ctitulo.Index, Fila).Value.ToString.ToLower
                                For Each VALOR In arr
                                    If VALOR <> "" And VALOR.Length > 3 Then 'Palabras de 3 o menos letras no
                                        ' Only words longer than three letters count, and the row
                                        ' title must hold the word next to a space or be exactly
                                        ' that word. For "el padrino parte ii" the words tried
                                        ' are "padrino" and "parte". A row titled just "padrino"
                                        ' matches as its whole title.
                                        Dim DATO1 As String = " " & VALOR.ToLower & " "
                                        ' Matching is by substring, so DATO2 also matches a row
                                        ' where the word only begins a longer word. For example, "
                                        ' parte" is found in "la partera".
                                        Dim DATO2 As String = " " & VALOR.ToLower
                                        Dim DATO3 As String = VALOR.ToLower & " "
                                        If DATO.Contains(DATO1) = True _
                                            Or DATO.Contains(DATO2) = True _
                                            Or DATO.Contains(DATO3) = True _
                                            Or DATO = VALOR.ToLower Then
                                            '"longitud igual o superior a 3 letras (se aproxima)"
                                            Dim ORG As String = lista.Item(ctitulo.Index, Fila).Value.ToString.ToLower
                                            ' Both the row title and the reference name are
                                            ' lower-cased and normalized the same way. A row that
                                            ' comes out equal is taken to be the same film and is
                                            ' not recommended.
                                            Dim DES As String = g.NOMBRE.ToLower
                                            FiltrarCadenas(ORG, True)
                                            FiltrarCadenas(DES, True)
                                            QuitarPalabrasCortas(ORG)
                                            QuitarPalabrasCortas(DES)
                                            If ORG <> DES Then 'Ver clones
                                                If opcion_puntuadas = True Then
                                                    ' AddImg gets the row's cdir value when it is not
                                                    ' empty, and the title otherwise. The same choice is
                                                    ' repeated in every mode.
                                                    If lista.Item(cdir.Index, Fila).Value = "" Then
                                                        goRecomendaciones.MiFavControl.AddImg(lista.Item(ctitulo.Index, Fila).Value)
                                                    Else
                                                        goRecomendaciones.MiFavControl.AddImg(lista.Item(cdir.Index, Fila).Value)
                                                    End If
                                                Else
                                                    ' Here only unwatched rows are added; rows with any
                                                    ' other estado text are passed over.
                                                    If lista.Item(cestado.Index, Fila).Value.ToString.ToLower = "no vista" Then
                                                        If lista.Item(cdir.Index, Fila).Value = "" Then
                                                            goRecomendaciones.MiFavControl.AddImg(lista.Item(ctitulo.Index, Fila).Value)
                                                        Else
                                                            goRecomendaciones.MiFavControl.AddImg(lista.Item(cdir.Index, Fila).Value)
                                                        End If
                                                    Else
                                                        'Ignora las que han sido vistas (Ya que no se van a recomendar)
                                                    End If
                                                End If
                                            End If
                                            ' The first word that matches ends the tests for this
                                            ' row, even when the row was then skipped as a clone
                                            ' or as watched. So a row is added at most once.
                                            Exit For
                                        Else
                                            'ignora tabla no se recomienda
                                        End If
                                    Else
                                        'longitud 3 o menos letras
                                    End If
                                Next
                                ' The row counter moves on only here, once all the words for the
                                ' row are done.
                                Fila += 1
                            End While

                            '---------------------------------------------------------------------------------------------

                        Case 2 'ACTORES
                            'Recorre la tabla buscando relaciones entre el campo actores de la peli última reproducida 
                            'y el mismo campo con el resto de películas
                            Dim Actores() As String = g.ACTORES.Split(",")
                            ' Actores is split from the raw cast line, so names keep their
                            ' original case for the combo. Each name is lower-cased only just
                            ' before the comparison.
                            Dim ActoresProbados As Integer = 0
                            ' MaxActores is read from the first checked cant_actores option (1 to
                            ' 8). When none is checked it is 0, which puts no limit on the actors
                            ' tried.
                            Dim MaxActores As Integer = -1

                            If goCFG.cant_actores1.Checked = True Then
                                MaxActores = 1
                            ElseIf goCFG.cant_actores2.Checked = True Then
                                MaxActores = 2
                            ElseIf goCFG.cant_actores3.Checked = True Then
                                MaxActores = 3
                            ElseIf goCFG.cant_actores4.Checked = True Then
                                MaxActores = 4
                            ElseIf goCFG.cant_actores5.Checked = True Then
                                MaxActores = 5
                            ElseIf goCFG.cant_actores6.Checked = True Then
                                MaxActores = 6
                            ElseIf goCFG.cant_actores7.Checked = True Then
                                MaxActores = 7
                            ElseIf goCFG.cant_actores8.Checked = True Then
                                MaxActores = 8
                            Else
                                MaxActores = 0
                            End If

                            If MaxActores = 1 Then
                                goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por reparto (" & MaxActores & " actor).."
                            ElseIf MaxActores > 1 Then
                                goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por reparto (" & MaxActores & " actores).."
                            ElseIf MaxActores = 0 Then
                                goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por reparto (todos).."
                            End If
                            goRecomendaciones.MiFavControl.tipo_recom.Text = "Reparto"
                            ' "Actores en común" is a header at index 0. The combo is shown at the
                            ' end only if at least one real actor was added after it.
                            goRecomendaciones.MiFavControl.actores.Items.Add("Actores en común")

                            'Recorrido de la tabla
                            While goRecomendaciones.MiFavControl.contador_objetos < goRecomendaciones.MiFavControl.MAXIMO_PERMITIDO And Fila < lista.Rows.Count
                                'Recuperamos los actores de la fila correspondiente
                                DATO = lista.Item(cactores.Index, Fila).Value.ToString.ToLower
                                ' The row's cast is turned to bare-comma form so it fits the
                                ' patterns built below. For example, "tom hanks, meg ryan" becomes
                                ' "tom hanks,meg ryan".
                                DATO = DATO.Replace(", ", ",")

                                'Buscamos la coincidencia de cada actor con el campo seleccionado
                                ActoresProbados = 0
                                For Each VALOR In Actores
                                    ' An empty entry, from an empty cast line or from ",," inside
                                    ' it, is skipped. Only one leading space is removed.
                                    If VALOR = "" Then Continue For
                                    ' Only one leading space is removed: "  Ana" becomes " Ana"
                                    ' and is then compared with that space.
                                    If VALOR(0) = " " Then VALOR = VALOR.Substring(1, VALOR.Length - 1)
                                    ' Each name tried is added to the combo in its original case,
                                    ' without repeats. It is added before the match test, so the
                                    ' combo lists the actors compared, not only the shared ones.
                                    If goRecomendaciones.MiFavControl.actores.Items.Contains(VALOR) = False Then
                                        goRecomendaciones.MiFavControl.actores.Items.Add(VALOR)
                                    End If
                                    VALOR = VALOR.ToLower
                                    ' ActoresProbados counts the non-empty actors tried on this
                                    ' row and is reset to 0 for each row.
                                    ActoresProbados += 1

                                    Dim DATO1 As String = "," & VALOR.ToLower & ","
                                    Dim DATO2 As String = "," & VALOR.ToLower
                                    Dim DATO3 As String = VALOR.ToLower & ","
                                    'Para dos o más personas: buscamos si alguna de las dos está presente
                                    If DATO.Contains(DATO1) = True _
                                    Or DATO.Contains(DATO2) = True _
                                    Or DATO.Contains(DATO3) = True _
                                    Or DATO.Contains(VALOR.ToLower) = True _
                                    Then
                                        ' The row title and the reference name both pass through
                                        ' FiltrarCadenas before the comparison, so the last film
                                        ' itself is left out.
                                        Dim ORG As String = lista.Item(ctitulo.Index, Fila).Value
                                        FiltrarCadenas(ORG, True)
                                        FiltrarCadenas(g.NOMBRE, True)
                                        If ORG <> g.NOMBRE Then
                                            'IMAGEN FAVORITOS
                                            Dim IMG As String = lista.Item(cformato.Index, Fila).Value
                                            If opcion_puntuadas = True Then
                                                If lista.Item(cdir.Index, Fila).Value = "" Then
                                                    goRecomendaciones.MiFavControl.AddImg(lista.Item(ctitulo.Index, Fila).Value)
                                                Else
                                                    goRecomendaciones.MiFavControl.AddImg(lista.Item(cdir.Index, Fila).Value)
                                                End If
                                            Else
                                                If lista.Item(cestado.Index, Fila).Value.ToString.ToLower = "no vista" Then
                                                    If lista.Item(cdir.Index, Fila).Value = "" Then
                                                        goRecomendaciones.MiFavControl.AddImg(lista.Item(ctitulo.Index, Fila).Value)
                                                    Else
                                                        goRecomendaciones.MiFavControl.AddImg(lista.Item(cdir.Index, Fila).Value)
                                                    End If
                                                Else
                                                    'Ignora las que han sido vistas (Ya que no se van a recomendar)
                                                End If
                                            End If
                                        End If

                                        ' The first actor found ends the tests for this row, so a
                                        ' row is added at most once.
                                        Exit For

                                    ElseIf ActoresProbados > 0 Then 'Se detiene al llegar a la cantidad de actores configurada
                                        ' MaxActores limits how many of the last film's
                                        ' actors, taken from the front of the list, are tried per
                                        ' row. With "A, B, C" and a setting of 2, a row is dropped once A and B
                                        ' miss, and C is never compared nor added to the actores list.
                                        ' With 0 this never equals ActoresProbados, so every actor
                                        ' is tried.
                                        If ActoresProbados = MaxActores Then
                                            ' Leaving the loop here drops the row without trying
                                            ' the remaining actors.
                                            Exit For
                                        End If
                                    End If
                                Next

                                Fila += 1
                            End While
                            ' Count > 1 means at least one actor was added after the header. The
                            ' header is then selected, so the combo opens on it.
                            If goRecomendaciones.MiFavControl.actores.Items.Count > 1 Then
                                goRecomendaciones.MiFavControl.actores.Visible = True
                                goRecomendaciones.MiFavControl.actores.SelectedIndex = 0
                            Else
                                goRecomendaciones.MiFavControl.actores.Visible = False
                                goRecomendaciones.MiFavControl.actores.Items.Clear()
                            End If

                        Case 3 'DIRECTOR
                            ' Directors are split on commas without trimming, so "a, b" gives "a"
                            ' and " b". The row's director cell keeps its ", " form. An empty
                            ' director line gives one empty term, and Contains("") is true for
                            ' every row, so every row matches.
                            Dim Directores() As String = g.DIRECTOR.ToLower.Split(",")
                            Dim DirPeli As String = ""
                            goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por director.."

                            While goRecomendaciones.MiFavControl.contador_objetos < goRecomendaciones.MiFavControl.MAXIMO_PERMITIDO And Fila < lista.Rows.Count
                                'Recuperamos los directores
                                DATO = lista.Item(cdirector.Index, Fila).Value.ToString.ToLower

                                'Buscamos la coincidencia de cada director con el campo seleccionado
                                For Each VALOR In Directores

                                    Dim DATO1 As String = "," & VALOR.ToLower & ","
                                    Dim DATO2 As String = "," & VALOR.ToLower
                                    Dim DATO3 As String = VALOR.ToLower & ","
                                    'Para dos o más personas: buscamos si alguna de las dos está presente
                                    If DATO.Contains(DATO1) = True _
                                    Or DATO.Contains(DATO2) = True _
                                    Or DATO.Contains(DATO3) = True _
                                    Or DATO.Contains(VALOR.ToLower) = True _
                                    Then
                                        ' In this mode and the next three, the clone check only
                                        ' compares lower-cased titles and does not use
                                        ' FiltrarCadenas.
                                        If lista.Item(ctitulo.Index, Fila).Value.ToString.ToLower <> g.NOMBRE.ToLower Then
                                            If opcion_puntuadas = True Then
                                                If lista.Item(cdir.Index, Fila).Value = "" Then
                                                    goRecomendaciones.MiFavControl.AddImg(lista.Item(ctitulo.Index, Fila).Value)
                                                Else
                                                    goRecomendaciones.MiFavControl.AddImg(lista.Item(cdir.Index, Fila).Value)
                                                End If
                                            Else
                                                If lista.Item(cestado.Index, Fila).Value.ToString.ToLower = "no vista" Then
                                                    If lista.Item(cdir.Index, Fila).Value = "" Then
                                                        goRecomendaciones.MiFavControl.AddImg(lista.Item(ctitulo.Index, Fila).Value)
                                                    Else
                                                        goRecomendaciones.MiFavControl.AddImg(lista.Item(cdir.Index, Fila).Value)
                                                    End If
                                                Else
                                                    'Ignora las que han sido vistas (Ya que no se van a recomendar)
                                                End If
                                            End If
                                        End If
                                        ' The first director found ends the tests for the row,
                                        ' whether or not the row was added.
                                        Exit For
                                    End If
                                Next

                                Fila += 1
                            End While
                            ' The label shows the whole director line in upper case, not just the
                            ' director that matched.
                            DirPeli = g.DIRECTOR.ToUpperInvariant
                            goRecomendaciones.MiFavControl.tipo_recom.Text = "Director (" & DirPeli & ")"

                        Case 4 'GENEROS
                            'Recorre la tabla buscando relaciones entre el campo genero de la peli última reproducida 
                            'y el mismo campo con el resto de películas
                            Dim ContRec As Integer
                            ' ContRec counts the genres tried on the current row and is reset for
                            ' each row. An empty genre line gives one empty term, which is found
                            ' in every row.
                            Dim Generos() As String = g.GENERO.ToLower.Split(",")
                            Dim GenPeli As String = ""
                            goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por género.."

                            'Crea una lista de los géneros de la película para compararlos con el resto
                            While goRecomendaciones.MiFavControl.contador_objetos < goRecomendaciones.MiFavControl.MAXIMO_PERMITIDO And Fila < lista.Rows.Count
                                'Recuperamos los Géneros 
                                DATO = lista.Item(cgenero.Index, Fila).Value.ToString.ToLower
                                'Buscamos la coincidencia de cada género con el campo seleccionado
                                ContRec = 0
                                For Each VALOR In Generos
                                    Dim DATO1 As String = "," & VALOR.ToLower & ","
                                    Dim DATO2 As String = "," & VALOR.ToLower
                                    Dim DATO3 As String = VALOR.ToLower & ","
                                    ContRec += 1
                                    'Para dos o más géneros: buscamos si alguno de los dos está presente
                                    If DATO.Contains(DATO1) = True _
                                    Or DATO.Contains(DATO2) = True _
                                    Or DATO.Contains(DATO3) = True _
                                    Or DATO.Contains(VALOR.ToLower) = True _
                                    Then
                                        ' With the random option on, a matching row is skipped
                                        ' whenever SiNo, given the current count and row, returns
                                        ' anything but 1.
                                        If opcion_random = True Then
                                            If SiNo(goRecomendaciones.MiFavControl.contador_objetos, Fila) <> 1 Then
                                                Exit For
                                            End If
                                        End If
                                        If lista.Item(ctitulo.Index, Fila).Value.ToString.ToLower <> g.NOMBRE.ToLower Then
                                            If opcion_puntuadas = True Then
                                                If lista.Item(cdir.Index, Fila).Value = "" Then
                                                    goRecomendaciones.MiFavControl.AddImg(lista.Item(ctitulo.Index, Fila).Value)
                                                Else
                                                    goRecomendaciones.MiFavControl.AddImg(lista.Item(cdir.Index, Fila).Value)
                                                End If
                                            Else
                                                If lista.Item(cestado.Index, Fila).Value.ToString.ToLower = "no vista" Then
                                                    If lista.Item(cdir.Index, Fila).Value = "" Then
                                                        goRecomendaciones.MiFavControl.AddImg(lista.Item(ctitulo.Index, Fila).Value)
                                                    Else
                                                        goRecomendaciones.MiFavControl.AddImg(lista.Item(cdir.Index, Fila).Value)
                                                    End If
                                                Else
                                                    'Ignora las que han sido vistas (Ya que no se van a recomendar)
                                                End If
                                            End If
                                        End If
                                        ' A match ends the tests for this row, whether the row was
                                        ' added, skipped as the same title or skipped as watched.
                                        Exit For
                                    ElseIf ContRec = 1 Then
                                        ' Because this branch leaves the loop after the first
                                        ' genre misses, only the first genre is ever compared. For
                                        ' example, with "drama,comedia", a row tagged only
                                        ' "comedia" is dropped. GenPeli is set only when some row
                                        ' misses, so it can stay empty and the label then reads
                                        ' "Género ()".
                                        GenPeli = VALOR.ToUpperInvariant
                                        Exit For
                                    End If
                                Next
                                Fila += 1
                            End While
                            ' The genre label is set once, after the scan ends.
                            goRecomendaciones.MiFavControl.tipo_recom.Text = "Género (" & GenPeli & ")"
                            '---------------------------------------------------------------------------------------------
                        Case 5 'PAIS
                            ' Countries are split the same way as directors: lower-cased, cut on
                            ' commas, not trimmed. An empty country line matches every row.
                            Dim Paises() As String = g.PAIS.ToLower.Split(",")
                            goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por país.."

                            While goRecomendaciones.MiFavControl.contador_objetos < goRecomendaciones.MiFavControl.MAXIMO_PERMITIDO And Fila < lista.Rows.Count
                                'Recuperamos los países 
                                DATO = lista.Item(cpais.Index, Fila).Value.ToString.ToLower
                                'Buscamos la coincidencia de cada país con el campo seleccionado
                                For Each VALOR In Paises
                                    Dim DATO1 As String = "," & VALOR.ToLower & ","
                                    Dim DATO2 As String = "," & VALOR.ToLower
                                    Dim DATO3 As String = VALOR.ToLower & ","
                                    'Para dos o más países: buscamos si alguno de los dos está presente
                                    If DATO.Contains(DATO1) = True _
                                    Or DATO.Contains(DATO2) = True _
                                    Or DATO.Contains(DATO3) = True _
                                    Or DATO.Contains(VALOR.ToLower) = True _
                                    Then
                                        ' As in the genre mode, SiNo can skip a matching row when
                                        ' the random option is on.
                                        If opcion_random = True Then
                                            If SiNo(goRecomendaciones.MiFavControl.contador_objetos, Fila) <> 1 Then
                                                Exit For
                                            End If
                                        End If
                                        If lista.Item(ctitulo.Index, Fila).Value.ToString.ToLower <> g.NOMBRE.ToLower Then
                                            If opcion_puntuadas = True Then
                                                If lista.Item(cdir.Index, Fila).Value = "" Then
                                                    goRecomendaciones.MiFavControl.AddImg(lista.Item(ctitulo.Index, Fila).Value)
                                                Else
                                                    goRecomendaciones.MiFavControl.AddImg(lista.Item(cdir.Index, Fila).Value)
                                                End If
                                            Else
                                                If lista.Item(cestado.Index, Fila).Value.ToString.ToLower = "no vista" Then
                                                    If lista.Item(cdir.Index, Fila).Value = "" Then
                                                        goRecomendaciones.MiFavControl.AddImg(lista.Item(ctitulo.Index, Fila).Value)
                                                    Else
                                                        goRecomendaciones.MiFavControl.AddImg(lista.Item(cdir.Index, Fila).Value)
                                                    End If
                                                Else
                                                    'Ignora las que han sido vistas (Ya que no se van a recomendar)
                                                End If
                                            End If
                                        End If
                                        ' The first country found ends the tests for the row.
                                        Exit For
                                    End If
                                Next
                                Fila += 1
                            End While
                            ' The label shows the raw country line from the ini file, not the
                            ' lower-cased terms.
                            goRecomendaciones.MiFavControl.tipo_recom.Text = "País (" & g.PAIS & ")"
                            '---------------------------------------------------------------------------------------------
                        Case 6 'AÑO
                            ' In the year mode a row matches when its year cell contains the
                            ' stored year as a substring. For example, "1999" matches a cell that
                            ' reads "1999".
                            goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por año.."

                            While goRecomendaciones.MiFavControl.contador_objetos < goRecomendaciones.MiFavControl.MAXIMO_PERMITIDO And Fila < lista.Rows.Count
                                'Recuperamos el año 
                                DATO = lista.Item(caño.Index, Fila).Value.ToString.ToLower
                                'Buscamos la coincidencia del año con el campo seleccionado
                                If DATO.Contains(g.AÑO) = True Then
                                    If opcion_random = True Then
                                        ' There is no inner For loop here, so a row skipped at
                                        ' random advances Fila itself and jumps to the next loop
                                        ' pass. Otherwise the row would be tested again.
                                        If SiNo(goRecomendaciones.MiFavControl.contador_objetos, Fila) <> 1 Then
                                            Fila += 1
                                            Continue While
                                        End If
                                    End If
                                    If lista.Item(ctitulo.Index, Fila).Value.ToString.ToLower <> g.NOMBRE.ToLower Then
                                        If opcion_puntuadas = True Then
                                            If lista.Item(cdir.Index, Fila).Value = "" Then
                                                goRecomendaciones.MiFavControl.AddImg(lista.Item(ctitulo.Index, Fila).Value)
                                            Else
                                                goRecomendaciones.MiFavControl.AddImg(lista.Item(cdir.Index, Fila).Value)
                                            End If
                                        Else
                                            If lista.Item(cestado.Index, Fila).Value.ToString.ToLower = "no vista" Then
                                                If lista.Item(cdir.Index, Fila).Value = "" Then
                                                    goRecomendaciones.MiFavControl.AddImg(lista.Item(ctitulo.Index, Fila).Value)
                                                Else
                                                    goRecomendaciones.MiFavControl.AddImg(lista.Item(cdir.Index, Fila).Value)
                                                End If
                                            Else
                                                'Ignora las que han sido vistas (Ya que no se van a recomendar)
                                            End If
                                        End If
                                    End If
                                End If
                                ' Rows that do not match, or are passed over, still advance here.
                                Fila += 1
                            End While
                            ' The year label is set once, after the scan ends.
                            goRecomendaciones.MiFavControl.tipo_recom.Text = "Año (" & g.AÑO & ")"
                    End Select

                    'Para evitar MOSTRAR E OCULTAR la ventana
                    If mostrar_panel Then
                        ' A counter above 0 means AddImg was called at least once, so the panel
                        ' opens without the empty picture.
                        If goRecomendaciones.MiFavControl.contador_objetos > 0 Then
                            MostrarPanelRecomendaciones(False)
                        Else
                            MostrarPanelRecomendaciones(True)
                        End If
                    End If

                Catch ex As Exception
                    'SI DA ERROR E ESTÁ OCULTO, LO MOSTRAMOS AUN VACIO PARA COMPROBAR QUE ALLÍ DEBERAN
                    'APARECER LAS RECOMENDACIONES
                    If mostrar_panel Then
                        ' After an error the panel still opens, flagged as empty, when the caller
                        ' asked for it.
                        MostrarPanelRecomendaciones(True)
                    End If
                End Try

                'No se ha cargado el fichero recomendaciones.ini
                'Esto es importante para evitar cargar el ultimo fichero reproducido 
                'al pulsar de repente el btn de recomendaciones
            Else
                ' Without an ini file nothing is loaded, and the panel opens flagged as empty when
                ' the caller asked for it.
                If mostrar_panel Then
                    MostrarPanelRecomendaciones(True)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the recommendations window with its mode combo and refresh button. The empty flag only
    ''' controls pNoImg. NORMALIZAR and OrdenarImagenes run after Show, and the window is activated
    ''' only if it is still visible after those calls.
    ''' </summary>
    Public Sub MostrarPanelRecomendaciones(ByVal empty As Boolean)

        goRecomendaciones.MiFavControl.modos.Visible = True
        goRecomendaciones.MiFavControl.btn_refresh.Visible = True
        goRecomendaciones.pNoImg.Visible = empty
        goRecomendaciones.Show()
        goRecomendaciones.NORMALIZAR(True, False)
        goRecomendaciones.MiFavControl.OrdenarImagenes()
        If goRecomendaciones.Visible Then goRecomendaciones.Activate()

    End Sub
    ''' <summary>
    ''' All three controls always open the favourites through NewMostrarFavs. Unlike btn_favs below,
    ''' they never hide it.
    ''' </summary>
    Private Sub btn_cm_favs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cm_favs.Click, TeclaRapidaFavs.Click, ToolStripMenuItem13.Click
        NewMostrarFavs()
    End Sub
    Private Sub btn_favs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_favs.Click
        ' btn_favs toggles the window: it opens the favourites when hidden and hides them when
        ' shown.
        If goFavoritos.Visible = False Then
            NewMostrarFavs()
        Else
            goFavoritos.Hide()
        End If
    End Sub
    Private Sub btn_recom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_recom.Click
        ' btn_recom toggles the window as well. It rebuilds the list only when opening.
        If goRecomendaciones.Visible = False Then
            Recomendaciones(True)
        Else
            goRecomendaciones.Hide()
        End If
    End Sub
    ''' <summary>
    ''' These entries always rebuild and show the panel, even when it is already open.
    ''' </summary>
    Private Sub MostrarPanelDeRecomendacionesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cm_recom.Click, ToolStripMenuItem12.Click
        Recomendaciones(True)
    End Sub
    Private Sub btn_recom_cm_tabla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_recom3.Click
        ' This button also rebuilds from the stored ini file, not from the selected row.
        Recomendaciones(True)
    End Sub
    Private Sub btn_recom_para_titulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_recom1.Click
        ' Recommends from the selected row instead of the last stored film.
        RecomendacionesFilaSeleccionada()
    End Sub
    ''' <summary>
    ''' GuardarArchivoreproducido is called with the selected title before Recomendaciones.
    ''' Recomendaciones takes its reference film from the account ini file, so anything that call
    ''' records is in place before that read.
    ''' </summary>
    Public Sub RecomendacionesFilaSeleccionada()
        Dim titulo As String = ObtenerTituloSeleccionado(-1, True)
        GuardarArchivoreproducido(titulo)
        Recomendaciones(True)
    End Sub

#End Region

    'INTERNET
    Public Sub buscar_texto_web(ByVal STR As String)
        ' Nothing happens when HayRed reports no network. BAJO_CONSUMO is called with True before
        ' the search and with False after it.
        If HayRed(True) Then
            BAJO_CONSUMO(True, False)
            Dim BUSQ As String = ""
            Try
                ' The search text is cut to its first 20 characters. Substring throws on shorter
                ' text, and the empty Catch then leaves BUSQ empty so the full text is kept. For
                ' example, a 35-character selection is cut to 20, while a 12-character one is sent
                ' whole.
                BUSQ = STR.Substring(0, 20)
            Catch ex As Exception
            End Try
            If BUSQ <> "" Then STR = BUSQ
            OcultarGlobales(True)
            ' The text goes through FiltrarCadenas only after it has been shortened.
            FiltrarCadenas(STR, True)
            ' The text is wrapped in double quotes (Chr(34)) so the search engine treats it as an
            ' exact phrase. The query is passed to NAVEGADOR with False.
            NAVEGADOR("http://www.google.es/search?hl=es&q=" & Chr(34) & _
                STR & Chr(34) & "&btnG=Buscar+con+Google&meta=", False)
            BAJO_CONSUMO(False, False)
        End If
    End Sub

    'MENU SINOPSIS
    Private Sub SeleccionarTodoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeleccionarTodoToolStripMenuItem.Click
        ' Selects all of the synopsis so that Copiar or the filter entries can act on the whole
        ' text.
        tbSinopsis.SelectAll()
    End Sub
    Private Sub CopiarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiarToolStripMenuItem.Click
        Try
            ' An empty selection clears the clipboard instead of keeping its old contents. A
            ' failure while setting the text clears it too.
            If tbSinopsis.SelectedText <> "" Then
                My.Computer.Clipboard.SetText(tbSinopsis.SelectedText)
            Else
                My.Computer.Clipboard.Clear()
            End If
        Catch ex As Exception
            My.Computer.Clipboard.Clear()
        End Try
    End Sub
    ''' <summary>
    ''' TIPO is an index into the t_busq combo, and TEXTO goes into the search box. Both are set
    ''' before NewBusqueda runs so that the search uses them.
    ''' </summary>
    Public Sub FiltradoDesdeSinopsis(ByVal TIPO As Integer, ByVal TEXTO As String)
        ' SelectedIndex throws for an index the t_busq combo does not have, so index 9 below needs
        ' at least ten entries.
        t_busq.SelectedIndex = TIPO
        busqueda.Text = TEXTO
        NewBusqueda()
    End Sub
    Private Sub TítuloToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TítuloToolStripMenuItem.Click
        ' The indices used here are 0 title, 1 cast, 2 director, 3 country, 4 genre and 5 year.
        ' This order differs from the modo numbering in Recomendaciones, where genre comes before
        ' country.
        FiltradoDesdeSinopsis(0, tbSinopsis.SelectedText)
    End Sub
    Private Sub RepartoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepartoToolStripMenuItem.Click
        FiltradoDesdeSinopsis(1, tbSinopsis.SelectedText)
    End Sub
    Private Sub DirectorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DirectorToolStripMenuItem.Click
        FiltradoDesdeSinopsis(2, tbSinopsis.SelectedText)
    End Sub
    Private Sub PaísToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaísToolStripMenuItem.Click
        ' Country uses index 3 here, while in Recomendaciones country is modo 5.
        FiltradoDesdeSinopsis(3, tbSinopsis.SelectedText)
    End Sub
    Private Sub GéneroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GéneroToolStripMenuItem.Click
        FiltradoDesdeSinopsis(4, tbSinopsis.SelectedText)
    End Sub
    Private Sub AñoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AñoToolStripMenuItem.Click
        FiltradoDesdeSinopsis(5, tbSinopsis.SelectedText)
    End Sub
    Private Sub EnSinopsisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnSinopsisToolStripMenuItem.Click
        ' Index 9 is the synopsis search, and it is passed the same selected text as the other
        ' filters.
        FiltradoDesdeSinopsis(9, tbSinopsis.SelectedText)
    End Sub

    Private Sub EnInternetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnInternetToolStripMenuItem.Click
        ' The selected synopsis text goes to buscar_texto_web, so it is cut to 20 characters and
        ' sent only when the network is available.
        buscar_texto_web(tbSinopsis.SelectedText)
    End Sub
#End Region

End Class
