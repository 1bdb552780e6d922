' Writes the movie catalogue to one HTML file chosen in an options dialog, plus a sibling folder
' of cover images. exportar_html reads the options once, then walks one of three grids depending
' on TIPO: the selected rows, every row of the visible grid, or the sorted auxiliary grid. For
' each row that is not skipped as a duplicate or for lacking a cover or synopsis file, it fills
' the per-entry template in ExportMovie.Text by replacing #TOKEN# placeholders, stores the result
' in a slot array and appends a link to a running index. The counter CONTADOR ties these together:
' it numbers each entry's image file, named anchor and index link, and CONTADOR - 1 is the total
' reported. The file is written only after every row is processed, in the order header, index,
' second header, entries, footer.
Imports JalnoNex.Export2HTML
Imports System.IO
Imports System.Text
Imports System.ComponentModel
Imports JalnoNex.System_dialog
Imports System.Management
Imports IWshRuntimeLibrary
Imports System.Net.Mail
Imports JalnoNex.Servicios


Partial Public Class main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the whole export for TIPO "seleccion", "tabla" or "bbdd". Any other value skips every
    ''' row and still writes a catalogue with header, footer and a total of 0. If the options dialog
    ''' is not accepted, no HTML is written and only the closing ocultar_progreso call runs. Errors
    ''' inside the main Try close the writer and show a critical notice instead of propagating to
    ''' the caller.
    ''' </summary>
    Sub exportar_html(ByVal TIPO As String)
        ' Runs before the options dialog, so it happens even when the user cancels;
        ' ocultar_progreso at the end runs on both paths.
        OcultarGlobales(True)

        ' Makes sure the default export folder exists before it is offered to the dialog and used
        ' as the fallback folder to open at the end.
        My.Computer.FileSystem.CreateDirectory(Sistema.d_export)

        ' ruta_html is the full HTML path as typed, carpeta its folder with a trailing backslash,
        ' and ruta_final the cleaned file name used as the cover folder name.
        Dim ruta_html, ruta_final, carpeta, SALIDA, SINOPSIS As String

        ' Options read once from the dialog and constant for the whole run, so every row is
        ' filtered and filled with the same choices.
        Dim export_al_imagen, exportado, exportar_puntuacion, exportar_director, exportar_pais, exportar_genero, exportar_actores, exportar_año As Boolean
        ' CONTADOR is the 1-based number of the next entry to be stored; index is the row being
        ' read from the current grid.
        Dim CONTADOR, index As Integer
        ' ANCADIR_INDICE accumulates the index links across the whole run, while the field strings
        ' are overwritten for each row.
        Dim ANCADIR_INDICE, ANCADIR_VOLVER, tamaños_img, TITULO, PUNTUACION, DIRECTOR, PAIS, GENERO, AÑO, REPARTO, _
        ADDTEMPLATEOK, colorear_export As String
        ' One filled entry per slot, in export order, from slot 0 upward. There are 100001 slots,
        ' and storing past the last one throws, which the outer Catch reports as a failed export.
        ' The writing loop stops at the first empty slot, so entries must stay contiguous.
        Dim ADDTEMPLATE(100000) As String
        Dim exportar_imagenes, exportar_sinopsis As Boolean

        carpeta = ""
        ruta_html = ""
        index = 0
        ' Starts at 1, so the first stored entry gets image 1.jpg and anchor 1; after the loops
        ' CONTADOR - 1 is the number of entries stored.
        CONTADOR = 1
        ruta_final = ""
        ADDTEMPLATEOK = ""
        exportado = False
        colorear_export = ""
        ' Back-to-index row put into each entry through #VOLVER#. The word green here acts as a
        ' colour placeholder and is swapped for the chosen colour once the dialog closes.
        ANCADIR_VOLVER = "<tr><td colspan=""7"" class=""blk""><a href=""#TOP""><span style=""background-color: green""><font color=""white"">Volver al índice</font></span></a></td>"
        SALIDA = ""
        ANCADIR_INDICE = ""
        TITULO = ""
        PUNTUACION = ""
        DIRECTOR = ""
        PAIS = ""
        GENERO = ""
        AÑO = ""
        REPARTO = ""
        SINOPSIS = ""


        Dim ExportOpciones As New Export2HTML
        ' When CuentaAdministrador is False, the dialog is given C:\ as its export folder;
        ' otherwise it gets the application's export folder.
        If CuentaAdministrador = False Then
            ExportOpciones.d_export = "C:\"
        Else
            ExportOpciones.d_export = Sistema.d_export
        End If

        ' Defaults to original size, which is kept if none of the three size options is checked.
        tamaños_img = "3"
        If ExportOpciones.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Size 1 gives 120x165 covers, size 2 gives 240x340, and size 3 copies the cover
            ' unchanged. The same codes select the matching img tag later.
            If ExportOpciones.SIZE1.Checked = True Then
                tamaños_img = "1"
            ElseIf ExportOpciones.SIZE2.Checked = True Then
                tamaños_img = "2"
            ElseIf ExportOpciones.SIZE3.Checked = True Then
                tamaños_img = "3"
            End If

            ' Each flag decides whether its #TOKEN# receives the row's value or is blanked.
            exportar_puntuacion = ExportOpciones.MPuntuacion.Checked
            exportar_director = ExportOpciones.MDirector.Checked
            exportar_pais = ExportOpciones.MPais.Checked
            exportar_genero = ExportOpciones.MGenero.Checked
            exportar_año = ExportOpciones.MAño.Checked
            exportar_actores = ExportOpciones.MReparto.Checked

            ' SinImagenes and SinSinopsis act as filters: when checked, rows whose cover file or
            ' synopsis file does not exist are left out entirely. Imagenes decides whether a cover
            ' is written at all.
            exportar_imagenes = ExportOpciones.SinImagenes.Checked
            exportar_sinopsis = ExportOpciones.SinSinopsis.Checked
            export_al_imagen = ExportOpciones.Imagenes.Checked

            ' The first checked option wins. If none is checked, colorear_export stays empty and
            ' the Replace calls below remove the word green instead of swapping it.
            If ExportOpciones.c1.Checked = True Then
                colorear_export = "green"
            ElseIf ExportOpciones.c2.Checked = True Then
                colorear_export = "firebrick"
            ElseIf ExportOpciones.c3.Checked = True Then
                colorear_export = "darkcyan"
            ElseIf ExportOpciones.c4.Checked = True Then
                colorear_export = "steelblue"
            ElseIf ExportOpciones.c5.Checked = True Then
                colorear_export = "slategray"
            ElseIf ExportOpciones.c6.Checked = True Then
                colorear_export = "navy"
            ElseIf ExportOpciones.c7.Checked = True Then
                colorear_export = "mediumpurple"
            ElseIf ExportOpciones.c8.Checked = True Then
                colorear_export = "mediumvioletred"
            ElseIf ExportOpciones.c9.Checked = True Then
                colorear_export = "darkorange"
            ElseIf ExportOpciones.c10.Checked = True Then
                colorear_export = "black"
            End If

            ' Example: with c2 checked, the back link's background becomes firebrick. The first
            ' header gets the same substitution when the file is written.
            ANCADIR_VOLVER = ANCADIR_VOLVER.Replace("green", colorear_export)

            ' Both progress bars start at zero before any file work; each row later reports its
            ' index against the grid's row count.
            PROGRESO("1", 0, 0, "Exportando..")
            PROGRESO("2", 0, 0, "Exportando..")
            goProgress.NoCancelable()

            ' Invisible list used only as a record of titles already stored in this run. A later
            ' row with the same title is skipped, so it cannot claim a new number.
            Dim lista_ini As New ListBox
            ' Declared outside the Try so the Catch can close it if the failure happens after the
            ' file is opened.
            Dim objWriter As System.IO.StreamWriter = Nothing
            Try
                ' Worked example: for D:\cat\Mis pelis.v2.html, carpeta becomes D:\cat\ and
                ' ruta_final, after dots and spaces become underscores, becomes Mis_pelis_v2.
                ' Covers then go to D:\cat\Mis_pelis_v2\1.jpg, 2.jpg and so on.
                carpeta = System.IO.Path.GetDirectoryName(ExportOpciones.RUTA.Text)
                carpeta = carpeta + "\"
                ' The HTML is written to this path exactly as typed; only the cover folder name is
                ' cleaned.
                ruta_html = ExportOpciones.RUTA.Text
                ruta_final = System.IO.Path.GetFileNameWithoutExtension(ExportOpciones.RUTA.Text)
                QuitarAcentos(ruta_final)
                ' Dots and spaces are replaced because ruta_final is both the folder name on disk
                ' and the relative src prefix written into the HTML.
                ruta_final = ruta_final.Replace(".", "_")
                ruta_final = ruta_final.Replace(" ", "_")
                ' Removes the cover folder left by an earlier export to the same file name, so old
                ' numbered images cannot mix with new ones. A missing folder or a failed delete is
                ' ignored and the run continues.
                Try
                    My.Computer.FileSystem.DeleteDirectory(carpeta + ruta_final + "\", FileIO.DeleteDirectoryOption.DeleteAllContents)
                Catch ex As Exception
                End Try
                ' Recreated empty here, before the first image is written into it.
                My.Computer.FileSystem.CreateDirectory(carpeta + ruta_final + "\")

                ' Opened with append set to False, so an existing catalogue at this path is
                ' overwritten, using the system's default encoding. Nothing is written to it until
                ' every row has been processed.
                objWriter = New System.IO.StreamWriter(ruta_html, False, System.Text.Encoding.Default)
                lista_ini.Items.Clear()
                ' Selection mode: only rows highlighted in whichever grid is showing are exported,
                ' in grid order.
                If TIPO = "seleccion" Then 'LAS PELICULAS SELECCIONADAS
                    ' lista and lista_filtrado have different column objects, so each grid has its
                    ' own loop reading its own columns.
                    If lista.Visible = True Then
                        index = 0
                        While index < lista.Rows.Count
                            PROGRESO("1", lista.Rows.Count, index, "Exportando..")
                            PROGRESO("2", lista.Rows.Count, index, "Exportando..")

                            ' Cleared for each row; only the cover step below sets it again, and
                            ' it is read only when covers are on.
                            exportado = False
                            If lista.Rows(index).Selected = True Then
                                ' cestado holds the score text, whose numeric prefix is stripped
                                ' below.
                                TITULO = lista(ctitulo.Index, index).Value
                                PUNTUACION = lista(cestado.Index, index).Value
                                DIRECTOR = lista(cdirector.Index, index).Value
                                PAIS = lista(cpais.Index, index).Value
                                GENERO = lista(cgenero.Index, index).Value
                                AÑO = lista(caño.Index, index).Value
                                REPARTO = lista(cactores.Index, index).Value
                                ' The title as it stands after this call is what the duplicate
                                ' check, the cover lookup, the synopsis file name and the output
                                ' all use.
                                FiltrarCadenas(TITULO, True)

                                ' Duplicates are judged on that title, and the first occurrence
                                ' wins.
                                If Not lista_ini.Items.Contains(TITULO) Then
                                    lista_ini.Items.Add(TITULO)
                                Else
                                    ' Jumps past the store and the CONTADOR increment, so skipped
                                    ' rows leave no gap in image numbers, anchors or array slots.
                                    GoTo saltar
                                End If

                                If exportar_imagenes = True Then 'NO LA EXPORTARE SI NO TIENE IMAGEN PROPIA
                                    ' GetImagenDefecto gives the cover path that is checked here
                                    ' and later copied or resized.
                                    If My.Computer.FileSystem.FileExists(GetImagenDefecto(TITULO)) = False Then
                                        GoTo saltar
                                    End If
                                End If


                                If exportar_sinopsis = True Then 'NO LA EXPORTARE SI NO TIENE SINOPSIS
                                    ' The synopsis file is d_sinopsis plus the title plus .ini,
                                    ' which is the same path read below.
                                    If My.Computer.FileSystem.FileExists(d_sinopsis + TITULO + ".ini") = False Then
                                        GoTo saltar
                                    End If
                                End If


                                ' Strips the two-digit prefix from the score text. Example: 07 -
                                ' Buena becomes Buena. Replace works anywhere in the string, not
                                ' only at the start, and text without a prefix passes through
                                ' unchanged.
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

                                ' Opened with byte-order-mark detection on, so a file with a BOM
                                ' is read in that encoding and a file without one uses the system
                                ' default.
                                Try 'CARGAR SINOPSIS
                                    Dim myFile As New System.IO.StreamReader(d_sinopsis + TITULO + ".ini", System.Text.Encoding.Default, True)
                                    SINOPSIS = myFile.ReadToEnd
                                    myFile.Close()
                                    ' Wraps each line of forty dashes in br tags so it sits on its
                                    ' own line in the page.
                                    SINOPSIS = SINOPSIS.Replace("----------------------------------------", "<br>----------------------------------------<br>")
                                Catch ex As Exception
                                    ' Any read failure, including a missing file when the synopsis
                                    ' filter is off, gives an empty synopsis rather than the
                                    ' previous row's text.
                                    SINOPSIS = ""
                                End Try

                                ' Each row begins again from the unfilled template text, and the
                                ' Replace calls below fill it token by token.
                                SALIDA = ExportMovie.Text
                                ' When covers are off, no image file is made and #IMAGEN# is
                                ' simply blanked.
                                If export_al_imagen = True Then
                                    If tamaños_img = "1" Then
                                        ' Reduced to 120x165 into the numbered file; the Boolean
                                        ' it returns decides whether an img tag is emitted.
                                        exportado = ReducirImagenCatalogo(GetImagenDefecto(TITULO), carpeta & ruta_final & "\" & CONTADOR & ".jpg", 120, 165)
                                    ElseIf tamaños_img = "2" Then
                                        exportado = ReducirImagenCatalogo(GetImagenDefecto(TITULO), carpeta & ruta_final & "\" & CONTADOR & ".jpg", 240, 340)
                                    ElseIf tamaños_img = "3" Then
                                        Try
                                            ' The original cover is copied unchanged, overwriting
                                            ' any file of that name, and gets the numbered .jpg
                                            ' name whatever its source name.
                                            My.Computer.FileSystem.CopyFile(GetImagenDefecto(TITULO), carpeta & ruta_final & "\" & CONTADOR & ".jpg", True)
                                            exportado = True
                                        Catch ex As Exception
                                            exportado = False
                                        End Try
                                    End If

                                    ' The img tag is inserted only when the cover file was
                                    ' produced; otherwise #IMAGEN# is blanked so the entry shows
                                    ' no image.
                                    If exportado = True Then
                                        If tamaños_img = "1" Then
                                            ' The inserted tag itself contains #RUTA_IMG# and
                                            ' #TITULO#, which is why #IMAGEN# must be replaced
                                            ' before those two tokens.
                                            SALIDA = SALIDA.Replace("#IMAGEN#", "<img width=""120"" height=""165"" src=""#RUTA_IMG#"" alt=""Carátula de: #TITULO#"" />""")
                                        ElseIf tamaños_img = "2" Then
                                            SALIDA = SALIDA.Replace("#IMAGEN#", "<img width=""240"" height=""340"" src=""#RUTA_IMG#"" alt=""Carátula de: #TITULO#"" />""")
                                        ElseIf tamaños_img = "3" Then
                                            SALIDA = SALIDA.Replace("#IMAGEN#", "<img src=""#RUTA_IMG#"" alt=""Carátula de: #TITULO#"" />""")
                                        End If
                                    Else
                                        SALIDA = SALIDA.Replace("#IMAGEN#", "")
                                    End If
                                Else
                                    SALIDA = SALIDA.Replace("#IMAGEN#", "")
                                End If

                                ' Relative to the HTML file, which sits in carpeta next to the
                                ' cover folder. Example: entry 3 gets Mis_pelis_v2\3.jpg.
                                SALIDA = SALIDA.Replace("#RUTA_IMG#", ruta_final & "\" & CONTADOR & ".jpg")
                                SALIDA = SALIDA.Replace("#TITULO#", TITULO)

                                ' Each optional field follows the same rule: the value when its
                                ' option is checked, otherwise an empty string, so no #TOKEN# text
                                ' is left in the page.
                                If exportar_puntuacion = True Then
                                    SALIDA = SALIDA.Replace("#PUNTUACION#", PUNTUACION)
                                Else
                                    SALIDA = SALIDA.Replace("#PUNTUACION#", "")
                                End If

                                If exportar_director = True Then
                                    SALIDA = SALIDA.Replace("#DIRECTOR#", DIRECTOR)
                                Else
                                    SALIDA = SALIDA.Replace("#DIRECTOR#", "")
                                End If


                                If exportar_pais = True Then
                                    SALIDA = SALIDA.Replace("#PAIS#", PAIS)
                                Else
                                    SALIDA = SALIDA.Replace("#PAIS#", "")
                                End If


                                If exportar_genero = True Then
                                    SALIDA = SALIDA.Replace("#GENERO#", GENERO)
                                Else
                                    SALIDA = SALIDA.Replace("#GENERO#", "")
                                End If


                                If exportar_año = True Then
                                    SALIDA = SALIDA.Replace("#AÑO#", AÑO)
                                Else
                                    SALIDA = SALIDA.Replace("#AÑO#", "")
                                End If


                                If exportar_actores = True Then
                                    SALIDA = SALIDA.Replace("#REPARTO#", REPARTO)
                                Else
                                    SALIDA = SALIDA.Replace("#REPARTO#", "")
                                End If
                                ' The synopsis is inserted whenever it was read, regardless of the
                                ' field options.
                                SALIDA = SALIDA.Replace("#SINOPSIS#", SINOPSIS)
                                ' Named anchor numbered with CONTADOR, for example <a
                                ' name="4"></a> for the fourth entry. The index link built below
                                ' points to it.
                                SALIDA = SALIDA.Replace("#MARCADOR#", "<a name=""" & CONTADOR & """></a>")
                                ' Plain number, for templates that show the entry's position.
                                SALIDA = SALIDA.Replace("#CONTADOR#", CONTADOR)
                                ' The first link has no leading separator; later ones are prefixed
                                ' with a carriage return and a br.
                                If ANCADIR_INDICE = "" Then
                                    ' The double # is a literal hash followed by the #CONTADOR#
                                    ' token: for entry 4 it becomes href="#4", pointing at the
                                    ' anchor above.
                                    ANCADIR_INDICE = "<a href=""##CONTADOR#"" target=""_self""> #TITULO# </a>"
                                Else
                                    ANCADIR_INDICE = ANCADIR_INDICE + vbCr + "<br><a href=""##CONTADOR#"" target=""_self""> #TITULO# </a>"
                                End If
                                ' Earlier links were already filled in, so only the link just
                                ' appended still carries the tokens.
                                ANCADIR_INDICE = ANCADIR_INDICE.Replace("#CONTADOR#", CONTADOR)
                                ANCADIR_INDICE = ANCADIR_INDICE.Replace("#TITULO#", TITULO)
                                ' #VOLVER# is filled last, with the coloured back-to-index row
                                ' built before the loop.
                                SALIDA = SALIDA.Replace("#VOLVER#", ANCADIR_VOLVER)
                                ' Slot CONTADOR - 1 keeps the array contiguous from 0. The
                                ' increment after it gives the next entry's number and the running
                                ' total.
                                ADDTEMPLATE(CONTADOR - 1) = SALIDA
                                CONTADOR = CONTADOR + 1
                            End If
' Reached by every skip and by unselected rows; only the row index moves on.
saltar:
                            index = index + 1
                        End While
                    Else
                        ' Same steps as above against the filtered grid, used when lista is
                        ' hidden. c4 to c10 here are that grid's columns, unrelated to the colour
                        ' options ExportOpciones.c1 to c10.
                        index = 0
                        While index < lista_filtrado.Rows.Count
                            PROGRESO("1", lista_filtrado.Rows.Count, index, "Exportando..")
                            PROGRESO("2", lista_filtrado.Rows.Count, index, "Exportando..")

                            exportado = False
                            If lista_filtrado.Rows(index).Selected = True Then
                                ' Column mapping in this grid: c4 title, c5 score, c7 director, c8
                                ' country, c9 genre, c10 year, c6 cast.
                                TITULO = lista_filtrado(c4.Index, index).Value
                                PUNTUACION = lista_filtrado(c5.Index, index).Value
                                DIRECTOR = lista_filtrado(c7.Index, index).Value
                                PAIS = lista_filtrado(c8.Index, index).Value
                                GENERO = lista_filtrado(c9.Index, index).Value
                                AÑO = lista_filtrado(c10.Index, index).Value
                                REPARTO = lista_filtrado(c6.Index, index).Value
                                FiltrarCadenas(TITULO, True)

                                ' A title skipped here was already stored earlier in this run,
                                ' from this grid.
                                If Not lista_ini.Items.Contains(TITULO) Then
                                    lista_ini.Items.Add(TITULO)
                                Else
                                    ' Like saltar above, this leaves CONTADOR unchanged.
                                    GoTo saltar2
                                End If

                                If exportar_imagenes = True Then 'NO LA EXPORTARE SI NO TIENE IMAGEN PROPIA
                                    If My.Computer.FileSystem.FileExists(GetImagenDefecto(TITULO)) = False Then
                                        GoTo saltar2
                                    End If
                                End If


                                If exportar_sinopsis = True Then 'NO LA EXPORTARE SI NO TIENE SINOPSIS
                                    If My.Computer.FileSystem.FileExists(d_sinopsis + TITULO + ".ini") = False Then
                                        GoTo saltar2
                                    End If
                                End If


                                ' Score prefixes 00 to 10 are removed as in the first loop.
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

                                Try 'CARGAR SINOPSIS
                                    Dim myFile As New System.IO.StreamReader(d_sinopsis + TITULO + ".ini", System.Text.Encoding.Default, True)
                                    SINOPSIS = myFile.ReadToEnd
                                    myFile.Close()
                                    SINOPSIS = SINOPSIS.Replace("----------------------------------------", "<br>----------------------------------------<br>")
                                Catch ex As Exception
                                    SINOPSIS = ""
                                End Try

                                ' Every entry is rendered from this template, so any token in it
                                ' with no matching Replace stays as literal text in the page.
                                SALIDA = ExportMovie.Text
                                If export_al_imagen = True Then
                                    If tamaños_img = "1" Then
                                        exportado = ReducirImagenCatalogo(GetImagenDefecto(TITULO), carpeta & ruta_final & "\" & CONTADOR & ".jpg", 120, 165)
                                    ElseIf tamaños_img = "2" Then
                                        exportado = ReducirImagenCatalogo(GetImagenDefecto(TITULO), carpeta & ruta_final & "\" & CONTADOR & ".jpg", 240, 340)
                                    ElseIf tamaños_img = "3" Then
                                        Try
                                            My.Computer.FileSystem.CopyFile(GetImagenDefecto(TITULO), carpeta & ruta_final & "\" & CONTADOR & ".jpg", True)
                                            exportado = True
                                        Catch ex As Exception
                                            exportado = False
                                        End Try
                                    End If

                                    If exportado = True Then
                                        If tamaños_img = "1" Then
                                            SALIDA = SALIDA.Replace("#IMAGEN#", "<img width=""120"" height=""165"" src=""#RUTA_IMG#"" alt=""Carátula de: #TITULO#"" />""")
                                        ElseIf tamaños_img = "2" Then
                                            SALIDA = SALIDA.Replace("#IMAGEN#", "<img width=""240"" height=""340"" src=""#RUTA_IMG#"" alt=""Carátula de: #TITULO#"" />""")
                                        ElseIf tamaños_img = "3" Then
                                            SALIDA = SALIDA.Replace("#IMAGEN#", "<img src=""#RUTA_IMG#"" alt=""Carátula de: #TITULO#"" />""")
                                        End If
                                    Else
                                        SALIDA = SALIDA.Replace("#IMAGEN#", "")
                                    End If
                                Else
                                    SALIDA = SALIDA.Replace("#IMAGEN#", "")
                                End If

                                ' Replaced even when #IMAGEN# was blanked, so a template that uses
                                ' #RUTA_IMG# directly still gets the numbered path.
                                SALIDA = SALIDA.Replace("#RUTA_IMG#", ruta_final & "\" & CONTADOR & ".jpg")
                                SALIDA = SALIDA.Replace("#TITULO#", TITULO)

                                If exportar_puntuacion = True Then
                                    SALIDA = SALIDA.Replace("#PUNTUACION#", PUNTUACION)
                                Else
                                    SALIDA = SALIDA.Replace("#PUNTUACION#", "")
                                End If

                                If exportar_director = True Then
                                    SALIDA = SALIDA.Replace("#DIRECTOR#", DIRECTOR)
                                Else
                                    SALIDA = SALIDA.Replace("#DIRECTOR#", "")
                                End If


                                If exportar_pais = True Then
                                    SALIDA = SALIDA.Replace("#PAIS#", PAIS)
                                Else
                                    SALIDA = SALIDA.Replace("#PAIS#", "")
                                End If


                                If exportar_genero = True Then
                                    SALIDA = SALIDA.Replace("#GENERO#", GENERO)
                                Else
                                    SALIDA = SALIDA.Replace("#GENERO#", "")
                                End If


                                If exportar_año = True Then
                                    SALIDA = SALIDA.Replace("#AÑO#", AÑO)
                                Else
                                    SALIDA = SALIDA.Replace("#AÑO#", "")
                                End If


                                If exportar_actores = True Then
                                    SALIDA = SALIDA.Replace("#REPARTO#", REPARTO)
                                Else
                                    SALIDA = SALIDA.Replace("#REPARTO#", "")
                                End If
                                SALIDA = SALIDA.Replace("#SINOPSIS#", SINOPSIS)
                                ' The entry anchor and the index link use the same CONTADOR, which
                                ' has not yet been incremented.
                                SALIDA = SALIDA.Replace("#MARCADOR#", "<a name=""" & CONTADOR & """></a>")
                                SALIDA = SALIDA.Replace("#CONTADOR#", CONTADOR)
                                If ANCADIR_INDICE = "" Then
                                    ANCADIR_INDICE = "<a href=""##CONTADOR#"" target=""_self""> #TITULO# </a>"
                                Else
                                    ANCADIR_INDICE = ANCADIR_INDICE + vbCr + "<br><a href=""##CONTADOR#"" target=""_self""> #TITULO# </a>"
                                End If
                                ANCADIR_INDICE = ANCADIR_INDICE.Replace("#CONTADOR#", CONTADOR)
                                ANCADIR_INDICE = ANCADIR_INDICE.Replace("#TITULO#", TITULO)
                                SALIDA = SALIDA.Replace("#VOLVER#", ANCADIR_VOLVER)
                                ' Filled entry stored; CONTADOR then moves on to the next number.
                                ADDTEMPLATE(CONTADOR - 1) = SALIDA
                                CONTADOR = CONTADOR + 1
                            End If
' Only unselected or skipped rows reach this label without passing through the store.
saltar2:
                            index = index + 1
                        End While
                    End If
                ElseIf TIPO = "tabla" Then
                    If lista.Visible = True Then
                        index = 0
                        While index < lista.Rows.Count
                            PROGRESO("1", lista.Rows.Count, index, "Exportando..")
                            PROGRESO("2", lista.Rows.Count, index, "Exportando..")

                            exportado = False
                            ' There is no selection test here, so the fields are read for every
                            ' row.
                            TITULO = lista(ctitulo.Index, index).Value
                            PUNTUACION = lista(cestado.Index, index).Value
                            DIRECTOR = lista(cdirector.Index, index).Value
                            PAIS = lista(cpais.Index, index).Value
                            GENERO = lista(cgenero.Index, index).Value
                            AÑO = lista(caño.Index, index).Value
                            REPARTO = lista(cactores.Index, index).Value
                            FiltrarCadenas(TITULO, True)

                            If Not lista_ini.Items.Contains(TITULO) Then
                                lista_ini.Items.Add(TITULO)
                            Else
                                ' saltar3 sits after the CONTADOR increment, so a skip only
                                ' advances the row index.
                                GoTo saltar3
                            End If

                            If exportar_imagenes = True Then 'NO LA EXPORTARE SI NO TIENE IMAGEN PROPIA
                                If My.Computer.FileSystem.FileExists(GetImagenDefecto(TITULO)) = False Then
                                    GoTo saltar3
                                End If
                            End If


                            If exportar_sinopsis = True Then 'NO LA EXPORTARE SI NO TIENE SINOPSIS
                                If My.Computer.FileSystem.FileExists(d_sinopsis + TITULO + ".ini") = False Then
                                    GoTo saltar3
                                End If
                            End If

                            ' Same prefix stripping as in the selection loops.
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

                            Try 'CARGAR SINOPSIS
                                Dim myFile As New System.IO.StreamReader(d_sinopsis + TITULO + ".ini", System.Text.Encoding.Default, True)
                                SINOPSIS = myFile.ReadToEnd
                                myFile.Close()
                                SINOPSIS = SINOPSIS.Replace("----------------------------------------", "<br>----------------------------------------<br>")
                            Catch ex As Exception
                                SINOPSIS = ""
                            End Try

                            ' The template is restarted for each row, as in the selection loops.
                            SALIDA = ExportMovie.Text

                            If export_al_imagen = True Then
                                If tamaños_img = "1" Then
                                    exportado = ReducirImagenCatalogo(GetImagenDefecto(TITULO), carpeta & ruta_final & "\" & CONTADOR & ".jpg", 120, 165)
                                ElseIf tamaños_img = "2" Then
                                    exportado = ReducirImagenCatalogo(GetImagenDefecto(TITULO), carpeta & ruta_final & "\" & CONTADOR & ".jpg", 240, 340)
                                ElseIf tamaños_img = "3" Then
                                    Try
                                        My.Computer.FileSystem.CopyFile(GetImagenDefecto(TITULO), carpeta & ruta_final & "\" & CONTADOR & ".jpg", True)
                                        exportado = True
                                    Catch ex As Exception
                                        exportado = False
                                    End Try
                                End If

                                If exportado = True Then
                                    If tamaños_img = "1" Then
                                        SALIDA = SALIDA.Replace("#IMAGEN#", "<img width=""120"" height=""165"" src=""#RUTA_IMG#"" alt=""Carátula de: #TITULO#"" />""")
                                    ElseIf tamaños_img = "2" Then
                                        SALIDA = SALIDA.Replace("#IMAGEN#", "<img width=""240"" height=""340"" src=""#RUTA_IMG#"" alt=""Carátula de: #TITULO#"" />""")
                                    ElseIf tamaños_img = "3" Then
                                        SALIDA = SALIDA.Replace("#IMAGEN#", "<img src=""#RUTA_IMG#"" alt=""Carátula de: #TITULO#"" />""")
                                    End If
                                Else
                                    SALIDA = SALIDA.Replace("#IMAGEN#", "")
                                End If
                            Else
                                SALIDA = SALIDA.Replace("#IMAGEN#", "")
                            End If

                            ' Cover path token filled after #IMAGEN#, so the inserted tag receives
                            ' it.
                            SALIDA = SALIDA.Replace("#RUTA_IMG#", ruta_final & "\" & CONTADOR & ".jpg")
                            SALIDA = SALIDA.Replace("#TITULO#", TITULO)

                            If exportar_puntuacion = True Then
                                SALIDA = SALIDA.Replace("#PUNTUACION#", PUNTUACION)
                            Else
                                SALIDA = SALIDA.Replace("#PUNTUACION#", "")
                            End If

                            If exportar_director = True Then
                                SALIDA = SALIDA.Replace("#DIRECTOR#", DIRECTOR)
                            Else
                                SALIDA = SALIDA.Replace("#DIRECTOR#", "")
                            End If


                            If exportar_pais = True Then
                                SALIDA = SALIDA.Replace("#PAIS#", PAIS)
                            Else
                                SALIDA = SALIDA.Replace("#PAIS#", "")
                            End If


                            If exportar_genero = True Then
                                SALIDA = SALIDA.Replace("#GENERO#", GENERO)
                            Else
                                SALIDA = SALIDA.Replace("#GENERO#", "")
                            End If


                            If exportar_año = True Then
                                SALIDA = SALIDA.Replace("#AÑO#", AÑO)
                            Else
                                SALIDA = SALIDA.Replace("#AÑO#", "")
                            End If


                            If exportar_actores = True Then
                                SALIDA = SALIDA.Replace("#REPARTO#", REPARTO)
                            Else
                                SALIDA = SALIDA.Replace("#REPARTO#", "")
                            End If
                            SALIDA = SALIDA.Replace("#SINOPSIS#", SINOPSIS)
                            SALIDA = SALIDA.Replace("#MARCADOR#", "<a name=""" & CONTADOR & """></a>")
                            ' Entry number inserted before the index link is built from the same
                            ' CONTADOR.
                            SALIDA = SALIDA.Replace("#CONTADOR#", CONTADOR)
                            If ANCADIR_INDICE = "" Then
                                ANCADIR_INDICE = "<a href=""##CONTADOR#"" target=""_self""> #TITULO# </a>"
                            Else
                                ANCADIR_INDICE = ANCADIR_INDICE + vbCr + "<br><a href=""##CONTADOR#"" target=""_self""> #TITULO# </a>"
                            End If
                            ANCADIR_INDICE = ANCADIR_INDICE.Replace("#CONTADOR#", CONTADOR)
                            ANCADIR_INDICE = ANCADIR_INDICE.Replace("#TITULO#", TITULO)
                            SALIDA = SALIDA.Replace("#VOLVER#", ANCADIR_VOLVER)
                            ' Stored under the same contiguous slot rule as the other loops.
                            ADDTEMPLATE(CONTADOR - 1) = SALIDA
                            CONTADOR = CONTADOR + 1
' Every skip in table mode lands here, leaving CONTADOR as it was.
saltar3:
                            index = index + 1
                        End While
                    Else
                        ' Filtered-grid version of table mode, used when lista is hidden; it reads
                        ' columns c4 to c10 of lista_filtrado.
                        index = 0
                        While index < lista_filtrado.Rows.Count
                            PROGRESO("1", lista_filtrado.Rows.Count, index, "Exportando..")
                            PROGRESO("2", lista_filtrado.Rows.Count, index, "Exportando..")

                            exportado = False
                            TITULO = lista_filtrado(c4.Index, index).Value
                            PUNTUACION = lista_filtrado(c5.Index, index).Value
                            DIRECTOR = lista_filtrado(c7.Index, index).Value
                            PAIS = lista_filtrado(c8.Index, index).Value
                            GENERO = lista_filtrado(c9.Index, index).Value
                            AÑO = lista_filtrado(c10.Index, index).Value
                            REPARTO = lista_filtrado(c6.Index, index).Value
                            FiltrarCadenas(TITULO, True)

                            If Not lista_ini.Items.Contains(TITULO) Then
                                lista_ini.Items.Add(TITULO)
                            Else
                                ' Duplicate title in the filtered grid; no number is used up.
                                GoTo saltar4
                            End If

                            If exportar_imagenes = True Then 'NO LA EXPORTARE SI NO TIENE IMAGEN PROPIA
                                If My.Computer.FileSystem.FileExists(GetImagenDefecto(TITULO)) = False Then
                                    GoTo saltar4
                                End If
                            End If


                            If exportar_sinopsis = True Then 'NO LA EXPORTARE SI NO TIENE SINOPSIS
                                If My.Computer.FileSystem.FileExists(d_sinopsis + TITULO + ".ini") = False Then
                                    ' Skipped when the synopsis filter is on and d_sinopsis has no
                                    ' file for this title.
                                    GoTo saltar4
                                End If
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
                            Try 'CARGAR SINOPSIS
                                Dim myFile As New System.IO.StreamReader(d_sinopsis + TITULO + ".ini", System.Text.Encoding.Default, True)
                                SINOPSIS = myFile.ReadToEnd
                                myFile.Close()
                                SINOPSIS = SINOPSIS.Replace("----------------------------------------", "<br>----------------------------------------<br>")
                            Catch ex As Exception
                                SINOPSIS = ""
                            End Try

                            ' Fresh template for each row of the filtered grid.
                            SALIDA = ExportMovie.Text

                            If export_al_imagen = True Then
                                If tamaños_img = "1" Then
                                    exportado = ReducirImagenCatalogo(GetImagenDefecto(TITULO), carpeta & ruta_final & "\" & CONTADOR & ".jpg", 120, 165)
                                ElseIf tamaños_img = "2" Then
                                    exportado = ReducirImagenCatalogo(GetImagenDefecto(TITULO), carpeta & ruta_final & "\" & CONTADOR & ".jpg", 240, 340)
                                ElseIf tamaños_img = "3" Then
                                    Try
                                        My.Computer.FileSystem.CopyFile(GetImagenDefecto(TITULO), carpeta & ruta_final & "\" & CONTADOR & ".jpg", True)
                                        exportado = True
                                    Catch ex As Exception
                                        exportado = False
                                    End Try
                                End If

                                If exportado = True Then
                                    If tamaños_img = "1" Then
                                        SALIDA = SALIDA.Replace("#IMAGEN#", "<img width=""120"" height=""165"" src=""#RUTA_IMG#"" alt=""Carátula de: #TITULO#"" />""")
                                    ElseIf tamaños_img = "2" Then
                                        SALIDA = SALIDA.Replace("#IMAGEN#", "<img width=""240"" height=""340"" src=""#RUTA_IMG#"" alt=""Carátula de: #TITULO#"" />""")
                                    ElseIf tamaños_img = "3" Then
                                        SALIDA = SALIDA.Replace("#IMAGEN#", "<img src=""#RUTA_IMG#"" alt=""Carátula de: #TITULO#"" />""")
                                    End If
                                Else
                                    SALIDA = SALIDA.Replace("#IMAGEN#", "")
                                End If
                            Else
                                SALIDA = SALIDA.Replace("#IMAGEN#", "")
                            End If


                            ' Relative cover path built from ruta_final and the entry number,
                            ' matching the file name chosen above.
                            SALIDA = SALIDA.Replace("#RUTA_IMG#", ruta_final & "\" & CONTADOR & ".jpg")
                            SALIDA = SALIDA.Replace("#TITULO#", TITULO)

                            If exportar_puntuacion = True Then
                                SALIDA = SALIDA.Replace("#PUNTUACION#", PUNTUACION)
                            Else
                                SALIDA = SALIDA.Replace("#PUNTUACION#", "")
                            End If

                            If exportar_director = True Then
                                SALIDA = SALIDA.Replace("#DIRECTOR#", DIRECTOR)
                            Else
                                SALIDA = SALIDA.Replace("#DIRECTOR#", "")
                            End If


                            If exportar_pais = True Then
                                SALIDA = SALIDA.Replace("#PAIS#", PAIS)
                            Else
                                SALIDA = SALIDA.Replace("#PAIS#", "")
                            End If


                            If exportar_genero = True Then
                                SALIDA = SALIDA.Replace("#GENERO#", GENERO)
                            Else
                                SALIDA = SALIDA.Replace("#GENERO#", "")
                            End If


                            If exportar_año = True Then
                                SALIDA = SALIDA.Replace("#AÑO#", AÑO)
                            Else
                                SALIDA = SALIDA.Replace("#AÑO#", "")
                            End If


                            If exportar_actores = True Then
                                SALIDA = SALIDA.Replace("#REPARTO#", REPARTO)
                            Else
                                SALIDA = SALIDA.Replace("#REPARTO#", "")
                            End If
                            SALIDA = SALIDA.Replace("#SINOPSIS#", SINOPSIS)
                            SALIDA = SALIDA.Replace("#MARCADOR#", "<a name=""" & CONTADOR & """></a>")
                            ' Number token filled before the increment at the end of the row.
                            SALIDA = SALIDA.Replace("#CONTADOR#", CONTADOR)
                            If ANCADIR_INDICE = "" Then
                                ANCADIR_INDICE = "<a href=""##CONTADOR#"" target=""_self""> #TITULO# </a>"
                            Else
                                ANCADIR_INDICE = ANCADIR_INDICE + vbCr + "<br><a href=""##CONTADOR#"" target=""_self""> #TITULO# </a>"
                            End If
                            ANCADIR_INDICE = ANCADIR_INDICE.Replace("#CONTADOR#", CONTADOR)
                            ANCADIR_INDICE = ANCADIR_INDICE.Replace("#TITULO#", TITULO)
                            SALIDA = SALIDA.Replace("#VOLVER#", ANCADIR_VOLVER)
                            ' Same slot rule: entry n lands in slot n - 1.
                            ADDTEMPLATE(CONTADOR - 1) = SALIDA
                            CONTADOR = CONTADOR + 1
saltar4:
                            index = index + 1
                        End While
                    End If
                ElseIf TIPO = "bbdd" Then
                    ' Database mode sorts lista_aux ascending by its title column a4 first, so
                    ' entries come out in title order. The sort changes that grid's row order, and
                    ' it stays that way after the export.
                    lista_aux.Sort(a4, System.ComponentModel.ListSortDirection.Ascending)
                    index = 0
                    While index < lista_aux.Rows.Count
                        PROGRESO("1", lista_aux.Rows.Count, index, "Exportando..")
                        PROGRESO("2", lista_aux.Rows.Count, index, "Exportando..")

                        exportado = False
                        ' Columns a4 to a10 follow the same mapping as c4 to c10 in the filtered
                        ' grid: a4 title, a5 score, a7 director, a8 country, a9 genre, a10 year,
                        ' a6 cast.
                        TITULO = lista_aux(a4.Index, index).Value
                        PUNTUACION = lista_aux(a5.Index, index).Value
                        DIRECTOR = lista_aux(a7.Index, index).Value
                        PAIS = lista_aux(a8.Index, index).Value
                        GENERO = lista_aux(a9.Index, index).Value
                        AÑO = lista_aux(a10.Index, index).Value
                        REPARTO = lista_aux(a6.Index, index).Value
                        FiltrarCadenas(TITULO, True)

                        ' After sorting, equal titles are adjacent, and only the first of them is
                        ' stored.
                        If Not lista_ini.Items.Contains(TITULO) Then
                            lista_ini.Items.Add(TITULO)
                        Else
                            GoTo saltar5
                        End If

                        If exportar_imagenes = True Then 'NO LA EXPORTARE SI NO TIENE IMAGEN PROPIA
                            If My.Computer.FileSystem.FileExists(GetImagenDefecto(TITULO)) = False Then
                                GoTo saltar5
                            End If
                        End If


                        If exportar_sinopsis = True Then 'NO LA EXPORTARE SI NO TIENE SINOPSIS
                            If My.Computer.FileSystem.FileExists(d_sinopsis + TITULO + ".ini") = False Then
                                GoTo saltar5
                            End If
                        End If
                        ' Score prefixes are stripped exactly as in the grid loops.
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
                        Try 'CARGAR SINOPSIS
                            Dim myFile As New System.IO.StreamReader(d_sinopsis + TITULO + ".ini", System.Text.Encoding.Default, True)
                            SINOPSIS = myFile.ReadToEnd
                            myFile.Close()
                            SINOPSIS = SINOPSIS.Replace("----------------------------------------", "<br>----------------------------------------<br>")
                        Catch ex As Exception
                            SINOPSIS = ""
                        End Try

                        ' Fresh template for each database row.
                        SALIDA = ExportMovie.Text

                        If export_al_imagen = True Then
                            If tamaños_img = "1" Then
                                exportado = ReducirImagenCatalogo(GetImagenDefecto(TITULO), carpeta & ruta_final & "\" & CONTADOR & ".jpg", 120, 165)
                            ElseIf tamaños_img = "2" Then
                                exportado = ReducirImagenCatalogo(GetImagenDefecto(TITULO), carpeta & ruta_final & "\" & CONTADOR & ".jpg", 240, 340)
                            ElseIf tamaños_img = "3" Then
                                Try
                                    My.Computer.FileSystem.CopyFile(GetImagenDefecto(TITULO), carpeta & ruta_final & "\" & CONTADOR & ".jpg", True)
                                    exportado = True
                                Catch ex As Exception
                                    exportado = False
                                End Try
                            End If

                            If exportado = True Then
                                If tamaños_img = "1" Then
                                    SALIDA = SALIDA.Replace("#IMAGEN#", "<img width=""120"" height=""165"" src=""#RUTA_IMG#"" alt=""Carátula de: #TITULO#"" />""")
                                ElseIf tamaños_img = "2" Then
                                    SALIDA = SALIDA.Replace("#IMAGEN#", "<img width=""240"" height=""340"" src=""#RUTA_IMG#"" alt=""Carátula de: #TITULO#"" />""")
                                ElseIf tamaños_img = "3" Then
                                    SALIDA = SALIDA.Replace("#IMAGEN#", "<img src=""#RUTA_IMG#"" alt=""Carátula de: #TITULO#"" />""")
                                End If
                            Else
                                SALIDA = SALIDA.Replace("#IMAGEN#", "")
                            End If
                        Else
                            SALIDA = SALIDA.Replace("#IMAGEN#", "")
                        End If


                        ' Cover path filled after #IMAGEN# so the inserted img tag receives it.
                        SALIDA = SALIDA.Replace("#RUTA_IMG#", ruta_final & "\" & CONTADOR & ".jpg")
                        SALIDA = SALIDA.Replace("#TITULO#", TITULO)

                        If exportar_puntuacion = True Then
                            SALIDA = SALIDA.Replace("#PUNTUACION#", PUNTUACION)
                        Else
                            SALIDA = SALIDA.Replace("#PUNTUACION#", "")
                        End If

                        If exportar_director = True Then
                            SALIDA = SALIDA.Replace("#DIRECTOR#", DIRECTOR)
                        Else
                            SALIDA = SALIDA.Replace("#DIRECTOR#", "")
                        End If


                        If exportar_pais = True Then
                            SALIDA = SALIDA.Replace("#PAIS#", PAIS)
                        Else
                            SALIDA = SALIDA.Replace("#PAIS#", "")
                        End If


                        If exportar_genero = True Then
                            SALIDA = SALIDA.Replace("#GENERO#", GENERO)
                        Else
                            SALIDA = SALIDA.Replace("#GENERO#", "")
                        End If


                        If exportar_año = True Then
                            SALIDA = SALIDA.Replace("#AÑO#", AÑO)
                        Else
                            SALIDA = SALIDA.Replace("#AÑO#", "")
                        End If


                        If exportar_actores = True Then
                            SALIDA = SALIDA.Replace("#REPARTO#", REPARTO)
                        Else
                            SALIDA = SALIDA.Replace("#REPARTO#", "")
                        End If
                        SALIDA = SALIDA.Replace("#SINOPSIS#", SINOPSIS)
                        SALIDA = SALIDA.Replace("#MARCADOR#", "<a name=""" & CONTADOR & """></a>")
                        ' Entry number used both here and in the index link below.
                        SALIDA = SALIDA.Replace("#CONTADOR#", CONTADOR)
                        If ANCADIR_INDICE = "" Then
                            ANCADIR_INDICE = "<a href=""##CONTADOR#"" target=""_self""> #TITULO# </a>"
                        Else
                            ANCADIR_INDICE = ANCADIR_INDICE + vbCr + "<br><a href=""##CONTADOR#"" target=""_self""> #TITULO# </a>"
                        End If
                        ANCADIR_INDICE = ANCADIR_INDICE.Replace("#CONTADOR#", CONTADOR)
                        ANCADIR_INDICE = ANCADIR_INDICE.Replace("#TITULO#", TITULO)
                        SALIDA = SALIDA.Replace("#VOLVER#", ANCADIR_VOLVER)
                        ' Stored in slot CONTADOR - 1 before CONTADOR advances.
                        ADDTEMPLATE(CONTADOR - 1) = SALIDA
                        CONTADOR = CONTADOR + 1
' Skipped database rows jump here and leave no slot or number behind.
saltar5:
                        index = index + 1
                    End While
                End If

                ' Writing begins only now: the header with every green swapped for the chosen
                ' colour, then the index of links, then the second header.
                objWriter.Write(ExportHeader1.Text.Replace("green", colorear_export))
                ' Carriage returns only separate the sections in the file; they have no effect on
                ' how the page renders.
                objWriter.Write(Chr(13))
                objWriter.Write(ANCADIR_INDICE)
                objWriter.Write(Chr(13))
                ' #TOTAL# is CONTADOR - 1: with three entries stored, CONTADOR is 4, so 3 is
                ' written. #FECHA# gets today's date in brackets. Now.Date has a midnight time,
                ' which VB leaves out when it turns the date into text.
                objWriter.Write(ExportHeader2.Text.Replace("#TOTAL#", CONTADOR - 1).Replace("#FECHA#", "[" & Now.Date & "]"))
                objWriter.Write(Chr(13))

                ' Walks the slots from 0 and stops at the first Nothing, which is the slot after
                ' the last stored entry. VB's <> treats an empty string as equal to Nothing, so an
                ' entry that renders to an empty string would also end the loop.
                For Each ADDTEMPLATEOK In ADDTEMPLATE
                    If ADDTEMPLATEOK <> Nothing Then
                        objWriter.Write(ADDTEMPLATEOK)
                    Else
                        Exit For
                    End If
                Next

                objWriter.Write(Chr(13))
                ' The footer gets the same total as the second header.
                objWriter.Write(ExportFoot.Text.Replace("#TOTAL#", CONTADOR - 1))
                ' Closed before the notice is shown, so the file is complete on disk when it is
                ' opened below.
                objWriter.Close()

                ' Success notice: a count of 1 gets the singular wording, and any other count,
                ' including 0, gets the plural.
                Dim CONFIRM As New info_avanzada
                If CONTADOR - 1 = 1 Then
                    CONFIRM.aviso_extendido(TIPO_AVISO.DONE, "Catálogo exportado con exito" + vbCr + vbCr + "Se ha exportado 1 entrada.")
                Else
                    CONFIRM.aviso_extendido(TIPO_AVISO.DONE, "Catálogo exportado con exito" + vbCr + vbCr + "Se han exportado " + CStr(CONTADOR - 1) + " entradas.")
                End If


                ' Shown modally; its result is not used, so the code below runs whatever button is
                ' pressed.
                If CONFIRM.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                End If

                ' Opens the HTML with its associated program. If that throws, the default export
                ' folder is opened instead of carpeta, and a failure there is ignored.
                Try
                    Process.Start(ruta_html)
                Catch ex As Exception
                    Try
                        Process.Start(Sistema.d_export)
                    Catch ex2 As Exception
                    End Try
                End Try


            Catch ex As Exception
                ' Any failure, from path handling to writing, lands here. The writer is closed so
                ' the partial file is not left open, and the user sees one general error message.
                If objWriter IsNot Nothing Then objWriter.Close()

                Dim CONFIRM As New info_avanzada
                CONFIRM.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al exportar el catálogo")
                If CONFIRM.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                End If

            End Try
        End If
        ' Reached after success, after failure, and when the options dialog is cancelled.
        ocultar_progreso(True)
    End Sub
End Class
