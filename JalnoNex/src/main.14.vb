' Handles the main form's two video grids, the main list lista and the filtered list
' lista_filtrado, and whichever one is visible is the grid every method here reads or sorts. The
' ordenarX methods put "0" into empty cells of one column and then sort on it, flipping between
' two shared direction flags. The mas methods take the selected row's cell and set the search
' combo t_busq to a fixed index, with GLOBAL_HACER_BUSQ False only while that index is set. They
' then put the value in the busqueda box, sometimes through a choice dialog, and call NewBusqueda.
' The remaining handlers route buttons and menu items to playback, web searches, list refresh and
' the assistant window.
Imports System.Data.DataTable
Imports System.Data.SqlClient
Imports System.Object
Imports System.ComponentModel

Partial Public Class main
    Inherits System.Windows.Forms.Form

    'FORMULARIOS HIJO (INICIALIZARLOS SOLO UNA VEZ COMO MIEMBROS DE LA CLASE)

    'ORDENACION - LISTAS GENERALES
    ''' <summary>
    ''' Sorts by clock_index in the main grid or c1 in the filtered grid. lista.Visible decides
    ''' which grid is current.
    ''' </summary>
    Sub ordenarXcalificacion()
        Try
            Dim i As Integer = 0
            If Me.lista.Visible = True Then ' LISTA PRINCIPAL
                ' The fill loop has its own Try. A Nothing cell counts as empty and gets "0"; any
                ' other error ends the loop, but the sort below still runs.
                Try
                    While (i < Me.lista.Rows.Count)
                        If (Convert.ToString(lista.Item(clock_index.Index, i).Value) = "") Then 'Alguna línea puede estar corrupta y no tener valor de cl_index
                            lista(clock_index.Index, i).Value = "0"
                        End If
                        i += 1
                    End While
                Catch ex As Exception
                End Try
                Try
                    ' ORD_ASCENDENTE1 holds the direction just applied, so a True flag sorts
                    ' Descending and clears it, and repeated calls alternate. ordenarXis and
                    ' ordenarXprestadas share the same flag, so changing the sort column continues
                    ' the alternation instead of restarting it.
                    If (ORD_ASCENDENTE1 = True) Then
                        Me.lista.Sort(clock_index, ListSortDirection.Descending)
                        ORD_ASCENDENTE1 = False
                    Else
                        Me.lista.Sort(clock_index, ListSortDirection.Ascending)
                        ORD_ASCENDENTE1 = True
                    End If
                Catch ex As Exception
                End Try
            Else ' LISTA FILTRADA  
                ' This filtered-grid path mirrors the main one: column c1 is filled and sorted,
                ' and direction alternates through the separate flag ORD_ASCENDENTE2.
                Try
                    While (i < Me.lista_filtrado.Rows.Count)
                        If (Convert.ToString(Me.lista_filtrado.Item(c1.Index, i).Value) = "") Then 'Alguna línea puede estar corrupta y no tener valor
                            Me.lista_filtrado(c1.Index, i).Value = "0"
                        End If
                        i += 1
                    End While
                Catch ex As Exception
                End Try
                Try
                    If (ORD_ASCENDENTE2 = True) Then
                        Me.lista_filtrado.Sort(c1, ListSortDirection.Descending)
                        ORD_ASCENDENTE2 = False
                    Else
                        Me.lista_filtrado.Sort(c1, ListSortDirection.Ascending)
                        ORD_ASCENDENTE2 = True
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sorts on cis_index in the main grid or c17 in the filtered grid. Unlike
    ''' ordenarXcalificacion, one outer Try covers both the fill loop and the sort, so any error
    ''' while filling cancels the sort.
    ''' </summary>
    Sub ordenarXis()
        Try
            Dim i As Integer = 0
            If Me.lista.Visible = True Then ' LISTA PRINCIPAL  
                While (i < Me.lista.Rows.Count)
                    ' The cell Value (Object) is compared to "" with late binding. A Nothing value
                    ' compares equal to "" and gets "0", but a value that cannot be compared as a
                    ' string throws and ends the whole method.
                    If (lista.Item(cis_index.Index, i).Value = "") Then 'Alguna línea puede estar corrupta y no tener valor
                        lista(cis_index.Index, i).Value = "0"
                    End If
                    i += 1
                End While
                ' The main-grid branches of all three ordenarX methods flip the same
                ' ORD_ASCENDENTE1 flag, so a click on this column after a different column
                ' continues the alternation.
                If (ORD_ASCENDENTE1 = True) Then
                    Me.lista.Sort(cis_index, ListSortDirection.Descending)
                    ORD_ASCENDENTE1 = False
                Else
                    Me.lista.Sort(cis_index, ListSortDirection.Ascending)
                    ORD_ASCENDENTE1 = True
                End If
            Else ' LISTA FILTRADA  
                ' The filtered grid uses c17 here, and its direction comes from ORD_ASCENDENTE2,
                ' which is independent of the main grid's flag.
                While (i < Me.lista_filtrado.Rows.Count)
                    If (Me.lista_filtrado.Item(c17.Index, i).Value = "") Then 'Alguna línea puede estar corrupta y no tener valor
                        Me.lista_filtrado(c17.Index, i).Value = "0"
                    End If
                    i += 1
                End While
                If (ORD_ASCENDENTE2 = True) Then
                    Me.lista_filtrado.Sort(c17, ListSortDirection.Descending)
                    ORD_ASCENDENTE2 = False
                Else
                    Me.lista_filtrado.Sort(c17, ListSortDirection.Ascending)
                    ORD_ASCENDENTE2 = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same scheme as ordenarXis, but on cp_index in the main grid and c18 in the filtered grid,
    ''' with one Try around the fill and the sort.
    ''' </summary>
    Sub ordenarXprestadas()
        Try
            Dim i As Integer = 0
            If Me.lista.Visible = True Then ' LISTA PRINCIPAL  
                While (i < Me.lista.Rows.Count)
                    If (lista.Item(cp_index.Index, i).Value = "") Then 'Alguna línea puede estar corrupta y no tener valor
                        lista(cp_index.Index, i).Value = "0"
                    End If
                    i += 1
                End While
                ' Toggles the shared ORD_ASCENDENTE1 just like the other main-grid sorts.
                If (ORD_ASCENDENTE1 = True) Then
                    Me.lista.Sort(cp_index, ListSortDirection.Descending)
                    ORD_ASCENDENTE1 = False
                Else
                    Me.lista.Sort(cp_index, ListSortDirection.Ascending)
                    ORD_ASCENDENTE1 = True
                End If
            Else ' LISTA FILTRADA  
                ' Filtered-grid fill on c18, followed by a sort whose direction comes from
                ' ORD_ASCENDENTE2.
                While (i < Me.lista_filtrado.Rows.Count)
                    If (Me.lista_filtrado.Item(c18.Index, i).Value = "") Then 'Alguna línea puede estar corrupta y no tener valor
                        Me.lista_filtrado(c18.Index, i).Value = "0"
                    End If
                    i += 1
                End While
                If (ORD_ASCENDENTE2 = True) Then
                    Me.lista_filtrado.Sort(c18, ListSortDirection.Descending)
                    ORD_ASCENDENTE2 = False
                Else
                    Me.lista_filtrado.Sort(c18, ListSortDirection.Ascending)
                    ORD_ASCENDENTE2 = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Sub btn_videos()
        ' The channel page opens through the system's default handler for the URL, and only when
        ' HayRed(True) returns True.
        If HayRed(True) Then
            Process.Start("http://www.youtube.com/user/examplechannel")
        End If
    End Sub

    ''' <summary>
    ''' Toggles the assistant form goAsistente when the file named by f_asistente exists. Otherwise
    ''' it warns (only if avisar is True) and hides the form. BAJO_CONSUMO(False, False) runs first
    ''' on every call.
    ''' </summary>
    Sub btn_asistente(Optional ByVal avisar As Boolean = True)
        Call BAJO_CONSUMO(False, False)
        If My.Computer.FileSystem.FileExists(f_asistente) Then
            ' A hidden assistant is shown and restored from minimized, and a visible one is
            ' hidden, so repeated calls alternate.
            If goAsistente.Visible = False Then
                goAsistente.Show()
                If goAsistente.WindowState = FormWindowState.Minimized Then
                    goAsistente.WindowState = FormWindowState.Normal
                End If
            Else
                goAsistente.Hide()
            End If
        Else
            If avisar Then
                Dim adv As New info_avanzada
                adv.aviso_extendido(TIPO_AVISO.CRITICAL, "No se encuentran los archivos del asistente")
                Dim opc As DialogResult = adv.ShowDialog
                adv.Dispose()
                If opc = Windows.Forms.DialogResult.Yes Then

                End If
            End If
            ' When the assistant files are gone, the form is hidden whether or not a warning was
            ' shown.
            If goAsistente.Visible Then goAsistente.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Every mas method passes its final search value through here, so busqueda.Text is the only
    ''' search input they set.
    ''' </summary>
    Sub CambiarCampoBusqueda(ByVal str As String)
        Me.busqueda.Text = str
    End Sub

    ''' <summary>
    ''' Searches by the selected row's clock_index value (c1 in the filtered grid) with combo index
    ''' 10. NewBusqueda sits outside the Try, so it runs even when reading the cell fails, using
    ''' whatever text and combo index are already set.
    ''' </summary>
    Sub masCALIFICACION()
        Try
            Dim campo As String = ""
            Dim row As Integer
            ' ObtenerRowSelected supplies the row index. An index outside the grid makes Item
            ' throw, which lands in the empty Catch.
            row = ObtenerRowSelected()
            If lista.Visible Then
                campo = lista.Item(clock_index.Index, row).Value
            Else
                campo = lista_filtrado.Item(c1.Index, row).Value
            End If
            ' GLOBAL_HACER_BUSQ is False only while SelectedIndex changes, so code that reacts to
            ' the combo can tell the change comes from here.
            GLOBAL_HACER_BUSQ = False
            t_busq.SelectedIndex = 10
            GLOBAL_HACER_BUSQ = True
            CambiarCampoBusqueda(campo)
        Catch ex As Exception
        End Try
        NewBusqueda()
    End Sub
    ''' <summary>
    ''' Same flow as masCALIFICACION, but it reads cestado (c5 when filtered) and uses combo index
    ''' 11.
    ''' </summary>
    Sub masPUNTUACION()
        Try
            Dim campo As String = ""
            Dim row As Integer
            row = ObtenerRowSelected()
            If lista.Visible Then
                campo = lista.Item(cestado.Index, row).Value
            Else
                campo = lista_filtrado.Item(c5.Index, row).Value
            End If
            GLOBAL_HACER_BUSQ = False
            t_busq.SelectedIndex = 11
            GLOBAL_HACER_BUSQ = True
            CambiarCampoBusqueda(campo)
        Catch ex As Exception
        End Try
        NewBusqueda()
    End Sub
    ''' <summary>
    ''' Turns the title cell into comma-separated keywords. It splits on single spaces, lowercases
    ''' each word and drops a fixed list of short Spanish and English words. Example: "La Casa de
    ''' Papel" splits into la, casa, de, papel, and the result is "casa,papel".
    ''' </summary>
    Sub masPALABRAS_CLAVE()
        Try
            'obtener palabras clave
            Dim campo As String = ""
            Dim nuevo_valor As String = ""
            Dim row As Integer = ObtenerRowSelected()
            If lista.Visible Then
                campo = lista.Item(ctitulo.Index, row).Value
            Else
                campo = lista_filtrado.Item(c4.Index, row).Value
            End If
            ' A Nothing title makes Split throw, so the combo and text stay as they were, but
            ' NewBusqueda still runs. With two spaces in a row, Split yields an empty word, which
            ' falls to Case Else. If it comes after a kept word, it adds an empty entry, so "x  y"
            ' becomes "x,,y".
            Dim array() As String = campo.Split(" "c)
            For Each s As String In array
                Dim buena As Boolean = False
                s = s.ToLower
                Select Case s
                    Case "y", "a", "el", "la", "las"
                        buena = False
                    Case "les", "le", "mis", "con", "los"
                        buena = False
                    Case "de", "en", "un", "una", "and"
                        buena = False
                    Case "al"
                        buena = False
                    Case Else
                        buena = True
                End Select
                If buena Then
                    If (nuevo_valor = "") Then
                        nuevo_valor = s
                    Else
                        nuevo_valor = nuevo_valor + "," + s
                    End If
                End If
            Next
            'Restablecer combo búsquedas
            GLOBAL_HACER_BUSQ = False
            ' Index 0 is the keyword search mode, set whether or not the user later picks a word.
            t_busq.SelectedIndex = 0
            GLOBAL_HACER_BUSQ = True

            ' A comma means at least two keywords survived, so the user picks one in
            ' SeleccionIndividual. If the dialog does not return Yes, the search box is left
            ' unchanged, yet NewBusqueda below still runs with combo index 0.
            If nuevo_valor.Contains(",") Then
                OcultarGlobales(True)
                Dim seleccion As New SeleccionIndividual
                seleccion.MOSTRAR_CADENA_ORIGINAL = False
                seleccion.VALOR = nuevo_valor
                Dim opcion = (seleccion.ShowDialog)
                If opcion = Windows.Forms.DialogResult.Yes Then
                    ' The chosen entry is read from the dialog's lista control, and only that one
                    ' word goes to the search box.
                    nuevo_valor = seleccion.lista.Text ' Dato seleccionado IMPORTANTISIMO DATO CLAVE
                    CambiarCampoBusqueda(nuevo_valor)
                End If
            Else
                ' With zero or one surviving keyword, the value is used as it is, which can be an
                ' empty string when every word was dropped.
                CambiarCampoBusqueda(nuevo_valor)
            End If
        Catch ex As Exception
        End Try
        NewBusqueda()
    End Sub
    ''' <summary>
    ''' Searches by director, with combo index 2 and cell cdirector (c7 when filtered). A
    ''' comma-separated cell opens the same single-choice dialog as the keyword search, and a
    ''' Nothing cell skips the Contains check.
    ''' </summary>
    Sub masDIRECTOR()
        Try
            Dim nuevo_valor As String
            Dim row As Integer = ObtenerRowSelected()
            If lista.Visible Then
                nuevo_valor = lista.Item(cdirector.Index, row).Value
            Else
                nuevo_valor = lista_filtrado.Item(c7.Index, row).Value
            End If
            'Restablecer combo búsquedas
            GLOBAL_HACER_BUSQ = False
            t_busq.SelectedIndex = 2
            GLOBAL_HACER_BUSQ = True
            If nuevo_valor IsNot Nothing AndAlso nuevo_valor.Contains(",") Then
                OcultarGlobales(True)
                Dim seleccion As New SeleccionIndividual
                seleccion.VALOR = nuevo_valor
                Dim opcion = (seleccion.ShowDialog)
                If opcion = Windows.Forms.DialogResult.Yes Then
                    nuevo_valor = seleccion.lista.Text
                    CambiarCampoBusqueda(nuevo_valor)
                End If
            Else
                CambiarCampoBusqueda(nuevo_valor)
            End If
        Catch ex As Exception
        End Try
        NewBusqueda()
    End Sub
    ''' <summary>
    ''' Same pattern as masDIRECTOR for genre, with combo index 4 and cell cgenero (c9 when
    ''' filtered).
    ''' </summary>
    Sub masGENERO()
        Try
            Dim nuevo_valor As String
            Dim row As Integer = ObtenerRowSelected()
            If lista.Visible Then
                nuevo_valor = lista.Item(cgenero.Index, row).Value
            Else
                nuevo_valor = lista_filtrado.Item(c9.Index, row).Value
            End If
            'Restablecer combo búsquedas
            GLOBAL_HACER_BUSQ = False
            t_busq.SelectedIndex = 4
            GLOBAL_HACER_BUSQ = True
            If nuevo_valor IsNot Nothing AndAlso nuevo_valor.Contains(",") Then
                OcultarGlobales(True)
                Dim seleccion As New SeleccionIndividual
                seleccion.VALOR = nuevo_valor
                Dim opcion = (seleccion.ShowDialog)
                If opcion = Windows.Forms.DialogResult.Yes Then
                    nuevo_valor = seleccion.lista.Text
                    CambiarCampoBusqueda(nuevo_valor)
                End If
            Else
                CambiarCampoBusqueda(nuevo_valor)
            End If
        Catch ex As Exception
        End Try
        NewBusqueda()
    End Sub
    ''' <summary>
    ''' Same pattern for country, with combo index 3 and cell cpais (c8 when filtered).
    ''' </summary>
    Sub masPAIS()
        Try
            Dim nuevo_valor As String
            Dim row As Integer = ObtenerRowSelected()
            If lista.Visible Then
                nuevo_valor = lista.Item(cpais.Index, row).Value
            Else
                nuevo_valor = lista_filtrado.Item(c8.Index, row).Value
            End If
            'Restablecer combo búsquedas
            GLOBAL_HACER_BUSQ = False
            t_busq.SelectedIndex = 3
            GLOBAL_HACER_BUSQ = True
            If nuevo_valor IsNot Nothing AndAlso nuevo_valor.Contains(",") Then
                OcultarGlobales(True)
                Dim seleccion As New SeleccionIndividual
                seleccion.VALOR = nuevo_valor
                Dim opcion = (seleccion.ShowDialog)
                If opcion = Windows.Forms.DialogResult.Yes Then
                    nuevo_valor = seleccion.lista.Text
                    CambiarCampoBusqueda(nuevo_valor)
                End If
            Else
                CambiarCampoBusqueda(nuevo_valor)
            End If
        Catch ex As Exception
        End Try
        NewBusqueda()
    End Sub
    ''' <summary>
    ''' Year search with combo index 5. The cell value goes straight to the search box without any
    ''' comma splitting.
    ''' </summary>
    Sub masAÑO()
        Try
            Dim nuevo_valor As String
            Dim row As Integer = ObtenerRowSelected()
            If lista.Visible Then
                nuevo_valor = lista.Item(caño.Index, row).Value
            Else
                nuevo_valor = lista_filtrado.Item(c10.Index, row).Value
            End If
            'Restablecer combo búsquedas
            GLOBAL_HACER_BUSQ = False
            t_busq.SelectedIndex = 5
            GLOBAL_HACER_BUSQ = True
            CambiarCampoBusqueda(nuevo_valor)
        Catch ex As Exception
        End Try
        NewBusqueda()
    End Sub
    ''' <summary>
    ''' Quality search with combo index 6 and cell ccalidad (c11 when filtered). Comma-separated
    ''' values open the choice dialog.
    ''' </summary>
    Sub masCALIDAD()
        Try
            Dim nuevo_valor As String
            Dim row As Integer = ObtenerRowSelected()
            If lista.Visible Then
                nuevo_valor = lista.Item(ccalidad.Index, row).Value
            Else
                nuevo_valor = lista_filtrado.Item(c11.Index, row).Value
            End If
            'Restablecer combo búsquedas
            GLOBAL_HACER_BUSQ = False
            t_busq.SelectedIndex = 6
            GLOBAL_HACER_BUSQ = True
            If nuevo_valor IsNot Nothing AndAlso nuevo_valor.Contains(",") Then
                OcultarGlobales(True)
                Dim seleccion As New SeleccionIndividual
                seleccion.VALOR = nuevo_valor
                Dim opcion = (seleccion.ShowDialog)
                If opcion = Windows.Forms.DialogResult.Yes Then
                    nuevo_valor = seleccion.lista.Text
                    CambiarCampoBusqueda(nuevo_valor)
                End If
            Else
                CambiarCampoBusqueda(nuevo_valor)
            End If
        Catch ex As Exception
        End Try
        NewBusqueda()
    End Sub
    ''' <summary>
    ''' Format search with combo index 7 and cell cformato (c12 when filtered). The value is used
    ''' without splitting.
    ''' </summary>
    Sub masFORMATO()
        Try
            Dim nuevo_valor As String
            Dim row As Integer = Me.ObtenerRowSelected
            If lista.Visible Then
                nuevo_valor = lista.Item(cformato.Index, row).Value
            Else
                nuevo_valor = lista_filtrado.Item(c12.Index, row).Value
            End If
            'Restablecer combo búsquedas
            GLOBAL_HACER_BUSQ = False
            t_busq.SelectedIndex = 7
            GLOBAL_HACER_BUSQ = True
            CambiarCampoBusqueda(nuevo_valor)
        Catch ex As Exception
        End Try
        NewBusqueda()
    End Sub
    ''' <summary>
    ''' Search by cfecha_mod (c15 when filtered) with combo index 8, using the cell value unchanged.
    ''' </summary>
    Sub masFECHA()
        Try
            Dim nuevo_valor As String
            Dim row As Integer = Me.ObtenerRowSelected
            If lista.Visible Then
                nuevo_valor = lista.Item(cfecha_mod.Index, row).Value
            Else
                nuevo_valor = lista_filtrado.Item(c15.Index, row).Value
            End If
            'Restablecer combo búsquedas
            GLOBAL_HACER_BUSQ = False
            t_busq.SelectedIndex = 8
            GLOBAL_HACER_BUSQ = True
            CambiarCampoBusqueda(nuevo_valor)
        Catch ex As Exception
        End Try
        NewBusqueda()
    End Sub
    ''' <summary>
    ''' The BuscarPor menu numbers do not match the combo indices. For example, BuscarPor1 leads to
    ''' index 2 and BuscarPor10 leads to index 10.
    ''' </summary>
    Private Sub BuscarPor0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarPor0.Click
        masPALABRAS_CLAVE()
    End Sub
    Private Sub BuscarPorEsteDirectorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarPor1.Click
        masDIRECTOR()
    End Sub
    Private Sub BuscarPorEsteGéneroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarPor2.Click
        masGENERO()
    End Sub
    Private Sub BuscarVideosDeEstePaísToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarPor3.Click
        masPAIS()
    End Sub
    Private Sub BuscarPorEsteAñoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarPor4.Click
        masAÑO()
    End Sub
    Private Sub BuscarVideosConEstaCalidadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarPor5.Click
        masCALIDAD()
    End Sub
    Private Sub ToolStripMenuItem4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarPor6.Click
        masFORMATO()
    End Sub
    Private Sub BuscarPor7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarPor7.Click
        masFECHA()
    End Sub
    Private Sub BuscarPor10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarPor10.Click
        masCALIFICACION()
    End Sub
    Private Sub BuscarPor11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarPor11.Click
        masPUNTUACION()
    End Sub
    ''' <summary>
    ''' The two actor combos differ only in the Boolean they pass to filtrar_actor_sublista, True
    ''' for cm_actores and False for cm_actores_no_sort.
    ''' </summary>
    Private Sub cm_actores_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cm_actores.SelectedIndexChanged
        filtrar_actor_sublista(True)
    End Sub
    Private Sub cm_actores_no_sort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cm_actores_no_sort.SelectedIndexChanged
        filtrar_actor_sublista(False)
    End Sub
    ''' <summary>
    ''' The web title search sits between BAJO_CONSUMO(True, False) and BAJO_CONSUMO(False, False),
    ''' and only runs when HayRed(True) returns True.
    ''' </summary>
    Private Sub cm_buscar_web_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarPor8.Click
        If HayRed(True) Then
            Call BAJO_CONSUMO(True, False)
            buscar_titulo_web()
            Call BAJO_CONSUMO(False, False)
        End If
    End Sub
    ''' <summary>
    ''' Same bracket as the title search, but it calls buscar_director_web.
    ''' </summary>
    Private Sub cm_buscar_web2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarPor9.Click
        If HayRed(True) Then
            Call BAJO_CONSUMO(True, False)
            buscar_director_web()
            Call BAJO_CONSUMO(False, False)
        End If
    End Sub
    ''' <summary>
    ''' Button1 and the refresh menu item share this handler, so both follow the same confirmation
    ''' rule.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, ActualizarListaToolStripMenuItem.Click
        actualizar_lista_con_posible_confirmacion()
    End Sub
    ''' <summary>
    ''' When the OPC_preguntarActualizar option is checked, the refresh runs only if the warning
    ''' dialog returns Yes. Otherwise it runs at once.
    ''' </summary>
    Sub actualizar_lista_con_posible_confirmacion()
        If goCFG.OPC_preguntarActualizar.Checked Then
            Dim adv As New info_avanzada
            adv.aviso_extendido(TIPO_AVISO.QUESTION, "Deseas actualizar la lista actual ??")
            Dim opc As DialogResult = adv.ShowDialog
            adv.Dispose()
            If opc = Windows.Forms.DialogResult.Yes Then
                btn_actualizar()
            End If
        Else
            btn_actualizar()
        End If
    End Sub
    ''' <summary>
    ''' Both refresh paths end here with actualizar_lista(True, True).
    ''' </summary>
    Sub btn_actualizar()
        actualizar_lista(True, True)
    End Sub
    ''' <summary>
    ''' Flips the OPC_MOSTRAR_IMG_VIRTUALES checkbox and passes the new state to btn_img_virtuales.
    ''' Because that method writes the same value again, each call inverts the option once and then
    ''' reloads the list.
    ''' </summary>
    Sub imagenesVirtuales()
        If goCFG.OPC_MOSTRAR_IMG_VIRTUALES.Checked Then
            goCFG.OPC_MOSTRAR_IMG_VIRTUALES.Checked = False
        Else
            goCFG.OPC_MOSTRAR_IMG_VIRTUALES.Checked = True
        End If
        btn_img_virtuales(goCFG.OPC_MOSTRAR_IMG_VIRTUALES.Checked)
    End Sub
    ''' <summary>
    ''' Sets the virtual-image option to the given value and always reloads the list, even when the
    ''' value did not change.
    ''' </summary>
    Sub btn_img_virtuales(ByVal mostrar_imagenes_virtuales As Boolean)
        goCFG.OPC_MOSTRAR_IMG_VIRTUALES.Checked = mostrar_imagenes_virtuales
        actualizar_lista(True, True)
    End Sub

    ''' <summary>
    ''' A double-click on either grid only calls avisoReadOnly, and no cell enters edit mode through
    ''' this handler.
    ''' </summary>
    Private Sub lista_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista.MouseDoubleClick
        avisoReadOnly()
    End Sub

    Private Sub lista_filtrado_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista_filtrado.MouseDoubleClick
        avisoReadOnly()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_photo.Click
        seleccionar_imagen_local()
    End Sub

    ''' <summary>
    ''' The play button and the TeclaRapidaPlay item share this handler.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_play.Click, TeclaRapidaPlay.Click
        btn_reproducir()
    End Sub

    ''' <summary>
    ''' A row locked for the current user still plays when CuentaAdministrador is True. Any other
    ''' user gets a critical warning and nothing plays, and a row that is not locked always plays.
    ''' </summary>
    Sub btn_reproducir()
        Dim row_currentIndex As Integer = ObtenerRowSelected()
        If fila_bloqueada_para_usuario_actual(row_currentIndex) Then
            If CuentaAdministrador Then
                reproducir()
            Else
                Dim adv As New info_avanzada
                adv.aviso_extendido(TIPO_AVISO.CRITICAL, "Este archivo esta bloqueado para la sesión actual.")
                Dim opc As DialogResult = adv.ShowDialog
                adv.Dispose()
                If opc = Windows.Forms.DialogResult.Yes Then

                End If
            End If
        Else
            reproducir()
        End If
    End Sub

    ''' <summary>
    ''' Pastes a web image onto the current selection, and only after HayRed(True) confirms the
    ''' network.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbusq2.Click
        If HayRed(True) Then
            seleccionar_imagen_web() ' PEGAR IMAGEN DE LA WEB AL ACTUAL SELECCIONADO
        End If
    End Sub
    ''' <summary>
    ''' Unlike the BuscarPor8 menu path, this button runs buscar_titulo_web without the BAJO_CONSUMO
    ''' calls around it.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbusq1.Click
        If HayRed(True) Then
            buscar_titulo_web()
        End If
    End Sub

End Class
