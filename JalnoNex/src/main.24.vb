' Exports movie records to one or more .cnt container files, choosing rows from the visible main
' or filtered grid (only the selected rows, or all of them) or from the lista_aux grid.
' exportar_cnt first asks for a target file name and then, through a CNTsize dialog, for how many
' rows each container may hold. From these it works out how many containers to write. It then
' walks the grid in chunks, keeping a row cursor (c_act) that carries over from one container to
' the next. For each row it collects a cover image, a sinopsis .ini file and a colon-joined data
' string into three CntFunctions collections, serializes each collection to a temp file, embeds
' those temp files in an outer collection and serializes that to the .cnt path. Progress goes
' through PROGRESO, cancellation is checked after every row, and the normal, dialog-cancel,
' empty-input and user-cancel exits all meet at terminar.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.Runtime.InteropServices

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TIPO picks the row source: "seleccion", "tabla" or "bbdd". Any other value jumps to terminar
    ''' once both dialogs are accepted, so no file is written and no result message is shown.
    ''' </summary>
    Public Sub exportar_cnt(ByVal TIPO As String)
        Dim dia, mes As String
        Dim val2 As Boolean
        OcultarGlobales(True)
        val2 = False
        Dim contenedor1 As String
        contenedor1 = ""
        ' CreateDirectory leaves an existing folder alone, so this only makes sure the default
        ' container folder exists before the save dialog opens in it.
        My.Computer.FileSystem.CreateDirectory(Sistema.d_cnt)
        SFD.Title = "Indica el nombre del contenedor multimedia.."
        SFD.RestoreDirectory = False
        SFD.InitialDirectory = Sistema.d_cnt
        SFD.Filter = "Archivos CNT|*.cnt"
        SFD.AddExtension = True
        ' Now.Day and Now.Month are integers converted to strings here, so a single digit needs
        ' padding: day 5 and month 3 become "05" and "03" in the suggested file name.
        dia = Now.Day
        mes = Now.Month
        If dia.Length = 1 Then
            dia = "0" + dia
        End If
        If mes.Length = 1 Then
            mes = "0" + mes
        End If
        ' With a search active, the suggested name also carries the lowercased search type and
        ' term, e.g. VideOrganizer_cnt_<type>_<term>_05.03.<year>.cnt; without one it carries only
        ' the date.
        If busqueda.Text = "" Then
            SFD.FileName = "VideOrganizer_cnt_" & dia & "." & mes & "." & Now.Year & ".cnt"
        Else
            SFD.FileName = "VideOrganizer_cnt_" & t_busq.Text.ToLower & "_" & busqueda.Text.ToLower & "_" & dia & "." & mes & "." & Now.Year & ".cnt"
        End If
        ' If the save dialog is dismissed, execution skips straight to terminar and nothing is
        ' exported.
        If SFD.ShowDialog = DialogResult.OK Then
            Dim NUMERO As Integer = 0
            Dim TAM As Integer = 0
            ' CNTsize supplies the chunk size: either SIZE_1 (one container for everything) or a
            ' preset picked from the cantidad list.
            Dim c As New CNTsize
            If c.ShowDialog = DialogResult.OK Then
                ' NUMERO is the number of rows the chosen mode will export. For "seleccion" that
                ' is only the selected rows of whichever grid is visible.
                If TIPO.ToLower = "seleccion" Then
                    If lista.Visible = True Then
                        NUMERO = ContarFilasSeleccionadas(lista)
                    Else
                        NUMERO = ContarFilasSeleccionadas(lista_filtrado)
                    End If
                ElseIf TIPO.ToLower = "tabla" Then
                    If lista.Visible = True Then
                        NUMERO = lista.Rows.Count
                    Else
                        NUMERO = lista_filtrado.Rows.Count
                    End If
                ElseIf TIPO.ToLower = "bbdd" Then
                    NUMERO = lista_aux.Rows.Count
                Else
                    GoTo terminar
                End If
                ' In one-container mode TAM equals the row count, so total becomes exactly 1. With
                ' zero rows there is nothing to export and the method stops here.
                If c.SIZE_1.Checked = True Then
                    If NUMERO = 0 Then
                        GoTo terminar
                    End If
                    TAM = NUMERO
                Else
                    ' List indexes 0 to 9 map to 100 to 1000 rows per container (100 times index
                    ' plus one). Any other index, such as -1 when nothing is picked, falls back to
                    ' a single container holding all NUMERO rows.
                    Select Case c.cantidad.SelectedIndex
                        Case 0
                            TAM = 100
                        Case 1
                            TAM = 200
                        Case 2
                            TAM = 300
                        Case 3
                            TAM = 400
                        Case 4
                            TAM = 500
                        Case 5
                            TAM = 600
                        Case 6
                            TAM = 700
                        Case 7
                            TAM = 800
                        Case 8
                            TAM = 900
                        Case 9
                            TAM = 1000
                        Case Else
                            If NUMERO <> 0 Then
                                TAM = NUMERO
                            Else
                                GoTo terminar
                            End If
                    End Select
                End If
            Else
                GoTo terminar
            End If
            ' Any leftover rows add one more container, so total is the rounded-up quotient:
            ' 250 rows at 100 per file give 3 containers and 200 give 2.
            Dim total As Integer = (NUMERO + TAM - 1) \ TAM
            ' TAM is at least 1 on every path that reaches here, so total cannot be negative.
            ' NUMERO 0 with a preset of 100 gives (0+99)\100 = 0, which is raised to 1, so one
            ' container is still written.
            If total <= -1 Then
                GoTo terminar
            ElseIf total = 0 Then
                total = 1
            End If
            ' num counts containers started (1-based once incremented), tops counts rows placed in
            ' the current container, and c_act is the grid row where the next container resumes
            ' scanning.
            Dim num As Integer = 0
            Dim tops As Integer = 0
            Dim c_act As Integer = 0 'Fila actual
            ' Any container that fails sets it back to False for the final message.
            val2 = True
            ' A container that fails does not stop the loop. Later containers are still built, and
            ' only val2 records the failure.
            Do While num < total
                'Limpiamos todo 
                LiberarMemoria(60)
                'Creamos contenedores temporales
                Dim CNT As New CntFunctions
                Dim IMAGEN As New CntFunctions
                Dim INI As New CntFunctions
                Dim INFO As New CntFunctions
                tops = 0
                num = num + 1
                Dim str_file As String
                Dim myPath As String
                Dim NOMBRE As String
                ' The folder and base name come from the dialog's choice. A single container keeps
                ' that name, while several become "name (1).cnt", "name (2).cnt" and so on.
                myPath = Path.GetDirectoryName(SFD.FileName) & "\"
                NOMBRE = System.IO.Path.GetFileNameWithoutExtension(SFD.FileName)
                If total = 1 Then
                    str_file = myPath & NOMBRE & ".cnt"
                Else
                    str_file = myPath & NOMBRE & " (" & num & ").cnt"
                End If
                Try

                    ' Progress is reset at the start of each container and then advanced per row
                    ' against the whole grid's row count.
                    PROGRESO("3", 0, 0, "Exportando..")
                    Dim i As Integer = 0
                    'OBTENCION DE DATOS##
                    If str_file = "" Then
                        Exit Sub
                    Else
                        contenedor1 = str_file
                    End If
                    ' From here on the per-row branches compare TIPO exactly as passed in, unlike
                    ' the ToLower comparisons used to size the export.
                    If TIPO = "seleccion" Then
                        If lista.Visible = True Then
                            i = c_act
                            ' The scan ends when the grid runs out or TAM selected rows have been
                            ' taken. Unselected rows advance i without counting. Example: selected
                            ' rows 0, 5 and 9 with TAM 2 put rows 0 and 5 in the first container,
                            ' leave c_act at 6, and row 9 goes in the second.
                            Do While i < lista.Rows.Count And tops < TAM
                                If lista.Rows(i).Selected = True Then
                                    tops = tops + 1
                                    ' The counter shown is the grid position i+1, not the number
                                    ' of selected rows exported so far.
                                    PROGRESO("3", lista.Rows.Count, i, "Creando contenedor (" & i + 1 & "/" & lista.Rows.Count & ")")
                                    ' The title is the key under which this row's image, sinopsis
                                    ' and data string are stored in the three collections.
                                    Dim titulo As String = ObtenerTituloSeleccionado(i, True)
                                    Try
                                        ' Each piece has its own empty Catch, so a missing image,
                                        ' a missing sinopsis file or an unreadable cell drops only
                                        ' that piece. The row still counts toward tops.
                                        Dim imagenBmp As New Bitmap(GetImagenDefecto(titulo))
                                        IMAGEN.AddImagen(titulo, imagenBmp)
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        ' The sinopsis is taken from a file in the
                                        ' Sistema.d_sinopsis folder named after the title plus
                                        ' ".ini".
                                        INI.SaveFile(titulo, Sistema.d_sinopsis & titulo & ".ini")
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        Dim dbstr, dbtemp As String
                                        dbtemp = ""
                                        ' Fields are joined with ":" in the fixed order NOMBRE,
                                        ' PUNTUACION, ACTORES, DIRECTOR, PAIS, GENERO, AÑO,
                                        ' CALIDAD, BLOQUEO, giving nine fields per row.
                                        dbstr = ":"
                                        Dim DB As PELICULA
                                        ' On the main grid the nine fields come from named
                                        ' columns, each looked up by its Index in row i.
                                        DB.NOMBRE = lista.Item(ctitulo.Index, i).Value
                                        DB.PUNTUACION = lista.Item(cestado.Index, i).Value
                                        DB.ACTORES = lista.Item(cactores.Index, i).Value
                                        DB.DIRECTOR = lista.Item(cdirector.Index, i).Value
                                        DB.PAIS = lista.Item(cpais.Index, i).Value
                                        DB.GENERO = lista.Item(cgenero.Index, i).Value
                                        DB.AÑO = lista.Item(caño.Index, i).Value
                                        DB.CALIDAD = lista.Item(ccalidad.Index, i).Value
                                        DB.BLOQUEO = lista.Item(clock_index.Index, i).Value
                                        dbtemp = DB.NOMBRE & dbstr & DB.PUNTUACION & dbstr & DB.ACTORES & dbstr & DB.DIRECTOR & dbstr & DB.PAIS & dbstr & DB.GENERO & dbstr & DB.AÑO & dbstr & DB.CALIDAD & dbstr & DB.BLOQUEO
                                        INFO.SaveStr(titulo, dbtemp)
                                    Catch ex As Exception
                                    End Try

                                End If

                                ' Cancelling jumps straight to terminar, which skips the remaining
                                ' containers and the result message.
                                If CancelarOperacion() = True Then
                                    GoTo terminar
                                End If
                                i = i + 1
                            Loop
                            c_act = i
                        Else
                            i = c_act
                            ' The same selection scan as above, but over the filtered grid, whose
                            ' columns are read through c4 to c11 and c1 in the same field order.
                            Do While i < lista_filtrado.Rows.Count And tops < TAM
                                If lista_filtrado.Rows(i).Selected = True Then
                                    tops = tops + 1
                                    PROGRESO("3", lista_filtrado.Rows.Count, i, "Creando contenedor (" & i + 1 & "/" & lista_filtrado.Rows.Count & ")")
                                    Dim titulo As String = ObtenerTituloSeleccionado(i, True)
                                    Try
                                        Dim imagenBmp As New Bitmap(GetImagenDefecto(titulo))
                                        IMAGEN.AddImagen(titulo, imagenBmp)
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        INI.SaveFile(titulo, Sistema.d_sinopsis & titulo & ".ini")
                                    Catch ex As Exception
                                    End Try
                                    Try
                                        Dim dbstr, dbtemp As String
                                        dbtemp = ""
                                        dbstr = ":"
                                        Dim DB As PELICULA
                                        DB.NOMBRE = lista_filtrado.Item(c4.Index, i).Value
                                        DB.PUNTUACION = lista_filtrado.Item(c5.Index, i).Value
                                        DB.ACTORES = lista_filtrado.Item(c6.Index, i).Value
                                        DB.DIRECTOR = lista_filtrado.Item(c7.Index, i).Value
                                        DB.PAIS = lista_filtrado.Item(c8.Index, i).Value
                                        DB.GENERO = lista_filtrado.Item(c9.Index, i).Value
                                        DB.AÑO = lista_filtrado.Item(c10.Index, i).Value
                                        DB.CALIDAD = lista_filtrado.Item(c11.Index, i).Value
                                        DB.BLOQUEO = lista_filtrado.Item(c1.Index, i).Value
                                        dbtemp = DB.NOMBRE & dbstr & DB.PUNTUACION & dbstr & DB.ACTORES & dbstr & DB.DIRECTOR & dbstr & DB.PAIS & dbstr & DB.GENERO & dbstr & DB.AÑO & dbstr & DB.CALIDAD & dbstr & DB.BLOQUEO
                                        INFO.SaveStr(titulo, dbtemp)
                                    Catch ex As Exception
                                    End Try
                                End If
                                If CancelarOperacion() = True Then
                                    GoTo terminar
                                End If
                                i = i + 1
                            Loop
                            c_act = i
                        End If
                    ElseIf TIPO = "tabla" Then
                        If lista.Visible = True Then
                            i = c_act
                            ' "tabla" counts every row, so each container holds exactly TAM rows
                            ' except possibly the last. Example: 250 rows at 100 give rows 0-99,
                            ' 100-199 and 200-249.
                            Do While i < lista.Rows.Count And tops < TAM
                                tops = tops + 1
                                PROGRESO("3", lista.Rows.Count, i, "Creando contenedor (" & i + 1 & "/" & lista.Rows.Count & ")")
                                Dim titulo As String = ObtenerTituloSeleccionado(i, True)
                                Try
                                    Dim imagenBmp As New Bitmap(GetImagenDefecto(titulo))
                                    IMAGEN.AddImagen(titulo, imagenBmp)
                                Catch ex As Exception
                                End Try
                                Try
                                    INI.SaveFile(titulo, Sistema.d_sinopsis & titulo & ".ini")
                                Catch ex As Exception
                                End Try
                                Try
                                    Dim dbstr, dbtemp As String
                                    dbtemp = ""
                                    dbstr = ":"
                                    Dim DB As PELICULA
                                    DB.NOMBRE = lista.Item(ctitulo.Index, i).Value
                                    DB.PUNTUACION = lista.Item(cestado.Index, i).Value
                                    DB.ACTORES = lista.Item(cactores.Index, i).Value
                                    DB.DIRECTOR = lista.Item(cdirector.Index, i).Value
                                    DB.PAIS = lista.Item(cpais.Index, i).Value
                                    DB.GENERO = lista.Item(cgenero.Index, i).Value
                                    DB.AÑO = lista.Item(caño.Index, i).Value
                                    DB.CALIDAD = lista.Item(ccalidad.Index, i).Value
                                    DB.BLOQUEO = lista.Item(clock_index.Index, i).Value
                                    dbtemp = DB.NOMBRE & dbstr & DB.PUNTUACION & dbstr & DB.ACTORES & dbstr & DB.DIRECTOR & dbstr & DB.PAIS & dbstr & DB.GENERO & dbstr & DB.AÑO & dbstr & DB.CALIDAD & dbstr & DB.BLOQUEO
                                    INFO.SaveStr(titulo, dbtemp)
                                Catch ex As Exception
                                End Try
                                If CancelarOperacion() = True Then
                                    GoTo terminar
                                End If
                                i = i + 1
                            Loop
                            c_act = i
                        Else
                            i = c_act
                            ' The same full-table chunking applied to the filtered grid, with
                            ' c_act carrying the position between containers.
                            Do While i < lista_filtrado.Rows.Count And tops < TAM
                                tops = tops + 1
                                PROGRESO("3", lista_filtrado.Rows.Count, i, "Creando contenedor (" & i + 1 & "/" & lista_filtrado.Rows.Count & ")")
                                Dim titulo As String = ObtenerTituloSeleccionado(i, True)
                                Try
                                    Dim imagenBmp As New Bitmap(GetImagenDefecto(titulo))
                                    IMAGEN.AddImagen(titulo, imagenBmp)
                                Catch ex As Exception
                                End Try
                                Try
                                    INI.SaveFile(titulo, Sistema.d_sinopsis & titulo & ".ini")
                                Catch ex As Exception
                                End Try
                                Try
                                    Dim dbstr, dbtemp As String
                                    dbtemp = ""
                                    dbstr = ":"
                                    Dim DB As PELICULA
                                    DB.NOMBRE = lista_filtrado.Item(c4.Index, i).Value
                                    DB.PUNTUACION = lista_filtrado.Item(c5.Index, i).Value
                                    DB.ACTORES = lista_filtrado.Item(c6.Index, i).Value
                                    DB.DIRECTOR = lista_filtrado.Item(c7.Index, i).Value
                                    DB.PAIS = lista_filtrado.Item(c8.Index, i).Value
                                    DB.GENERO = lista_filtrado.Item(c9.Index, i).Value
                                    DB.AÑO = lista_filtrado.Item(c10.Index, i).Value
                                    DB.CALIDAD = lista_filtrado.Item(c11.Index, i).Value
                                    DB.BLOQUEO = lista_filtrado.Item(c1.Index, i).Value
                                    dbtemp = DB.NOMBRE & dbstr & DB.PUNTUACION & dbstr & DB.ACTORES & dbstr & DB.DIRECTOR & dbstr & DB.PAIS & dbstr & DB.GENERO & dbstr & DB.AÑO & dbstr & DB.CALIDAD & dbstr & DB.BLOQUEO
                                    INFO.SaveStr(titulo, dbtemp)
                                Catch ex As Exception
                                End Try
                                If CancelarOperacion() = True Then
                                    GoTo terminar
                                End If
                                i = i + 1
                            Loop
                            c_act = i
                        End If
                    ElseIf TIPO = "bbdd" Then
                        i = c_act
                        Do While i < lista_aux.Rows.Count And tops < TAM
                            tops = tops + 1
                            PROGRESO("3", lista_aux.Rows.Count, i, "Creando contenedor (" & i + 1 & "/" & lista_aux.Rows.Count & ")")
                            ' In "bbdd" mode the title comes straight from the a4 cell and passes
                            ' through FiltrarCadenas(titulo, True) before being used as key and
                            ' file name. DB.NOMBRE below is read from the same cell without that
                            ' call.
                            Dim titulo As String = lista_aux.Item(a4.Index, i).Value
                            FiltrarCadenas(titulo, True)
                            Try
                                Dim imagenBmp As New Bitmap(GetImagenDefecto(titulo))
                                IMAGEN.AddImagen(titulo, imagenBmp)
                            Catch ex As Exception
                            End Try
                            Try
                                INI.SaveFile(titulo, Sistema.d_sinopsis & titulo & ".ini")
                            Catch ex As Exception
                            End Try
                            Try
                                Dim dbstr, dbtemp As String
                                dbtemp = ""
                                dbstr = ":"
                                Dim DB As PELICULA
                                DB.NOMBRE = lista_aux.Item(a4.Index, i).Value
                                DB.PUNTUACION = lista_aux.Item(a5.Index, i).Value
                                DB.ACTORES = lista_aux.Item(a6.Index, i).Value
                                DB.DIRECTOR = lista_aux.Item(a7.Index, i).Value
                                DB.PAIS = lista_aux.Item(a8.Index, i).Value
                                DB.GENERO = lista_aux.Item(a9.Index, i).Value
                                DB.AÑO = lista_aux.Item(a10.Index, i).Value
                                DB.CALIDAD = lista_aux.Item(a11.Index, i).Value
                                DB.BLOQUEO = lista_aux.Item(a1.Index, i).Value
                                dbtemp = DB.NOMBRE & dbstr & DB.PUNTUACION & dbstr & DB.ACTORES & dbstr & DB.DIRECTOR & dbstr & DB.PAIS & dbstr & DB.GENERO & dbstr & DB.AÑO & dbstr & DB.CALIDAD & dbstr & DB.BLOQUEO
                                INFO.SaveStr(titulo, dbtemp)
                            Catch ex As Exception
                            End Try
                            If CancelarOperacion() = True Then
                                GoTo terminar
                            End If
                            i = i + 1
                        Loop
                        ' Saving the cursor lets the next pass of the container loop continue from
                        ' the first row not yet scanned.
                        c_act = i
                    End If
                Catch ex As Exception

                End Try
                ' GetTempFileName creates a new empty file on each call, giving three fresh temp
                ' files per container, made only now, so a cancel above leaves none.
                Dim tmp_imagenes, tmp_sinopsis, tmp_datos As String
                tmp_imagenes = My.Computer.FileSystem.GetTempFileName()
                tmp_sinopsis = My.Computer.FileSystem.GetTempFileName()
                tmp_datos = My.Computer.FileSystem.GetTempFileName()
                Try
                    ' d1, d2 and d3 are per-collection status flags: 0 while images, sinopsis and
                    ' data have been serialized and embedded, 1 once either step fails for that
                    ' collection.
                    Dim d1, d2, d3 As Integer
                    Try
                        ' Each inner collection is serialized into its own temp file, and those
                        ' files are embedded in CNT below.
                        CntMaker.Serialize(tmp_imagenes, IMAGEN)
                        d1 = 0
                    Catch ex As Exception
                        d1 = 1
                    End Try
                    Try
                        CntMaker.Serialize(tmp_sinopsis, INI)
                        d2 = 0
                    Catch ex As Exception
                        d2 = 1
                    End Try
                    Try
                        CntMaker.Serialize(tmp_datos, INFO)
                        d3 = 0
                    Catch ex As Exception
                        d3 = 1
                    End Try
                    Try
                        ' The three temp files are stored in the outer collection under the fixed
                        ' keys ##CONTENEDOR_i, ##CONTENEDOR_s and ##CONTENEDOR_d. An embed failure
                        ' overrides an earlier serialize success for the same flag.
                        CNT.SaveFile("##CONTENEDOR_i", tmp_imagenes)
                    Catch ex As Exception
                        d1 = 1
                    End Try
                    Try
                        CNT.SaveFile("##CONTENEDOR_s", tmp_sinopsis)
                    Catch ex As Exception
                        d2 = 1
                    End Try
                    Try
                        CNT.SaveFile("##CONTENEDOR_d", tmp_datos)
                    Catch ex As Exception
                        d3 = 1
                    End Try
                    ' The outer .cnt file is written only when all three embeds report success.
                    If d1 = 0 And d2 = 0 And d3 = 0 Then
                        ' This Serialize has no Try of its own, so a failure here lands in the
                        ' outer Catch below, which marks the export as failed and skips deleting
                        ' the temp files.
                        CntMaker.Serialize(contenedor1, CNT)
                    Else
                        ' A failed container is simply not written. The loop still moves on to the
                        ' next one.
                        val2 = False
                    End If
                    ' All three deletes share one Try, so if one fails the ones after it are
                    ' skipped. A delete failure does not affect val2.
                    Try
                        My.Computer.FileSystem.DeleteFile(tmp_imagenes)
                        My.Computer.FileSystem.DeleteFile(tmp_sinopsis)
                        My.Computer.FileSystem.DeleteFile(tmp_datos)
                    Catch ex As Exception
                    End Try
                Catch ex As Exception
                    ' Any unhandled error while assembling or writing this container marks the
                    ' whole export as failed, without naming which container.
                    val2 = False
                End Try
            Loop
            ' Reached only if no row was cancelled. val2 is True only if every container was
            ' written.
            If val2 = True Then
                PROGRESO("3", 1, 1, "Contenedor creado con éxito")
                goProgress.NoCancelable()
                Dim INF As New info_avanzada
                ' The success message reports how many containers were written, using total.
                If total = 1 Then
                    INF.aviso_extendido(TIPO_AVISO.DONE, "Contenedor exportado con éxito")
                Else
                    INF.aviso_extendido(TIPO_AVISO.DONE, total & " contenedores exportados con éxito")
                End If
                ' The dialog's result is not acted on in either branch; it is shown only for its
                ' message.
                If INF.ShowDialog = DialogResult.Yes Then

                End If
            Else
                Dim et7 As New info_avanzada
                et7.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al realizar la operación.")
                If et7.ShowDialog = DialogResult.Yes Then

                End If
            End If
        End If
' Entered through GoTo from the dialog cancels, the empty-row checks, an unknown TIPO and a user
' cancel, or by falling through after the result message.
terminar:
        ocultar_progreso(True)
    End Sub

End Class
