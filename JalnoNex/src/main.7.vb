' Turns raw movie titles into a clean, capitalized form and filters the catalogue grid on the main
' form. ReemplazarSignos2, FiltrarCadenas and FiltrarCadenas_155 rewrite a title in place (ByRef)
' into a lowercase form without tags or punctuation, and GetNormalName then capitalizes it.
' Searching uses two grids: lista holds every row, and filtrar copies matching rows into
' lista_filtrado through add_fila_filtrada, in lista's order. Before each rebuild,
' actualizar_datos_tabla_original_de_tabla_filtrado writes edits made in lista_filtrado back into
' lista, and it relies on that shared order. buscar and the browser helpers open a dialog or a
' browser to fetch cover images and information for the selected title.
Imports Microsoft.VisualBasic
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging
Imports System.Management
Imports VideOrganizerPC
Imports VideOrganizerTB


Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "BUSQUEDAS"

    ''' <summary>
    ''' Removes disc markers, brackets and language tags from a title by replacing them with spaces,
    ''' and leaves the doubled spaces for the caller to collapse. The title is changed in place.
    ''' </summary>
    Sub ReemplazarSignos2(ByRef titulo As String)
        Try
            ' Lowercasing comes first because every pattern below is lowercase. For example "Alien
            ' & Co CD1" becomes "alien & co cd1" and then "alien  and  co  ".
            titulo = titulo.ToLower
            titulo = titulo.Replace("-", " ")
            ' Disc markers are removed only when a space sits before or after them, so a bare
            ' "cd1" with no space on either side stays, while " cd1" at the end of a title goes.
            titulo = titulo.Replace(" cd1", " ")
            titulo = titulo.Replace(" cd2", " ")
            titulo = titulo.Replace(" cd3", " ")
            titulo = titulo.Replace(" cd4", " ")
            titulo = titulo.Replace("cd1 ", " ")
            titulo = titulo.Replace("cd2 ", " ")
            titulo = titulo.Replace("cd3 ", " ")
            titulo = titulo.Replace("cd4 ", " ")
            titulo = titulo.Replace("&", " and ")
            titulo = titulo.Replace("(", " ")
            titulo = titulo.Replace(")", " ")
            titulo = titulo.Replace("[", " ")
            titulo = titulo.Replace("]", " ")
            ' " vo " and " dual " need a space on both sides, so they match only as whole inner
            ' words and not at the start or end of the title.
            titulo = titulo.Replace(" vo ", " ")
            titulo = titulo.Replace("subtitulada", " ")
            titulo = titulo.Replace("inglés", " ")
            titulo = titulo.Replace("ingles", " ")
            titulo = titulo.Replace("castellano", " ")
            titulo = titulo.Replace("español", " ")
            titulo = titulo.Replace("latino", " ")
            titulo = titulo.Replace(" dual ", " ")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Cuts the title at its first "[" and drops the rest, strips tags, accents and punctuation,
    ''' and collapses spaces. It then capitalizes the result unless Normalizar is False. Example:
    ''' "Alien - El octavo pasajero [DVDRip]" turns into "alien   el octavo pasajero " before the
    ''' cut, then "alien el octavo pasajero", then "Alien el Octavo Pasajero".
    ''' </summary>
    Sub FiltrarCadenas_155(ByRef titulo As String, Optional ByVal Normalizar As Boolean = True)
        Try
            Dim sets() As String
            titulo = titulo.ToLower
            titulo = titulo.Replace("-", " ")
            ' "[" is mapped to Chr(183) so that a single-character Split can cut there. A Chr(183)
            ' already in the title also cuts it.
            titulo = titulo.Replace("[", Chr(183))
            sets = titulo.Split(Chr(183))
            If sets.Length > 1 Then
                titulo = sets(0)
            End If
            ReemplazarSignos2(titulo)

            QuitarAcentos(titulo)
            ' The loop repeats because one Replace pass turns three spaces into two. It stops only
            ' when no double space is left.
            While titulo.Contains("  ")
                titulo = titulo.Replace("  ", " ")
            End While

            ' Only one trailing space can be left here, since the loop above collapsed runs. An
            ' empty title throws at this index. The Catch then leaves titulo in the partly
            ' filtered state it had reached.
            If titulo(titulo.Length - 1) = " " Then
                titulo = titulo.Substring(0, titulo.Length - 1)
            End If
            titulo = titulo.Replace(".", "")
            titulo = titulo.Replace(":", "")
            titulo = titulo.Replace("?", "")
            titulo = titulo.Replace("¿", "")
            titulo = titulo.Replace("/", "")
            titulo = titulo.Replace("\", "")
            titulo = titulo.Replace("<", "")
            titulo = titulo.Replace(">", "")
            titulo = titulo.Replace(":", "")
            titulo = titulo.Replace("*", "")
            titulo = titulo.Replace("|", "")
            ' "&amp;" first became " and amp;" in ReemplazarSignos2, and this turns it into "
            ' and".
            titulo = titulo.Replace("and amp;", "and")
            ' Callers that only need a comparison key pass False and get the lowercase form back.
            If Normalizar Then
                titulo = GetNormalName(titulo)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does the same as FiltrarCadenas_155, but first drops every "[...]" segment character by
    ''' character, so any text after a closing bracket is kept. Example: "Matrix [1999] cd1" becomes
    ''' "matrix  cd1", then "matrix", then "Matrix".
    ''' </summary>
    Sub FiltrarCadenas(ByRef titulo As String, Optional ByVal Normalizar As Boolean = True)
        Try
            Dim new_titulo As String = ""
            Dim letra As String = ""

            Dim x As Integer = 0
            Dim in_url As Boolean = False

            If titulo(0) = "[" Then
                x = 0
            End If

            ' in_url is True between "[" and "]". A "[" with no closing bracket drops everything
            ' after it, and a "]" with no opening bracket is dropped on its own.
            While x < titulo.Length
                letra = titulo(x)
                If letra = "[" Then
                    in_url = True
                Else
                    If letra = "]" Then
                        in_url = False
                    Else
                        If Not in_url Then
                            new_titulo = new_titulo + letra
                        End If
                    End If
                End If
                x = x + 1
            End While

            titulo = new_titulo
            titulo = titulo.ToLower
            titulo = titulo.Replace("-", " ")
            ' All brackets are already gone at this point, so this split cuts only at a Chr(183)
            ' that was in the original title.
            titulo = titulo.Replace("[", Chr(183))
            Dim sets() As String
            sets = titulo.Split(Chr(183))
            If sets.Length > 1 Then
                titulo = sets(0)
            End If
            ReemplazarSignos2(titulo)

            QuitarAcentos(titulo)
            While titulo.Contains("  ")
                titulo = titulo.Replace("  ", " ")
            End While

            If titulo(titulo.Length - 1) = " " Then
                titulo = titulo.Substring(0, titulo.Length - 1)
            End If
            titulo = titulo.Replace(".", "")
            titulo = titulo.Replace(":", "")
            titulo = titulo.Replace("?", "")
            titulo = titulo.Replace("¿", "")
            titulo = titulo.Replace("/", "")
            titulo = titulo.Replace("\", "")
            titulo = titulo.Replace("<", "")
            titulo = titulo.Replace(">", "")
            titulo = titulo.Replace(":", "")
            titulo = titulo.Replace("*", "")
            titulo = titulo.Replace("|", "")
            titulo = titulo.Replace("and amp;", "and")
            If Normalizar Then
                titulo = GetNormalName(titulo)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Capitalizes the first letter of each space-separated word longer than min_num (3) characters
    ''' and then the first letter of the whole string. Example: "the lord of the rings" becomes "the
    ''' Lord of the Rings" and then "The Lord of the Rings".
    ''' </summary>
    Function GetNormalName(ByVal str As String) As String
        Dim sets() As String = str.Split(" ")
        Dim set_length As Integer = 0
        Dim new_str As String = ""
        Dim new_total As String = ""
        Dim min_num As Integer = 3
        Dim h1 As String, h2 As String
        Try
            ' Empty entries from consecutive spaces come out as empty words. They add extra spaces
            ' that the loop further down collapses.
            For Each palabra In sets
                set_length = 0
                new_str = ""
                palabra = palabra.ToLower
                While set_length < palabra.Length
                    If set_length = 0 Then
                        If palabra.Length > min_num Then
                            new_str = palabra(set_length).ToString.ToUpper
                        Else
                            new_str = palabra(set_length)
                        End If
                    Else
                        new_str = new_str + palabra(set_length)
                    End If
                    set_length = set_length + 1
                End While
                If new_total = "" Then
                    new_total = new_str
                Else
                    new_total = new_total + " " + new_str
                End If
            Next
            While new_total.Contains("  ")
                new_total = new_total.Replace("  ", " ")
            End While
            ' An empty result makes Substring throw, and the Catch returns the input unchanged. A
            ' one-character result such as "a" gives h2 = "" and returns "A".
            h1 = new_total.Substring(0, 1).ToUpper()
            h2 = new_total.Substring(1, new_total.Length - 1)
            new_total = h1 + h2
            Return new_total
        Catch ex As Exception
            Return str
        End Try
    End Function

    ''' <summary>
    ''' Opens the navegator dialog for a title. On OK it copies the images the user picked over the
    ''' cover file of every selected row in the visible grid. On Retry it reopens the dialog in
    ''' image mode with the same title.
    ''' </summary>
    Sub buscar(ByVal modo_imagenes As Boolean, ByVal titulo As String)
        Dim r As Integer = ObtenerRowSelected()
        OcultarGlobales(True)
        Dim d As New navegator
        d.IMAGEN_ACTUAL = GetImagenDefecto(titulo)
        d.COLOR_TOP = COLOR_TOP
        d.cargar_color()
        d.caratulaACTUAL.Image = tapa.Image
        d.popcs.BackgroundImage = goSkin.skin_superior.BackgroundImage
        d.MODO_IMG = modo_imagenes
        d.titulo = titulo
        d.pfuentesBusqueda.Visible = True
        ' The dialog is modal, so nothing below runs until the user closes it. Cancel or any other
        ' result falls through to hiding the progress display.
        Dim resultado As DialogResult = d.ShowDialog
        PROGRESO("1", 1, 1, "Buscando imagen..")
        PROGRESO("2", 1, 0, "Buscando imagen..")
        Select Case resultado
            Case Windows.Forms.DialogResult.OK
                PROGRESO("2", 1, 1, "Buscando imagen..")
                Try
                    Try
                        caratula.BackgroundImage = caratula_vacia.Image

                        ' Only the visible grid is read. lista holds the title in column ctitulo
                        ' and lista_filtrado holds it in c4, and that title names the file as
                        ' d_imagenes & title & ".jpg".
                        If lista.Visible = True Then
                            For x As Integer = 0 To lista.Rows.Count - 1
                                Dim rt As String = d_imagenes & lista(ctitulo.Index, x).Value & ".jpg"
                                If lista.Rows(x).Selected Then
                                    For Each str As String In d.imagenes_para_guardar.Items
                                        ' CopyFile overwrites rt on each pass, so when several
                                        ' images were picked, the file ends up holding the last
                                        ' item in imagenes_para_guardar.
                                        My.Computer.FileSystem.CopyFile(str, rt, True)
                                        RedimensionarImagen(OPC_MINIATURAS, rt, 386, 548)
                                        Actualizar_imagenes_version_1_5("", False, False)
                                    Next
                                End If
                                ' Cancellation is checked once per row, so copies already made for
                                ' earlier rows stay.
                                If CancelarOperacion() Then Exit For
                            Next
                        Else
                            For x As Integer = 0 To lista_filtrado.Rows.Count - 1
                                Dim rt As String = d_imagenes & lista_filtrado(c4.Index, x).Value & ".jpg"
                                If lista_filtrado.Rows(x).Selected Then
                                    For Each str As String In d.imagenes_para_guardar.Items
                                        My.Computer.FileSystem.CopyFile(str, rt, True)
                                        RedimensionarImagen(OPC_MINIATURAS, rt, 386, 548)
                                        Actualizar_imagenes_version_1_5("", False, False)
                                    Next
                                End If
                                If CancelarOperacion() Then Exit For
                            Next
                        End If

                        ' cargar_imagen(-1) reloads the picture shown for the current row after
                        ' the files have changed.
                        cargar_imagen(-1)

                    Catch ex As Exception
                        excepcion(ex)
                    End Try
                Catch ex As Exception
                    excepcion(ex)
                End Try
            Case Windows.Forms.DialogResult.Retry
                ' Retry recurses with modo_imagenes forced to True. The outer call still runs
                ' ocultar_progreso after the inner one returns.
                buscar(True, titulo)
        End Select
        ocultar_progreso(False)
    End Sub


    ''' <summary>
    ''' Rebuilds the view from the search box: a non-empty text shows lista_filtrado filled by
    ''' filtrar, and an empty text shows lista. It then sorts and reloads the actors of the current
    ''' film. Edits in the filtered grid are written back first so that clearing it loses nothing.
    ''' </summary>
    Sub NewBusqueda()
        BAJO_CONSUMO(True, True)
        CheckCondicionantes()
        If INICIADO Then
            If lista_filtrado.Visible Then
                actualizar_datos_tabla_original_de_tabla_filtrado()
            End If
            Try
                Dim old_value As Boolean = tcontrol_eventos.Enabled
                ' The event timer is paused while the grids are rebuilt and restored to its
                ' earlier state afterwards. If filtrar throws, the Catch skips this restore and
                ' the timer stays off.
                tcontrol_eventos.Enabled = False
                If busqueda.Text <> "" Then
                    filtrar(busqueda.Text)
                    lista_filtrado.Visible = True
                    lista.Visible = False
                Else
                    lista_filtrado.Visible = False
                    lista.Visible = True
                    lista_filtrado.Rows.Clear()
                    ' Returning to the full list also puts the grid back into read-only mode.
                    If Not SoloLectura.Checked Then
                        SoloLectura.Checked = True
                    End If
                End If
                tcontrol_eventos.Enabled = old_value
            Catch ex As Exception
            End Try
        End If
        ' Index 5 of t_busq is the year field, the same index filtrar maps to caño, so a year
        ' search is sorted by year.
        If t_busq.SelectedIndex = 5 Then
            OrdenarXAño()
        Else
            OrdenarXTitulo()
        End If

        cargar_Actores_peli_actual()
        BAJO_CONSUMO(False, False)

    End Sub


    ''' <summary>
    ''' Copies the editable columns of each filtered row back to its source row in lista. It walks
    ''' both grids at once: itemp moves forward through lista until its title equals the title of
    ''' filtered row ix. This works only because filtered rows keep lista's order, and a filtered
    ''' row with no match ends the walk.
    ''' </summary>
    Sub actualizar_datos_tabla_original_de_tabla_filtrado()
        Try

            Dim ix As Integer = 0
            Dim itemp As Integer = 0
            Dim tit_lista1 As String = ""
            Dim actores As String
            Dim director As String
            Dim pais As String
            Dim año As String
            Dim calidad As String
            Dim genero As String
            Dim titulo_filtrado As String
            Dim puntuacion As String

            While ix < lista_filtrado.Rows.Count
                ' The jump skips the increment on the first check, so lista's current row is
                ' compared again for each new filtered row.
                GoTo evaluar
siguiente_valor:
                itemp += 1
evaluar:
                ' The loop ends when lista is exhausted, so any filtered rows left unmatched are
                ' not written back.
                If itemp >= lista.Rows.Count Then
                    Exit While
                End If
                'valores  normales 
                tit_lista1 = lista(ctitulo.Index, itemp).Value
                titulo_filtrado = lista_filtrado(c4.Index, ix).Value
                'the same?
                If tit_lista1 = titulo_filtrado Then
                    'check all 
                    tit_lista1 = lista_filtrado(c1.Index, ix).Value
                    puntuacion = lista_filtrado(c5.Index, ix).Value

                    actores = lista_filtrado(c6.Index, ix).Value
                    director = lista_filtrado(c7.Index, ix).Value
                    pais = lista_filtrado(c8.Index, ix).Value

                    genero = lista_filtrado(c9.Index, ix).Value
                    año = lista_filtrado(c10.Index, ix).Value
                    calidad = lista_filtrado(c11.Index, ix).Value

                    lista(clock_index.Index, itemp).Value = tit_lista1
                    ' The rating icon is not copied. It is rebuilt from the rating code so that
                    ' the icon and the code cannot disagree.
                    lista(clock.Index, itemp).Value = GetRateImage(tit_lista1)
                    lista(cestado.Index, itemp).Value = puntuacion
                    lista(cactores.Index, itemp).Value = actores
                    lista(cdirector.Index, itemp).Value = director
                    lista(cpais.Index, itemp).Value = pais
                    lista(cgenero.Index, itemp).Value = genero
                    lista(caño.Index, itemp).Value = año
                    lista(ccalidad.Index, itemp).Value = calidad
                    'not the same 
                Else
                    GoTo siguiente_valor
                End If
                ix += 1
            End While

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Fills lista_filtrado with the rows of lista whose column chosen by t_busq matches criterio.
    ''' The comparison depends on t_condicionante, and Contiene chooses between the match and its
    ''' complement. Both sides are lowercased and accent-stripped before comparing.
    ''' </summary>
    Sub filtrar(ByVal criterio As String)
        Try

            Dim tf As Integer = 0
            Dim tb As Integer = 0 ' indicie buscado 

            Dim col1 As String = ""  ' la tabla
            Dim col2 As String = ""  ' la busqueda

            Dim cadenas() As String
            Dim cadena As String


            Dim tconda As Integer = 0
            Dim filtro As Integer = 0


            tconda = t_busq.SelectedIndex
            filtro = t_condicionante.SelectedIndex

            ' Any edits in the current filtered view are written back before the grid is cleared,
            ' because clearing it drops them.
            If lista_filtrado.Visible Then
                actualizar_datos_tabla_original_de_tabla_filtrado()
            End If
            lista_filtrado.Rows.Clear()


            tf = 0
            tb = 0

            ' A t_busq index outside 0 to 11 leaves tb at 0, so the first column is searched.
            Select Case tconda
                Case 0
                    tb = ctitulo.Index
                Case 1
                    tb = cactores.Index
                Case 2
                    tb = cdirector.Index
                Case 3
                    tb = cpais.Index
                Case 4
                    tb = cgenero.Index
                Case 5
                    tb = caño.Index
                Case 6
                    tb = ccalidad.Index
                Case 7
                    tb = cformato.Index
                Case 8
                    tb = cfecha_mod.Index
                Case 9
                    tb = csinopsis.Index
                Case 10
                    tb = clock_index.Index
                Case 11
                    tb = cestado.Index
            End Select

            While tf < lista.Rows.Count
                If criterio <> "" Then
                    ' Progress is reported only for a non-empty criterion. An empty one still
                    ' walks every row, and since every string contains "", the default branch with
                    ' Contiene checked adds them all.
                    PROGRESO("3", lista.Rows.Count, tf, "Filtrando (" + CStr(tf) + "/" + CStr(lista.Rows.Count) + ")..")
                End If
                If CancelarOperacion() Then Exit While
                ' A cell whose Value is Nothing throws here. The exception leaves the whole loop,
                ' so lista_filtrado keeps only the rows added so far.
                col1 = lista(tb, tf).Value.ToString.ToLower
                col2 = criterio.ToLower

                QuitarAcentos(col1)
                QuitarAcentos(col2)


                ' For the date column, dots are dropped on both sides and spaces and slashes on
                ' the search side. Example: a stored "12.05.2010" and a search for "12/05/2010"
                ' both become "12052010".
                If tconda = 8 Then
                    col1 = col1.Replace(".", "")
                    col2 = col2.Replace(".", "")
                    col2 = col2.Replace(" ", "")
                    col2 = col2.Replace("/", "")
                End If

                ' Years are compared as strings. For four-digit years this gives the numeric
                ' order, so "2005" > "2000" adds the row under "greater than" when Contiene is
                ' checked.
                If tconda = 5 Then
                    Select Case filtro
                        Case 0  ' MAYOR QUE 
                            If Contiene.Checked = True Then
                                If col1 > col2 Then add_fila_filtrada(tf)
                            Else
                                If col1 <= col2 Then add_fila_filtrada(tf)
                            End If
                        Case 1  ' menor que 
                            If Contiene.Checked = True Then
                                If col1 < col2 Then add_fila_filtrada(tf)
                            Else
                                If col1 >= col2 Then add_fila_filtrada(tf)
                            End If
                        Case 2  ' mayor igual que
                            If Contiene.Checked = True Then
                                If col1 >= col2 Then add_fila_filtrada(tf)
                            Else
                                If col1 < col2 Then add_fila_filtrada(tf)
                            End If
                        Case 3  ' menor igual que 
                            If Contiene.Checked = True Then
                                If col1 <= col2 Then add_fila_filtrada(tf)
                            Else
                                If col1 > col2 Then add_fila_filtrada(tf)
                            End If
                        Case 4  ' compatible entre dos
                            If Contiene.Checked = True Then
                                ' Here col2 is a range such as "1990-1995", which CheckIntervalo
                                ' checks against the cell.
                                If CheckIntervalo(col1, col2) Then add_fila_filtrada(tf)
                            Else
                                If CheckIntervalo(col1, col2) = False Then add_fila_filtrada(tf)
                            End If
                        Case 5  ' contiene 
                            If Contiene.Checked = True Then
                                If col1.Contains(col2) Then add_fila_filtrada(tf)
                            Else
                                If Not col1.Contains(col2) Then add_fila_filtrada(tf)
                            End If
                    End Select
                Else
                    If tconda = 10 Then
                        ' The rating search reads busqueda.Text and not criterio. A list split by
                        ' "," or "+" matches any listed code, with "7" mapped to "07" and "tp"
                        ' mapped to "0".
                        Dim str_v As String = busqueda.Text.ToLower
                        If str_v.Contains(",") Or str_v.Contains("+") Then

                            str_v = str_v.ToLower.Replace(",", Chr(183)).Replace("+", Chr(183))
                            cadenas = str_v.Split(Chr(183))
                            Dim en_lista As Boolean = False
                            For Each cadena In cadenas
                                Select Case cadena
                                    Case "7"
                                        cadena = "07"
                                    Case "tp"
                                        cadena = "0"
                                End Select
                                If col1 = cadena Then en_lista = True
                            Next
                            ' When Contiene is unchecked, rows with none of the listed codes are
                            ' added.
                            If en_lista = Contiene.Checked Then add_fila_filtrada(tf)

                        Else
                            ' The checks run in this order, so "18" and "16" are tested before the
                            ' "7" test that would otherwise match "17" or "70".
                            If str_v.Contains("administrador") Then
                                str_v = "99"
                            Else
                                If str_v.Contains("18") Then
                                    str_v = "18"
                                Else
                                    If str_v.Contains("16") Then
                                        str_v = "16"
                                    Else
                                        If str_v.Contains("12") Then
                                            str_v = "12"
                                        Else
                                            If str_v.Contains("7") Then
                                                str_v = "07"
                                            Else
                                                If str_v.Contains("") Then
                                                    str_v = "0"
                                                Else
                                                    str_v = ""
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                            If Contiene.Checked = True Then
                                If col1 = str_v Then add_fila_filtrada(tf)
                            Else
                                If col1 <> str_v Then add_fila_filtrada(tf)
                            End If
                        End If

                    Else
                        If Contiene.Checked = True Then
                            If col1.Contains(col2) Then add_fila_filtrada(tf)
                        Else
                            If Not col1.Contains(col2) Then add_fila_filtrada(tf)
                        End If
                    End If
                End If
                tf += 1
            End While
        Catch ex As Exception
        End Try
        ' This runs even after an exception, because the Catch above swallows it.
        ocultar_progreso(True)
    End Sub


    ''' <summary>
    ''' Returns True when valor_fila contains, as a substring, any whole number in the range "a-b"
    ''' given by intervalo. Example: "1990-1995" tests "1990" through "1995", so "1993" matches. A
    ''' missing bound or a non-numeric bound returns False, the latter through the Catch when CInt
    ''' throws.
    ''' </summary>
    Function CheckIntervalo(ByVal valor_fila As String, intervalo As String) As Boolean
        Dim dato() As String = intervalo.Split("-")
        Try
            If dato.Length >= 2 Then
                If dato(0) <> "" And dato(1) <> "" Then
                    Dim hasta, desde As Integer
                    desde = CInt(dato(0))
                    hasta = CInt(dato(1))
                    Dim aux As Integer = 0
                    Dim it As Integer = 0
                    ' After this swap, desde holds the lower bound and hasta the upper one, so the
                    ' loop always counts upward.
                    If hasta < desde Then
                        aux = desde
                        desde = hasta
                        hasta = aux
                    End If
                    it = desde
                    ' Each number is found by Contains, so "1993" also matches a cell such as
                    ' "19930". If nothing matches, the loop ends and the function returns False,
                    ' the default value of a Boolean function.
                    While it <= hasta
                        If valor_fila.Contains(CStr(it)) Then
                            Return True
                        End If
                        it = it + 1
                    End While
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Appends a copy of lista row RowOrigen to lista_filtrado and picks the rating icon from the
    ''' rating code stored in clock_index.
    ''' </summary>
    Sub add_fila_filtrada(ByVal RowOrigen As Integer)
        Dim Clock_r As String = lista(clock_index.Index, RowOrigen).Value
        Dim clock_img As Image

        Select Case Clock_r
            Case "99"
                clock_img = rate99.Image
            Case "18"
                clock_img = rate18.Image
            Case "16"
                clock_img = rate16.Image
            Case "12"
                clock_img = rate12.Image
            Case "07"
                clock_img = rate07.Image
            ' Any code other than the five listed, including an empty one, shows the all-ages
            ' icon.
            Case Else
                clock_img = rateTP.Image
        End Select

        'establecemos las imagenes 
        Dim caratula As Image = lista(cimagen.Index, RowOrigen).Value
        Dim prestada As Image = lista(cprestada.Index, RowOrigen).Value
        Dim direc As String = lista(cdir.Index, RowOrigen).Value
        Dim titulo As String = lista(ctitulo.Index, RowOrigen).Value
        Dim estado As String = lista(cestado.Index, RowOrigen).Value
        Dim actores As String = lista(cactores.Index, RowOrigen).Value
        Dim director As String = lista(cdirector.Index, RowOrigen).Value
        Dim pais As String = lista(cpais.Index, RowOrigen).Value
        Dim categoria As String = lista(cgenero.Index, RowOrigen).Value
        Dim año As String = lista(caño.Index, RowOrigen).Value
        Dim cdsiz As String = lista(ctamaño.Index, RowOrigen).Value
        Dim ctt As String = lista(ccalidad.Index, RowOrigen).Value
        Dim format As String = lista(cformato.Index, RowOrigen).Value
        Dim fecha_mod As String = lista(cfecha_mod.Index, RowOrigen).Value
        Dim strgen_index As String = lista(cis_index.Index, RowOrigen).Value
        Dim pstr As String = lista(cp_index.Index, RowOrigen).Value
        Try
            ' The argument order must follow the column order of lista_filtrado. If Add throws,
            ' evaluar_txt_img is skipped for this row.
            lista_filtrado.Rows.Add(strgen_index, caratula, pstr, prestada, Clock_r, clock_img, direc, titulo, estado, actores, director, pais, categoria, año, cdsiz, ctt, format, fecha_mod)
            ' It receives the index of the source row in lista, not the index of the new filtered
            ' row.
            evaluar_txt_img(RowOrigen)
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Runs only when HayRed reports a network. The selected title is wrapped in double quotes so
    ''' that the web search looks for the exact phrase together with the word "pelicula".
    ''' </summary>
    Sub buscar_titulo_web()
        If HayRed(True) Then
            BAJO_CONSUMO(True, False)
            Dim titulo As String = ObtenerTituloSeleccionado(-1, True)
            OcultarGlobales(True)
            NAVEGADOR("http://www.google.es/search?hl=es&q=""" + titulo + """+pelicula&btnG=Buscar+con+Google&meta=", False)
            BAJO_CONSUMO(False, False)
        End If
    End Sub


    ''' <summary>
    ''' Opens the URL in the internal browser when the configuration option is set or the caller
    ''' forces it. Otherwise Process.Start hands it to the system's default handler for URLs.
    ''' </summary>
    Sub NAVEGADOR(ByVal urlrequest As String, ByVal forzarNavegadorInterno As Boolean)

        BAJO_CONSUMO(True, False)
        If goCFG.OPC_navegadorInterno.Checked Then
            NAVEGADORinterno(urlrequest)
        Else
            If forzarNavegadorInterno Then
                NAVEGADORinterno(urlrequest)
            Else
                Process.Start(urlrequest)
            End If
        End If
        BAJO_CONSUMO(False, False)

    End Sub

#End Region


End Class
