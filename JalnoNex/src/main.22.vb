' Exports movie rows from a grid to a text file by filling a user-edited line template once per
' exported row. The method asks first for a file name (prefilled with today's day and month) and
' then for the template. It writes one filled copy of the template per row, appends a fixed
' footer, closes the file, tries to open it with its associated program, and reports how many
' entries were written. TIPO picks the source: "seleccion" takes only the selected rows of
' whichever grid is visible, "tabla" takes every row of that grid, and "bbdd" takes every row of
' lista_aux after sorting it. Every path, including a cancel, ends at the label fin, where the
' progress display is hidden.
Imports System.IO
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TIPO is matched exactly against "seleccion", "tabla" and "bbdd". Any other value still
    ''' creates the file, but it holds only the footer and the message reports 0 entries.
    ''' </summary>
    Public Sub exportar_txt(ByVal TIPO As String)
        OcultarGlobales(True)
        ' The folder must exist before the StreamWriter opens the file. Creating it again when it
        ' already exists is harmless. destino is built by plain concatenation, so d_export must
        ' already end with a path separator.
        My.Computer.FileSystem.CreateDirectory(d_export)
        Dim destino As String
        Dim num_pelicula As Integer
        Dim dia, mes As String
        Dim fila As Integer
        Dim f As RenameBox
        Dim w As StreamWriter = Nothing
        Dim titulo, puntuacion, director, pais, año, reparto, genero As String
        titulo = ""
        director = ""
        reparto = ""
        puntuacion = ""
        pais = ""
        genero = ""
        año = ""
        ' num_pelicula is the 1-based number written for ##NUM_PELICULA. It is incremented only
        ' after a row has been written, so when the loops end, num_pelicula - 1 is the number of
        ' exported rows.
        num_pelicula = 1
        f = New RenameBox
        f.Text = "Nombre del archivo.."
        ' Now.Day and Now.Month are Integers converted implicitly to String. A one-digit value is
        ' zero-padded, so day 5 becomes "05", giving a two-digit day and month in the suggested
        ' name.
        dia = Now.Day
        mes = Now.Month
        If dia.Length = 1 Then
            dia = "0" & dia
        End If
        If mes.Length = 1 Then
            mes = "0" & mes
        End If
        f.nombre.Text = "VideOrganizer_catalogo_txt_" & dia & "." & mes & "." & Now.Year
        ' Cancelling the name dialog skips all writing and goes straight to fin.
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            destino = d_export & f.nombre.Text & ".txt"
            ' An empty name is rejected only here, after destino has already been built from it.
            ' No file is created in that case.
            If f.nombre.Text = "" Then GoTo fin
            Dim plantilla As Export2TXT = New Export2TXT
            ' The Export2TXT dialog supplies the template through its plantilla control.
            ' Cancelling it also skips to fin without creating a file.
            If plantilla.ShowDialog <> Windows.Forms.DialogResult.OK Then GoTo fin
            ' Both progress indicators, "1" and "2", are reset to zero before writing begins. The
            ' loops always update them together with the same values.
            PROGRESO("1", 0, 0, "Exportando..")
            PROGRESO("2", 0, 0, "Exportando..")
            Try
                ' With append set to False, an existing file of the same name is overwritten.
                ' Encoding.Default writes in the system's ANSI code page, not UTF-8.
                w = New StreamWriter(destino, False, System.Text.Encoding.Default)
                If TIPO = "seleccion" Then
                    ' Which grid is exported depends on which one is visible. lista uses the named
                    ' columns, while lista_filtrado maps the same fields to c4 (title), c5
                    ' (rating), c7 (director), c8 (country), c9 (genre), c10 (year) and c6 (cast).
                    If lista.Visible = True Then
                        fila = 0
                        While fila < lista.Rows.Count
                            ' Progress is reported before each row is handled. The last value
                            ' shown is therefore Count - 1 out of Count, not a full bar.
                            PROGRESO("1", lista.Rows.Count, fila, "Exportando..")
                            PROGRESO("2", lista.Rows.Count, fila, "Exportando..")
                            ' Unselected rows still advance fila and the progress bars, but they
                            ' do not advance num_pelicula. The numbering stays 1, 2, 3 across only
                            ' the selected rows.
                            If lista.Rows.Item(fila).Selected = True Then
                                titulo = lista.Item(ctitulo.Index, fila).Value
                                puntuacion = lista.Item(cestado.Index, fila).Value
                                director = lista.Item(cdirector.Index, fila).Value
                                pais = lista.Item(cpais.Index, fila).Value
                                genero = lista.Item(cgenero.Index, fila).Value
                                año = lista.Item(caño.Index, fila).Value
                                reparto = lista.Item(cactores.Index, fila).Value
                                ' Removes every "NN - " prefix from 00 to 10 in the rating text,
                                ' so "07 - Buena" becomes "Buena". If the cell holds Nothing,
                                ' puntuacion.Replace throws and the export ends in the error message below.
                                puntuacion = puntuacion.Replace("00 - ", "")
                                puntuacion = puntuacion.Replace("01 - ", "")
                                puntuacion = puntuacion.Replace("02 - ", "")
                                puntuacion = puntuacion.Replace("03 - ", "")
                                puntuacion = puntuacion.Replace("04 - ", "")
                                puntuacion = puntuacion.Replace("05 - ", "")
                                puntuacion = puntuacion.Replace("06 - ", "")
                                puntuacion = puntuacion.Replace("07 - ", "")
                                puntuacion = puntuacion.Replace("08 - ", "")
                                puntuacion = puntuacion.Replace("09 - ", "")
                                puntuacion = puntuacion.Replace("10 - ", "")
                                ' Each template line is filled in the order shown and written as
                                ' its own output line. For example, with the template line
                                ' "##NUM_PELICULA. ##TITULO - ##PUNTUACION" on the third exported
                                ' row, titled "Alien" with rating "07 - Buena", the output is "3.
                                ' Alien - Buena". Because the fields are substituted one after
                                ' another, a title that itself contains "##DIRECTOR" would have
                                ' that text replaced by the director on the next step.
                                For Each line As String In plantilla.plantilla.Lines
                                    Dim l As String = line
                                    l = l.Replace("##TITULO", titulo)
                                    l = l.Replace("##PUNTUACION", puntuacion)
                                    l = l.Replace("##DIRECTOR", director)
                                    l = l.Replace("##PAIS", pais)
                                    l = l.Replace("##GENERO", genero)
                                    l = l.Replace("##AÑO", año)
                                    l = l.Replace("##REPARTO", reparto)
                                    ' DateTime.Now is read again for every line and converted with
                                    ' the current culture. The value can therefore change from one
                                    ' line to the next during a long export.
                                    l = l.Replace("##FECHA_ACTUAL", DateTime.Now)
                                    l = l.Replace("##NUM_PELICULA", num_pelicula)
                                    ' Nothing separates consecutive rows except what the template
                                    ' contains. A blank last template line is what produces an
                                    ' empty line between entries.
                                    w.WriteLine(l)
                                Next
                                num_pelicula = num_pelicula + 1
                            End If
                            fila = fila + 1
                        End While
                    Else
                        fila = 0
                        While fila < lista_filtrado.Rows.Count
                            PROGRESO("1", lista_filtrado.Rows.Count, fila, "Exportando..")
                            PROGRESO("2", lista_filtrado.Rows.Count, fila, "Exportando..")
                            ' This is the same selected-row logic as above, applied to the
                            ' filtered grid with its own column mapping.
                            If lista_filtrado.Rows.Item(fila).Selected = True Then
                                titulo = lista_filtrado.Item(c4.Index, fila).Value
                                puntuacion = lista_filtrado.Item(c5.Index, fila).Value
                                director = lista_filtrado.Item(c7.Index, fila).Value
                                pais = lista_filtrado.Item(c8.Index, fila).Value
                                genero = lista_filtrado.Item(c9.Index, fila).Value
                                año = lista_filtrado.Item(c10.Index, fila).Value
                                reparto = lista_filtrado.Item(c6.Index, fila).Value
                                ' The prefix stripping is identical to the one on the main grid,
                                ' so "10 - Obra maestra" becomes "Obra maestra".
                                puntuacion = puntuacion.Replace("00 - ", "")
                                puntuacion = puntuacion.Replace("01 - ", "")
                                puntuacion = puntuacion.Replace("02 - ", "")
                                puntuacion = puntuacion.Replace("03 - ", "")
                                puntuacion = puntuacion.Replace("04 - ", "")
                                puntuacion = puntuacion.Replace("05 - ", "")
                                puntuacion = puntuacion.Replace("06 - ", "")
                                puntuacion = puntuacion.Replace("07 - ", "")
                                puntuacion = puntuacion.Replace("08 - ", "")
                                puntuacion = puntuacion.Replace("09 - ", "")
                                puntuacion = puntuacion.Replace("10 - ", "")
                                For Each line As String In plantilla.plantilla.Lines
                                    Dim l As String = line
                                    l = l.Replace("##TITULO", titulo)
                                    l = l.Replace("##PUNTUACION", puntuacion)
                                    l = l.Replace("##DIRECTOR", director)
                                    l = l.Replace("##PAIS", pais)
                                    l = l.Replace("##GENERO", genero)
                                    l = l.Replace("##AÑO", año)
                                    l = l.Replace("##REPARTO", reparto)
                                    l = l.Replace("##FECHA_ACTUAL", DateTime.Now)
                                    l = l.Replace("##NUM_PELICULA", num_pelicula)
                                    w.WriteLine(l)
                                Next
                                num_pelicula = num_pelicula + 1
                            End If
                            fila = fila + 1
                        End While
                    End If
                Else
                    ' "tabla" ignores the selection and exports every row of the visible grid. In
                    ' this loop the progress bars are not updated and stay at the zero set
                    ' earlier.
                    If TIPO = "tabla" Then
                        If lista.Visible = True Then
                            fila = 0
                            While fila < lista.Rows.Count
                                titulo = lista.Item(ctitulo.Index, fila).Value
                                puntuacion = lista.Item(cestado.Index, fila).Value
                                director = lista.Item(cdirector.Index, fila).Value
                                pais = lista.Item(cpais.Index, fila).Value
                                genero = lista.Item(cgenero.Index, fila).Value
                                año = lista.Item(caño.Index, fila).Value
                                reparto = lista.Item(cactores.Index, fila).Value
                                puntuacion = puntuacion.Replace("00 - ", "")
                                puntuacion = puntuacion.Replace("01 - ", "")
                                puntuacion = puntuacion.Replace("02 - ", "")
                                puntuacion = puntuacion.Replace("03 - ", "")
                                puntuacion = puntuacion.Replace("04 - ", "")
                                puntuacion = puntuacion.Replace("05 - ", "")
                                puntuacion = puntuacion.Replace("06 - ", "")
                                puntuacion = puntuacion.Replace("07 - ", "")
                                puntuacion = puntuacion.Replace("08 - ", "")
                                puntuacion = puntuacion.Replace("09 - ", "")
                                puntuacion = puntuacion.Replace("10 - ", "")
                                For Each line As String In plantilla.plantilla.Lines
                                    Dim l As String = line
                                    l = l.Replace("##TITULO", titulo)
                                    l = l.Replace("##PUNTUACION", puntuacion)
                                    l = l.Replace("##DIRECTOR", director)
                                    l = l.Replace("##PAIS", pais)
                                    l = l.Replace("##GENERO", genero)
                                    l = l.Replace("##AÑO", año)
                                    l = l.Replace("##REPARTO", reparto)
                                    l = l.Replace("##FECHA_ACTUAL", DateTime.Now)
                                    l = l.Replace("##NUM_PELICULA", num_pelicula)
                                    w.WriteLine(l)
                                Next
                                ' Here num_pelicula and fila advance together, so the final count
                                ' equals Rows.Count of the grid.
                                num_pelicula = num_pelicula + 1
                                fila = fila + 1
                            End While
                        Else
                            ' This loop exports every row of the filtered grid, using the c-column
                            ' mapping and without progress updates.
                            fila = 0
                            While fila < lista_filtrado.Rows.Count
                                titulo = lista_filtrado.Item(c4.Index, fila).Value
                                puntuacion = lista_filtrado.Item(c5.Index, fila).Value
                                director = lista_filtrado.Item(c7.Index, fila).Value
                                pais = lista_filtrado.Item(c8.Index, fila).Value
                                genero = lista_filtrado.Item(c9.Index, fila).Value
                                año = lista_filtrado.Item(c10.Index, fila).Value
                                reparto = lista_filtrado.Item(c6.Index, fila).Value
                                puntuacion = puntuacion.Replace("00 - ", "")
                                puntuacion = puntuacion.Replace("01 - ", "")
                                puntuacion = puntuacion.Replace("02 - ", "")
                                puntuacion = puntuacion.Replace("03 - ", "")
                                puntuacion = puntuacion.Replace("04 - ", "")
                                puntuacion = puntuacion.Replace("05 - ", "")
                                puntuacion = puntuacion.Replace("06 - ", "")
                                puntuacion = puntuacion.Replace("07 - ", "")
                                puntuacion = puntuacion.Replace("08 - ", "")
                                puntuacion = puntuacion.Replace("09 - ", "")
                                puntuacion = puntuacion.Replace("10 - ", "")
                                For Each line As String In plantilla.plantilla.Lines
                                    Dim l As String = line
                                    l = l.Replace("##TITULO", titulo)
                                    l = l.Replace("##PUNTUACION", puntuacion)
                                    l = l.Replace("##DIRECTOR", director)
                                    l = l.Replace("##PAIS", pais)
                                    l = l.Replace("##GENERO", genero)
                                    l = l.Replace("##AÑO", año)
                                    l = l.Replace("##REPARTO", reparto)
                                    l = l.Replace("##FECHA_ACTUAL", DateTime.Now)
                                    l = l.Replace("##NUM_PELICULA", num_pelicula)
                                    w.WriteLine(l)
                                Next
                                num_pelicula = num_pelicula + 1
                                fila = fila + 1
                            End While
                        End If
                    Else
                        If TIPO = "bbdd" Then
                            ' Sorting lista_aux by a4 ascending fixes the output order by the
                            ' column that also feeds ##TITULO. The sort stays applied to the grid
                            ' after the export finishes.
                            lista_aux.Sort(a4, System.ComponentModel.ListSortDirection.Ascending)
                            fila = 0
                            ' The a-columns of lista_aux follow the same field order as the
                            ' c-columns of lista_filtrado: a4 title, a5 rating, a7 director, a8
                            ' country, a9 genre, a10 year and a6 cast.
                            While fila < lista_aux.Rows.Count
                                titulo = lista_aux.Item(a4.Index, fila).Value
                                puntuacion = lista_aux.Item(a5.Index, fila).Value
                                director = lista_aux.Item(a7.Index, fila).Value
                                pais = lista_aux.Item(a8.Index, fila).Value
                                genero = lista_aux.Item(a9.Index, fila).Value
                                año = lista_aux.Item(a10.Index, fila).Value
                                reparto = lista_aux.Item(a6.Index, fila).Value
                                puntuacion = puntuacion.Replace("00 - ", "")
                                puntuacion = puntuacion.Replace("01 - ", "")
                                puntuacion = puntuacion.Replace("02 - ", "")
                                puntuacion = puntuacion.Replace("03 - ", "")
                                puntuacion = puntuacion.Replace("04 - ", "")
                                puntuacion = puntuacion.Replace("05 - ", "")
                                puntuacion = puntuacion.Replace("06 - ", "")
                                puntuacion = puntuacion.Replace("07 - ", "")
                                puntuacion = puntuacion.Replace("08 - ", "")
                                puntuacion = puntuacion.Replace("09 - ", "")
                                puntuacion = puntuacion.Replace("10 - ", "")
                                For Each line As String In plantilla.plantilla.Lines
                                    Dim l As String = line
                                    l = l.Replace("##TITULO", titulo)
                                    l = l.Replace("##PUNTUACION", puntuacion)
                                    l = l.Replace("##DIRECTOR", director)
                                    l = l.Replace("##PAIS", pais)
                                    l = l.Replace("##GENERO", genero)
                                    l = l.Replace("##AÑO", año)
                                    l = l.Replace("##REPARTO", reparto)
                                    l = l.Replace("##FECHA_ACTUAL", DateTime.Now)
                                    l = l.Replace("##NUM_PELICULA", num_pelicula)
                                    w.WriteLine(l)
                                Next
                                num_pelicula = num_pelicula + 1
                                fila = fila + 1
                            End While
                        End If
                    End If
                End If
                ' The footer block is appended once, after all rows, whichever TIPO was used.
                w.WriteLine("")
                w.WriteLine("-----------------------------------------------------------------------------------------------------")
                w.WriteLine("Catálogo creado con VideOrganizer: http://www.videoapps.example/programas/videorganizer/")
                w.WriteLine("-----------------------------------------------------------------------------------------------------")
                w.WriteLine("")
                ' Close flushes the buffered text and releases the file, so the program that opens
                ' it next sees the complete content.
                w.Close()
                If My.Computer.FileSystem.FileExists(destino) = True Then
                    Try
                        ' Process.Start on a file path opens it with its associated program. Any
                        ' failure here is swallowed, so a missing association does not turn a
                        ' finished export into the error message.
                        System.Diagnostics.Process.Start(destino)
                    Catch ex As Exception
                    End Try
                End If
                ocultar_progreso(True)
                Dim aviso As info_avanzada = New info_avanzada
                ' The count is num_pelicula - 1. For example, three written rows leave
                ' num_pelicula at 4, producing "Se han exportado 3 entradas". Exactly one row uses
                ' the singular text, and zero rows use the plural text with 0.
                If (num_pelicula - 1) = 1 Then
                    aviso.aviso_extendido(TIPO_AVISO.DONE, "Catálogo exportado con exito" & Chr(13) & Chr(13) & "Se ha exportado 1 entrada.")
                Else
                    aviso.aviso_extendido(TIPO_AVISO.DONE, "Catálogo exportado con exito" & Chr(13) & Chr(13) & "Se han exportado " & num_pelicula - 1 & " entradas.")
                End If
                ' The dialog is only shown; its result changes nothing.
                If aviso.ShowDialog = Windows.Forms.DialogResult.Yes Then
                End If
            Catch ex As Exception
                ' This handler catches any exception in the writing block, including a failed
                ' Replace on an empty cell. The writer is closed, and whatever was written so far
                ' stays on disk without being opened.
                If w IsNot Nothing Then w.Close()
                Dim aviso As info_avanzada = New info_avanzada
                aviso.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al exportar el catálogo")
                If aviso.ShowDialog = Windows.Forms.DialogResult.Yes Then
                End If
            End Try
        Else
        End If
fin:
        ' This runs after every outcome, including cancels and errors. After a successful export
        ' it hides the progress display a second time, since it was already hidden before the
        ' success message.
        ocultar_progreso(True)
    End Sub
End Class
