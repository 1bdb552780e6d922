' Exports film rows from the window's grids into one .cnt container file whose path is picked in a
' save dialog. For each row taken, keyed by the title that ObtenerTituloSeleccionado returns, it
' adds a default image, the synopsis .ini file and a colon-joined line of nine grid fields to
' three separate CntFunctions containers. Those three are serialized to temporary files, and the
' files are stored under fixed keys in an outer container that is serialized to the chosen path.
' TIPO picks the rows: the selected rows or all rows of lista when it is visible (otherwise
' lista_filtrado), or all rows of lista_aux. Any other TIPO value packages three empty containers.
' Cancelling jumps to the cleanup at salir_do and skips packaging.
Partial Public Class main
    Inherits System.Windows.Forms.Form

    '''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''EXPORTADOR CONT:ind individual Old...
    ''''''''''''''''''''''''''''''''''''''''''''''''
    Sub exportar_cnt_individual_old(ByVal TIPO As String)

        OcultarGlobales(True)

        ' c_cnt is the outer container; it receives only the three serialized inner containers,
        ' never per-film entries.
        Dim c_cnt As CntFunctions
        ' Each inner container is keyed by the film title, so one title links its image, synopsis
        ' and data across the three.
        Dim imagenes_tmp, sinopsis_tmp, datos As CntFunctions
        ' r is reused for every row; all nine of its fields are overwritten before each
        ' concatenation, so values from an earlier row do not reach the next one.
        Dim r As PELICULA
        ' salir becomes True only after all four serializations and the three SaveFile calls
        ' succeed; it alone decides between the success and error dialogs.
        Dim salir As Boolean = False

        c_cnt = New CntFunctions
        imagenes_tmp = New CntFunctions 'contenedor
        sinopsis_tmp = New CntFunctions 'contenedor
        datos = New CntFunctions 'contenedor

        Dim file_cnt_i, file_cnt_s, dat_den As String
        ' GetTempFileName creates a uniquely named empty file and returns its path, one per inner
        ' container; all three are removed at salir_do.
        file_cnt_i = My.Computer.FileSystem.GetTempFileName
        file_cnt_s = My.Computer.FileSystem.GetTempFileName
        dat_den = My.Computer.FileSystem.GetTempFileName


        ' Holds the final output path; if the save dialog is not accepted it stays empty and is
        ' never used.
        Dim file_nm As String = "" 'cnt -> nm
        Dim cont As Integer
        Dim titulo_actualizado As String

        ' CreateDirectory does not fail when d_cnt already exists, so the dialog can always open
        ' there.
        My.Computer.FileSystem.CreateDirectory(d_cnt)

        SFD.Title = "Indica el nombre del contenedor multimedia.."
        SFD.RestoreDirectory = False
        SFD.InitialDirectory = d_cnt
        SFD.Filter = "Archivos CNT|*.cnt"
        SFD.AddExtension = True

        ' Day and month are padded to two digits below, so 7 becomes 07 and the suggested name
        ' always has the DD.MM.YYYY shape.
        Dim dia As String = Now.Day
        Dim mes As String = Now.Month

        If dia.Length = 1 Then dia = "0" & dia
        If mes.Length = 1 Then mes = "0" & mes

        ' With no search text the suggested name carries only the date; otherwise it also embeds
        ' the lowercased search type and text, for example genero and drama giving
        ' VideOrganizer_cnt_genero_drama_ followed by the date.
        If busqueda.Text = "" Then

            SFD.FileName = "VideOrganizer_cnt_" & dia & "." & mes & "." & Now.Year & ".cnt"

        Else

            SFD.FileName = "VideOrganizer_cnt_" & t_busq.Text.ToLower & "_" & busqueda.Text.ToLower & "_" & dia & "." & mes & "." & Now.Year & ".cnt"

        End If


        ' Declining the dialog skips all export work but still falls through to salir_do, which
        ' deletes the three temp files.
        If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try

                ' Resets the progress display before the row count is known; every loop below then
                ' reports against its own grid's row count.
                PROGRESO("3", 0, 0, "Exportando..")
                cont = 0

                ' This returns immediately, so the cleanup at salir_do does not run on this path.
                If SFD.FileName = "" Then Exit Sub

                file_nm = SFD.FileName
                ' The check uses Contains, not EndsWith, so "lista" becomes "lista.cnt" while
                ' "a.cnt.bak" is left unchanged.
                If file_nm.Contains(".cnt") = False Then file_nm = file_nm & ".cnt"

                ' cont is shared by all branches and acts as a row index into whichever grid the
                ' branch reads.
                If TIPO = "seleccion" Then

                    ' The visible grid decides the source: lista when shown, otherwise
                    ' lista_filtrado, which has its own column set.
                    If lista.Visible = True Then


                        ' Every row is visited, but only selected ones are exported; unselected
                        ' rows still go through the cancellation check and the increment.
                        Do While cont < lista.Rows.Count

                            If lista.Rows(cont).Selected = True Then

                                ' The label shows the row index plus one against the total row
                                ' count, not a count of selected rows, so selecting only rows 3
                                ' and 8 of 10 shows (3/10) and then (8/10).
                                PROGRESO("3", lista.Rows.Count, cont, "Creando contenedor (" & cont + 1 & "/" & lista.Rows.Count & ")")

                                ' The returned title is the key for all three containers and also
                                ' names the synopsis file that is read.
                                titulo_actualizado = ObtenerTituloSeleccionado(cont, True) 'obtenemos el titulo seleccionado.

                                ' Each of the three per-row steps has its own empty Catch, so a
                                ' missing image, synopsis or bad cell drops only that part for
                                ' that row, and the export continues.
                                Try
                                    'añadimos imagen por defecto

                                    Dim tmp_img As Bitmap
                                    tmp_img = New Bitmap(GetImagenDefecto(titulo_actualizado))
                                    imagenes_tmp.AddImagen(titulo_actualizado, tmp_img)

                                Catch ex As Exception

                                End Try

                                ' The synopsis is taken from d_sinopsis plus the title plus .ini,
                                ' so a title with no such file simply has no synopsis entry.
                                Try
                                    'añadimos sinopsis
                                    sinopsis_tmp.SaveFile(titulo_actualizado, d_sinopsis & titulo_actualizado & ".ini")
                                Catch ex As Exception

                                End Try

                                Try

                                    Dim datos_tmp As String = ""
                                    Dim separador As String = ":"

                                    ' Values are read by the column Index of this grid's own
                                    ' column objects, so reordering the displayed columns does not
                                    ' change which field is read.
                                    With r
                                        .NOMBRE = lista.Item(ctitulo.Index, cont).Value
                                        .PUNTUACION = lista.Item(cestado.Index, cont).Value
                                        .ACTORES = lista.Item(cactores.Index, cont).Value
                                        .DIRECTOR = lista.Item(cdirector.Index, cont).Value
                                        .PAIS = lista.Item(cpais.Index, cont).Value
                                        .GENERO = lista.Item(cgenero.Index, cont).Value
                                        .AÑO = lista.Item(caño.Index, cont).Value
                                        .CALIDAD = lista.Item(ccalidad.Index, cont).Value
                                        .BLOQUEO = lista.Item(clock_index.Index, cont).Value


                                        ' The nine fields are joined with ":" in a fixed order:
                                        ' name, score, actors, director, country, genre, year,
                                        ' quality, lock; every branch must keep this same order.
                                        datos_tmp = .NOMBRE & separador & .PUNTUACION & separador & .ACTORES & separador & .DIRECTOR &
                                            separador & .PAIS & separador & .GENERO & separador & .AÑO & separador & .CALIDAD & _
                                            separador & .BLOQUEO

                                    End With

                                    ' If any cell read above throws, control goes to the Catch
                                    ' before this line, so the row gets no data entry at all.
                                    datos.SaveStr(titulo_actualizado, datos_tmp)

                                Catch ex As Exception

                                End Try


                            End If

                            ' Cancelling is polled once per row after its work; the GoTo leaves
                            ' the outer Try and skips packaging, so no .cnt file is written.
                            If CancelarOperacion() = True Then
                                GoTo salir_do
                            End If

                            ' The increment runs for selected and unselected rows alike; without
                            ' it the Do While would never end.
                            cont += 1

                        Loop


                    Else


                        ' Same flow as the lista branch, but it reads lista_filtrado's row count,
                        ' selection and columns.
                        Do While cont < lista_filtrado.Rows.Count

                            If lista_filtrado.Rows(cont).Selected = True Then

                                PROGRESO("3", lista_filtrado.Rows.Count, cont, "Creando contenedor (" & cont + 1 & "/" & lista_filtrado.Rows.Count & ")")

                                titulo_actualizado = ObtenerTituloSeleccionado(cont, True) 'obtenemos el titulo seleccionado.

                                Try
                                    'añadimos imagen por defecto
                                    Dim tmp_img As Bitmap
                                    tmp_img = New Bitmap(GetImagenDefecto(titulo_actualizado))
                                    imagenes_tmp.AddImagen(titulo_actualizado, tmp_img)

                                Catch ex As Exception

                                End Try

                                Try
                                    'añadimos sinopsis
                                    sinopsis_tmp.SaveFile(titulo_actualizado, d_sinopsis & titulo_actualizado & ".ini")
                                Catch ex As Exception

                                End Try

                                Try

                                    Dim datos_tmp As String = ""
                                    Dim separador As String = ":"

                                    ' The filtered grid supplies the same nine fields from its own
                                    ' columns, in the same order as the lista branch.
                                    With r
                                        .NOMBRE = lista_filtrado.Item(c4.Index, cont).Value
                                        .PUNTUACION = lista_filtrado.Item(c5.Index, cont).Value
                                        .ACTORES = lista_filtrado.Item(c6.Index, cont).Value
                                        .DIRECTOR = lista_filtrado.Item(c7.Index, cont).Value
                                        .PAIS = lista_filtrado.Item(c8.Index, cont).Value
                                        .GENERO = lista_filtrado.Item(c9.Index, cont).Value
                                        .AÑO = lista_filtrado.Item(c10.Index, cont).Value
                                        .CALIDAD = lista_filtrado.Item(c11.Index, cont).Value
                                        .BLOQUEO = lista_filtrado.Item(c1.Index, cont).Value

                                        datos_tmp = .NOMBRE & separador & .PUNTUACION & separador & .ACTORES & separador & .DIRECTOR &
                                            separador & .PAIS & separador & .GENERO & separador & .AÑO & separador & .CALIDAD & _
                                            separador & .BLOQUEO

                                    End With

                                    datos.SaveStr(titulo_actualizado, datos_tmp)

                                Catch ex As Exception

                                End Try


                            End If

                            If CancelarOperacion() = True Then
                                GoTo salir_do
                            End If

                            cont += 1

                        Loop


                    End If

                ElseIf TIPO = "tabla" Then

                    ' The "tabla" mode exports every row of the visible grid regardless of
                    ' selection, using the same three per-row steps.
                    If lista.Visible = True Then


                        Do While cont < lista.Rows.Count


                            PROGRESO("3", lista.Rows.Count, cont, "Creando contenedor (" & cont + 1 & "/" & lista.Rows.Count & ")")

                            titulo_actualizado = ObtenerTituloSeleccionado(cont, True) 'obtenemos el titulo seleccionado.

                            Try
                                'añadimos imagen por defecto
                                Dim tmp_img As Bitmap
                                tmp_img = New Bitmap(GetImagenDefecto(titulo_actualizado))
                                imagenes_tmp.AddImagen(titulo_actualizado, tmp_img)

                            Catch ex As Exception

                            End Try

                            Try
                                'añadimos sinopsis
                                sinopsis_tmp.SaveFile(titulo_actualizado, d_sinopsis & titulo_actualizado & ".ini")
                            Catch ex As Exception

                            End Try

                            Try

                                Dim datos_tmp As String = ""
                                Dim separador As String = ":"

                                With r
                                    .NOMBRE = lista.Item(ctitulo.Index, cont).Value
                                    .PUNTUACION = lista.Item(cestado.Index, cont).Value
                                    .ACTORES = lista.Item(cactores.Index, cont).Value
                                    .DIRECTOR = lista.Item(cdirector.Index, cont).Value
                                    .PAIS = lista.Item(cpais.Index, cont).Value
                                    .GENERO = lista.Item(cgenero.Index, cont).Value
                                    .AÑO = lista.Item(caño.Index, cont).Value
                                    .CALIDAD = lista.Item(ccalidad.Index, cont).Value
                                    .BLOQUEO = lista.Item(clock_index.Index, cont).Value

                                    datos_tmp = .NOMBRE & separador & .PUNTUACION & separador & .ACTORES & separador & .DIRECTOR &
                                        separador & .PAIS & separador & .GENERO & separador & .AÑO & separador & .CALIDAD & _
                                        separador & .BLOQUEO

                                End With

                                datos.SaveStr(titulo_actualizado, datos_tmp)

                            Catch ex As Exception

                            End Try

                            If CancelarOperacion() = True Then
                                GoTo salir_do
                            End If

                            cont += 1

                        Loop


                    Else

                        ' Every row of lista_filtrado is exported when lista is hidden.
                        Do While cont < lista_filtrado.Rows.Count

                            PROGRESO("3", lista_filtrado.Rows.Count, cont, "Creando contenedor (" & cont + 1 & "/" & lista_filtrado.Rows.Count & ")")


                            titulo_actualizado = ObtenerTituloSeleccionado(cont, True) 'obtenemos el titulo seleccionado.

                            Try
                                'añadimos imagen por defecto
                                Dim tmp_img As Bitmap
                                tmp_img = New Bitmap(GetImagenDefecto(titulo_actualizado))
                                imagenes_tmp.AddImagen(titulo_actualizado, tmp_img)

                            Catch ex As Exception

                            End Try

                            Try
                                'añadimos sinopsis
                                sinopsis_tmp.SaveFile(titulo_actualizado, d_sinopsis & titulo_actualizado & ".ini")
                            Catch ex As Exception

                            End Try

                            Try

                                Dim datos_tmp As String = ""
                                Dim separador As String = ":"

                                With r
                                    .NOMBRE = lista_filtrado.Item(c4.Index, cont).Value
                                    .PUNTUACION = lista_filtrado.Item(c5.Index, cont).Value
                                    .ACTORES = lista_filtrado.Item(c6.Index, cont).Value
                                    .DIRECTOR = lista_filtrado.Item(c7.Index, cont).Value
                                    .PAIS = lista_filtrado.Item(c8.Index, cont).Value
                                    .GENERO = lista_filtrado.Item(c9.Index, cont).Value
                                    .AÑO = lista_filtrado.Item(c10.Index, cont).Value
                                    .CALIDAD = lista_filtrado.Item(c11.Index, cont).Value
                                    .BLOQUEO = lista_filtrado.Item(c1.Index, cont).Value


                                    datos_tmp = .NOMBRE & separador & .PUNTUACION & separador & .ACTORES & separador & .DIRECTOR &
                                        separador & .PAIS & separador & .GENERO & separador & .AÑO & separador & .CALIDAD & _
                                        separador & .BLOQUEO

                                End With

                                datos.SaveStr(titulo_actualizado, datos_tmp)

                            Catch ex As Exception

                            End Try


                            If CancelarOperacion() = True Then
                                GoTo salir_do
                            End If

                            cont += 1

                        Loop

                    End If

                ElseIf TIPO = "bbdd" Then

                    ' The "bbdd" mode always reads lista_aux, whether or not it is visible, and
                    ' exports every row.
                    Do While cont < lista_aux.Rows.Count

                        PROGRESO("3", lista_aux.Rows.Count, cont, "Creando contenedor (" & cont + 1 & "/" & lista_aux.Rows.Count & ")")

                        titulo_actualizado = ObtenerTituloSeleccionado(cont, True) 'obtenemos el titulo seleccionado.

                        Try
                            'añadimos imagen por defecto
                            Dim tmp_img As Bitmap
                            tmp_img = New Bitmap(GetImagenDefecto(titulo_actualizado))
                            imagenes_tmp.AddImagen(titulo_actualizado, tmp_img)

                        Catch ex As Exception

                        End Try

                        Try
                            'añadimos sinopsis
                            sinopsis_tmp.SaveFile(titulo_actualizado, d_sinopsis & titulo_actualizado & ".ini")
                        Catch ex As Exception

                        End Try

                        Try

                            Dim datos_tmp As String = ""
                            Dim separador As String = ":"

                            With r
                                ' lista_aux has its own column set, mapped to the same nine fields
                                ' in the same order.
                                .NOMBRE = lista_aux.Item(a4.Index, cont).Value
                                .PUNTUACION = lista_aux.Item(a5.Index, cont).Value
                                .ACTORES = lista_aux.Item(a6.Index, cont).Value
                                .DIRECTOR = lista_aux.Item(a7.Index, cont).Value
                                .PAIS = lista_aux.Item(a8.Index, cont).Value
                                .GENERO = lista_aux.Item(a9.Index, cont).Value
                                .AÑO = lista_aux.Item(a10.Index, cont).Value
                                .CALIDAD = lista_aux.Item(a11.Index, cont).Value
                                .BLOQUEO = lista_aux.Item(a1.Index, cont).Value


                                datos_tmp = .NOMBRE & separador & .PUNTUACION & separador & .ACTORES & separador & .DIRECTOR &
                                    separador & .PAIS & separador & .GENERO & separador & .AÑO & separador & .CALIDAD & _
                                    separador & .BLOQUEO

                            End With

                            datos.SaveStr(titulo_actualizado, datos_tmp)


                        Catch ex As Exception

                        End Try


                        If CancelarOperacion() = True Then
                            GoTo salir_do
                        End If


                        cont += 1

                    Loop

                End If


            Catch ex As Exception

            End Try


            ' This runs even if the gathering loop above failed partway, because that Try swallows
            ' the error; the file then holds whatever rows were gathered before the failure.
            Try

                'empaquetamos los contenedores
                CntMaker.Serialize(file_cnt_i, imagenes_tmp)
                ' Each inner container is serialized to its temp file first, because the SaveFile
                ' calls below are given those file paths.
                CntMaker.Serialize(file_cnt_s, sinopsis_tmp)
                CntMaker.Serialize(dat_den, datos)

                'guardamos los contenedores
                c_cnt.SaveFile("##CONTENEDOR_i", file_cnt_i)
                ' The three fixed keys ending in _i, _s and _d mark the image, synopsis and data
                ' containers inside the outer one.
                c_cnt.SaveFile("##CONTENEDOR_s", file_cnt_s)
                c_cnt.SaveFile("##CONTENEDOR_d", dat_den)


                'creamos el archivo cnt ya empaquetado.
                CntMaker.Serialize(file_nm, c_cnt)

                ' This is reached only if every serialization and save above completed without
                ' throwing.
                salir = True

            Catch ex As Exception
                salir = False
            End Try



            ' On success the progress display is set to complete and an informational dialog is
            ' shown; its result is not acted on.
            If salir = True Then


                'bien
                'El archivo cnt ya ha sido creado, se supone que no se ha producido ningun error.

                PROGRESO("3", 1, 1, "Contenedor creado con éxito")
                ' Called only on the success path, after the file has been written.
                Me.goProgress.NoCancelable()
                Dim ai As info_avanzada = New info_avanzada

                ai.aviso_extendido(TIPO_AVISO.DONE, "Contenedor exportado con éxito")
                If ai.ShowDialog = Windows.Forms.DialogResult.Yes Then

                End If

            Else
                'ha ocurrido un error al crear el archivo cnt. eliminamos y borramos los temporales.
                ' The temp files are deleted at salir_do, as on every path.

                Try
                    ' Removes a partly written output file; the Catch ignores the case where it
                    ' was never created.
                    My.Computer.FileSystem.DeleteFile(file_nm)
                Catch ex As Exception

                End Try

                ' A critical dialog is shown on failure; as on success, its result changes
                ' nothing.
                Dim ai As info_avanzada = New info_avanzada

                ai.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al realizar la operación.")
                If ai.ShowDialog = Windows.Forms.DialogResult.Yes Then

                End If


            End If

        End If

' Reached after cancellation, a declined dialog, success or failure, so temp-file removal and
' hiding the progress display happen in each of those cases.
salir_do:

        ' The temp files are needed only until the outer container has been serialized, so they
        ' are deleted here.
        BorrarArchivosTemporales(file_cnt_i, file_cnt_s, dat_den)

        ocultar_progreso(True)

    End Sub

End Class
