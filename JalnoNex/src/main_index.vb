' Keeps the form's film library and its helper lists in step. agregar_registro puts a timestamped
' entry at the top of two HTML event logs. The cargar_*_lista_aux methods feed titles, actors and
' directors into the search lists while their options are on. guardar_datos merges the grid lista
' into the working grid lista_aux and rewrites the library file f_bbdd; it reads f_bbdd into
' lista_aux only while lista_aux is empty, so later saves merge into what is already in memory.
' Reader and writer share one tagged block layout per film, and cargar_imagenes_virtuales copies
' the distinct titles of lista_aux into lista_imagenes.
Imports System.IO
Imports System.Text

Partial Public Class main
    Inherits System.Windows.Forms.Form

    '---------------------- SISTEMA DE REGISTRO DE EVENTOS
    Sub agregar_registro(ByVal TITULO As String)

        'Agrega una linea a la lista de HTML para mostrar los eventos
        Dim REGISTROS1, REGISTROS2, FECHA, RUTA_IMG, DATOS1, DATOS2 As String

        'Sustituye las barras dobles \\ por una sola \ en la ruta
        ' d_datos itself is rewritten, so the change lasts for later callers.
        d_datos = QuitarBarrasDobles(d_datos)

        ' Both log paths are built by plain concatenation, so d_datos must already end with a path
        ' separator or the file names get glued onto the folder name.
        REGISTROS1 = d_datos & "registro_eventos1.html"
        REGISTROS2 = d_datos & "registro_eventos2.html"

        Try
            ' The title goes through FiltrarCadenas with True before it is used in the image path
            ' and in the logged text.
            FiltrarCadenas(TITULO, True)

            ' CStr on Date.Now uses the current culture, so the layout of the bracketed stamp
            ' depends on the machine's regional settings.
            FECHA = CStr(Date.Now)
            ' Image path relative to the title folder: for title "Alien" and a default image file
            ' "cover.jpg" this gives "Alien/cover.jpg", which the log line prefixes with
            ' "../Imagenes/".
            RUTA_IMG = TITULO & "/" & System.IO.Path.GetFileName(GetImagenDefecto(TITULO))


            ' Left empty when a log does not exist yet, so the first entry creates a file holding
            ' only the new line.
            DATOS1 = ""
            DATOS2 = ""

            ' Each log is read whole into memory because the new entry goes at the top, which
            ' means the files are rewritten rather than appended to.
            If My.Computer.FileSystem.FileExists(REGISTROS1) = True Then
                Dim objReader1 As New System.IO.StreamReader(REGISTROS1, System.Text.Encoding.Default, True)
                DATOS1 = objReader1.ReadToEnd
                objReader1.Close()
            End If

            If My.Computer.FileSystem.FileExists(REGISTROS2) = True Then
                Dim objReader1 As New System.IO.StreamReader(REGISTROS2, System.Text.Encoding.Default, True)
                DATOS2 = objReader1.ReadToEnd
                objReader1.Close()
            End If

            ' Opening with append False truncates REGISTROS1 at once; from here DATOS1 is the only
            ' copy of its old contents.
            Dim objWriter1 As New System.IO.StreamWriter(REGISTROS1, False, System.Text.Encoding.Default)
            Dim objWriter2 As System.IO.StreamWriter = Nothing
            ' If the second log cannot be opened, the first is already empty, so its old text is
            ' written back before rethrowing; the outer Catch then swallows the error and neither
            ' log gets the entry.
            Try
                objWriter2 = New System.IO.StreamWriter(REGISTROS2, False, System.Text.Encoding.Default)
            Catch
                objWriter1.Write(DATOS1)
                objWriter1.Close()
                Throw
            End Try

            ' The new line is written before the old content, so both pages read newest first; log
            ' 1 shows a 55x70 thumbnail plus bold text, log 2 the text only.
            objWriter1.WriteLine("<img border=""0"" src=""../Imagenes/" & RUTA_IMG & """ width=""55"" height=""70""> " & _
            "<b><font face=""Trebuchet MS"" size=""2"" color=""black""> " & "[" & FECHA & "] - " & TITULO & "</font></b><br>")

            objWriter2.WriteLine("<b><font face=""Trebuchet MS"" size=""2"" color=""black""> " & "[" & FECHA & "] - " & TITULO & "</font></b><br>")

            objWriter1.Write(DATOS1)
            objWriter2.Write(DATOS2)

            ' Nothing new reaches disk until the writers are closed and flushed.
            objWriter2.Close()
            objWriter1.Close()

        Catch ex As Exception

        End Try


    End Sub

    '----------------------------------------------------------------------------------------------------------------------------
    'CARGAR ACTORES-TITULOS-DIRECTORES EN EL BUSCADOR INTELIGENTE
    '----------------------------------------------------------------------------------------------------------------------------
    Sub cargar_titulos_lista_aux(ByVal titulo As String)

        ' With the automatic title option off, nothing is added and list 1 is emptied through
        ' borrar_listas_auxiliares instead.
        If goCFG.buscador_titulos_auto.Checked = True Then

            ' Contains uses string equality, so "alien" and "Alien" would both be kept as separate
            ' entries.
            If b_titulos.Items.Contains(titulo) = False Then
                b_titulos.Items.Add(titulo)

                'ordeno los ITEMS ...
                b_titulos.Sorted = False
                ' Setting Sorted to True when it is already True has no effect, so it is first
                ' reset to False; switching it back forces a full re-sort that places the new
                ' item.
                b_titulos.Sorted = True
            End If

        Else
            borrar_listas_auxiliares(1)
        End If

    End Sub

    ''' <summary>
    ''' Takes a comma-separated actor string and adds each distinct name to b_actores; when the
    ''' option is off, list 2 is emptied instead.
    ''' </summary>
    Sub cargar_actores_lista_aux(ByVal actores As String)
        Dim tmp1() As String
        Dim str2, str_temp As String

        If goCFG.buscador_actores_auto.Checked = True Then
            'añadimos los datos para el buscador inteligente
            Try

                str_temp = actores

                ' Collapses one space on either side of each comma, e.g. "A , B, C ,D" becomes
                ' "A,B,C,D"; spaces at the very start or end of the whole string are kept.
                str_temp = str_temp.Replace(" , ", ",")
                str_temp = str_temp.Replace(", ", ",")
                str_temp = str_temp.Replace(" ,", ",")

                tmp1 = str_temp.Split(",")
                For Each str2 In tmp1
                    ' Empty pieces, from ",," or a trailing comma, are skipped.
                    If str2 <> "" Then
                        If b_actores.Items.Contains(str2) = False Then
                            b_actores.Items.Add(str2)

                        End If
                    End If
                Next

                'ordeno los ITEMS ...
                b_actores.Sorted = False
                ' Re-sorted once after all names are added, by the same False-then-True switch
                ' used for titles.
                b_actores.Sorted = True
            Catch ex As Exception

            End Try

        Else
            borrar_listas_auxiliares(2)
        End If

    End Sub

    ''' <summary>
    ''' Same process as the actor list, feeding b_directores and emptying list 3 when its option is
    ''' off.
    ''' </summary>
    Sub cargar_directores_lista_aux(ByVal directores As String)
        Dim tmp1() As String
        Dim str2, str_temp As String

        If goCFG.buscador_directores_auto.Checked = True Then
            'añadimos los datos para el buscador inteligente
            Try

                str_temp = directores

                str_temp = str_temp.Replace(" , ", ",")
                str_temp = str_temp.Replace(", ", ",")
                str_temp = str_temp.Replace(" ,", ",")

                tmp1 = str_temp.Split(",")
                For Each str2 In tmp1
                    If str2 <> "" Then
                        If b_directores.Items.Contains(str2) = False Then
                            b_directores.Items.Add(str2)
                        End If
                    End If
                Next

                'ordeno los ITEMS ...
                b_directores.Sorted = False
                b_directores.Sorted = True
            Catch ex As Exception

            End Try

        Else
            borrar_listas_auxiliares(3)
        End If

    End Sub

    '--------------------------------------------------------------------------------------
    'Guarda en la biblioteca de datos la informacion de las peliculas disponibles
    '--------------------------------------------------------------------------------------
    Public Sub guardar_datos(ByVal preguntar_si_guardar As Boolean)

        Dim BOOLEANO_EXISTE As Boolean 'Variable temporal para almacenar los datos que se estan comparando para saber si visualizarlos o no
        Dim TITULO As String 'se puede mover a nivel global

        Dim Index_A, Index_B, Index_C As Integer 'Variables temporales para los bucles
        Dim datos_temp As String 'Variable temporal con el titulo que se esta comparando


        Dim str_TITULO As String

        Dim str_PUNTUACION, str_ACTORES, str_DIRECTOR, str_PAIS, str_GENERO As String
        Dim str_AÑO, str_CALIDAD, str_FORMATO, str_CLOCK_INDEX As String
        Dim id_pelicula As Integer
        Dim NUEVO As info_avanzada
        Dim str_typo_PELICULA As PELICULA

        ' Anything other than Yes in the confirmation dialog leaves at once, without saving and
        ' without running guardar_config.
        If preguntar_si_guardar = True Then

            NUEVO = New info_avanzada
            NUEVO.aviso_extendido(TIPO_AVISO.QUESTION, "Deseas guardar los cambios realizados ??")
            If NUEVO.ShowDialog <> DialogResult.Yes Then
                Exit Sub
            End If

        End If

        ' Paired with BAJO_CONSUMO(False, False) at the end; every path past the dialog reaches
        ' both calls.
        BAJO_CONSUMO(True, False)


        ' The merge and file rewrite run only when INICIADO and CuentaAdministrador are both true;
        ' otherwise only guardar_config and the cleanup run.
        If INICIADO And CuentaAdministrador Then ' Si la base de datos la esta modificando el administrador entonces se marca como peliculas vistas

            Index_A = 0
            Index_B = 0
            Index_C = 0
            id_pelicula = 0
            BOOLEANO_EXISTE = False
            TITULO = ""
            datos_temp = ""

            'carga de memoria ...

            crear_directorios()

            ' ------------------------------------------------------
            ' copiamos los datos de la tabla filtrada a la principal
            ' ------------------------------------------------------
            If lista_filtrado.Visible = True Then
                ' Edits made in the filtered view are pushed back to lista first, so the merge
                ' below sees them.
                actualizar_datos_tabla_original_de_tabla_filtrado()
            End If

            ' -------------------------------------------------------------------------------------------------
            ' si es la primera vez que se ejecuta o no existia la biblioteca de datos, pues se carga la lista. 
            ' -------------------------------------------------------------------------------------------------
            If lista_aux.Rows.Count = 0 Then
                '-------------------------------------------------------------------
                Index_A = 0
                Index_B = 0
                Index_C = 0


                ' Declared outside the Try so the Finally can close the reader even when reading
                ' fails partway.
                Dim objReader4 As System.IO.StreamReader = Nothing
                Try

                    '--------------------------------------------------------------------
                    objReader4 = New System.IO.StreamReader(f_bbdd, System.Text.Encoding.Default, True)

                    ' Each record is read as exactly 13 lines (opening tag, nine tagged fields,
                    ' closing tag, blank line), mirroring the writer; a short final block makes
                    ' ReadLine return Nothing, the Replace call throws, and the Catch ends the
                    ' load while keeping rows already added.
                    Do While objReader4.EndOfStream = False

                        str_typo_PELICULA.NULO = objReader4.ReadLine  '<PELICULA id=~"" ~">
                        ' Tags are removed together with their single inner space, e.g. "<NOMBRE>
                        ' Alien </NOMBRE>" becomes "Alien".
                        str_typo_PELICULA.NOMBRE = objReader4.ReadLine.Replace("<NOMBRE> ", "").Replace(" </NOMBRE>", "")
                        str_typo_PELICULA.PUNTUACION = objReader4.ReadLine.Replace("<PUNTUACION> ", "").Replace(" </PUNTUACION>", "")
                        str_typo_PELICULA.ACTORES = objReader4.ReadLine.Replace("<ACTORES> ", "").Replace(" </ACTORES>", "")
                        str_typo_PELICULA.DIRECTOR = objReader4.ReadLine.Replace("<DIRECTOR> ", "").Replace(" </DIRECTOR>", "")
                        str_typo_PELICULA.PAIS = objReader4.ReadLine.Replace("<PAIS> ", "").Replace(" </PAIS>", "")
                        str_typo_PELICULA.GENERO = objReader4.ReadLine.Replace("<GENERO> ", "").Replace(" </GENERO>", "")
                        str_typo_PELICULA.AÑO = objReader4.ReadLine.Replace("<AÑO> ", "").Replace(" </AÑO>", "")

                        str_typo_PELICULA.CALIDAD = objReader4.ReadLine.Replace("<CALIDAD> ", "").Replace(" </CALIDAD>", "")
                        str_typo_PELICULA.BLOQUEO = objReader4.ReadLine.Replace("<BLOQUEO> ", "").Replace(" </BLOQUEO>", "")

                        str_typo_PELICULA.NULO = objReader4.ReadLine  '</PELICULA>
                        str_typo_PELICULA.NULO = objReader4.ReadLine  ' NULO

                        ' Blocks with an empty name are dropped; Index_C counts only added rows,
                        ' and because lista_aux started empty it always equals the index of the
                        ' row just added.
                        If str_typo_PELICULA.NOMBRE <> "" Then

                            lista_aux.Rows.Add()
                            lista_aux.Item(a4.Index, Index_C).Value = str_typo_PELICULA.NOMBRE
                            lista_aux.Item(a5.Index, Index_C).Value = str_typo_PELICULA.PUNTUACION
                            lista_aux.Item(a6.Index, Index_C).Value = str_typo_PELICULA.ACTORES
                            lista_aux.Item(a7.Index, Index_C).Value = str_typo_PELICULA.DIRECTOR
                            lista_aux.Item(a8.Index, Index_C).Value = str_typo_PELICULA.PAIS
                            lista_aux.Item(a9.Index, Index_C).Value = str_typo_PELICULA.GENERO
                            lista_aux.Item(a10.Index, Index_C).Value = str_typo_PELICULA.AÑO
                            lista_aux.Item(a11.Index, Index_C).Value = str_typo_PELICULA.CALIDAD
                            lista_aux.Item(a1.Index, Index_C).Value = str_typo_PELICULA.BLOQUEO

                            ' BLOQUEO values "99", "18", "16", "12" and "07" pick the matching
                            ' rating image for a2; any other value, empty included, is stored as 0
                            ' in a1 with the rateTP image.
                            Select Case str_typo_PELICULA.BLOQUEO

                                Case "99"
                                    lista_aux.Item(a2.Index, Index_C).Value = rate99.Image
                                Case "18"
                                    lista_aux.Item(a2.Index, Index_C).Value = rate18.Image
                                Case "16"
                                    lista_aux.Item(a2.Index, Index_C).Value = rate16.Image
                                Case "12"
                                    lista_aux.Item(a2.Index, Index_C).Value = rate12.Image
                                Case "07"
                                    lista_aux.Item(a2.Index, Index_C).Value = rate07.Image
                                Case Else
                                    lista_aux.Item(a1.Index, Index_C).Value = 0
                                    lista_aux.Item(a2.Index, Index_C).Value = rateTP.Image

                            End Select

                            Index_C = Index_C + 1
                        End If

                    Loop

                    '-------------------------------------------------------------

                Catch ex As Exception


                Finally
                    If objReader4 IsNot Nothing Then objReader4.Close()
                End Try


            End If

            ' ------------------------------------------------------------
            ' ordenamos la lista de peliculas, para agilizar la busqueda
            ' ------------------------------------------------------------
            lista_aux.Sort(a4, System.ComponentModel.ListSortDirection.Ascending)


            ' ---------------------------------------------------------
            ' Recorremos la lista para guardar los datos...
            ' ---------------------------------------------------------
            Index_A = 0
            Index_B = 0
            Index_C = 0
            ' Each lista row is matched by a linear search of lista_aux; rows appended during this
            ' loop are searched by later rows, so a title repeated in lista ends up as one aux row
            ' holding the last occurrence's values.
            Do While Index_A < lista.Rows.Count

                TITULO = lista.Item(ctitulo.Index, Index_A).Value

                ' Progress is reported on rows 0, DIVISOR, 2×DIVISOR and so on, not on every row.
                If Index_A Mod DIVISOR = 0 Then

                    goProgress.NoCancelable()
                    PROGRESO("3", lista.Rows.Count, Index_A, "Guardando base de datos..")

                End If

                Index_B = 0
                BOOLEANO_EXISTE = False

                Do While Index_B < lista_aux.Rows.Count

                    datos_temp = lista_aux.Item(a4.Index, Index_B).Value

                    ' An empty or null title in lista_aux never counts as a match.
                    If datos_temp <> "" Then


                        ' Both strings are filtered the same way and compared in lowercase, so
                        ' titles differing only in case or in filtered characters match.
                        FiltrarCadenas(TITULO, False)
                        FiltrarCadenas(datos_temp, False)  ' Nos aseguramos de que ambas cadenas tienen el mismo formato y que no hay caracteres extraños ....

                        If TITULO.ToLower = datos_temp.ToLower Then  'Comprobamos si coinciden los titulos...

                            BOOLEANO_EXISTE = True
                            ' The jump leaves Index_B on the matched row, which the update branch
                            ' below relies on.
                            GoTo SALIR_BUCLE_DATOS
                        Else
                            BOOLEANO_EXISTE = False
                        End If

                    Else
                        BOOLEANO_EXISTE = False

                    End If

                    Index_B = Index_B + 1
                Loop

SALIR_BUCLE_DATOS:
                ' An unmatched title is added only if it carries some metadata or its format,
                ' uppercased with Nothing turned into "", equals EXTENSION_IMAGEN; bare titles
                ' never enter lista_aux and so reach f_bbdd only if they were already there.
                If BOOLEANO_EXISTE = False Then

                    str_TITULO = lista.Item(ctitulo.Index, Index_A).Value
                    str_PUNTUACION = lista.Item(cestado.Index, Index_A).Value
                    str_ACTORES = lista.Item(cactores.Index, Index_A).Value
                    str_DIRECTOR = lista.Item(cdirector.Index, Index_A).Value
                    str_PAIS = lista.Item(cpais.Index, Index_A).Value
                    str_GENERO = lista.Item(cgenero.Index, Index_A).Value
                    str_AÑO = lista.Item(caño.Index, Index_A).Value
                    str_CALIDAD = lista.Item(ccalidad.Index, Index_A).Value
                    str_CLOCK_INDEX = lista.Item(clock_index.Index, Index_A).Value
                    str_FORMATO = lista.Item(cformato.Index, Index_A).Value

                    FiltrarCadenas(str_TITULO, False)


                    If str_ACTORES <> "" Or str_DIRECTOR <> "" Or str_PAIS <> "" Or str_GENERO <> "" Or str_AÑO <> "" Or _
                        (str_FORMATO & "").ToUpper = EXTENSION_IMAGEN Then

                        ' Este apartado no es necesario, ya que si existen las peliculas se insertan en el bloque proximo a este....
                        ' la ventaja es que nos permitim modificar la tabla, aunque no se hayn vistos nunca las peliculas en la maquina
                        ' actual.


                        lista_aux.Rows.Add()
                        ' Appended rows get the clock index in a1 but no rating image in a2.
                        lista_aux.Item(a4.Index, lista_aux.Rows.Count - 1).Value = str_TITULO
                        lista_aux.Item(a5.Index, lista_aux.Rows.Count - 1).Value = str_PUNTUACION
                        lista_aux.Item(a6.Index, lista_aux.Rows.Count - 1).Value = str_ACTORES
                        lista_aux.Item(a7.Index, lista_aux.Rows.Count - 1).Value = str_DIRECTOR
                        lista_aux.Item(a8.Index, lista_aux.Rows.Count - 1).Value = str_PAIS
                        lista_aux.Item(a9.Index, lista_aux.Rows.Count - 1).Value = str_GENERO
                        lista_aux.Item(a10.Index, lista_aux.Rows.Count - 1).Value = str_AÑO
                        lista_aux.Item(a11.Index, lista_aux.Rows.Count - 1).Value = str_CALIDAD
                        lista_aux.Item(a1.Index, lista_aux.Rows.Count - 1).Value = str_CLOCK_INDEX

                    End If

                Else

                    ' A match overwrites every field except the title, so an empty value in lista
                    ' replaces a filled one in lista_aux.
                    lista_aux.Item(a5.Index, Index_B).Value = lista.Item(cestado.Index, Index_A).Value
                    lista_aux.Item(a6.Index, Index_B).Value = lista.Item(cactores.Index, Index_A).Value
                    lista_aux.Item(a7.Index, Index_B).Value = lista.Item(cdirector.Index, Index_A).Value
                    lista_aux.Item(a8.Index, Index_B).Value = lista.Item(cpais.Index, Index_A).Value
                    lista_aux.Item(a9.Index, Index_B).Value = lista.Item(cgenero.Index, Index_A).Value
                    lista_aux.Item(a10.Index, Index_B).Value = lista.Item(caño.Index, Index_A).Value
                    lista_aux.Item(a11.Index, Index_B).Value = lista.Item(ccalidad.Index, Index_A).Value
                    lista_aux.Item(a1.Index, Index_B).Value = lista.Item(clock_index.Index, Index_A).Value

                End If


                Index_A = Index_A + 1
            Loop

            ' Borramos las filas duplicadas de lista_aux (si las hubiera)
            Index_A = 0
            Index_B = 0
            Index_C = 0

            ' Sorted again so appended rows fall into title order in the written file.
            lista_aux.Sort(a4, System.ComponentModel.ListSortDirection.Ascending)

            '--------------------------------------------------------------------------------------------------------------------------------------------------
            'Creamos la nueva lista y la escribimos en el disco duro ....
            '--------------------------------------------------------------------------------------------------------------------------------------------------

            Dim TMP_LISTA As ListBox

            Try

                ' TMP_LISTA remembers the names already written; after the sort, the first of any
                ' duplicate names (after FiltrarCadenas with True) wins and later ones are
                ' skipped.
                TMP_LISTA = New ListBox
                TMP_LISTA.Items.Clear()
                ' Opening with append False truncates f_bbdd, and the whole library is then
                ' rewritten from lista_aux.
                Dim objWriter As New System.IO.StreamWriter(f_bbdd, False, System.Text.Encoding.Default) 'False=Sobreescribe True=Append

                Do While Index_A < lista_aux.Rows.Count

                    str_typo_PELICULA.NOMBRE = lista_aux.Item(a4.Index, Index_A).Value
                    str_typo_PELICULA.PUNTUACION = lista_aux.Item(a5.Index, Index_A).Value
                    str_typo_PELICULA.ACTORES = lista_aux.Item(a6.Index, Index_A).Value
                    str_typo_PELICULA.DIRECTOR = lista_aux.Item(a7.Index, Index_A).Value
                    str_typo_PELICULA.PAIS = lista_aux.Item(a8.Index, Index_A).Value
                    str_typo_PELICULA.GENERO = lista_aux.Item(a9.Index, Index_A).Value
                    str_typo_PELICULA.AÑO = lista_aux.Item(a10.Index, Index_A).Value
                    str_typo_PELICULA.CALIDAD = lista_aux.Item(a11.Index, Index_A).Value
                    str_typo_PELICULA.BLOQUEO = lista_aux.Item(a1.Index, Index_A).Value

                    If str_typo_PELICULA.NOMBRE <> "" Then
                        FiltrarCadenas(str_typo_PELICULA.NOMBRE, True)


                        If TMP_LISTA.Items.Contains(str_typo_PELICULA.NOMBRE) = False Then

                            ' Ids are renumbered from 1 on every save in written order, e.g. rows
                            ' Alien, Alien, Brazil are written as ids 1 and 2.
                            id_pelicula = id_pelicula + 1

                            TMP_LISTA.Items.Add(str_typo_PELICULA.NOMBRE)

                            ' This layout must match the reader line for line, including the blank
                            ' separator line, or the next load shifts fields.
                            objWriter.WriteLine("<PELICULA id=" & Chr(34) & id_pelicula & Chr(34) & ">")
                            objWriter.WriteLine("<NOMBRE> " & str_typo_PELICULA.NOMBRE & " </NOMBRE>")
                            objWriter.WriteLine("<PUNTUACION> " & str_typo_PELICULA.PUNTUACION & " </PUNTUACION>")
                            objWriter.WriteLine("<ACTORES> " & str_typo_PELICULA.ACTORES & " </ACTORES>")
                            objWriter.WriteLine("<DIRECTOR> " & str_typo_PELICULA.DIRECTOR & " </DIRECTOR>")
                            objWriter.WriteLine("<PAIS> " & str_typo_PELICULA.PAIS & " </PAIS>")
                            objWriter.WriteLine("<GENERO> " & str_typo_PELICULA.GENERO & " </GENERO>")
                            objWriter.WriteLine("<AÑO> " & str_typo_PELICULA.AÑO & " </AÑO>")
                            objWriter.WriteLine("<CALIDAD> " & str_typo_PELICULA.CALIDAD & " </CALIDAD>")
                            objWriter.WriteLine("<BLOQUEO> " & str_typo_PELICULA.BLOQUEO & " </BLOQUEO>")
                            objWriter.WriteLine("</PELICULA>")
                            objWriter.WriteLine("")
                        End If
                    End If

                    Index_A = Index_A + 1
                Loop

                objWriter.Close()

            Catch ex As Exception

            End Try

        End If

        ' Runs whether or not the administrator branch ran.
        guardar_config()

        BAJO_CONSUMO(False, False)
        ' Hides the progress display that the save loop may have shown.
        ocultar_progreso(True)
    End Sub

    'Carga las imagenes en la cola de visualizacion
    Public Sub cargar_imagenes_virtuales(Optional ByVal BORRAR_LISTA As Boolean = False)

        Dim MOVIE_NAME As String
        Dim ID As Integer

        ' Without BORRAR_LISTA the titles accumulate across calls, and Contains keeps each one
        ' only once.
        If BORRAR_LISTA = True Then
            lista_imagenes.Items.Clear()
        End If

        MOVIE_NAME = ""
        ID = 0

        Try

            ' Titles are queued in lista_aux's current row order, which is title order after
            ' guardar_datos has sorted it.
            Do While ID < lista_aux.Rows.Count

                MOVIE_NAME = lista_aux.Item(a4.Index, ID).Value

                If lista_imagenes.Items.Contains(MOVIE_NAME) = False Then

                    lista_imagenes.Items.Add(MOVIE_NAME)


                End If
                ID += 1
            Loop


        Catch ex As Exception

        End Try

    End Sub

End Class
