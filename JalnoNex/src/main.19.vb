' Exports the movie list as one static HTML catalog page. exportar_int chooses its rows from one
' of three grids according to its TIPO argument. For each row it fills a copy of the per-movie
' template in Export_int_movie with the row's fields, its synopsis file and a resized cover image,
' and keeps the results in an in-memory array. Only after the loops finish does it write
' Export_int_header, the buffered entries and Export_int_foot to index.html in the INT folder
' under d_export. Progress goes through PROGRESO, cancellation is polled through CancelarOperacion
' after rows, and the outcome is shown in an info_avanzada dialog before the page is opened.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Text
Imports System.ComponentModel
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TIPO picks the rows. "seleccion" exports only the selected rows of lista, or of
    ''' lista_filtrado when lista is hidden. "tabla" exports every row of that same grid. "bbdd"
    ''' exports every row of lista_aux after sorting it. Any other value runs no loop, so the page
    ''' gets only the header and footer and the dialog reports 0 entries.
    ''' </summary>
    Sub exportar_int(ByVal TIPO$)
        OcultarGlobales(True)

        ' My.Computer.FileSystem.CreateDirectory does not fail when the folder already exists.
        ' This call and the one for the INT folder sit outside the Try, so an error here goes to
        ' the caller without the error dialog and without ocultar_progreso.
        My.Computer.FileSystem.CreateDirectory(d_export)

        ' l is the row index reused by every loop. CATALOGO is the 1-based number of the next
        ' entry to emit. It names the cover file and picks slot CATALOGO - 1 in lineas_salida, so
        ' after the loops CATALOGO - 1 is the number of entries exported.
        Dim l% = 0, CATALOGO% = 1
        Dim RUTA_CATALOGO$ = ""
        Dim ENTRADA_HTML$ = ""
        Dim PUNTUACION$ = ""
        Dim titulo$ = ""
        Dim URL_EXPORT$ = ""
        ' lineas_salida has 100001 slots (indexes 0 to 100000) and is filled from slot 0 in emit
        ' order. The first slot left as Nothing marks the end for the writing loop. A 100002nd
        ' entry raises IndexOutOfRangeException, which the outer Catch reports as an export error.
        Dim lineas_salida(100000) As String, ln$ = ""
        Dim conv_img As Boolean = False
        Dim SINOPSIS As String = ""

        'Directorio de exportación de HTML
        URL_EXPORT$ = d_export & "INT\"
        My.Computer.FileSystem.CreateDirectory(URL_EXPORT$)
        'Archivo de catálogo HTML
        RUTA_CATALOGO$ = URL_EXPORT$ & "index.html"

        ' v_fil_1 to v_fil_6 decide, in that order, whether the puntuación, director, país,
        ' género, año and reparto placeholders get the row's value or an empty string. All six
        ' start True and nothing below changes them.
        Dim v_fil_1 As Boolean = True
        Dim v_fil_2 As Boolean = True
        Dim v_fil_3 As Boolean = True
        Dim v_fil_4 As Boolean = True
        Dim v_fil_5 As Boolean = True
        Dim v_fil_6 As Boolean = True

        ' When export_imgdefault is True, rows with no cover file at GetImagenDefecto(titulo) are
        ' skipped. When export_incsinopsis is True, rows with no synopsis .ini are skipped. Both
        ' start False, so these checks let every row through.
        Dim export_imgdefault As Boolean = False
        Dim export_incsinopsis As Boolean = False

        ' When reducir is True, each cover is resized to 200 by 286 through ReducirImagenCatalogo,
        ' and only then can an image appear in the entry. int_resolucion is passed unchanged to
        ' FiltrarSinopsis_INT for every synopsis.
        Dim reducir As Boolean = True
        Dim int_resolucion As Integer = -1

        ' Both progress channels are reset to zero before any work starts. Throughout the method
        ' they always receive identical values.
        PROGRESO("1", 0, 0, "Exportando..")
        PROGRESO("2", 0, 0, "Exportando..")

        ' This ListBox is never shown. Its Items collection serves as the set of titles already
        ' emitted, so duplicate titles are dropped. Contains scans the whole collection, so each
        ' check costs more as the export grows.
        Dim ListBox_Local As New ListBox
        ' The writer is declared outside the Try so the Catch can close it. It stays Nothing if
        ' the failure happens before it is opened.
        Dim metro_catalogo As StreamWriter = Nothing

        Try
            Dim RUTA_II$
            ' The folder name passes through QuitarAcentos and then has "." and " " replaced by
            ' "_". The same RUTA_II is used with a backslash as a disk folder and with a forward
            ' slash as a relative URL inside the HTML, so both must stay identical.
            RUTA_II = "caratulas"
            QuitarAcentos(RUTA_II)
            RUTA_II = RUTA_II.Replace(".", "_")
            RUTA_II = RUTA_II.Replace(" ", "_")
            Try
                ' Covers are named 1.jpg, 2.jpg and so on per run, so files from an earlier,
                ' larger export would otherwise linger beside the new ones. Any failure, such as
                ' the folder not existing on the first run, is ignored and the folder is recreated
                ' right after.
                My.Computer.FileSystem.DeleteDirectory(URL_EXPORT$ & RUTA_II & "\", Global.Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)
            Catch ef As Exception
            End Try
            My.Computer.FileSystem.CreateDirectory(URL_EXPORT$ & RUTA_II & "\")

            ' Opening with append set to False truncates an existing index.html at once. Nothing
            ' is written until all rows are processed, so a cancelled run leaves an empty page
            ' while the covers already produced remain.
            metro_catalogo = New StreamWriter(RUTA_CATALOGO$, False, Encoding.Default)
            ListBox_Local.Items.Clear()

            If TIPO = "seleccion" Then
                ' lista and lista_filtrado have different column sets: ctitulo, cestado and so on
                ' for lista; c4 to c10 for lista_filtrado. The Visible flag decides which grid and
                ' which mapping is read.
                If lista.Visible = True Then
                    l = 0
                    Do While l < lista.Rows.Count
                        ' Progress counts every row of the grid, selected or not, against the full
                        ' row count.
                        PROGRESO("1", lista.Rows.Count, l, "Exportando..")
                        PROGRESO("2", lista.Rows.Count, l, "Exportando..")
                        conv_img = False
                        If lista.Rows(l).Selected = True Then
                            ' With Option Strict Off, the Object cell values convert to String
                            ' implicitly. A DBNull cell throws InvalidCastException here, which
                            ' ends the export through the outer Catch.
                            titulo = lista.Item(ctitulo.Index, l).Value
                            PUNTUACION = lista.Item(cestado.Index, l).Value
                            Dim ln_directores As String = lista.Item(cdirector.Index, l).Value
                            Dim ln_paises As String = lista.Item(cpais.Index, l).Value
                            Dim ln_generos As String = lista.Item(cgenero.Index, l).Value
                            Dim ln_años As String = lista.Item(caño.Index, l).Value
                            Dim ln_actores As String = lista.Item(cactores.Index, l).Value
                            ' The duplicate check, the synopsis file name, the cover lookup and
                            ' the ##TITULO## text all use titulo as it stands after this call.
                            FiltrarCadenas(titulo, True)

                            ' The first row with a given title wins, and later rows with the same
                            ' title are skipped. The jump to Omitir_peli also bypasses the
                            ' cancellation check for that row.
                            If ListBox_Local.Items.Contains(titulo) = False Then
                                ListBox_Local.Items.Add(titulo)
                            Else
                                GoTo Omitir_peli
                            End If

                            ' Both existence checks run before any text or image work. A skipped
                            ' row consumes no CATALOGO number, so no gap appears in the cover
                            ' names.
                            If export_imgdefault = True Then
                                If My.Computer.FileSystem.FileExists(GetImagenDefecto(titulo)) = False Then GoTo Omitir_peli
                            End If

                            If export_incsinopsis = True Then
                                If My.Computer.FileSystem.FileExists(d_sinopsis & titulo & ".ini") = False Then GoTo Omitir_peli
                            End If

                            ' Removes any "00 - " to "10 - " marker from the score text: for
                            ' example "07 - X" becomes "X". Replace acts anywhere in the string,
                            ' not only at the start. A cell that yields Nothing makes these calls
                            ' throw NullReferenceException, which the outer Catch reports.
                            PUNTUACION = PUNTUACION.Replace("00 - ", "")
                            PUNTUACION = PUNTUACION.Replace("01 - ", "")
                            PUNTUACION = PUNTUACION.Replace("02 - ", "")
                            PUNTUACION = PUNTUACION.Replace("03 - ", "")
                            PUNTUACION = PUNTUACION.Replace("04 - ", "")
                            PUNTUACION = PUNTUACION.Replace("05 - ", "")
                            PUNTUACION = PUNTUACION.Replace("06 - ", "")
                            PUNTUACION = PUNTUACION.Replace("07 - ", "")
                            PUNTUACION = PUNTUACION.Replace("08 - ", "")
                            PUNTUACION = PUNTUACION.Replace("09 - ", "")
                            PUNTUACION = PUNTUACION.Replace("10 - ", "")

                            Try
                                ' detectEncodingFromByteOrderMarks is True, so a BOM in the file
                                ' overrides Encoding.Default. A missing file, a read error or an
                                ' exception from FiltrarSinopsis_INT all leave the synopsis empty,
                                ' and the entry is still emitted.
                                Dim reader As New System.IO.StreamReader(d_sinopsis & titulo & ".ini", System.Text.Encoding.Default, True)
                                SINOPSIS = reader.ReadToEnd()
                                reader.Close()
                                SINOPSIS = FiltrarSinopsis_INT(SINOPSIS, int_resolucion)
                            Catch efg As Exception
                                SINOPSIS = ""
                            End Try

                            ' Each row starts from a fresh copy of the template text, so
                            ' replacements never carry over between entries.
                            ENTRADA_HTML = Export_int_movie.Text

                            If reducir = True Then
                                ' The target name comes from CATALOGO: the third emitted entry
                                ' writes caratulas\3.jpg. The Boolean result decides whether the
                                ' image placeholder is kept.
                                conv_img = ReducirImagenCatalogo(GetImagenDefecto(titulo), URL_EXPORT$ & RUTA_II & "\" & CATALOGO & ".jpg", 200, 286)
                                If conv_img = True Then
                                    ' Order matters here. #IMAGEN# is turned into #RUTA_IMG#,
                                    ' which the next step fills with the cover path. If the two
                                    ' steps were swapped, the marker would stay literal in the
                                    ' page. When no image was produced, #IMAGEN# is simply
                                    ' removed.
                                    ENTRADA_HTML = ENTRADA_HTML.Replace("#IMAGEN#", "#RUTA_IMG#")
                                Else
                                    ENTRADA_HTML = ENTRADA_HTML.Replace("#IMAGEN#", "")
                                End If
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("#IMAGEN#", "")
                            End If

                            ' Builds a relative URL with a forward slash: with CATALOGO at 3 this
                            ' gives "caratulas/3.jpg". A #RUTA_IMG# written directly in the
                            ' template is filled as well, whether or not a cover was produced.
                            ENTRADA_HTML = ENTRADA_HTML.Replace("#RUTA_IMG#", RUTA_II & "/" & CATALOGO & ".jpg")
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##TITULO##", titulo)

                            ' Each flag either inserts the row's value or blanks the placeholder.
                            ' Either way the placeholder never survives into the page.
                            If v_fil_1 = True Then
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##PUNTUACION##", PUNTUACION)
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##PUNTUACION##", "")
                            End If

                            If v_fil_2 = True Then
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##DIRECTOR##", ln_directores)
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##DIRECTOR##", "")
                            End If

                            If v_fil_3 = True Then
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##PAIS##", ln_paises)
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##PAIS##", "")
                            End If

                            If v_fil_4 = True Then
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##GENERO##", ln_generos)
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##GENERO##", "")
                            End If

                            If v_fil_5 = True Then
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##AÑO##", ln_años)
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##AÑO##", "")
                            End If

                            If v_fil_6 = True Then
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##REPARTO##", ln_actores)
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##REPARTO##", "")
                            End If

                            ' The synopsis goes in last. It is an empty string when the .ini was
                            ' missing or unreadable.
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##SINOPSIS##", SINOPSIS)

                            ' CATALOGO advances only for emitted entries. Example: rows 0 to 4 are
                            ' selected and row 2 repeats a title. The result is four entries in
                            ' slots 0 to 3 with covers 1.jpg to 4.jpg, and the dialog reports 4.
                            lineas_salida(CATALOGO - 1) = ENTRADA_HTML
                            CATALOGO = CATALOGO + 1
                        End If
                        ' Polled after every row, selected or not. On cancel the writer is closed
                        ' and control jumps to et_seguir, which skips writing the page, the
                        ' success dialog and opening the file.
                        If CancelarOperacion() = True Then
                            metro_catalogo.Close()
                            GoTo et_seguir
                        End If
Omitir_peli:
                        l = l + 1
                    Loop
                Else
                    l = 0
                    ' Same processing as the lista loop, but reading lista_filtrado with its own
                    ' column set.
                    Do While l < lista_filtrado.Rows.Count
                        PROGRESO("1", lista_filtrado.Rows.Count, l, "Exportando..")
                        PROGRESO("2", lista_filtrado.Rows.Count, l, "Exportando..")
                        conv_img = False
                        If lista_filtrado.Rows(l).Selected = True Then
                            ' Column mapping for lista_filtrado: c4 title, c5 score, c7 directors,
                            ' c8 countries, c9 genres, c10 years and c6 actors.
                            titulo = lista_filtrado.Item(c4.Index, l).Value
                            PUNTUACION = lista_filtrado.Item(c5.Index, l).Value
                            Dim ln_directores As String = lista_filtrado.Item(c7.Index, l).Value
                            Dim ln_paises As String = lista_filtrado.Item(c8.Index, l).Value
                            Dim ln_generos As String = lista_filtrado.Item(c9.Index, l).Value
                            Dim ln_años As String = lista_filtrado.Item(c10.Index, l).Value
                            Dim ln_actores As String = lista_filtrado.Item(c6.Index, l).Value
                            FiltrarCadenas(titulo, True)

                            If ListBox_Local.Items.Contains(titulo) = False Then
                                ListBox_Local.Items.Add(titulo)
                            Else
                                ' A duplicate jumps to Omitir_peli2, so it gets no entry, no cover
                                ' file and no cancellation check.
                                GoTo Omitir_peli2
                            End If

                            If export_imgdefault = True Then
                                If My.Computer.FileSystem.FileExists(GetImagenDefecto(titulo)) = False Then GoTo Omitir_peli2
                            End If

                            If export_incsinopsis = True Then
                                If My.Computer.FileSystem.FileExists(d_sinopsis & titulo & ".ini") = False Then GoTo Omitir_peli2
                            End If

                            PUNTUACION = PUNTUACION.Replace("00 - ", "")
                            PUNTUACION = PUNTUACION.Replace("01 - ", "")
                            PUNTUACION = PUNTUACION.Replace("02 - ", "")
                            PUNTUACION = PUNTUACION.Replace("03 - ", "")
                            PUNTUACION = PUNTUACION.Replace("04 - ", "")
                            PUNTUACION = PUNTUACION.Replace("05 - ", "")
                            PUNTUACION = PUNTUACION.Replace("06 - ", "")
                            PUNTUACION = PUNTUACION.Replace("07 - ", "")
                            PUNTUACION = PUNTUACION.Replace("08 - ", "")
                            PUNTUACION = PUNTUACION.Replace("09 - ", "")
                            PUNTUACION = PUNTUACION.Replace("10 - ", "")

                            Try
                                Dim reader As New System.IO.StreamReader(d_sinopsis & titulo & ".ini", System.Text.Encoding.Default, True)
                                SINOPSIS = reader.ReadToEnd()
                                reader.Close()
                                SINOPSIS = FiltrarSinopsis_INT(SINOPSIS, int_resolucion)
                            Catch efg As Exception
                                SINOPSIS = ""
                            End Try

                            ENTRADA_HTML = Export_int_movie.Text

                            If reducir = True Then
                                ' Same numbering rule as the first loop: the cover file and its
                                ' slot both come from CATALOGO before it is incremented.
                                conv_img = ReducirImagenCatalogo(GetImagenDefecto(titulo), URL_EXPORT$ & RUTA_II & "\" & CATALOGO & ".jpg", 200, 286)
                                If conv_img = True Then
                                    ENTRADA_HTML = ENTRADA_HTML.Replace("#IMAGEN#", "#RUTA_IMG#")
                                Else
                                    ENTRADA_HTML = ENTRADA_HTML.Replace("#IMAGEN#", "")
                                End If
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("#IMAGEN#", "")
                            End If

                            ENTRADA_HTML = ENTRADA_HTML.Replace("#RUTA_IMG#", RUTA_II & "/" & CATALOGO & ".jpg")
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##TITULO##", titulo)

                            If v_fil_1 = True Then
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##PUNTUACION##", PUNTUACION)
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##PUNTUACION##", "")
                            End If

                            If v_fil_2 = True Then
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##DIRECTOR##", ln_directores)
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##DIRECTOR##", "")
                            End If

                            If v_fil_3 = True Then
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##PAIS##", ln_paises)
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##PAIS##", "")
                            End If

                            If v_fil_4 = True Then
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##GENERO##", ln_generos)
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##GENERO##", "")
                            End If

                            If v_fil_5 = True Then
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##AÑO##", ln_años)
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##AÑO##", "")
                            End If

                            If v_fil_6 = True Then
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##REPARTO##", ln_actores)
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("##REPARTO##", "")
                            End If

                            ENTRADA_HTML = ENTRADA_HTML.Replace("##SINOPSIS##", SINOPSIS)

                            lineas_salida(CATALOGO - 1) = ENTRADA_HTML
                            CATALOGO = CATALOGO + 1
                        End If
                        ' Checked once per row, so cancelling takes effect after the current row
                        ' completes.
                        If CancelarOperacion() = True Then
                            metro_catalogo.Close()
                            GoTo et_seguir
                        End If
Omitir_peli2:
                        l = l + 1
                    Loop
                End If
            ElseIf TIPO = "tabla" Then
                ' "tabla" exports every row regardless of selection, again from whichever grid is
                ' visible.
                If lista.Visible = True Then
                    l = 0
                    Do While l < lista.Rows.Count
                        PROGRESO("1", lista.Rows.Count, l, "Exportando..")
                        PROGRESO("2", lista.Rows.Count, l, "Exportando..")
                        conv_img = False
                        ' Same lista column mapping as the selection branch.
                        titulo = lista.Item(ctitulo.Index, l).Value
                        PUNTUACION = lista.Item(cestado.Index, l).Value
                        Dim ln_directores As String = lista.Item(cdirector.Index, l).Value
                        Dim ln_paises As String = lista.Item(cpais.Index, l).Value
                        Dim ln_generos As String = lista.Item(cgenero.Index, l).Value
                        Dim ln_años As String = lista.Item(caño.Index, l).Value
                        Dim ln_actores As String = lista.Item(cactores.Index, l).Value
                        FiltrarCadenas(titulo, True)

                        If ListBox_Local.Items.Contains(titulo) = False Then
                            ListBox_Local.Items.Add(titulo)
                        Else
                            ' Duplicate or filtered rows jump past the cancellation check, so in
                            ' this branch a cancel is only seen after a row has been emitted.
                            GoTo Omitir_peli3
                        End If

                        If export_imgdefault = True Then
                            If My.Computer.FileSystem.FileExists(GetImagenDefecto(titulo)) = False Then GoTo Omitir_peli3
                        End If

                        If export_incsinopsis = True Then
                            If My.Computer.FileSystem.FileExists(d_sinopsis & titulo & ".ini") = False Then GoTo Omitir_peli3
                        End If

                        PUNTUACION = PUNTUACION.Replace("00 - ", "")
                        PUNTUACION = PUNTUACION.Replace("01 - ", "")
                        PUNTUACION = PUNTUACION.Replace("02 - ", "")
                        PUNTUACION = PUNTUACION.Replace("03 - ", "")
                        PUNTUACION = PUNTUACION.Replace("04 - ", "")
                        PUNTUACION = PUNTUACION.Replace("05 - ", "")
                        PUNTUACION = PUNTUACION.Replace("06 - ", "")
                        PUNTUACION = PUNTUACION.Replace("07 - ", "")
                        PUNTUACION = PUNTUACION.Replace("08 - ", "")
                        PUNTUACION = PUNTUACION.Replace("09 - ", "")
                        PUNTUACION = PUNTUACION.Replace("10 - ", "")

                        Try
                            Dim reader As New System.IO.StreamReader(d_sinopsis & titulo & ".ini", System.Text.Encoding.Default, True)
                            SINOPSIS = reader.ReadToEnd()
                            reader.Close()
                            SINOPSIS = FiltrarSinopsis_INT(SINOPSIS, int_resolucion)
                        Catch efg As Exception
                            SINOPSIS = ""
                        End Try

                        ENTRADA_HTML = Export_int_movie.Text

                        If reducir = True Then
                            ' Cover names continue the same 1-based sequence, so caratulas holds
                            ' exactly as many images as entries that converted.
                            conv_img = ReducirImagenCatalogo(GetImagenDefecto(titulo), URL_EXPORT$ & RUTA_II & "\" & CATALOGO & ".jpg", 200, 286)
                            If conv_img = True Then
                                ENTRADA_HTML = ENTRADA_HTML.Replace("#IMAGEN#", "#RUTA_IMG#")
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("#IMAGEN#", "")
                            End If
                        Else
                            ENTRADA_HTML = ENTRADA_HTML.Replace("#IMAGEN#", "")
                        End If

                        ENTRADA_HTML = ENTRADA_HTML.Replace("#RUTA_IMG#", RUTA_II & "/" & CATALOGO & ".jpg")
                        ENTRADA_HTML = ENTRADA_HTML.Replace("##TITULO##", titulo)

                        If v_fil_1 = True Then
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##PUNTUACION##", PUNTUACION)
                        Else
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##PUNTUACION##", "")
                        End If

                        If v_fil_2 = True Then
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##DIRECTOR##", ln_directores)
                        Else
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##DIRECTOR##", "")
                        End If

                        If v_fil_3 = True Then
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##PAIS##", ln_paises)
                        Else
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##PAIS##", "")
                        End If

                        If v_fil_4 = True Then
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##GENERO##", ln_generos)
                        Else
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##GENERO##", "")
                        End If

                        If v_fil_5 = True Then
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##AÑO##", ln_años)
                        Else
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##AÑO##", "")
                        End If

                        If v_fil_6 = True Then
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##REPARTO##", ln_actores)
                        Else
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##REPARTO##", "")
                        End If

                        ENTRADA_HTML = ENTRADA_HTML.Replace("##SINOPSIS##", SINOPSIS)

                        ' An entry is stored even when its synopsis or cover is missing; only
                        ' duplicates and the optional existence checks drop a row.
                        lineas_salida(CATALOGO - 1) = ENTRADA_HTML
                        CATALOGO = CATALOGO + 1
                        ' Cancellation closes the truncated page unwritten and leaves any covers
                        ' already resized in caratulas.
                        If CancelarOperacion() = True Then
                            metro_catalogo.Close()
                            GoTo et_seguir
                        End If
Omitir_peli3:
                        l = l + 1
                    Loop
                Else
                    ' Same as the lista table loop, reading lista_filtrado with the c-column
                    ' mapping.
                    l = 0
                    Do While l < lista_filtrado.Rows.Count
                        PROGRESO("1", lista_filtrado.Rows.Count, l, "Exportando..")
                        PROGRESO("2", lista_filtrado.Rows.Count, l, "Exportando..")
                        conv_img = False
                        ' c4 holds the title here, as in the filtered selection loop.
                        titulo = lista_filtrado.Item(c4.Index, l).Value
                        PUNTUACION = lista_filtrado.Item(c5.Index, l).Value
                        Dim ln_directores As String = lista_filtrado.Item(c7.Index, l).Value
                        Dim ln_paises As String = lista_filtrado.Item(c8.Index, l).Value
                        Dim ln_generos As String = lista_filtrado.Item(c9.Index, l).Value
                        Dim ln_años As String = lista_filtrado.Item(c10.Index, l).Value
                        Dim ln_actores As String = lista_filtrado.Item(c6.Index, l).Value
                        FiltrarCadenas(titulo, True)

                        If ListBox_Local.Items.Contains(titulo) = False Then
                            ListBox_Local.Items.Add(titulo)
                        Else
                            GoTo Omitir_peli4
                        End If

                        If export_imgdefault = True Then
                            If My.Computer.FileSystem.FileExists(GetImagenDefecto(titulo)) = False Then GoTo Omitir_peli4
                        End If

                        If export_incsinopsis = True Then
                            If My.Computer.FileSystem.FileExists(d_sinopsis & titulo & ".ini") = False Then GoTo Omitir_peli4
                        End If

                        PUNTUACION = PUNTUACION.Replace("00 - ", "")
                        PUNTUACION = PUNTUACION.Replace("01 - ", "")
                        PUNTUACION = PUNTUACION.Replace("02 - ", "")
                        PUNTUACION = PUNTUACION.Replace("03 - ", "")
                        PUNTUACION = PUNTUACION.Replace("04 - ", "")
                        PUNTUACION = PUNTUACION.Replace("05 - ", "")
                        PUNTUACION = PUNTUACION.Replace("06 - ", "")
                        PUNTUACION = PUNTUACION.Replace("07 - ", "")
                        PUNTUACION = PUNTUACION.Replace("08 - ", "")
                        PUNTUACION = PUNTUACION.Replace("09 - ", "")
                        PUNTUACION = PUNTUACION.Replace("10 - ", "")

                        Try
                            Dim reader As New System.IO.StreamReader(d_sinopsis & titulo & ".ini", System.Text.Encoding.Default, True)
                            SINOPSIS = reader.ReadToEnd()
                            reader.Close()
                            SINOPSIS = FiltrarSinopsis_INT(SINOPSIS, int_resolucion)
                        Catch efg As Exception
                            SINOPSIS = ""
                        End Try

                        ENTRADA_HTML = Export_int_movie.Text

                        If reducir = True Then
                            ' Failure of ReducirImagenCatalogo only removes the image placeholder;
                            ' the entry itself is still emitted.
                            conv_img = ReducirImagenCatalogo(GetImagenDefecto(titulo), URL_EXPORT$ & RUTA_II & "\" & CATALOGO & ".jpg", 200, 286)
                            If conv_img = True Then
                                ENTRADA_HTML = ENTRADA_HTML.Replace("#IMAGEN#", "#RUTA_IMG#")
                            Else
                                ENTRADA_HTML = ENTRADA_HTML.Replace("#IMAGEN#", "")
                            End If
                        Else
                            ENTRADA_HTML = ENTRADA_HTML.Replace("#IMAGEN#", "")
                        End If

                        ENTRADA_HTML = ENTRADA_HTML.Replace("#RUTA_IMG#", RUTA_II & "/" & CATALOGO & ".jpg")
                        ENTRADA_HTML = ENTRADA_HTML.Replace("##TITULO##", titulo)

                        If v_fil_1 = True Then
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##PUNTUACION##", PUNTUACION)
                        Else
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##PUNTUACION##", "")
                        End If

                        If v_fil_2 = True Then
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##DIRECTOR##", ln_directores)
                        Else
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##DIRECTOR##", "")
                        End If

                        If v_fil_3 = True Then
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##PAIS##", ln_paises)
                        Else
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##PAIS##", "")
                        End If

                        If v_fil_4 = True Then
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##GENERO##", ln_generos)
                        Else
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##GENERO##", "")
                        End If

                        If v_fil_5 = True Then
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##AÑO##", ln_años)
                        Else
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##AÑO##", "")
                        End If

                        If v_fil_6 = True Then
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##REPARTO##", ln_actores)
                        Else
                            ENTRADA_HTML = ENTRADA_HTML.Replace("##REPARTO##", "")
                        End If

                        ENTRADA_HTML = ENTRADA_HTML.Replace("##SINOPSIS##", SINOPSIS)

                        ' Same slot rule: slot CATALOGO - 1, then CATALOGO advances.
                        lineas_salida(CATALOGO - 1) = ENTRADA_HTML
                        CATALOGO = CATALOGO + 1
                        ' Cancellation here behaves as in the other loops: no page content, no
                        ' dialog, no opening.
                        If CancelarOperacion() = True Then
                            metro_catalogo.Close()
                            GoTo et_seguir
                        End If
Omitir_peli4:
                        l = l + 1
                    Loop
                End If
            ElseIf TIPO = "bbdd" Then
                ' Sorts lista_aux in place by a4, so the catalog is in ascending order of that
                ' column. The grid keeps this new order after the export.
                lista_aux.Sort(a4, ListSortDirection.Ascending)
                l = 0
                Do While l < lista_aux.Rows.Count
                    PROGRESO("1", lista_aux.Rows.Count, l, "Exportando..")
                    PROGRESO("2", lista_aux.Rows.Count, l, "Exportando..")
                    conv_img = False
                    ' Column mapping for lista_aux: a4 title, a5 score, a7 directors, a8
                    ' countries, a9 genres, a10 years and a6 actors.
                    titulo = lista_aux.Item(a4.Index, l).Value
                    PUNTUACION = lista_aux.Item(a5.Index, l).Value
                    Dim ln_directores As String = lista_aux.Item(a7.Index, l).Value
                    Dim ln_paises As String = lista_aux.Item(a8.Index, l).Value
                    Dim ln_generos As String = lista_aux.Item(a9.Index, l).Value
                    Dim ln_años As String = lista_aux.Item(a10.Index, l).Value
                    Dim ln_actores As String = lista_aux.Item(a6.Index, l).Value
                    FiltrarCadenas(titulo, True)

                    If ListBox_Local.Items.Contains(titulo) = False Then
                        ListBox_Local.Items.Add(titulo)
                    Else
                        ' Because the grid is sorted by a4, duplicate titles tend to sit next to
                        ' each other, but the ListBox check catches them in any position.
                        GoTo Omitir_peli5
                    End If

                    If export_imgdefault = True Then
                        If My.Computer.FileSystem.FileExists(GetImagenDefecto(titulo)) = False Then GoTo Omitir_peli5
                    End If

                    If export_incsinopsis = True Then
                        If My.Computer.FileSystem.FileExists(d_sinopsis & titulo & ".ini") = False Then GoTo Omitir_peli5
                    End If

                    PUNTUACION = PUNTUACION.Replace("00 - ", "")
                    PUNTUACION = PUNTUACION.Replace("01 - ", "")
                    PUNTUACION = PUNTUACION.Replace("02 - ", "")
                    PUNTUACION = PUNTUACION.Replace("03 - ", "")
                    PUNTUACION = PUNTUACION.Replace("04 - ", "")
                    PUNTUACION = PUNTUACION.Replace("05 - ", "")
                    PUNTUACION = PUNTUACION.Replace("06 - ", "")
                    PUNTUACION = PUNTUACION.Replace("07 - ", "")
                    PUNTUACION = PUNTUACION.Replace("08 - ", "")
                    PUNTUACION = PUNTUACION.Replace("09 - ", "")
                    PUNTUACION = PUNTUACION.Replace("10 - ", "")

                    Try
                        Dim reader As New System.IO.StreamReader(d_sinopsis & titulo & ".ini", System.Text.Encoding.Default, True)
                        SINOPSIS = reader.ReadToEnd()
                        reader.Close()
                        SINOPSIS = FiltrarSinopsis_INT(SINOPSIS, int_resolucion)
                    Catch efg As Exception
                        SINOPSIS = ""
                    End Try

                    ENTRADA_HTML = Export_int_movie.Text

                    If reducir = True Then
                        ' Covers follow the sorted order, so 1.jpg belongs to the first title
                        ' after sorting.
                        conv_img = ReducirImagenCatalogo(GetImagenDefecto(titulo), URL_EXPORT$ & RUTA_II & "\" & CATALOGO & ".jpg", 200, 286)
                        If conv_img = True Then
                            ENTRADA_HTML = ENTRADA_HTML.Replace("#IMAGEN#", "#RUTA_IMG#")
                        Else
                            ENTRADA_HTML = ENTRADA_HTML.Replace("#IMAGEN#", "")
                        End If
                    Else
                        ENTRADA_HTML = ENTRADA_HTML.Replace("#IMAGEN#", "")
                    End If

                    ENTRADA_HTML = ENTRADA_HTML.Replace("#RUTA_IMG#", RUTA_II & "/" & CATALOGO & ".jpg")
                    ENTRADA_HTML = ENTRADA_HTML.Replace("##TITULO##", titulo)

                    If v_fil_1 = True Then
                        ENTRADA_HTML = ENTRADA_HTML.Replace("##PUNTUACION##", PUNTUACION)
                    Else
                        ENTRADA_HTML = ENTRADA_HTML.Replace("##PUNTUACION##", "")
                    End If

                    If v_fil_2 = True Then
                        ENTRADA_HTML = ENTRADA_HTML.Replace("##DIRECTOR##", ln_directores)
                    Else
                        ENTRADA_HTML = ENTRADA_HTML.Replace("##DIRECTOR##", "")
                    End If

                    If v_fil_3 = True Then
                        ENTRADA_HTML = ENTRADA_HTML.Replace("##PAIS##", ln_paises)
                    Else
                        ENTRADA_HTML = ENTRADA_HTML.Replace("##PAIS##", "")
                    End If

                    If v_fil_4 = True Then
                        ENTRADA_HTML = ENTRADA_HTML.Replace("##GENERO##", ln_generos)
                    Else
                        ENTRADA_HTML = ENTRADA_HTML.Replace("##GENERO##", "")
                    End If

                    If v_fil_5 = True Then
                        ENTRADA_HTML = ENTRADA_HTML.Replace("##AÑO##", ln_años)
                    Else
                        ENTRADA_HTML = ENTRADA_HTML.Replace("##AÑO##", "")
                    End If

                    If v_fil_6 = True Then
                        ENTRADA_HTML = ENTRADA_HTML.Replace("##REPARTO##", ln_actores)
                    Else
                        ENTRADA_HTML = ENTRADA_HTML.Replace("##REPARTO##", "")
                    End If

                    ENTRADA_HTML = ENTRADA_HTML.Replace("##SINOPSIS##", SINOPSIS)

                    ' Entries land in the array in sorted order, which is also the order they
                    ' appear in the page.
                    lineas_salida(CATALOGO - 1) = ENTRADA_HTML
                    CATALOGO = CATALOGO + 1
                    ' Cancellation is polled only for emitted rows in this loop too.
                    If CancelarOperacion() = True Then
                        metro_catalogo.Close()
                        GoTo et_seguir
                    End If
Omitir_peli5:
                    l = l + 1
                Loop
            End If

            ' #LASTUPDATE# becomes a label plus DateTime.Now, formatted by the current culture.
            ' Only carriage returns (vbCr) separate the parts, with no line feeds.
            metro_catalogo.Write(Export_int_header.Text.Replace("#LASTUPDATE#", "Última actualización: " & DateTime.Now))
            metro_catalogo.Write(vbCr)
            metro_catalogo.Write(vbCr)
            ' Writes the buffered entries in order and stops at the first slot equal to
            ' vbNullString. VB's string = treats Nothing and "" as equal, so an entry that renders
            ' to an empty string also ends the output at that point.
            For Each ln In lineas_salida
                If Not ln = vbNullString Then
                    metro_catalogo.Write(ln)
                Else
                    Exit For
                End If
            Next
            metro_catalogo.Write(vbCr)
            ' The footer is written last. Closing the writer flushes everything to index.html.
            metro_catalogo.Write(Export_int_foot.Text)
            metro_catalogo.Close()

            Dim info_as As New info_avanzada()
            ' CATALOGO - 1 is the count of emitted entries. Exactly 1 gets the singular message;
            ' every other count, including 0, gets the plural one.
            If CATALOGO - 1 = 1 Then info_as.aviso_extendido(TIPO_AVISO.DONE, "Catálogo exportado con exito" + vbCr + vbCr + "Se ha exportado 1 entrada.")
            If Not CATALOGO - 1 = 1 Then info_as.aviso_extendido(TIPO_AVISO.DONE, "Catálogo exportado con exito" & vbCr & vbCr & "Se han exportado " & (CATALOGO - 1) & " entradas.")
            ' The dialog is modal, and whichever button closes it, execution continues the same
            ' way.
            If info_as.ShowDialog() = System.Windows.Forms.DialogResult.Yes Then

            End If

            Try
                ' Process.Start on the .html path opens it with the shell's default handler. If
                ' that throws, the d_export folder is opened instead, and a failure of that is
                ' ignored.
                System.Diagnostics.Process.Start(RUTA_CATALOGO$)
            Catch efg As Exception
                Try
                    System.Diagnostics.Process.Start(d_export)
                Catch efyg As Exception
                End Try
            End Try
' Target of every cancellation jump. It is reached with the writer already closed and nothing
' written to the page.
et_seguir:
        Catch ex As Exception
            ' Closing the writer here keeps whatever was written, so an error during the final
            ' write can leave a partial index.html.
            If metro_catalogo IsNot Nothing Then metro_catalogo.Close()
            Dim info_as As New info_avanzada()
            info_as.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al exportar el catálogo")
            If info_as.ShowDialog() = System.Windows.Forms.DialogResult.Yes Then

            End If
        End Try
        ' Runs after a normal finish, after a cancellation and after an error caught by the Catch.
        ' It does not run when the directory creation before the Try throws.
        ocultar_progreso(True)
    End Sub

End Class
