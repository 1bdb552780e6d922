' Builds and shows a statistics window over every loaded record, and handles the main form's list
' actions: export, printing, sorting, event log and favourites. btn_estadisticas2 reads lista_aux
' row by row into parallel name and counter arrays, then copies them into the grids of a new
' Estadísticas form shown modally. filtrado_estadisticas receives a value picked in that window
' and turns it into a search on this form. The export buttons check that the chosen grid has rows
' and then go through exportar, which asks for a format and calls the matching exporter. The
' Sorted handlers re-sort three special columns of either grid through shared ordering routines.
Imports System.IO

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts every row of lista_aux in one pass by rating, viewing status, age rating and the
    ''' list, year, director, country, format, actor and genre columns, fills the Estadísticas form
    ''' and shows it modally. BAJO_CONSUMO(True) set here is undone at en_salir on every exit.
    ''' With lista_actual, only the rows whose title is in the visible list (lista, or lista_filtrado
    ''' during a search) are counted.
    ''' </summary>
    Public Sub btn_estadisticas2(Optional ByVal lista_actual As Boolean = False)
        BAJO_CONSUMO(True, False)
        Dim PAISES() As String
        Dim GENEROS() As String
        Dim CALIDADES() As String
        Dim ANIOS() As String


        Dim FORMATOS() As String
        Dim DIRECTORES(), ACTORES_TOTAL() As String

        Dim CONTADOR_PAISES() As Integer
        Dim CONTADOR_FORMATOS() As Integer
        Dim CONTADOR_GENEROS() As Integer
        Dim CONTADOR_CALIDADES() As Integer
        Dim CONTADOR_ANIOS() As Integer

        Dim CONTADOR_DIRECTORES(), CONTADOR_ACTORES_TOTAL() As Integer

        Dim PAIS, GENERO, ANIO As String

        ' Each libre_ counter is the next free index of its name array and the matching counter
        ' array. contador_nst counts rows marked "no vista" and numnst counts every other row.
        Dim libre_pais, libre_genero, libre_anio, libre_calidad, libre_actor As Integer
        Dim libre_formato, libre_director, Prestamos, SinPrestamos, contador_nst, numnst As Integer
        Dim CALIDAD, FORMATO, DIRECTOR As String
        Dim Media As Decimal

        Dim ACTOR As String

        ' One counter per rating code from 01 to 10, plus one for rows where no code is found.
        Dim ESTIMACIONsinEVALUAR, ESTIMACIONinútil, ESTIMACIONmala, ESTIMACIONfloja, ESTIMACIONregular As Integer
        Dim ESTIMACIONpasable, ESTIMACIONinteresante, ESTIMACIONbuena, ESTIMACIONnotable, ESTIMACIONmuybuena, ESTIMACIONexcelente As Integer
        ' Tallies of the a1 values 99, 18, 16, 12 and 7, with every other numeric value counted in
        ' scalidad_otros.
        Dim scalidad_baja, scalidad_media, scalidad_buena, scalidad_potente, scalidad_extrema, scalidad_otros As Integer

        ' A new form instance on each call, so its grids are filled from scratch and discarded
        ' when the dialog closes.
        Dim ESTADISTICAS As New Estadísticas
        Dim i As Integer = 0

        Dim valor_contador As Integer = 0

        ESTADISTICAS.tipo_lista_actual = lista_actual
        ' Titles are compared as cargar_datos compares them: cleaned, without accents and in lower case.
        Dim clave As Func(Of Object, String) = Function(v)
                                                   Dim t As String = CStr(v)
                                                   FiltrarCadenas(t, True)
                                                   QuitarAcentos(t)
                                                   ' If(t, "") turns a Nothing result into an empty
                                                   ' key, so ToLower never runs on Nothing.
                                                   Return If(t, "").ToLower
                                               End Function
        ' The set is built even when lista_actual is False, but it is only consulted when it is
        ' True. lista keys on its ctitulo column and lista_filtrado on c4. Duplicate titles
        ' collapse into one entry.
        Dim titulos_lista As New HashSet(Of String)(From r As DataGridViewRow In If(Me.lista.Visible, Me.lista, lista_filtrado).Rows Select clave(r.Cells(If(Me.lista.Visible, ctitulo.Index, c4.Index)).Value))
        ' Counts only the rows that pass the lista_actual test; it feeds G0 and is the base of the
        ' average rating.
        Dim num_filas As Integer = 0
        ' The format of each title of lista (its first row), read once for the whole count.
        Dim formato_de As New Dictionary(Of String, Object)
        For Each r As DataGridViewRow In Me.lista.Rows
            Dim t As String = clave(r.Cells(ctitulo.Index).Value)
            ' When a title appears more than once in lista, the first row's format wins. The map
            ' is always built from lista, even while lista_filtrado is the visible grid.
            If Not formato_de.ContainsKey(t) Then formato_de(t) = r.Cells(cformato.Index).Value
        Next

        ' Applies the colour scheme to the eight result grids before any rows are added.
        CambiarColores(ESTADISTICAS.lista1)
        CambiarColores(ESTADISTICAS.lista2)
        CambiarColores(ESTADISTICAS.lista3)
        CambiarColores(ESTADISTICAS.lista4)
        CambiarColores(ESTADISTICAS.lista5)
        CambiarColores(ESTADISTICAS.lista6)
        CambiarColores(ESTADISTICAS.lista7)
        CambiarColores(ESTADISTICAS.lista8)

        ' Loads from the database only when nothing is loaded yet, so that the arrays below are
        ' sized for the rows that are counted. The check in the Try then decides whether there
        ' is anything to count.
        If lista_aux.Rows.Count = 0 Then cargar_datos_solo_bbdd(False)
        ' Read after the possible load, so the arrays are sized for every row of lista_aux, even
        ' when lista_actual counts only a subset.
        Dim num_registros As Integer = lista_aux.Rows.Count

        ' ReDim x(n) makes n + 1 slots. Each row adds at most one new country, genre, year or
        ' quality, so the free-slot counters never pass n - 1. Unused trailing slots stay
        ' Nothing and are skipped when listing.
        ReDim PAISES(num_registros)
        ReDim GENEROS(num_registros)
        ReDim ANIOS(num_registros)
        ReDim CALIDADES(num_registros)
        ReDim FORMATOS(num_registros)
        ' A row can hold several directors or actors, so these arrays start with one slot and grow by
        ' one per new name instead of being sized by the row count.
        ReDim ACTORES_TOTAL(0)
        ReDim DIRECTORES(0)
        ReDim CONTADOR_PAISES(num_registros)
        ReDim CONTADOR_GENEROS(num_registros)
        ReDim CONTADOR_ANIOS(num_registros)
        ReDim CONTADOR_CALIDADES(num_registros)
        ReDim CONTADOR_ACTORES_TOTAL(0)
        ReDim CONTADOR_DIRECTORES(0)


        Dim si_ratio_vistas As String
        Dim valor1 As String = ""

        PAIS = ""
        GENERO = ""
        ANIO = ""
        CALIDAD = ""
        FORMATO = ""
        ACTOR = ""
        DIRECTOR = ""
        libre_pais = 0
        libre_genero = 0
        libre_anio = 0
        libre_calidad = 0
        libre_formato = 0
        libre_actor = 0
        libre_director = 0
        numnst = 0
        contador_nst = 0
        Media = 0
        Prestamos = 0
        SinPrestamos = 0
        ESTIMACIONinútil = 0
        ESTIMACIONmala = 0
        ESTIMACIONfloja = 0
        ESTIMACIONregular = 0
        ESTIMACIONpasable = 0
        ESTIMACIONinteresante = 0
        ESTIMACIONbuena = 0
        ESTIMACIONnotable = 0
        ESTIMACIONmuybuena = 0
        ESTIMACIONexcelente = 0
        ESTIMACIONsinEVALUAR = 0

        Dim SCALIDAD_PELICULA As String = 0

        scalidad_baja = 0
        scalidad_media = 0
        scalidad_buena = 0
        scalidad_potente = 0
        scalidad_extrema = 0
        scalidad_otros = 0

        si_ratio_vistas = ""

        FORMATOS = GestorFormatos.GetListFormats
        ' The known formats fill the first slots, so new ones go after them, with a counter for each slot.
        libre_formato = FORMATOS.Length
        ' ReDim Preserve keeps the known format names and adds num_registros + 1 empty slots.
        ' CONTADOR_FORMATOS is new and all zeros, so known formats that never occur are still
        ' listed later with a count of 0.
        ReDim Preserve FORMATOS(libre_formato + num_registros)
        ReDim CONTADOR_FORMATOS(libre_formato + num_registros)

        Try

            ' The filter button and the Contiene box on the statistics form are only meaningful
            ' when the count is limited to the visible list.
            ESTADISTICAS.btn_filtrar_x_seleccion.Visible = lista_actual
            ESTADISTICAS.Contiene.Visible = lista_actual

            ' If still empty after the load attempt, the notice is shown and both dialog results
            ' jump to en_salir, so the statistics form is never opened.
            If lista_aux.Rows.Count = 0 Then
                Dim INFO_AVANZ As New info_avanzada
                INFO_AVANZ.aviso_extendido(TIPO_AVISO.CRITICAL, "No hay información disponible.")
                If INFO_AVANZ.ShowDialog() = Windows.Forms.DialogResult.Yes Then GoTo en_salir
                GoTo en_salir
            End If

            ' The index is advanced by hand, so every path through the body must increment i.
            While i < lista_aux.Rows.Count
                Dim clave_fila As String = clave(lista_aux.Item(a4.Index, i).Value)
                ' i is advanced here because Continue While skips the increment at the end of the
                ' loop body.
                If lista_actual AndAlso Not titulos_lista.Contains(clave_fila) Then i += 1 : Continue While
                num_filas += 1
                ' Progress is reported only when a counted row sits at an index that is a multiple
                ' of 10, such as 0, 10 or 20.
                If ((i Mod 10) = 0) Then
                    PROGRESO("3", lista_aux.Rows.Count, i, "Recopilando información de: " & lista_aux.Item(a4.Index, i).Value)
                End If

                ' The a5 text carries both the viewing status and the rating code, and it is
                ' lowered so that "No vista" matches. These reads, and those of a8 to a11, sit
                ' outside any inner Try, so a Nothing cell ends the whole count through the outer
                ' catch.
                si_ratio_vistas = lista_aux.Item(a5.Index, i).Value.ToString.ToLower

                If (si_ratio_vistas.Contains("no vista") = True) Then
                    contador_nst += 1
                Else
                    numnst += 1
                End If

                ' The chain tests 01 first and 10 last and stops at the first code it finds. A
                ' text holding none of them counts as unrated and is left out of the average.
                If (si_ratio_vistas.Contains("01")) Then
                    ESTIMACIONinútil += 1
                Else
                    If (si_ratio_vistas.Contains("02")) Then
                        ESTIMACIONmala += 1
                    Else
                        If (si_ratio_vistas.Contains("03")) Then
                            ESTIMACIONfloja += 1
                        Else
                            If (si_ratio_vistas.Contains("04")) Then
                                ESTIMACIONregular += 1
                            Else
                                If (si_ratio_vistas.Contains("05")) Then
                                    ESTIMACIONpasable += 1
                                Else
                                    If (si_ratio_vistas.Contains("06")) Then
                                        ESTIMACIONinteresante += 1
                                    Else
                                        If (si_ratio_vistas.Contains("07")) Then
                                            ESTIMACIONbuena += 1
                                        Else
                                            If (si_ratio_vistas.Contains("08")) Then
                                                ESTIMACIONnotable += 1
                                            Else
                                                If (si_ratio_vistas.Contains("09")) Then
                                                    ESTIMACIONmuybuena += 1
                                                Else
                                                    If (si_ratio_vistas.Contains("10")) Then
                                                        ESTIMACIONexcelente += 1
                                                    Else
                                                        ESTIMACIONsinEVALUAR += 1
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                Try

                    ' The lowered string is compared with numbers, so VB converts it to a number
                    ' first. An empty or non-numeric value throws, and the empty catch leaves that
                    ' row out of all six tallies, so G4 to G9 can add up to less than G0.
                    SCALIDAD_PELICULA = lista_aux.Item(a1.Index, i).Value.ToString.ToLower

                    If SCALIDAD_PELICULA = 99 Then
                        scalidad_baja += 1
                    Else
                        If SCALIDAD_PELICULA = 18 Then
                            scalidad_media += 1
                        Else
                            If SCALIDAD_PELICULA = 16 Then
                                scalidad_buena += 1
                            Else
                                If SCALIDAD_PELICULA = 12 Then
                                    scalidad_potente += 1
                                Else
                                    If SCALIDAD_PELICULA = 7 Then
                                        scalidad_extrema += 1
                                    Else
                                        scalidad_otros += 1
                                    End If
                                End If
                            End If
                        End If
                    End If

                Catch ex As Exception

                End Try

                valor1 = lista_aux.Item(a5.Index, i).Value.ToString
                valor1 = obtener_putuacion(valor1)

                PAIS = lista_aux.Item(a8.Index, i).Value.ToString

                ' -1 is treated as not yet present. libre_pais then doubles as the next free index
                ' of PAISES and CONTADOR_PAISES, which keeps both arrays aligned.
                valor_contador = buscarEnArray(PAISES, PAIS)

                If (valor_contador = -1) Then
                    PAISES(libre_pais) = PAIS
                    CONTADOR_PAISES(libre_pais) += 1
                    libre_pais += 1
                Else
                    CONTADOR_PAISES(valor_contador) += 1
                End If

                ' Genres, years and qualities follow the same find-or-append pattern as countries,
                ' each with its own free index.
                GENERO = lista_aux.Item(a9.Index, i).Value.ToString

                valor_contador = buscarEnArray(GENEROS, GENERO)

                If (valor_contador = -1) Then
                    GENEROS(libre_genero) = GENERO
                    CONTADOR_GENEROS(libre_genero) += 1
                    libre_genero += 1
                Else
                    CONTADOR_GENEROS(valor_contador) += 1
                End If

                ANIO = lista_aux.Item(a10.Index, i).Value.ToString

                valor_contador = buscarEnArray(ANIOS, ANIO)

                If (valor_contador = -1) Then
                    ANIOS(libre_anio) = ANIO
                    CONTADOR_ANIOS(libre_anio) += 1
                    libre_anio += 1
                Else
                    CONTADOR_ANIOS(valor_contador) += 1
                End If

                CALIDAD = lista_aux.Item(a11.Index, i).Value.ToString

                valor_contador = buscarEnArray(CALIDADES, CALIDAD)

                If (valor_contador = -1) Then
                    CALIDADES(libre_calidad) = CALIDAD
                    CONTADOR_CALIDADES(libre_calidad) += 1
                    libre_calidad += 1
                Else
                    CONTADOR_CALIDADES(valor_contador) += 1
                End If


                ' If the title has no row in lista, the dictionary lookup throws. The empty catch
                ' then leaves this row out of the format counts, while the other tallies for the
                ' row still run.
                Try

                    ' The grid holds "AVI", the list of formats "avi". The format is that of the row of
                    ' lista holding this title.
                    FORMATO = formato_de(clave_fila).ToString.ToLower

                    valor_contador = buscarEnArray(FORMATOS, FORMATO)

                    If (valor_contador = -1) Then
                        FORMATOS(libre_formato) = FORMATO
                        CONTADOR_FORMATOS(libre_formato) += 1
                        libre_formato += 1
                    Else
                        CONTADOR_FORMATOS(valor_contador) += 1
                    End If

                Catch ex As Exception

                End Try


                Try

                    Dim valores21() As String = New String(50) {}

                    DIRECTOR = lista_aux.Item(a7.Index, i).Value.ToString
                    ' Spaces around commas are removed so that "Joel Coen , Ethan Coen" and
                    ' "Joel Coen,Ethan Coen" both split into "Joel Coen" and "Ethan Coen". The double-space
                    ' replace runs once, so three spaces shrink to two, not one.
                    DIRECTOR = DIRECTOR.Replace(" , ", ",")
                    DIRECTOR = DIRECTOR.Replace(" ,", ",")
                    DIRECTOR = DIRECTOR.Replace(", ", ",")
                    DIRECTOR = DIRECTOR.Replace("  ", " ")
                    ' A single cell such as "A,B" yields two director names, each counted
                    ' separately. A cell without commas yields one name.
                    valores21 = DIRECTOR.Split(",")
                    For Each Val As String In valores21

                        DIRECTOR = Val

                        valor_contador = buscarEnArray(DIRECTORES, DIRECTOR)

                        If (valor_contador = -1) Then
                            DIRECTORES(libre_director) = DIRECTOR
                            CONTADOR_DIRECTORES(libre_director) += 1
                            ' New String(n) {} has n + 1 elements, so the copy is one slot longer.
                            ' After this block DIRECTORES.Length is always libre_director + 1,
                            ' and the last slot is the free one written next.
                            Dim nuevoArray1() As String = New String(DIRECTORES.Length) {}
                            Dim nuevoArray11() As Integer = New Integer(CONTADOR_DIRECTORES.Length) {}
                            For i2 = 0 To DIRECTORES.Length - 1
                                nuevoArray1(i2) = DIRECTORES(i2)
                                nuevoArray11(i2) = CONTADOR_DIRECTORES(i2)
                            Next
                            ReDim DIRECTORES(DIRECTORES.Length)
                            ReDim CONTADOR_DIRECTORES(DIRECTORES.Length)

                            DIRECTORES = nuevoArray1
                            CONTADOR_DIRECTORES = nuevoArray11
                            libre_director += 1
                        Else
                            CONTADOR_DIRECTORES(valor_contador) += 1
                        End If

                    Next

                Catch ex As Exception

                End Try

                Try

                    Dim valores1() As String = New String(50) {}

                    ' Actors come from the a6 column and go through the same space trimming and
                    ' comma split as the directors.
                    ACTOR = lista_aux.Item(a6.Index, i).Value.ToString
                    ACTOR = ACTOR.Replace(" , ", ",")
                    ACTOR = ACTOR.Replace(" ,", ",")
                    ACTOR = ACTOR.Replace(", ", ",")
                    ACTOR = ACTOR.Replace("  ", " ")
                    valores1 = ACTOR.Split(",")
                    For Each Val As String In valores1

                        ACTOR = Val

                        valor_contador = buscarEnArray(ACTORES_TOTAL, ACTOR)

                        If (valor_contador = -1) Then
                            ' Grows the same way as the directors: libre_actor always indexes the single
                            ' free slot at the end of ACTORES_TOTAL.
                            ACTORES_TOTAL(libre_actor) = ACTOR
                            CONTADOR_ACTORES_TOTAL(libre_actor) += 1
                            Dim nuevoArray1() As String = New String(ACTORES_TOTAL.Length) {}
                            Dim nuevoArray11() As Integer = New Integer(CONTADOR_ACTORES_TOTAL.Length) {}
                            For i2 = 0 To ACTORES_TOTAL.Length - 1
                                nuevoArray1(i2) = ACTORES_TOTAL(i2)
                                nuevoArray11(i2) = CONTADOR_ACTORES_TOTAL(i2)
                            Next
                            ReDim ACTORES_TOTAL(ACTORES_TOTAL.Length)
                            ReDim CONTADOR_ACTORES_TOTAL(ACTORES_TOTAL.Length)

                            ACTORES_TOTAL = nuevoArray1
                            CONTADOR_ACTORES_TOTAL = nuevoArray11
                            libre_actor += 1
                        Else
                            CONTADOR_ACTORES_TOTAL(valor_contador) += 1
                        End If

                    Next

                Catch ex As Exception

                End Try

                If lista_aux.Item(a1.Index, i).Value = "1" Then
                    Prestamos += 1
                Else
                    SinPrestamos += 1
                End If

                ' Cancellation is checked once per counted row. It jumps to en_salir, so the form
                ' is not shown.
                If CancelarOperacion() = True Then GoTo en_salir
                i += 1
            End While

            Try

                ' Weighted mean of the codes over rated rows. For example, rows rated 08, 08 and
                ' 06 plus one unrated row give num_filas 4 and 22 / (4 - 1) = 7.333…. With no
                ' rated rows, 0/0 gives NaN, which cannot become a Decimal, so the catch sets
                ' Media to 0.
                Media = ((ESTIMACIONinútil * 1) + (ESTIMACIONmala * 2) + (ESTIMACIONfloja * 3) + (ESTIMACIONregular * 4) + (ESTIMACIONpasable * 5) + (ESTIMACIONinteresante * 6) + (ESTIMACIONbuena * 7) + (ESTIMACIONnotable * 8) + (ESTIMACIONmuybuena * 9) + (ESTIMACIONexcelente * 10)) / (num_filas - ESTIMACIONsinEVALUAR)
                ' Keeps the first four characters of the text and converts them back, which
                ' truncates rather than rounds: 7.333… becomes 7.33 and 6.999 becomes 6.99.
                Media = Media.ToString.Substring(0, Math.Min(4, Media.ToString.Length))

            Catch ex As Exception
                Media = 0
            End Try

            ' G0 is the number of rows counted, G1 the viewed rows, G2 the not-viewed rows, G3 the
            ' average, and G4 to G9 the six a1 tallies. The numbers are converted implicitly to
            ' text.
            ESTADISTICAS.G0.Text = num_filas
            ESTADISTICAS.G1.Text = numnst
            ESTADISTICAS.G2.Text = contador_nst
            ESTADISTICAS.G3.Text = Media
            ESTADISTICAS.G4.Text = scalidad_baja
            ESTADISTICAS.G5.Text = scalidad_media
            ESTADISTICAS.G6.Text = scalidad_buena
            ESTADISTICAS.G7.Text = scalidad_potente
            ESTADISTICAS.G8.Text = scalidad_extrema
            ESTADISTICAS.G9.Text = scalidad_otros

            ' Lists the codes from 10 down to 01. The unrated count is not shown in this grid.
            ESTADISTICAS.lista1.Rows.Clear()
            ESTADISTICAS.lista1.Rows.Add("10 - Excelente", ESTIMACIONexcelente)
            ESTADISTICAS.lista1.Rows.Add("09 - Muy buena", ESTIMACIONmuybuena)
            ESTADISTICAS.lista1.Rows.Add("08 - Notable", ESTIMACIONnotable)
            ESTADISTICAS.lista1.Rows.Add("07 - Buena", ESTIMACIONbuena)
            ESTADISTICAS.lista1.Rows.Add("06 - Interesante", ESTIMACIONinteresante)
            ESTADISTICAS.lista1.Rows.Add("05 - Pasable", ESTIMACIONpasable)
            ESTADISTICAS.lista1.Rows.Add("04 - Regular", ESTIMACIONregular)
            ESTADISTICAS.lista1.Rows.Add("03 - Floja", ESTIMACIONfloja)
            ESTADISTICAS.lista1.Rows.Add("02 - Mala", ESTIMACIONmala)
            ESTADISTICAS.lista1.Rows.Add("01 - Muy mala", ESTIMACIONinútil)

            ' Every name grid is filled in first-seen order, with cont as the shared index into
            ' the matching counter array.
            Dim cont As Integer = 0
            Dim cont_reg As String = ""
            For Each valor11 As String In PAISES
                cont_reg = valor11
                Try
                    ' Comparing a String with Nothing treats Nothing as "", so empty cells are
                    ' skipped as well as unused slots. cont still advances on skipped entries so
                    ' it stays aligned with CONTADOR_PAISES.
                    If (cont_reg <> Nothing) Then
                        ESTADISTICAS.lista2.Rows.Add(cont_reg, CONTADOR_PAISES(cont))
                    End If
                Catch ex As Exception
                End Try
                cont += 1
            Next
            cont = 0
            cont_reg = ""

            For Each valor11 As String In GENEROS
                cont_reg = valor11
                Try
                    If (cont_reg <> Nothing) Then
                        ESTADISTICAS.lista3.Rows.Add(cont_reg, CONTADOR_GENEROS(cont))
                    End If
                Catch ex As Exception
                End Try
                cont += 1
            Next
            cont = 0
            cont_reg = ""

            For Each valor11 As String In ANIOS
                cont_reg = valor11
                Try
                    If (cont_reg <> Nothing) Then
                        ESTADISTICAS.lista4.Rows.Add(cont_reg, CONTADOR_ANIOS(cont))
                    End If
                Catch ex As Exception

                End Try
                cont += 1
            Next
            cont = 0
            cont_reg = ""

            For Each valor11 As String In CALIDADES
                cont_reg = valor11
                Try
                    If (cont_reg <> Nothing) Then
                        ESTADISTICAS.lista5.Rows.Add(cont_reg, CONTADOR_CALIDADES(cont))
                    End If
                Catch ex As Exception

                End Try
                cont += 1
            Next
            cont = 0
            cont_reg = ""

            For Each valor11 As String In FORMATOS
                cont_reg = valor11
                Try
                    If (cont_reg <> Nothing) Then
                        ' Formats are stored in lower case but shown in upper case, so "avi"
                        ' appears as "AVI".
                        ESTADISTICAS.lista6.Rows.Add(cont_reg.ToUpper, CONTADOR_FORMATOS(cont))
                    End If
                Catch EX As Exception

                End Try
                cont += 1
            Next
            cont = 0
            cont_reg = ""

            ' The last slot of ACTORES_TOTAL and DIRECTORES is always the empty one. Being
            ' Nothing, it is skipped here.
            For Each valor11 As String In ACTORES_TOTAL
                cont_reg = valor11
                Try
                    If (cont_reg <> Nothing) Then
                        ESTADISTICAS.lista7.Rows.Add(cont_reg, CONTADOR_ACTORES_TOTAL(cont))
                    End If
                Catch ex As Exception
                End Try
                cont += 1
            Next
            cont = 0
            cont_reg = ""

            For Each valor11 As String In DIRECTORES
                cont_reg = valor11
                Try
                    If (cont_reg <> Nothing) Then
                        ESTADISTICAS.lista8.Rows.Add(cont_reg, CONTADOR_DIRECTORES(cont))
                    End If
                Catch ex As Exception
                End Try
                cont += 1
            Next

        Catch ex As Exception

        End Try
        ' Reached after a normal count or after any exception caught by the outer Try, so the form
        ' may show partly filled grids.
        ocultar_progreso(True)
        ESTADISTICAS.ShowDialog()
' Every path ends here: the empty-data exit, cancellation and the normal path all run it, so
' BAJO_CONSUMO(False) always follows BAJO_CONSUMO(True).
en_salir:
        If goProgress.Visible Then ocultar_progreso(True)
        BAJO_CONSUMO(False, False)
    End Sub

    ''' <summary>
    ''' Turns a value chosen in the statistics window into a search on this form. The steps are: set
    ''' the Contiene box, select search type TIPO_BUSQ in t_busq, put the value in busqueda, then
    ''' run NewBusqueda. With an empty Val none of the controls are set, but NewBusqueda still runs
    ''' with whatever they already hold.
    ''' </summary>
    Public Sub filtrado_estadisticas(TIPO_BUSQ As Integer, Val As String, CONTIENE_TERMINO As Boolean)

        If Val = "" Then
        Else
            If CONTIENE_TERMINO = True Then
                Contiene.Checked = True
            Else
                Contiene.Checked = False
            End If
            Try

                Dim valor_busq As String = Val
                t_busq.SelectedIndex = TIPO_BUSQ

                ' A comma means several names, such as "A,B" from an actor cell, so
                ' SeleccionIndividual lets the user pick one. If that dialog does not return Yes,
                ' busqueda keeps its previous text.
                If valor_busq.Contains(",") Then
                    OcultarGlobales(True)
                    Dim SP As New SeleccionIndividual
                    SP.VALOR = valor_busq
                    If SP.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                        valor_busq = SP.lista.Text
                        busqueda.Text = valor_busq
                    End If
                Else
                    busqueda.Text = valor_busq
                End If

            Catch ex As Exception

            End Try

        End If

        NewBusqueda()

    End Sub

    ''' <summary>
    ''' Both columns are set from cdir's state, so c3 always ends up with the same visibility as
    ''' cdir, even if the two differed before.
    ''' </summary>
    Private Sub VErColumnasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VErColumnasToolStripMenuItem.Click
        If cdir.Visible = False Then
            cdir.Visible = True
            c3.Visible = True
        Else
            cdir.Visible = False
            c3.Visible = False
        End If
    End Sub

    Private Sub ImprimirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirToolStripMenuItem.Click
        imprimir()
    End Sub

    ''' <summary>
    ''' Runs after the grid's own sort. The clock, cimagen and cprestada columns are re-sorted by
    ''' their own routines, and any other column keeps the built-in order.
    ''' </summary>
    Private Sub lista_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles lista.Sorted
        If lista.SortedColumn.Name = "clock" Then
            ordenarXcalificacion()
            Exit Sub
        End If
        If lista.SortedColumn.Name = "cimagen" Then
            ordenarXis()
            Exit Sub
        End If
        If lista.SortedColumn.Name = "cprestada" Then
            ordenarXprestadas()
        End If
    End Sub
    ''' <summary>
    ''' The same three routines serve lista_filtrado, where the matching columns are c2, c14 and
    ''' c16.
    ''' </summary>
    Private Sub lista_filtrado_Sorted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lista_filtrado.Sorted
        If lista_filtrado.SortedColumn.Name = "c2" Then
            ordenarXcalificacion()
            Exit Sub
        End If
        If lista_filtrado.SortedColumn.Name = "c14" Then
            ordenarXis()
            Exit Sub
        End If
        If lista_filtrado.SortedColumn.Name = "c16" Then
            ordenarXprestadas()
        End If
    End Sub

    Public Sub cargar_registro_eventos()

        ' d_datos itself is updated. The file names are appended directly, so d_datos must end
        ' with a separator.
        d_datos = QuitarBarrasDobles(d_datos)
        Dim f_reg1 As String = d_datos + "registro_eventos1.html"
        Dim f_reg2 As String = d_datos + "registro_eventos2.html"
        Dim ERROR_SISTEMA As New ErroresSistema
        ERROR_SISTEMA.f_reg1 = f_reg1
        ERROR_SISTEMA.f_reg2 = f_reg2
        ERROR_SISTEMA.tipoREGISTRO(1)
        ' Show is modeless and a new ErroresSistema is created on each call, so repeated calls
        ' open separate windows.
        ERROR_SISTEMA.Show()

    End Sub

    Public Sub NewMostrarFavs()

        ' Nothing compared with an Integer acts as 0, so the favourites list is only requested
        ' when lista has rows.
        If lista.Rows.Count <> Nothing Then
            solicitar_cambios_favoritos("S_CARGAR_LISTA_FAVS", "", -1)
        End If

        goFavoritos.MiFavControl.aviso_generico.Text = "Lista de selección de títulos.."
        goFavoritos.MiFavControl.tipo_recom.Visible = False
        AbrirFavs()

        ' Restores the window if it was minimized, so the image ordering and centring below apply
        ' to a visible window.
        If goFavoritos.WindowState = FormWindowState.Minimized Then
            goFavoritos.WindowState = FormWindowState.Normal
        End If

        goFavoritos.MiFavControl.OrdenarImagenes()
        goFavoritos.centrarEnPantalla()

    End Sub
    ''' <summary>
    ''' Both buttons run the same action, cargar_Actores_peli_actual.
    ''' </summary>
    Private Sub BuscarVideos1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarVideos1.Click
        cargar_Actores_peli_actual()
    End Sub
    Private Sub BuscarVideos2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarVideos2.Click
        cargar_Actores_peli_actual()
    End Sub

    ''' <summary>
    ''' Exports the selection of whichever grid is visible, lista or lista_filtrado. The comparison
    ''' with Nothing is a test for a non-zero row count.
    ''' </summary>
    Public Sub btn_exportar1()
        BAJO_CONSUMO(True, False)
        If lista.Visible = True Then
            If lista.Rows.Count <> Nothing Then
                exportar("seleccion")
            Else
                Dim INFO_AVANZ As New info_avanzada
                INFO_AVANZ.aviso_extendido(TIPO_AVISO.CRITICAL, "No hay ninguna fila seleccionada")
                INFO_AVANZ.ShowDialog()
            End If
        Else
            If lista_filtrado.Rows.Count <> Nothing Then
                exportar("seleccion")
            Else
                Dim INFO_AVANZ As New info_avanzada
                INFO_AVANZ.aviso_extendido(TIPO_AVISO.CRITICAL, "No hay ninguna fila seleccionada")
                INFO_AVANZ.ShowDialog()
            End If
        End If
        ' Reached on both branches, so low-power mode is always switched off again.
        BAJO_CONSUMO(False, False)
    End Sub

    ''' <summary>
    ''' Exports the whole visible table. Whichever button closes the notice, the method ends,
    ''' because the Exit Sub is at the end anyway.
    ''' </summary>
    Public Sub btn_exportar2()
        If lista.Visible = True Then
            If lista.Rows.Count <> Nothing Then
                exportar("tabla")
            Else
                Dim INFO_AVANZ As New info_avanzada
                INFO_AVANZ.aviso_extendido(TIPO_AVISO.CRITICAL, "No hay información para exportar")
                If INFO_AVANZ.ShowDialog() = Windows.Forms.DialogResult.Yes Then Exit Sub
            End If
        Else
            If lista_filtrado.Rows.Count <> Nothing Then
                exportar("tabla")
            Else
                Dim INFO_AVANZ As New info_avanzada
                INFO_AVANZ.aviso_extendido(TIPO_AVISO.CRITICAL, "No hay información para exportar")
                If INFO_AVANZ.ShowDialog() = Windows.Forms.DialogResult.Yes Then Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exports all of lista_aux, whatever grid is visible. Unlike the statistics, it does not load
    ''' from the database when lista_aux is empty.
    ''' </summary>
    Public Sub btn_exportar3()
        If lista_aux.Rows.Count <> Nothing Then
            exportar("bbdd")
        Else
            Dim INFO_AVANZ As New info_avanzada
            INFO_AVANZ.aviso_extendido(TIPO_AVISO.CRITICAL, "No hay información para exportar")
            If INFO_AVANZ.ShowDialog() = Windows.Forms.DialogResult.Yes Then Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Shows a format picker and calls the matching exporter with TIPO unchanged: 1 is HTML, 2 CSV,
    ''' 3 TXT, 4 exportar_cnt and 5 exportar_int. Any other value does nothing, and a result other
    ''' than OK returns without exporting.
    ''' </summary>
    Public Sub exportar(TIPO As String)

        Dim TIPOS As New TiposExport

        If TIPOS.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If TIPOS.TIPO_EXPORTACION = 1 Then
                exportar_html(TIPO)
            Else
                If TIPOS.TIPO_EXPORTACION = 2 Then
                    exportar_csv(TIPO)
                Else
                    If TIPOS.TIPO_EXPORTACION = 3 Then
                        exportar_txt(TIPO)
                    Else
                        If TIPOS.TIPO_EXPORTACION = 4 Then
                            exportar_cnt(TIPO)
                        Else
                            If TIPOS.TIPO_EXPORTACION = 5 Then
                                exportar_int(TIPO)
                            End If
                        End If
                    End If
                End If
            End If
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Creates the export folder when it is missing, which is allowed when it already exists, and
    ''' opens it through the shell. Any failure in either step ends in the same generic error
    ''' notice.
    ''' </summary>
    Public Sub ver_catalogos()

        Try
            My.Computer.FileSystem.CreateDirectory(d_export)
            System.Diagnostics.Process.Start(d_export)
        Catch ex As Exception
            Dim INFO_AVANZ As New info_avanzada
            INFO_AVANZ.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al realizar la operación")
            If INFO_AVANZ.ShowDialog() = Windows.Forms.DialogResult.Yes Then Exit Sub
        End Try

    End Sub

End Class
