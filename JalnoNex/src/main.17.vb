' Builds the recommendation gallery for the title that is currently playing. Each method first
' reads a six-line session file, chosen by the account indicator, that holds the title, actors,
' director, genre, country and year. It then walks the rows of a movie grid and passes each
' matching row to MiFavControl.AddImg until the grid ends or the control's contador_objetos
' reaches MAXIMO_PERMITIDO. The first method picks its criterion from whichever option is checked
' in goCFG, and also fills the poster, the synopsis and an actor combo; the second matches one
' given actor against lista only. When mostrar_panel is set, both finish by calling
' MostrarPanelRecomendaciones with True if nothing was added, if the session file is missing or if
' an exception occurred, and with False otherwise.
Imports System.IO
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomendaciones_con_un_unico_while
    ''' 
    ''' Genera titulos similares al titulo actual en reproduccion (consultado en el fichero de la sesion)
    ''' segun el criterio de recomendacion elegido en la configuracion.
    ''' </summary>
    Public Sub Recomendaciones_con_un_unico_while(ByVal mostrar_panel As Boolean)
        ' sesion_favs holds the fields of the playing title as read from the session file; every
        ' comparison in the row loop is made against it.
        Dim sesion_favs As New PELICULA
        Dim poster_encontrado As Boolean
        ' ramdom1 and soloPuntuadas are copied from the recommendation window's check boxes once,
        ' before the scan, so every row of this pass uses the same settings.
        Dim ramdom1 As Boolean = False, soloPuntuadas As Boolean = False
        Dim imagen_defecto As String
        Dim c_opcion As String
        Dim v1 As Integer
        Dim dg_recoms As DataGridView
        Dim amb() As String
        Dim posicion_actual As Integer
        ' otro_registro holds the session term being tried and este_registro the lowercased cell
        ' text of the current row; coincidencia and dir only feed the criterion label.
        Dim coincidencia, dir, otro_registro, este_registro, formato As String
        Dim rrr As Integer
        Dim titulo As String
        Dim ex As Exception
        Dim panel_avanzada As info_avanzada
        Dim sw As IO.StreamReader

        ' The two row counts are combined with a bitwise Or, so the result is nonzero, and
        ' therefore true, when either grid has at least one row. When both grids are empty, the
        ' Else branch shows the "no recommendations" dialog instead of scanning.
        If (lista.Rows.Count Or lista_filtrado.Rows.Count) Then
            ' The window is hidden while it is refilled, and its TopMost setting is taken from the
            ' option inside the control.
            Me.goRecomendaciones.Visible = False
            Me.goRecomendaciones.TopMost = Me.goRecomendaciones.MiFavControl.opc_topmost.Checked
            ramdom1 = Me.goRecomendaciones.MiFavControl.opc_random.Checked
            soloPuntuadas = Me.goRecomendaciones.MiFavControl.opc_puntuadas.Checked
            If goRecomendaciones.Visible = False Then

                ' The session file path is the recommendation folder, then the account indicator
                ' text with its brackets removed, then ".ini". For an indicator showing "[user1]",
                ' the path becomes d_recomendaciones & "user1.ini".
                f_recomendaciones = d_recomendaciones & indicador_cuenta.Text.Replace("[", "").Replace("]", "") & ".ini"
                ' No criterion can be built without the session file, so the Else branch only
                ' shows the empty panel.
                If My.Computer.FileSystem.FileExists(f_recomendaciones) Then
                    Try
                        'contiene la info de la pelicula actual en reproduccion, esto sirve para saber que
                        'relacion encontrar con otras
                        Me.goRecomendaciones.MiFavControl.BorrarTodo(False)
                        v1 = 0
                        ' The six ReadLine calls must stay in this order because the file stores
                        ' one field per line: title, actors, director, genre, country, year.
                        ' ReadLine returns Nothing past the end of the file, so a shorter file
                        ' leaves the later fields Nothing. The string calls on those fields
                        ' further down then throw, and the outer Catch handles the exception by
                        ' showing the empty panel.
                        sw = New IO.StreamReader(f_recomendaciones, System.Text.Encoding.Default, True)
                        sesion_favs.NOMBRE = sw.ReadLine()
                        sesion_favs.ACTORES = sw.ReadLine()
                        sesion_favs.DIRECTOR = sw.ReadLine()
                        sesion_favs.GENERO = sw.ReadLine()
                        sesion_favs.PAIS = sw.ReadLine()
                        sesion_favs.AÑO = sw.ReadLine()
                        ' The reader is closed before sw is reused for the synopsis file.
                        sw.Close()
                        poster_encontrado = False
                        ' GetImagenDefecto yields a path for the playing title. The header
                        ' (poster, synopsis, title) is filled only when a file exists at that
                        ' path; otherwise the header controls keep what they already showed.
                        imagen_defecto = GetImagenDefecto(sesion_favs.NOMBRE)
                        If My.Computer.FileSystem.FileExists(imagen_defecto) Then
                            Me.goRecomendaciones.MiFavControl.last_poster.Load(imagen_defecto)
                            poster_encontrado = True
                        Else
                            poster_encontrado = False
                        End If

                        If (poster_encontrado) Then

                            ' The synopsis is looked up only when a poster was found, in
                            ' d_sinopsis & title & ".ini". An empty file and a read error both end
                            ' with "No disponible" in the box.
                            If My.Computer.FileSystem.FileExists(d_sinopsis & sesion_favs.NOMBRE & ".ini") Then
                                Try
                                    sw = New IO.StreamReader(d_sinopsis & sesion_favs.NOMBRE & ".ini", System.Text.Encoding.Default, True)
                                    ' The box is cleared first, so text from an earlier title does
                                    ' not remain if ReadToEnd throws.
                                    Me.goRecomendaciones.MiFavControl.last_sinopsis.Text = ""
                                    Me.goRecomendaciones.MiFavControl.last_sinopsis.Text = sw.ReadToEnd()
                                    sw.Close()
                                    If Me.goRecomendaciones.MiFavControl.last_sinopsis.Text = "" Then Me.goRecomendaciones.MiFavControl.last_sinopsis.Text = "No disponible"
                                Catch ex
                                    Me.goRecomendaciones.MiFavControl.last_sinopsis.Text = "No disponible"
                                End Try
                            End If
                            ' The upper-cased title and the ptop panel are shown only in this
                            ' poster branch.
                            Me.goRecomendaciones.MiFavControl.last_titulo.Text = sesion_favs.NOMBRE.ToUpper
                            Me.goRecomendaciones.MiFavControl.ptop.Visible = True
                        End If


                        'en mi de la config pone 1-titulo,2-actores,3-director,4-genero,5-pais,6-año
                        'si no hay ninguna opcion marcada entonces es 2 (actores)
                        '1 - Es titulo
                        '2 - son actores
                        '3 - es director
                        '4 - es género
                        '5 - es país
                        '6 - es año
                        If goCFG.Recom_titulo.Checked Then v1 = 1 _
                        Else _
                            If goCFG.Recom_actores.Checked Then v1 = 2 _
                        Else _
                            If goCFG.Recom_director.Checked Then v1 = 3 _
                        Else _
                            If goCFG.Recom_genero.Checked Then v1 = 4 _
                        Else _
                            If goCFG.Recom_pais.Checked Then v1 = 5 _
                        Else _
                            If goCFG.Recom_año.Checked Then v1 = 6 _
                        Else _
                        v1 = 2

                        ' The nested single-line If above takes the first checked criterion, in
                        ' the order title, actors, director, genre, country, year, and falls back
                        ' to 2 when none is checked. The combo is zero-based, so it receives v1 -
                        ' 1. For example, with genre checked v1 is 4 and modos selects item 3.
                        Me.goRecomendaciones.MiFavControl.modos.SelectedIndex = v1 - 1
                        ' The actor combo restarts with only its header item and stays hidden.
                        ' Case 2 adds the playing title's actors to it and decides its visibility
                        ' after each row.
                        Me.goRecomendaciones.MiFavControl.actores.Items.Clear()
                        Me.goRecomendaciones.MiFavControl.actores.Items.Add("Actores en común")
                        Me.goRecomendaciones.MiFavControl.actores.Visible = False
                        ' rrr is the row cursor shared by all six criteria; it starts at the first
                        ' grid row.
                        rrr = 0
                        otro_registro = ""
                        este_registro = ""

                        ' dg_recoms points at whichever grid is visible. The compared text is read
                        ' from each grid's own column (ctitulo or c4, cactores or c6, and so on).
                        ' Titles, cdir and cestado, however, are read through lista's column
                        ' indexes on dg_recoms, so both grids must keep those columns at the same
                        ' positions.
                        dg_recoms = New DataGridView()

                        If lista.Visible Then
                            dg_recoms = Me.lista
                        Else
                            dg_recoms = Me.lista_filtrado
                        End If


                        ' Both helpers are called on the playing title once, before the loop,
                        ' ahead of every comparison that uses the title.
                        FiltrarCadenas(sesion_favs.NOMBRE, True)
                        QuitarPalabrasCortas(sesion_favs.NOMBRE)

                        ' The loop stops at the end of the grid or once the control reports
                        ' MAXIMO_PERMITIDO items. The count is checked on every row, so the cap
                        ' holds for every criterion. v1 is fixed before the loop, so each row runs
                        ' exactly one Case.
                        While rrr < dg_recoms.Rows.Count And Me.goRecomendaciones.MiFavControl.contador_objetos < Me.goRecomendaciones.MiFavControl.MAXIMO_PERMITIDO

                            ' Each Case compares the session field with the row's cell. On a match
                            ' that is not the playing title, it calls AddImg with the row's cdir
                            ' value, or with the row's title when cdir is empty. With
                            ' soloPuntuadas checked, the row is added whatever its state;
                            ' unchecked, only rows whose cestado reads "no vista", in any letter
                            ' case, are added.
                            Select Case v1
                                Case 1
                                    ' The caption and the criterion label are rewritten on every
                                    ' row, with the same text each time.
                                    Me.goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por título.."
                                    Me.goRecomendaciones.MiFavControl.tipo_recom.Text = "Título"
                                    ' The title is split on single spaces, and each word longer
                                    ' than three characters is searched for inside the row's
                                    ' title. For "The Dark Knight" the words are "the", "dark" and
                                    ' "knight"; "the" is skipped, and any row title containing
                                    ' "dark" matches.
                                    amb = sesion_favs.NOMBRE.ToLower().Split(" ")
                                    If Me.lista.Visible Then
                                        este_registro = Me.lista.Rows(rrr).Cells(ctitulo.Index).Value.ToString().ToLower
                                    Else
                                        este_registro = Me.lista_filtrado.Rows(rrr).Cells(c4.Index).Value.ToString().ToLower
                                    End If



                                    For Each titulo In amb
                                        otro_registro = titulo
                                        ' The length test already excludes the empty words that
                                        ' consecutive spaces in the title produce.
                                        If otro_registro <> "" And otro_registro.Length > 3 Then
                                            If este_registro.Contains(otro_registro) Then
                                                Dim t1 As String = dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value.ToString().ToLower
                                                Dim t2 As String = sesion_favs.NOMBRE.ToLower
                                                ' Both titles are compared in lower case, so the
                                                ' playing title is not recommended to itself.
                                                If (t1 <> t2) Then
                                                    If soloPuntuadas Then
                                                        If dg_recoms.Rows(rrr).Cells(cdir.Index).Value = "" Then
                                                            Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value)
                                                        Else
                                                            Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(cdir.Index).Value)
                                                        End If
                                                    Else
                                                        If dg_recoms.Rows(rrr).Cells(cestado.Index).Value.ToString().ToLower() = "no vista" Then
                                                            If dg_recoms.Rows(rrr).Cells(cdir.Index).Value = "" Then
                                                                Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value)
                                                            Else
                                                                Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(cdir.Index).Value)
                                                            End If
                                                        Else

                                                        End If

                                                    End If
                                                End If
                                                ' The loop leaves after the first matching word, so
                                                ' a row is offered at most once even when several
                                                ' words match. A row that matched but was skipped
                                                ' (already watched, or the playing title itself) is
                                                ' not retested with the remaining words.
                                                Exit For
                                            End If
                                        End If
                                    Next
                                Case 2
                                    ' Actors are split on commas, so every name after the first
                                    ' keeps the space that followed its comma; that space is
                                    ' removed just below. In the row text ", " becomes ",", so
                                    ' names on both sides compare without the extra space.
                                    amb = sesion_favs.ACTORES.Split(",")
                                    ' cant_actores_elegida limits how many of the session's actors
                                    ' are tried before the row is given up; 0 means all of them.
                                    Dim cantidad As Integer = 0, cant_actores_elegida As Integer = -1
                                    If Me.goCFG.cant_actores1.Checked Then
                                        cant_actores_elegida = 1
                                    ElseIf Me.goCFG.cant_actores2.Checked Then
                                        cant_actores_elegida = 2
                                    ElseIf Me.goCFG.cant_actores3.Checked Then
                                        cant_actores_elegida = 3
                                    ElseIf Me.goCFG.cant_actores4.Checked Then
                                        cant_actores_elegida = 4
                                    ElseIf Me.goCFG.cant_actores5.Checked Then
                                        cant_actores_elegida = 5
                                    ElseIf Me.goCFG.cant_actores6.Checked Then
                                        cant_actores_elegida = 6
                                    ElseIf Me.goCFG.cant_actores7.Checked Then
                                        cant_actores_elegida = 7
                                    ElseIf Me.goCFG.cant_actores8.Checked Then
                                        cant_actores_elegida = 8
                                    Else
                                        cant_actores_elegida = 0
                                    End If
                                    If cant_actores_elegida = 1 Then
                                        Me.goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por reparto (1 actor).."
                                    ElseIf cant_actores_elegida > 1 Then
                                        Me.goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por reparto (" & cant_actores_elegida & " actores).."
                                    ElseIf cant_actores_elegida = 0 Then
                                        Me.goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por reparto (todos).."
                                    End If
                                    Me.goRecomendaciones.MiFavControl.tipo_recom.Text = "Reparto"
                                    If Me.lista.Visible Then
                                        este_registro = Me.lista.Rows(rrr).Cells(cactores.Index).Value.ToString().ToLower
                                    Else
                                        este_registro = Me.lista_filtrado.Rows(rrr).Cells(c6.Index).Value.ToString().ToLower
                                    End If
                                    este_registro = este_registro.Replace(", ", ",")
                                    cantidad = 0

                                    For Each dir_actor In amb
                                        otro_registro = dir_actor
                                        ' Only one leading space is removed, which matches the ",
                                        ' " separator used in the session line.
                                        If otro_registro(0) = " " Then
                                            otro_registro = otro_registro.Substring(1, otro_registro.Length - 1)
                                        End If

                                        'la opc. comparador rellena un combo con
                                        'los nombres de los actores
                                        If Not Me.goRecomendaciones.MiFavControl.actores.Items.Contains(otro_registro) Then

                                            ' Each distinct actor of the playing title is added
                                            ' once, in its original case, after the header item.
                                            ' The Contains check stops later rows from adding the
                                            ' same names again.
                                            Me.goRecomendaciones.MiFavControl.actores.Items.Add(otro_registro)

                                        End If

                                        otro_registro = otro_registro.ToLower
                                        ' cantidad counts how many session actors have been tried
                                        ' on this row; it is reset for each row.
                                        cantidad += 1

                                        ' This is a substring test, so a session actor also
                                        ' matches a longer name in the row that contains it.
                                        If este_registro.Contains(otro_registro) Then
                                            c_opcion = dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value

                                            ' This title test compares exactly, including letter
                                            ' case, while the other criteria compare in lower
                                            ' case.
                                            If c_opcion <> sesion_favs.NOMBRE Then


                                                ' The format cell is read here, but it does not take
                                                ' part in the decision that follows.
                                                formato = dg_recoms.Rows(rrr).Cells(cformato.Index).Value
                                                If soloPuntuadas Then
                                                    If dg_recoms.Rows(rrr).Cells(cdir.Index).Value = "" Then
                                                        Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value)
                                                    Else
                                                        Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(cdir.Index).Value)
                                                    End If
                                                Else
                                                    If dg_recoms.Rows(rrr).Cells(cestado.Index).Value.ToString().ToLower() = "no vista" Then
                                                        If dg_recoms.Rows(rrr).Cells(cdir.Index).Value = "" Then
                                                            Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value)
                                                        Else
                                                            Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(cdir.Index).Value)
                                                        End If
                                                    Else

                                                    End If

                                                End If

                                            End If

                                            ' A hit ends the actor loop whether or not the row was
                                            ' added.
                                            Exit For


                                        Else
                                            ' On a miss, the loop stops once cantidad reaches the
                                            ' limit. For example, with actors "A, B, C" and a
                                            ' limit of 2: A misses (cantidad 1), B misses
                                            ' (cantidad 2), and the row is abandoned without
                                            ' testing C. With a limit of 0, cantidad never equals
                                            ' the limit, so every actor is tried.
                                            If cantidad > 0 Then

                                                If cantidad = cant_actores_elegida Then
                                                    Exit For

                                                End If
                                            End If

                                        End If

                                    Next
                                    'codigo para mostrar  combo que sacara a todos los actores de esos que componen
                                    'el reparto informado para seleccionar las similitudes con los actores en comun en 
                                    'la totalidad de las peliculas
                                    If Me.goRecomendaciones.MiFavControl.actores.Items.Count > 1 Then
                                        ' More than one item means the combo holds at least one
                                        ' actor name besides the header, so it is shown with the
                                        ' header selected. Otherwise it is hidden and emptied.
                                        Me.goRecomendaciones.MiFavControl.actores.Visible = True
                                        Me.goRecomendaciones.MiFavControl.actores.SelectedIndex = 0
                                    Else
                                        Me.goRecomendaciones.MiFavControl.actores.Visible = False
                                        Me.goRecomendaciones.MiFavControl.actores.Items.Clear()
                                    End If
                                Case 3


                                    ' Director names are split on commas and lowercased but not
                                    ' trimmed, so a segment that followed ", " keeps its leading
                                    ' space in the substring test.
                                    amb = sesion_favs.DIRECTOR.ToLower.Split(",")
                                    dir = ""
                                    Me.goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por director.."

                                    If Me.lista.Visible Then
                                        este_registro = Me.lista.Rows(rrr).Cells(cdirector.Index).Value.ToString().ToLower
                                    Else
                                        este_registro = Me.lista_filtrado.Rows(rrr).Cells(c7.Index).Value.ToString().ToLower
                                    End If
                                    For Each dir_actual In amb
                                        otro_registro = dir_actual
                                        If este_registro.Contains(otro_registro) Then
                                            ' The playing title is excluded by a lowercase
                                            ' comparison.
                                            If dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value.ToString().ToLower() <> sesion_favs.NOMBRE.ToLower Then

                                                If soloPuntuadas Then
                                                    If dg_recoms.Rows(rrr).Cells(cdir.Index).Value = "" Then
                                                        Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value)
                                                    Else
                                                        Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(cdir.Index).Value)
                                                    End If
                                                Else
                                                    If dg_recoms.Rows(rrr).Cells(cestado.Index).Value.ToString().ToLower() = "no vista" Then
                                                        If dg_recoms.Rows(rrr).Cells(cdir.Index).Value = "" Then
                                                            Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value)
                                                        Else
                                                            Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(cdir.Index).Value)
                                                        End If
                                                    Else

                                                    End If

                                                End If
                                            End If
                                            ' The first matching director ends the loop, so the
                                            ' row is offered at most once.
                                            Exit For

                                        End If
                                    Next
                                    ' The label shows the whole director line from the session
                                    ' file, in invariant upper case.
                                    dir = sesion_favs.DIRECTOR.ToUpperInvariant()
                                    Me.goRecomendaciones.MiFavControl.tipo_recom.Text = "Director (" & dir & ")"
                                Case 4
                                    ' Genres are split on commas and lowercased; coincidencia is
                                    ' reset on each row so that the label test below only sees a
                                    ' match from this row.
                                    amb = sesion_favs.GENERO.ToLower.Split(",")
                                    posicion_actual = 0
                                    coincidencia = ""
                                    Me.goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por género.."

                                    If Me.lista.Visible Then
                                        este_registro = Me.lista.Rows(rrr).Cells(cgenero.Index).Value.ToString().ToLower
                                    Else
                                        este_registro = Me.lista_filtrado.Rows(rrr).Cells(c9.Index).Value.ToString().ToLower
                                    End If
                                    posicion_actual = 0
                                    For Each dir_actual In amb
                                        otro_registro = dir_actual
                                        If este_registro.Contains(otro_registro) Then
                                            ' coincidencia keeps the matched genre, trimmed and
                                            ' upper-cased, for the label.
                                            coincidencia = otro_registro.Trim().ToUpperInvariant()
                                            ' When the random option is on, SiNo receives the
                                            ' current item count and the row index. Only a result
                                            ' of 1 lets the row through; any other result leaves
                                            ' the genre loop and skips the row.
                                            If ramdom1 Then
                                                If SiNo(Me.goRecomendaciones.MiFavControl.contador_objetos, rrr) = 1 Then

                                                Else
                                                    Exit For
                                                End If
                                            End If
                                            If dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value.ToString().ToLower() <> sesion_favs.NOMBRE.ToLower Then

                                                If soloPuntuadas Then
                                                    If dg_recoms.Rows(rrr).Cells(cdir.Index).Value = "" Then
                                                        Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value)
                                                    Else
                                                        Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(cdir.Index).Value)
                                                    End If
                                                Else
                                                    If dg_recoms.Rows(rrr).Cells(cestado.Index).Value.ToString().ToLower() = "no vista" Then
                                                        If dg_recoms.Rows(rrr).Cells(cdir.Index).Value = "" Then
                                                            Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value)
                                                        Else
                                                            Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(cdir.Index).Value)
                                                        End If
                                                    Else

                                                    End If

                                                End If
                                            End If


                                            ' The first matching genre decides the row, whether or
                                            ' not the row is added.
                                            Exit For


                                        Else
                                            If posicion_actual = 1 Then
                                                coincidencia = otro_registro.ToUpperInvariant()
                                                Exit For
                                            End If

                                        End If
                                    Next
                                    ' The label changes when this row matched a genre, and also on
                                    ' the first row so that it is set at least once; if the first
                                    ' row matches nothing, the label reads "Género ()". Later rows
                                    ' with no match leave the previous label in place.
                                    If coincidencia <> "" Or rrr = 0 Then Me.goRecomendaciones.MiFavControl.tipo_recom.Text = "Género (" & coincidencia & ")"

                                Case 5
                                    ' Countries are split on commas and lowercased, the same way
                                    ' as genres.
                                    amb = sesion_favs.PAIS.ToLower.Split(",")
                                    Me.goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por país.."

                                    If Me.lista.Visible Then
                                        este_registro = Me.lista.Rows(rrr).Cells(cpais.Index).Value.ToString().ToLower
                                    Else
                                        este_registro = Me.lista_filtrado.Rows(rrr).Cells(c8.Index).Value.ToString().ToLower
                                    End If
                                    For Each dir_actual In amb
                                        otro_registro = dir_actual
                                        If este_registro.Contains(otro_registro) Then

                                            ' This is the same random gate as for genre: a SiNo
                                            ' result other than 1 skips the row.
                                            If ramdom1 Then
                                                If SiNo(Me.goRecomendaciones.MiFavControl.contador_objetos, rrr) = 1 Then

                                                Else
                                                    Exit For
                                                End If
                                            End If

                                            If dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value.ToString().ToLower() <> sesion_favs.NOMBRE.ToLower Then


                                                If soloPuntuadas Then
                                                    If dg_recoms.Rows(rrr).Cells(cdir.Index).Value = "" Then
                                                        Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value)
                                                    Else
                                                        Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(cdir.Index).Value)
                                                    End If
                                                Else
                                                    If dg_recoms.Rows(rrr).Cells(cestado.Index).Value.ToString().ToLower() = "no vista" Then
                                                        If dg_recoms.Rows(rrr).Cells(cdir.Index).Value = "" Then
                                                            Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value)
                                                        Else
                                                            Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(cdir.Index).Value)
                                                        End If
                                                    Else

                                                    End If

                                                End If
                                            End If


                                            ' The first matching country ends the loop, so the row
                                            ' is offered at most once.
                                            Exit For

                                        End If
                                    Next
                                    ' The label shows the country line exactly as it was read from
                                    ' the session file.
                                    Me.goRecomendaciones.MiFavControl.tipo_recom.Text = "País (" & sesion_favs.PAIS & ")"
                                Case 6
                                    Me.goRecomendaciones.Text = "VideOrganizer - Títulos recomendados por año.."
                                    If Me.lista.Visible Then
                                        este_registro = Me.lista.Rows(rrr).Cells(Me.caño.Index).Value.ToString().ToLower
                                    Else
                                        este_registro = Me.lista_filtrado.Rows(rrr).Cells(Me.c10.Index).Value.ToString().ToLower
                                    End If
                                    ' The session year is searched for as a substring of the row's
                                    ' year cell.
                                    If este_registro.Contains(sesion_favs.AÑO) Then
                                        ' OrElse means SiNo is called only when the random option
                                        ' is on; with the option off, every matching row goes on
                                        ' to the title and state checks.
                                        If Not ramdom1 OrElse SiNo(Me.goRecomendaciones.MiFavControl.contador_objetos, rrr) = 1 Then

                                            If dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value.ToString().ToLower() <> sesion_favs.NOMBRE.ToLower Then


                                                If soloPuntuadas Then
                                                    If dg_recoms.Rows(rrr).Cells(cdir.Index).Value = "" Then
                                                        Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value)
                                                    Else
                                                        Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(cdir.Index).Value)
                                                    End If
                                                Else
                                                    If dg_recoms.Rows(rrr).Cells(cestado.Index).Value.ToString().ToLower() = "no vista" Then
                                                        If dg_recoms.Rows(rrr).Cells(cdir.Index).Value = "" Then
                                                            Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(ctitulo.Index).Value)
                                                        Else
                                                            Me.goRecomendaciones.MiFavControl.AddImg(dg_recoms.Rows(rrr).Cells(cdir.Index).Value)
                                                        End If
                                                    Else

                                                    End If

                                                End If
                                            End If

                                        End If
                                    End If
                                    Me.goRecomendaciones.MiFavControl.tipo_recom.Text = "Año (" & sesion_favs.AÑO & ")"
                            End Select

                            ' The cursor advances after every row, whatever the Case did, so the
                            ' loop always ends at the grid size or at the item cap.
                            rrr += 1
                        End While

                        ' With mostrar_panel False, the gallery is filled but not shown.
                        ' Otherwise, True is passed when no item was added and False when at least
                        ' one was.
                        If mostrar_panel Then
                            If Me.goRecomendaciones.MiFavControl.contador_objetos > 0 Then
                                MostrarPanelRecomendaciones(False)
                            Else
                                MostrarPanelRecomendaciones(True)
                            End If
                        End If


                    Catch ex

                        ' Any exception while reading or scanning ends the pass, and the panel is
                        ' shown through the same True path as an empty result.
                        If mostrar_panel Then
                            MostrarPanelRecomendaciones(True)
                        End If
                    End Try
                Else
                    If mostrar_panel Then
                        MostrarPanelRecomendaciones(True)
                    End If

                End If
            Else

            End If
        Else
            ' The warning is shown modally, and no action depends on the button chosen.
            panel_avanzada = New info_avanzada
            panel_avanzada.aviso_extendido(TIPO_AVISO.CRITICAL, "No hay recomendaciones disponibles")
            If panel_avanzada.ShowDialog() = Windows.Forms.DialogResult.Yes Then

            End If
        End If

    End Sub
    ''' <summary>
    ''' Fills the gallery with every title in lista whose actors cell contains actorConcreto. It
    ''' uses the same session file, the same exclusion of the playing title and the same add rules
    ''' as the actor criterion of Recomendaciones_con_un_unico_while.
    ''' </summary>
    Public Sub Recomendaciones_para_actor_x(ByVal mostrar_panel As Boolean, ByVal actorConcreto As String)
        Dim sesion_favs As New PELICULA
        Dim ramdom1 As Boolean = False, soloPuntuadas As Boolean = False
        Dim c_opcion, ind As String
        Dim dg_recoms As DataGridView
        Dim amb() As String
        Dim pos As Integer
        Dim este_registro As String
        Dim rrr As Integer
        Dim pcont As Integer
        Dim ex As Exception
        Dim panel_avanzada As info_avanzada

        ' As in the general method, the bitwise Or of both counts decides between scanning and the
        ' warning dialog.
        If (lista.Rows.Count Or lista_filtrado.Rows.Count) Then
            Me.goRecomendaciones.Visible = False
            Me.goRecomendaciones.TopMost = Me.goRecomendaciones.MiFavControl.opc_topmost.Checked
            ramdom1 = Me.goRecomendaciones.MiFavControl.opc_random.Checked
            soloPuntuadas = Me.goRecomendaciones.MiFavControl.opc_puntuadas.Checked
            ' Here the gallery is reset field by field: the container's controls, contador_objetos
            ' and the nombres and directorios lists are cleared, then eval_buttons and
            ' eval_cantidad are called. Resetting contador_objetos to 0 matters because the loop
            ' cap reads it.
            Me.goRecomendaciones.MiFavControl.pcontenedor.Controls.Clear()
            Me.goRecomendaciones.MiFavControl.contador_objetos = 0
            Me.goRecomendaciones.MiFavControl.nombres.Items.Clear()
            Me.goRecomendaciones.MiFavControl.directorios.Items.Clear()
            Me.goRecomendaciones.MiFavControl.eval_buttons()
            Me.goRecomendaciones.MiFavControl.eval_cantidad()
            If goRecomendaciones.Visible = False Then


                ' The session path is built the same way as in the general method, from the
                ' account indicator without its brackets.
                f_recomendaciones = d_recomendaciones & indicador_cuenta.Text.Replace("[", "").Replace("]", "") & ".ini"
                If My.Computer.FileSystem.FileExists(f_recomendaciones) Then
                    Try

                        pcont = 0
                        ' The same six-line layout is read in the same order; a short file throws
                        ' into the Catch below.
                        Dim arch As New IO.StreamReader(f_recomendaciones, System.Text.Encoding.Default, True)
                        sesion_favs.NOMBRE = arch.ReadLine()
                        sesion_favs.ACTORES = arch.ReadLine()
                        sesion_favs.DIRECTOR = arch.ReadLine()
                        sesion_favs.GENERO = arch.ReadLine()
                        sesion_favs.PAIS = arch.ReadLine()
                        sesion_favs.AÑO = arch.ReadLine()
                        arch.Close()


                        rrr = 0


                        este_registro = ""
                        dg_recoms = New DataGridView()

                        ' The same helpers run on the playing title before any comparison, as in
                        ' the general method.
                        FiltrarCadenas(sesion_favs.NOMBRE, True)
                        QuitarPalabrasCortas(sesion_favs.NOMBRE)

                        ' Only lista is scanned, whichever grid is visible; the bound uses lista's
                        ' own row count so that row indexes stay valid for it.
                        While rrr < lista.Rows.Count And Me.goRecomendaciones.MiFavControl.contador_objetos < Me.goRecomendaciones.MiFavControl.MAXIMO_PERMITIDO

                            amb = sesion_favs.ACTORES.Split(",")
                            pos = 0
                            Me.goRecomendaciones.MiFavControl.tipo_recom.Text = "Reparto"
                            ' Commas in the row's actors cell are normalised the same way as in
                            ' the actor criterion, so both sides compare without the extra space.
                            este_registro = Me.lista.Rows(rrr).Cells(cactores.Index).Value.ToString().ToLower
                            este_registro = este_registro.Replace(", ", ",")
                            pos = 0

                            ' The actor is lowercased to match the lowercased row text. The test
                            ' is a substring test, so part of a name also matches.
                            actorConcreto = actorConcreto.ToLower
                            pos += 1

                            If este_registro.Contains(actorConcreto) Then
                                c_opcion = Me.lista.Rows(rrr).Cells(ctitulo.Index).Value


                                ' The playing title is excluded by an exact comparison that
                                ' includes letter case, as in the actor criterion.
                                If c_opcion <> sesion_favs.NOMBRE Then
                                    ind = Me.lista.Rows(rrr).Cells(cformato.Index).Value
                                    ' This is the same add rule: with soloPuntuadas, any state is
                                    ' accepted; otherwise only rows marked "no vista". The cdir
                                    ' value is passed when present, and the title when it is not.
                                    If soloPuntuadas Then
                                        If Me.lista.Rows(rrr).Cells(cdir.Index).Value = "" Then
                                            Me.goRecomendaciones.MiFavControl.AddImg(Me.lista.Rows(rrr).Cells(ctitulo.Index).Value)
                                        Else
                                            Me.goRecomendaciones.MiFavControl.AddImg(Me.lista.Rows(rrr).Cells(cdir.Index).Value)
                                        End If
                                    Else
                                        If Me.lista.Rows(rrr).Cells(cestado.Index).Value.ToString().ToLower() = "no vista" Then
                                            If Me.lista.Rows(rrr).Cells(cdir.Index).Value = "" Then
                                                Me.goRecomendaciones.MiFavControl.AddImg(Me.lista.Rows(rrr).Cells(ctitulo.Index).Value)
                                            Else
                                                Me.goRecomendaciones.MiFavControl.AddImg(Me.lista.Rows(rrr).Cells(cdir.Index).Value)
                                            End If
                                        Else

                                        End If
                                    End If
                                End If

                            End If

                            ' The cursor advances on every row, so the scan ends at lista's size
                            ' or at the item cap.
                            rrr += 1
                        End While

                        ' The panel is shown the same way as in the general method: True when
                        ' nothing was added, False otherwise.
                        If mostrar_panel Then
                            If Me.goRecomendaciones.MiFavControl.contador_objetos > 0 Then
                                MostrarPanelRecomendaciones(False)
                            Else
                                MostrarPanelRecomendaciones(True)
                            End If
                        End If


                    Catch ex

                        ' A failure while reading or scanning shows the empty panel when
                        ' mostrar_panel is set.
                        If mostrar_panel Then
                            MostrarPanelRecomendaciones(True)
                        End If
                    End Try
                Else
                    If mostrar_panel Then
                        MostrarPanelRecomendaciones(True)
                    End If

                End If
            Else

            End If
        Else
            ' Shown only when both grids are empty; the dialog result leads to no further action.
            panel_avanzada = New info_avanzada
            panel_avanzada.aviso_extendido(TIPO_AVISO.CRITICAL, "No hay recomendaciones disponibles")
            If panel_avanzada.ShowDialog() = Windows.Forms.DialogResult.Yes Then

            End If
        End If

    End Sub

End Class
