' Loads the film database file into the hidden grid lista_aux and merges its fields into the main
' grid lista. It also strips accents, and copies or renames the file behind the selected entry.
' cargar_datos reads every record into lista_aux, sorts it, then looks up each lista row's title
' and fills that row's columns, icons and flags; cargar_datos_solo_bbdd does only the reading.
' Both readers act only when LOGUEADO is True and rebuild lista_aux from empty. The copy and
' rename routines take the selected row from whichever of lista or lista_filtrado is visible, and
' renaming keeps the synopsis .ini, image folder, lista_aux and lista_imagenes in step with the
' new title.
Option Explicit On
Imports System.Resources
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Environment
Imports System.Text
Imports System
Imports System.Threading.Thread
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in two passes: first each database record with a non-empty name becomes one lista_aux
    ''' row, then each lista row is matched to a lista_aux row by normalized title and filled in
    ''' from it. Rows of lista with no match keep their current values.
    ''' </summary>
    Public Sub cargar_datos(Optional ByVal DatosSeguros As Boolean = False)

        If LOGUEADO = True Then
            Dim p As PELICULA
            ' fila_aux and row are declared Object, so they are compared and incremented
            ' late-bound and converted with CInt wherever they index a grid.
            Dim fila_aux As Object = 0
            Dim row As Object = 0
            Dim contador As Integer = 0
            Dim titulo_aux As String = ""
            Dim peli As Boolean = False

            Dim p_titulo As String = ""

            goProgress.NoCancelable()

            ' lista_aux is emptied first so that contador, starting at 0, is always the index of
            ' the row just added below.
            lista_aux.Rows.Clear()

            Try

                Dim _Reader As System.IO.StreamReader
                ' The third argument lets a byte order mark in f_bbdd override Encoding.Default.
                _Reader = New System.IO.StreamReader(f_bbdd, System.Text.Encoding.Default, True)

                ' Each record is twelve lines: one ignored line, nine tagged fields in fixed
                ' order, then two more ignored lines. If the file ends partway through a record,
                ' ReadLine returns Nothing, the next Replace throws, and the Catch below ends
                ' loading with the rows already added kept.
                While _Reader.EndOfStream = False

                    p.NULO = _Reader.ReadLine
                    ' Tags are stripped only in the exact form with one inner space, e.g.
                    ' "<NOMBRE> Alien </NOMBRE>" becomes "Alien"; a line written without those
                    ' spaces keeps its tags in the value.
                    p.NOMBRE = _Reader.ReadLine.Replace("<NOMBRE> ", "").Replace(" </NOMBRE>", "")
                    p.PUNTUACION = _Reader.ReadLine.Replace("<PUNTUACION> ", "").Replace(" </PUNTUACION>", "")
                    p.ACTORES = _Reader.ReadLine.Replace("<ACTORES> ", "").Replace(" </ACTORES>", "")
                    p.DIRECTOR = _Reader.ReadLine.Replace("<DIRECTOR> ", "").Replace(" </DIRECTOR>", "")
                    p.PAIS = _Reader.ReadLine.Replace("<PAIS> ", "").Replace(" </PAIS>", "")
                    p.GENERO = _Reader.ReadLine.Replace("<GENERO> ", "").Replace(" </GENERO>", "")
                    p.AÑO = _Reader.ReadLine.Replace("<AÑO> ", "").Replace(" </AÑO>", "")
                    p.CALIDAD = _Reader.ReadLine.Replace("<CALIDAD> ", "").Replace(" </CALIDAD>", "")
                    p.BLOQUEO = _Reader.ReadLine.Replace("<BLOQUEO> ", "").Replace(" </BLOQUEO>", "")
                    p.NULO = _Reader.ReadLine
                    p.NULO = _Reader.ReadLine

                    ' A record with an empty name adds no row and does not advance contador.
                    If p.NOMBRE <> "" Then

                        lista_aux.Rows.Add()
                        lista_aux.Item(a4.Index, contador).Value = p.NOMBRE
                        lista_aux.Item(a5.Index, contador).Value = p.PUNTUACION
                        lista_aux.Item(a6.Index, contador).Value = p.ACTORES
                        lista_aux.Item(a7.Index, contador).Value = p.DIRECTOR
                        lista_aux.Item(a8.Index, contador).Value = p.PAIS
                        lista_aux.Item(a9.Index, contador).Value = p.GENERO
                        lista_aux.Item(a10.Index, contador).Value = p.AÑO
                        lista_aux.Item(a11.Index, contador).Value = p.CALIDAD
                        lista_aux.Item(a1.Index, contador).Value = p.BLOQUEO

                        ' The checks run in this order, so the first code matched wins: "18" gives
                        ' rate18 and "07" gives rate07, while "7" or "" match nothing and give
                        ' rateTP. A value containing both "99" and "18" gets rate99.
                        If p.BLOQUEO.Contains("99") Then
                            lista_aux.Item(a2.Index, contador).Value = rate99.Image

                        ElseIf p.BLOQUEO.Contains("18") Then
                            lista_aux.Item(a2.Index, contador).Value = rate18.Image

                        ElseIf p.BLOQUEO.Contains("16") Then
                            lista_aux.Item(a2.Index, contador).Value = rate16.Image

                        ElseIf p.BLOQUEO.Contains("12") Then
                            lista_aux.Item(a2.Index, contador).Value = rate12.Image

                        ElseIf p.BLOQUEO.Contains("07") Then
                            lista_aux.Item(a2.Index, contador).Value = rate07.Image

                        Else
                            lista_aux.Item(a2.Index, contador).Value = rateTP.Image

                        End If

                        contador += 1

                    End If
                End While
                _Reader.Close()

            Catch ex As Exception

            End Try

            fila_aux = 0
            row = 0

            ' Sorting happens after reading; the lookup below scans every row, so it does not rely
            ' on this order.
            lista_aux.Sort(a4, ComponentModel.ListSortDirection.Ascending)

            While row < lista.Rows.Count

                ' Each lista title is normalized with FiltrarCadenas and QuitarAcentos before
                ' comparing, the same way as each lista_aux name.
                p_titulo = CStr(lista.Item(ctitulo.Index, CInt(row)).Value)
                FiltrarCadenas(p_titulo, True)

                ' Progress is sent only for rows whose index is a multiple of DIVISOR, to two
                ' progress targets with the same text; if DIVISOR were 50, rows 0, 50 and 100
                ' would report.
                If (row Mod DIVISOR = 0) Then
                    PROGRESO("1", lista.Rows.Count, row, "Cargando información desde la base de datos [" & row & "/" & lista.Rows.Count & "]")
                    PROGRESO("2", lista.Rows.Count, row, "Cargando información desde la base de datos [" & row & "/" & lista.Rows.Count & "]")
                End If

                fila_aux = 0
                peli = False

                ' Linear search over all of lista_aux, comparing lower-cased text, so titles that
                ' differ only by case or an acute vowel after FiltrarCadenas match. On a hit
                ' fila_aux stays on the matching row; with no hit the loop ends with peli False.
                While fila_aux < lista_aux.Rows.Count

                    titulo_aux = CStr(lista_aux.Item(a4.Index, CInt(fila_aux)).Value)
                    FiltrarCadenas(titulo_aux, True)

                    ' Repeating QuitarAcentos on p_titulo each pass changes nothing after the
                    ' first, since the replaced vowels are already gone.
                    QuitarAcentos(p_titulo)
                    QuitarAcentos(titulo_aux)

                    If p_titulo.ToLower = titulo_aux.ToLower Then
                        peli = True
                        Exit While
                    End If

                    peli = False
                    fila_aux = fila_aux + 1

                End While

                If peli = True Then

                    ' Fields are read back from the matched lista_aux row because p still holds
                    ' whatever record the file read ended on.
                    p.NOMBRE = CStr(lista_aux.Item(a4.Index, CInt(fila_aux)).Value)
                    p.PUNTUACION = CStr(lista_aux.Item(a5.Index, CInt(fila_aux)).Value)
                    p.ACTORES = CStr(lista_aux.Item(a6.Index, CInt(fila_aux)).Value)
                    p.DIRECTOR = CStr(lista_aux.Item(a7.Index, CInt(fila_aux)).Value)
                    p.PAIS = CStr(lista_aux.Item(a8.Index, CInt(fila_aux)).Value)
                    p.GENERO = CStr(lista_aux.Item(a9.Index, CInt(fila_aux)).Value)
                    p.AÑO = CStr(lista_aux.Item(a10.Index, CInt(fila_aux)).Value)
                    p.CALIDAD = CStr(lista_aux.Item(a11.Index, CInt(fila_aux)).Value)
                    p.BLOQUEO = CStr(lista_aux.Item(a1.Index, CInt(fila_aux)).Value)

                    If p.BLOQUEO.Contains("99") Then
                        lista.Item(clock.Index, CInt(row)).Value = rate99.Image

                    ElseIf p.BLOQUEO.Contains("18") Then
                        lista.Item(clock.Index, CInt(row)).Value = rate18.Image

                    ElseIf p.BLOQUEO.Contains("16") Then
                        lista.Item(clock.Index, CInt(row)).Value = rate16.Image

                    ElseIf p.BLOQUEO.Contains("12") Then
                        lista.Item(clock.Index, CInt(row)).Value = rate12.Image

                    ElseIf p.BLOQUEO.Contains("07") Then
                        lista.Item(clock.Index, CInt(row)).Value = rate07.Image

                    Else
                        lista.Item(clock.Index, CInt(row)).Value = rateTP.Image
                    End If

                    ' Any failure inside this Try skips the remaining icon and loan cells for the
                    ' row, but the text fields after End Try are still written.
                    Dim crow As Integer = CInt(row)
                    Try
                        Dim nombre As String = p.NOMBRE
                        ' Synopsis and cover are looked up by the database name, as d_sinopsis &
                        ' name & ".ini" and d_imagenes & name & "\001.jpg".
                        Dim sinopsis As Boolean = My.Computer.FileSystem.FileExists(d_sinopsis & nombre & ".ini")
                        Dim imagen As Boolean = My.Computer.FileSystem.FileExists(d_imagenes & nombre & "\001.jpg")  'Existe la carátula
                        Dim bloqueo As String = p.BLOQUEO

                        Try
                            ' GetRateImage replaces the image set by the chain above whenever it
                            ' returns without throwing; if it throws, the chain's image stays.
                            lista.Item(clock.Index, crow).Value = GetRateImage(bloqueo)
                        Catch ex As Exception

                        End Try

                        ' cis_index records what exists alongside the icon: "3" cover and
                        ' synopsis, "2" synopsis only, "1" cover only, "0" neither. The four
                        ' branches cover every combination, and the final Else gives the same
                        ' result as the neither case.
                        If (imagen = True) And (sinopsis = True) Then

                            lista.Item(cimagen.Index, crow).Value = logo_3_on.Image
                            lista.Item(cis_index.Index, crow).Value = "3"

                        ElseIf (imagen = False) And (sinopsis = True) Then

                            lista.Item(cimagen.Index, crow).Value = logo_2_on.Image
                            lista.Item(cis_index.Index, crow).Value = "2"

                        ElseIf (imagen = True) And (sinopsis = False) Then

                            lista.Item(cimagen.Index, crow).Value = logo_1_on.Image
                            lista.Item(cis_index.Index, crow).Value = "1"

                        ElseIf (imagen = False) And (sinopsis = False) Then
                            lista.Item(cimagen.Index, crow).Value = img_NULL.Image
                            lista.Item(cis_index.Index, crow).Value = "0"

                        Else
                            lista.Item(cimagen.Index, crow).Value = img_NULL.Image
                            lista.Item(cis_index.Index, crow).Value = "0"

                        End If

                        ' cp_index holds "1" or "0" to match the loan icon chosen by Prestada for
                        ' this name.
                        If Prestada(nombre) = True Then
                            lista.Item(cprestada.Index, crow).Value = logo_prestado.Image
                            lista.Item(cp_index.Index, crow).Value = "1"

                        Else
                            lista.Item(cprestada.Index, crow).Value = img_NULL.Image
                            lista.Item(cp_index.Index, crow).Value = "0"

                        End If

                    Catch ex As Exception

                    End Try

                    ' cestado receives PUNTUACION, and clock_index keeps the raw BLOQUEO text the
                    ' rating icon was chosen from.
                    lista.Item(cestado.Index, CInt(row)).Value = p.PUNTUACION
                    lista.Item(cactores.Index, CInt(row)).Value = p.ACTORES
                    lista.Item(cdirector.Index, CInt(row)).Value = p.DIRECTOR
                    lista.Item(cpais.Index, CInt(row)).Value = p.PAIS
                    lista.Item(cgenero.Index, CInt(row)).Value = p.GENERO
                    lista.Item(caño.Index, CInt(row)).Value = p.AÑO
                    lista.Item(ccalidad.Index, CInt(row)).Value = p.CALIDAD
                    lista.Item(clock_index.Index, CInt(row)).Value = p.BLOQUEO

                    ' Name, actors and director are passed on once for each matched lista row.
                    cargar_titulos_lista_aux(p.NOMBRE)
                    cargar_actores_lista_aux(p.ACTORES)
                    cargar_directores_lista_aux(p.DIRECTOR)

                End If

                row = row + 1

            End While

        End If

    End Sub
    ''' <summary>
    ''' Same record reading as the first pass of cargar_datos, without sorting, progress reporting
    ''' or touching lista, so lista_aux ends in file order.
    ''' </summary>
    Public Sub cargar_datos_solo_bbdd(Optional ByVal DatosSeguros As Boolean = False)

        If LOGUEADO = True Then
            Dim p As PELICULA

            Dim contador As Integer = 0

            lista_aux.Rows.Clear()
            Try

                Dim _Reader As System.IO.StreamReader
                _Reader = New System.IO.StreamReader(f_bbdd, System.Text.Encoding.Default, True)
                ' On any read error, including a record cut short at end of file, the Catch stops
                ' reading and keeps the rows already added.
                While _Reader.EndOfStream = False

                    p.NULO = _Reader.ReadLine
                    p.NOMBRE = _Reader.ReadLine.Replace("<NOMBRE> ", "").Replace(" </NOMBRE>", "")
                    p.PUNTUACION = _Reader.ReadLine.Replace("<PUNTUACION> ", "").Replace(" </PUNTUACION>", "")
                    p.ACTORES = _Reader.ReadLine.Replace("<ACTORES> ", "").Replace(" </ACTORES>", "")
                    p.DIRECTOR = _Reader.ReadLine.Replace("<DIRECTOR> ", "").Replace(" </DIRECTOR>", "")
                    p.PAIS = _Reader.ReadLine.Replace("<PAIS> ", "").Replace(" </PAIS>", "")
                    p.GENERO = _Reader.ReadLine.Replace("<GENERO> ", "").Replace(" </GENERO>", "")
                    p.AÑO = _Reader.ReadLine.Replace("<AÑO> ", "").Replace(" </AÑO>", "")
                    p.CALIDAD = _Reader.ReadLine.Replace("<CALIDAD> ", "").Replace(" </CALIDAD>", "")
                    p.BLOQUEO = _Reader.ReadLine.Replace("<BLOQUEO> ", "").Replace(" </BLOQUEO>", "")
                    p.NULO = _Reader.ReadLine
                    p.NULO = _Reader.ReadLine

                    If p.NOMBRE <> "" Then

                        lista_aux.Rows.Add()
                        lista_aux.Item(a4.Index, contador).Value = p.NOMBRE
                        lista_aux.Item(a5.Index, contador).Value = p.PUNTUACION
                        lista_aux.Item(a6.Index, contador).Value = p.ACTORES
                        lista_aux.Item(a7.Index, contador).Value = p.DIRECTOR
                        lista_aux.Item(a8.Index, contador).Value = p.PAIS
                        lista_aux.Item(a9.Index, contador).Value = p.GENERO
                        lista_aux.Item(a10.Index, contador).Value = p.AÑO
                        lista_aux.Item(a11.Index, contador).Value = p.CALIDAD
                        lista_aux.Item(a1.Index, contador).Value = p.BLOQUEO

                        If p.BLOQUEO.Contains("99") Then
                            lista_aux.Item(a2.Index, contador).Value = rate99.Image

                        ElseIf p.BLOQUEO.Contains("18") Then
                            lista_aux.Item(a2.Index, contador).Value = rate18.Image

                        ElseIf p.BLOQUEO.Contains("16") Then
                            lista_aux.Item(a2.Index, contador).Value = rate16.Image

                        ElseIf p.BLOQUEO.Contains("12") Then
                            lista_aux.Item(a2.Index, contador).Value = rate12.Image

                        ElseIf p.BLOQUEO.Contains("07") Then
                            lista_aux.Item(a2.Index, contador).Value = rate07.Image

                        Else
                            lista_aux.Item(a2.Index, contador).Value = rateTP.Image

                        End If

                        contador += 1

                    End If
                End While

                _Reader.Close()

            Catch ex As Exception

            End Try

        End If

    End Sub
    ''' <summary>
    ''' Replaces the five acute vowels in both cases, in place through ByRef, e.g. "Canción Ñandú"
    ''' becomes "Cancion Ñandu"; ñ, ü and grave accents are left. If str is Nothing, Replace throws,
    ''' the Catch swallows it and str stays Nothing.
    ''' </summary>
    Public Sub QuitarAcentos(ByRef str As String)

        Try
            str = str.Replace("á", "a")
            str = str.Replace("é", "e")
            str = str.Replace("í", "i")
            str = str.Replace("ó", "o")
            str = str.Replace("ú", "u")

            str = str.Replace("Á", "A")
            str = str.Replace("É", "E")
            str = str.Replace("Í", "I")
            str = str.Replace("Ó", "O")
            str = str.Replace("Ú", "U")

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Copies the selected entry's file into a folder the user picks, keeping its file name and
    ''' overwriting a file of that name there; an entry whose path is not an existing file gets an
    ''' error notice instead.
    ''' </summary>
    Public Sub copiar_archivo_seleccionado()

        Dim fila As Integer
        Dim archivo As String = ""
        Dim pregunta As info_avanzada

        ' An empty lista ends the routine with a notice before ObtenerRowSelected is called.
        If (lista.Rows.Count = 0) Then

            pregunta = New info_avanzada
            pregunta.aviso_extendido(TIPO_AVISO.CRITICAL, "No hay filas seleccionadas.")

            If pregunta.ShowDialog = vbYes Then

            End If
            Exit Sub

        End If

        fila = ObtenerRowSelected()

        ' The path column depends on the grid: cdir in lista, c3 in lista_filtrado, and fila
        ' indexes whichever is visible.
        If lista.Visible = True Then
            archivo = CStr(lista.Item(cdir.Index, fila).Value)

        Else
            archivo = CStr(lista_filtrado.Item(c3.Index, fila).Value)

        End If

        If My.Computer.FileSystem.FileExists(archivo) = True Then

            FBD.RootFolder = Environment.SpecialFolder.Desktop
            FBD.Description = "Indica la ubicación donde deseas copiar el archivo seleccionado:"
            ' Clearing SelectedPath makes the dialog start at its Desktop root.
            FBD.SelectedPath = ""

            If FBD.ShowDialog = DialogResult.OK Then

                Try
                    ' The target is the chosen folder plus the source's file name, e.g.
                    ' "D:\Pelis\Alien.avi" copied to "E:\Copias" gives "E:\Copias\Alien.avi"; True
                    ' overwrites an existing file there.
                    My.Computer.FileSystem.CopyFile(archivo, FBD.SelectedPath & "\" & Path.GetFileName(archivo), True)

                    pregunta = New info_avanzada
                    pregunta.aviso_extendido(TIPO_AVISO.DONE, "El archivo ha sido copiado con exito")

                    If pregunta.ShowDialog = vbYes Then

                    End If

                Catch ex As Exception
                    excepcion(ex)

                End Try
                ' Runs after both success and a caught failure, but not when the folder dialog is
                ' cancelled.
                ocultar_progreso(True)

            End If

        Else

            pregunta = New info_avanzada
            pregunta.aviso_extendido(TIPO_AVISO.CRITICAL, "Este archivo no puede copiarse en otra ubicación")

            If pregunta.ShowDialog = vbYes Then

            End If

        End If

    End Sub
    ''' <summary>
    ''' Renames the selected entry. When its path is not an existing file, the entry is handled as
    ''' image-only: lista_imagenes, the synopsis file, the image folder, lista_aux and the visible
    ''' grid's title change. Otherwise the file itself is renamed first, and the related items
    ''' follow only if that succeeds.
    ''' </summary>
    Public Sub renombrar_archivo_seleccionado()

        Dim ruta As String = ""
        Dim ext As String = ""
        Dim titulo As String = ""
        Dim nuevo_titulo As String = ""

        Dim new_renombre As RenameBox
        Dim archivo As String
        ' selec indexes whichever grid is visible; the paired columns are cdir/ctitulo/cformato in
        ' lista and c3/c4/c12 in lista_filtrado.
        Dim selec As Integer = ObtenerRowSelected()
        Dim aux_str As String

        Dim is_imagen As Boolean = False

        If lista.Visible = True Then

            ruta = CStr(lista.Item(cdir.Index, selec).Value)
            titulo = CStr(lista.Item(ctitulo.Index, selec).Value)

            Try

                ' Formats are compared upper-cased without dots, so "jpg" and ".JPG" are equal. If
                ' the cell holds Nothing, ToString throws and the Catch treats the empty format as
                ' the image extension, writes it into the cell and marks the entry as an image.
                If lista.Item(cformato.Index, selec).Value.ToString.ToUpper.Replace(".", "") <> EXTENSION_IMAGEN.ToUpper.Replace(".", "") Then
                    is_imagen = False
                Else
                    is_imagen = True
                End If

            Catch ex As Exception

                If lista.Item(cformato.Index, selec).Value = "" Then
                    lista.Item(cformato.Index, selec).Value = EXTENSION_IMAGEN.ToUpper.Replace(".", "")
                    is_imagen = True
                End If

            End Try

        Else

            ruta = CStr(lista_filtrado.Item(c3.Index, selec).Value)
            titulo = CStr(lista_filtrado.Item(c4.Index, selec).Value)

            If lista_filtrado.Item(c12.Index, selec).Value.ToString.ToUpper.Replace(".", "") <> EXTENSION_IMAGEN.ToUpper.Replace(".", "") Then
                is_imagen = False
            Else
                is_imagen = True
            End If

        End If

        ' ext includes the dot and is empty when ruta has no extension.
        ext = Path.GetExtension(ruta)

        new_renombre = New RenameBox

        Dim cslotfaltante = 0

        new_renombre.nombre.AutoCompleteCustomSource.Clear()
        ' The only autocomplete suggestion offered is the current title.
        new_renombre.nombre.AutoCompleteCustomSource.Add(titulo)

        new_renombre.nombre.Text = titulo

        If new_renombre.ShowDialog = vbOK Then

            nuevo_titulo = new_renombre.nombre.Text

            ' A title left unchanged ends the routine with nothing renamed.
            If nuevo_titulo = titulo Then Exit Sub

            ' Only image entries pass the new title through FiltrarCadenas; other entries use the
            ' typed text for the file name and grids.
            If is_imagen = True Then FiltrarCadenas(nuevo_titulo, True)

            If My.Computer.FileSystem.FileExists(ruta) = False Then

                ' Searches lista_imagenes for the old title; if no item matches, the loop ends
                ' with nothing renamed and no notice shown.
                While cslotfaltante < lista_imagenes.Items.Count

                    archivo = lista_imagenes.Items(cslotfaltante).ToString

                    If archivo = titulo Then

                        lista_imagenes.Items.RemoveAt(cslotfaltante)
                        ' The new title is re-added with Add rather than set in place.
                        lista_imagenes.Items.Add(nuevo_titulo)

                        Dim old As String
                        Dim new_ As String

                        old = titulo
                        new_ = nuevo_titulo

                        ' old and new_ are the FiltrarCadenas forms used for the synopsis and
                        ' image folder names, while the grids and lists keep the unfiltered
                        ' titles.
                        FiltrarCadenas(old, True)
                        FiltrarCadenas(new_, True)

                        If My.Computer.FileSystem.FileExists(d_sinopsis & old & ".ini") = True Then

                            Try
                                ' Each rename goes through an intermediate name, so source and
                                ' target are never the same path, even when the new name differs
                                ' only in letter case. A failure in either step is ignored.
                                My.Computer.FileSystem.RenameFile(d_sinopsis & old & ".ini", "Rename.tmp")
                                My.Computer.FileSystem.RenameFile(d_sinopsis & "Rename.tmp", new_ & ".ini")
                            Catch ex As Exception

                            End Try

                        End If

                        If My.Computer.FileSystem.DirectoryExists(d_imagenes & old) = True Then

                            Try
                                My.Computer.FileSystem.RenameDirectory(d_imagenes & old, "TempName")
                                My.Computer.FileSystem.RenameDirectory(d_imagenes & "TempName", new_)
                            Catch ex As Exception

                            End Try

                        End If

                        ' Renames the first lista_aux row whose name equals the old title ignoring
                        ' case.
                        Dim t01 As Integer = 0

                        Try
                            While t01 < lista_aux.Rows.Count
                                ' A row whose name cell is Nothing throws on ToLower, and the
                                ' Catch ends the search there.
                                Dim cadena1 As String = lista_aux.Item(a4.Index, t01).Value.ToLower
                                Dim cadena2 As String = titulo.ToLower

                                If cadena1 = cadena2 Then
                                    lista_aux.Item(a4.Index, t01).Value = nuevo_titulo
                                    Exit While
                                End If

                                t01 = t01 + 1
                            End While

                        Catch ex As Exception

                        End Try

                        ' In this branch only the visible grid's title cell changes; its path cell
                        ' is left as it is.
                        If lista.Visible = True Then
                            lista.Item(ctitulo.Index, selec).Value = nuevo_titulo
                        Else
                            lista_filtrado.Item(c4.Index, selec).Value = nuevo_titulo
                        End If

                        Dim aviso As New info_avanzada
                        aviso.aviso_extendido(TIPO_AVISO.DONE, "La entrada ha sido renombrada con exito")

                        If aviso.ShowDialog = vbYes Then

                        End If

                        Exit While

                    End If

                    cslotfaltante = cslotfaltante + 1
                End While

            Else

                Try

                    ' RenameFile takes a bare name, so the file stays in its folder and keeps its
                    ' extension ext, which includes the dot (e.g. ".avi"). On a failure (a locked
                    ' file, a name already taken) nothing else is renamed.
                    My.Computer.FileSystem.RenameFile(ruta, nuevo_titulo & ext)
                Catch ex As Exception
                    Dim fallo As New info_avanzada
                    fallo.aviso_extendido(TIPO_AVISO.CRITICAL, "No se pudo renombrar el archivo")
                    fallo.ShowDialog()
                    Exit Sub
                End Try


                ' From here on the file has already been renamed; each follow-up update below
                ' ignores its own failure and the next one still runs.
                Dim old As String
                Dim new_ As String

                old = titulo
                new_ = nuevo_titulo

                FiltrarCadenas(old, True)
                FiltrarCadenas(new_, True)

                If My.Computer.FileSystem.FileExists(d_sinopsis & old & ".ini") = True Then

                    Try
                        ' Unlike the image-only branch, these renames go straight to the new name
                        ' with no intermediate step.
                        My.Computer.FileSystem.RenameFile(d_sinopsis & old & ".ini", new_ & ".ini")
                    Catch ex As Exception

                    End Try

                End If

                If My.Computer.FileSystem.DirectoryExists(d_imagenes & old) = True Then

                    Try
                        My.Computer.FileSystem.RenameDirectory(d_imagenes & old, new_)
                    Catch ex As Exception

                    End Try

                End If

                Dim t01 As Integer = 0
                Try
                    While t01 < lista_aux.Rows.Count
                        ' This compares the cell value to titulo as is, without lower-casing both
                        ' sides as the image-only branch does.
                        If lista_aux.Item(a4.Index, t01).Value = titulo Then
                            lista_aux.Item(a4.Index, t01).Value = nuevo_titulo
                            Exit While

                        End If
                        t01 = t01 + 1

                    End While

                Catch ex As Exception

                End Try

                ' cslotfaltante is reset and reused as the index into lista_imagenes.
                cslotfaltante = 0

                While cslotfaltante < lista_imagenes.Items.Count

                    If lista_imagenes.Items(cslotfaltante).ToString = titulo Then

                        lista_imagenes.Items.RemoveAt(cslotfaltante)
                        lista_imagenes.Items.Add(nuevo_titulo)

                        Exit While

                    End If

                    cslotfaltante = cslotfaltante + 1

                End While

                aux_str = ""
                Try
                    ' While a search shows lista_filtrado, selec is a row of that grid; lista's row is
                    ' the one holding the same file.
                    Dim fila_lista As Integer = selec
                    ' First throws when no lista row has this path, and the Catch then skips the
                    ' lista update.
                    If lista.Visible = False Then fila_lista = lista.Rows.Cast(Of DataGridViewRow).First(Function(f) CStr(f.Cells(cdir.Index).Value) = ruta).Index
                    aux_str = CStr(lista.Item(cdir.Index, fila_lista).Value)
                    ' The path is the renamed file's: same folder, new name. For example,
                    ' "D:\Alien\Alien.avi" renamed to "Aliens" becomes "D:\Alien\Aliens.avi".
                    aux_str = Path.Combine(Path.GetDirectoryName(aux_str), nuevo_titulo & ext)

                    lista.Item(ctitulo.Index, fila_lista).Value = nuevo_titulo
                    lista.Item(cdir.Index, fila_lista).Value = aux_str

                Catch ex As Exception

                End Try

                ' The same title and renamed path are also written to lista_filtrado's row at
                ' selec; any error here is ignored.
                Try
                    aux_str = CStr(lista_filtrado.Item(c3.Index, selec).Value)
                    aux_str = Path.Combine(Path.GetDirectoryName(aux_str), nuevo_titulo & ext)
                    lista_filtrado.Item(c4.Index, selec).Value = nuevo_titulo
                    lista_filtrado.Item(c3.Index, selec).Value = aux_str
                Catch ex As Exception

                End Try

                ' The success notice appears once the file rename succeeded, whatever happened in
                ' the follow-up updates.
                Dim aviso As New info_avanzada
                aviso.aviso_extendido(TIPO_AVISO.DONE, "Archivo renombrado con exito")

                If aviso.ShowDialog = vbYes Then

                End If

            End If

        End If

    End Sub

End Class
