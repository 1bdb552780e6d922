' Part of the main form: batch edits to the selected rows of the film grid (genre and country), a
' licence check, and toggles for the settings window, the comments panel, the search
' autocompletion lists and the cover size. It also holds file tools that rename files in a chosen
' folder or move them into one folder per initial letter. The long-running methods share one
' pattern: BAJO_CONSUMO(True, False) before the work, PROGRESO("3", total, n, text) inside each
' loop, then BAJO_CONSUMO(False, False) and ocultar_progreso(True) at the end. Grid edits go to
' lista when it is visible and to lista_filtrado otherwise. After editing lista_filtrado,
' actualizar_datos_tabla_original_de_tabla_filtrado is called to carry the changes back to the
' full table.
Imports System.ComponentModel
Imports System.Windows.Forms.DataGridViewAutoSizeColumnMode
Imports System.Management
Imports VideOrganizerPC
Imports System.IO
Imports VideOrganizerTB
Imports Microsoft.VisualBasic
Imports System.IO.Compression
Imports System.Security.Cryptography
Imports System.Net.Mail
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the genre text from a GeneroSelector dialog into every selected row, either replacing
    ''' the cell or merging new genre names into it. The whole body sits in a Try with an empty
    ''' Catch, so any error stops the edit silently, but the closing BAJO_CONSUMO and
    ''' ocultar_progreso calls still run.
    ''' </summary>
    Public Sub CambiarGenero()
        BAJO_CONSUMO(True, False)

        Dim selector As New GeneroSelector
        Dim n As Integer = 0
        Try
            ' The autocomplete source is rebuilt from the dialog's own genre and topic lists, and
            ' the Contains checks keep each entry from being added twice.
            selector.genero.AutoCompleteCustomSource.Clear()
            For Each dato As String In selector.generos.Items
                If selector.genero.AutoCompleteCustomSource.Contains(dato) = False Then
                    selector.genero.AutoCompleteCustomSource.Add(dato)
                End If
            Next
            For Each dato As String In selector.topics.Items
                ' Topic entries that contain "----" are left out of the autocomplete list.
                If dato.Contains("----") = False Then
                    If selector.genero.AutoCompleteCustomSource.Contains(dato) = False Then
                        selector.genero.AutoCompleteCustomSource.Add(dato)
                    End If
                End If
            Next

            If selector.ShowDialog = DialogResult.OK Then
                Dim v As String = selector.genero.Text
                ' Exit Try on empty text skips all grid edits and falls through to the cleanup
                ' after End Try.
                If v = "" Then Exit Try
                If lista.Visible Then
                    While n < lista.Rows.Count
                        PROGRESO("3", lista.Rows.Count, n, "Procesando..")
                        If lista.Rows(n).Selected = True Then
                            ' Any tipo other than "reemplazar" (compared case-insensitively)
                            ' counts as merge mode.
                            If selector.tipo.ToLower = "reemplazar" Then
                                lista.Item(cgenero.Index, n).Value = v
                            Else
                                ' An empty cell takes the dialog text as it is, without splitting
                                ' it.
                                If lista.Item(cgenero.Index, n).Value = "" Then
                                    lista.Item(cgenero.Index, n).Value = v
                                Else
                                    ' The input is split on ", " by first turning that separator
                                    ' into "·". For example, v = "Drama, Comedia" and a cell
                                    ' holding "drama" give l = {"Drama", "Comedia"}; only
                                    ' "Comedia" is missing, so the cell becomes "drama, Comedia".
                                    Dim l() As String = v.Replace(", ", "·").Split("·")
                                    ' This Try is inside the row loop, so an error while merging
                                    ' one row stops only that row's merge and the next row is
                                    ' still processed.
                                    Try
                                        For Each dt As String In l
                                            ' Duplicates are detected by a case-insensitive
                                            ' comparison against each whole genre name already
                                            ' in the cell.
                                            If Array.IndexOf(lista.Item(cgenero.Index, n).Value.ToString.ToLower.Replace(", ", "·").Split("·"), dt.ToLower) < 0 Then
                                                lista.Item(cgenero.Index, n).Value &= ", " & dt
                                            End If
                                        Next
                                    Catch ex As Exception
                                    End Try
                                End If
                            End If
                        End If
                        ' n moves forward on every pass, selected or not, so it also drives the
                        ' progress count over all rows.
                        n += 1
                    End While
                Else
                    ' Same logic as the lista branch, but the filtered grid keeps genre in column
                    ' c9.
                    While n < lista_filtrado.Rows.Count
                        PROGRESO("3", lista_filtrado.Rows.Count, n, "Procesando..")
                        If lista_filtrado.Rows(n).Selected = True Then
                            If selector.tipo.ToLower = "reemplazar" Then
                                lista_filtrado.Item(c9.Index, n).Value = v
                            Else
                                If lista_filtrado.Item(c9.Index, n).Value = "" Then
                                    lista_filtrado.Item(c9.Index, n).Value = v
                                Else
                                    Dim l() As String = v.Replace(", ", "·").Split("·")
                                    Try
                                        For Each dt As String In l
                                            If Array.IndexOf(lista_filtrado.Item(c9.Index, n).Value.ToString.ToLower.Replace(", ", "·").Split("·"), dt.ToLower) < 0 Then
                                                lista_filtrado.Item(c9.Index, n).Value &= ", " & dt
                                            End If
                                        Next
                                    Catch ex As Exception
                                    End Try
                                End If
                            End If
                        End If
                        n += 1
                    End While
                    ' Without this call, edits made in the filtered view would not reach the
                    ' original table.
                    actualizar_datos_tabla_original_de_tabla_filtrado()
                End If
            End If
        Catch ex As Exception
        End Try
        BAJO_CONSUMO(False, False)
        ocultar_progreso(True)
    End Sub

    ''' <summary>
    ''' Writes the country chosen in a SeleccionPais dialog into the selected rows, always replacing
    ''' the old value. If the dialog is cancelled, no rows change, but the two cleanup calls at the
    ''' end still run.
    ''' </summary>
    Public Sub CambiarPais()
        BAJO_CONSUMO(True, False)

        Dim n As Integer = 0
        Dim s As New SeleccionPais
        If s.ShowDialog = DialogResult.OK Then
            If lista.Visible = True Then
                While n < lista.Rows.Count
                    PROGRESO("3", lista.Rows.Count, n, "Procesando..")
                    If lista.Rows(n).Selected = True Then
                        lista.Item(cpais.Index, n).Value = s.pais_seleccionado.Text
                    End If
                    n += 1
                End While
            Else
                While n < lista_filtrado.Rows.Count
                    PROGRESO("3", lista_filtrado.Rows.Count, n, "Procesando..")
                    If lista_filtrado.Rows(n).Selected = True Then
                        ' In the filtered grid the country column is c8, not cpais.
                        lista_filtrado.Item(c8.Index, n).Value = s.pais_seleccionado.Text
                    End If
                    n += 1
                End While
                actualizar_datos_tabla_original_de_tabla_filtrado()
            End If
        End If
        BAJO_CONSUMO(False, False)
        ocultar_progreso(True)
    End Sub

    ''' <summary>
    ''' Returns True when a restriction applies. A registered copy always gets False. An
    ''' unregistered one gets True when CheckFilas is False, or when lista has at least 50 rows. For
    ''' example, with 49 rows and CheckFilas True it returns False, and with 50 rows it returns
    ''' True.
    ''' </summary>
    Public Function CerrojoLicencia(ByVal CheckFilas As Boolean) As Boolean
        If VERSION_REGISTRADA = True Then
            Return False
        End If
        If CheckFilas = True Then
            If lista.Rows.Count < 50 Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Toggles the settings window goCFG. TopMost is set before Show and cleared before Hide. A
    ''' window that was left minimized is restored to Normal so that showing it has a visible
    ''' effect.
    ''' </summary>
    Public Sub btn_config()
        If goCFG.Visible = False Then
            goCFG.CENTRAR()
            goCFG.TopMost = True
            goCFG.Show()
            If goCFG.WindowState = FormWindowState.Minimized Then goCFG.WindowState = FormWindowState.Normal
        Else
            goCFG.TopMost = False
            goCFG.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Flips both comment options together, using OPC_ShowComentarios1 as the state. The synopsis
    ''' and comment buttons follow the new state. MostrarSynopsis is called in both branches so the
    ''' panel is redrawn either way.
    ''' </summary>
    Public Sub btn_comentarios()
        If OPC_ShowComentarios1.Checked = True Then
            OPC_ShowComentarios1.Checked = False
            OPC_ShowComentarios2.Checked = False
        Else
            OPC_ShowComentarios1.Checked = True
            OPC_ShowComentarios2.Checked = True
        End If
        If OPC_ShowComentarios1.Checked = True Then
            btn_show_sinopsis.Visible = True
            btn_show_comentarios.Visible = True
            MostrarSynopsis()
        Else
            btn_show_sinopsis.Visible = False
            btn_show_comentarios.Visible = False
            MostrarSynopsis()
        End If
        ' Whichever way the option goes, the synopsis panel button is left checked.
        If btnPanelSinopsis.Checked = False Then
            btnPanelSinopsis.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the renombrador dialog modally. Its list is styled with CambiarColores and its folder
    ''' field is prefilled with the film folder from goCFG.d_peliculas.
    ''' </summary>
    Public Sub AdecuarNombres()
        BAJO_CONSUMO(True, False)

        Dim x As New renombrador
        CambiarColores(x.lista)
        x.directorio.Text = goCFG.d_peliculas.Text
        x.ShowDialog()

        BAJO_CONSUMO(False, False)
    End Sub
    ''' <summary>
    ''' Asks for a folder and whether to include subfolders, then renames every file whose name
    ''' contains parentheses. It reports how many files were renamed out of those scanned. Any
    ''' exception ends the whole run and shows its message, so files after a failing one are left
    ''' untouched.
    ''' </summary>
    Public Sub AdecuarNombres_OLD()
        BAJO_CONSUMO(True, False)

        Try
            FBD.RootFolder = Environment.SpecialFolder.Desktop
            FBD.Description = "Indica la ubicación donde se encuentran las películas"
            FBD.SelectedPath = ""
            FBD.ShowNewFolderButton = False
            Dim CARPETA As String = ""

            If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
                CARPETA = FBD.SelectedPath
                Dim dir As New IO.DirectoryInfo(CARPETA)

                Dim n As Integer = 0
                Dim contador As Integer = 0

                Dim x As New info_avanzada
                x.aviso_extendido(TIPO_AVISO.QUESTION, "Deseas incluir los subdirectorios ??")
                Dim archivos() As FileInfo
                If x.ShowDialog = System.Windows.Forms.DialogResult.Yes Then
                    archivos = dir.GetFiles("*", SearchOption.AllDirectories)
                Else
                    archivos = dir.GetFiles("*", SearchOption.TopDirectoryOnly)
                End If

                For Each archivo As FileInfo In archivos
                    n += 1
                    PROGRESO("3", archivos.Length, n, "Renombrando..")

                    ' Parentheses are turned into square brackets, so "Alien (1979).avi" becomes
                    ' "Alien [1979].avi".
                    Dim nombre_archivo As String = Path.GetFileName(archivo.FullName)
                    ' Only the file name is changed, never the folder part, because RenameFile
                    ' takes the new name alone and keeps the file in its current directory.
                    Dim nombre_nuevo As String = nombre_archivo.Replace("(", "[").Replace(")", "]")
                    If nombre_archivo <> nombre_nuevo Then
                        My.Computer.FileSystem.RenameFile(archivo.FullName, nombre_nuevo)
                        ' contador counts only files whose name actually changed, while
                        ' archivos.Length counts every file scanned.
                        contador += 1
                    End If
                Next

                Dim i As New info_avanzada
                i.aviso_extendido(TIPO_AVISO.DONE, "Operación terminada con éxito." & Chr(13) & Chr(13) & "Se han renombrado: " & contador & "/" & archivos.Length & " archivos.")
                If i.ShowDialog = System.Windows.Forms.DialogResult.Yes Then
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Aviso")
        End Try
        BAJO_CONSUMO(False, False)
        ocultar_progreso(True)

    End Sub

    ''' <summary>
    ''' Asks for a folder, creates the "#" and A–Z subfolders in it, then moves each file directly
    ''' inside it into the subfolder for its first letter. Moving happens only if every folder was
    ''' created; otherwise only the error notice is shown.
    ''' </summary>
    Public Sub OrdenarArchivos()
        BAJO_CONSUMO(True, False)

        FBD.RootFolder = Environment.SpecialFolder.Desktop
        FBD.Description = "Indica la ubicación donde estan las películas.."
        FBD.SelectedPath = ""
        FBD.ShowNewFolderButton = False
        Dim CARPETA As String = ""
        If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
            CARPETA = FBD.SelectedPath
            If CrearDirectoriosAlfabeticosEn(CARPETA) = True Then
                Try
                    Dim dir As New IO.DirectoryInfo(CARPETA)
                    Dim ruta As String = ""
                    Dim n As Integer = 0
                    Dim contador As Integer = 0
                    ' Only top-level files are taken, so files already inside the letter folders
                    ' are not moved again.
                    Dim archivos() As FileInfo = dir.GetFiles("*", SearchOption.TopDirectoryOnly)
                    For Each archivo As FileInfo In archivos
                        n += 1
                        PROGRESO("3", archivos.Length, n, "Moviendo archivos..")
                        Dim d_ori, d_dest, archivo_ As String
                        d_ori = System.IO.Path.GetDirectoryName(archivo.FullName) & "\"
                        ' The destination is a subfolder of the file's own folder, chosen by the
                        ' first letter of the name. For example, "C:\Pelis\Alien.avi" goes to
                        ' "C:\Pelis\A\Alien.avi", the upper-case folder created above.
                        d_dest = GetDirectorioAlfabetico(Path.GetFileNameWithoutExtension(archivo.FullName)).ToUpper & "\"
                        archivo_ = Path.GetFileName(archivo.FullName)
                        ruta = d_ori + d_dest + archivo_
                        Try
                            ' Overwrite is False, so a file whose name already exists at the
                            ' destination raises an error. That error is swallowed here, so the
                            ' file stays where it is and is not counted.
                            My.Computer.FileSystem.MoveFile(archivo.FullName, ruta, False)
                            contador += 1
                        Catch ex As Exception
                        End Try
                    Next

                    Dim i As New info_avanzada
                    i.aviso_extendido(TIPO_AVISO.QUESTION, "Operación terminada con éxito." & Chr(13) & Chr(13) & "Se han movido: " & contador & "/" & archivos.Length & " archivos." & Chr(13) & Chr(13) & "Quieres cargar la ubicación de los archivos ??")
                    If i.ShowDialog = System.Windows.Forms.DialogResult.Yes Then
                        Try
                            ' Opening the folder with Process.Start passes the path to the shell,
                            ' which shows it in the system file browser.
                            Process.Start(CARPETA)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    End If
                Catch ex As Exception
                    Dim i As New info_avanzada
                    i.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al realizar la operación")
                    If i.ShowDialog = System.Windows.Forms.DialogResult.Yes Then
                    End If
                End Try
            Else
                Dim i As New info_avanzada
                i.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al realizar la operación")
                If i.ShowDialog = System.Windows.Forms.DialogResult.Yes Then
                End If
            End If
        End If
        BAJO_CONSUMO(False, False)
        ocultar_progreso(True)
    End Sub

    ''' <summary>
    ''' Maps a name to its folder key from the first character only. The character is lower-cased
    ''' and passed through QuitarAcentos, then sorted: a letter a–z returns itself, a digit returns
    ''' "#", and anything else returns "[]". For example, "Alien" gives "a" and "2001" gives "#". An
    ''' empty name returns "" before Chars(0) could fail.
    ''' </summary>
    Public Function GetDirectorioAlfabetico(ByVal str As String) As String
        Dim dir As String = ""
        If str = "" Then Return ""
        Dim cadena As Char = str.Chars(0)
        dir = cadena.ToString.ToLower
        QuitarAcentos(dir)
        Select Case dir
            Case "a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"
                Return dir
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                Return "#"
            Case Else
                Return "[]"
        End Select
    End Function

    Public Sub CrearDirectoriosAlfabeticos()
        BAJO_CONSUMO(True, False)

        FBD.RootFolder = Environment.SpecialFolder.Desktop
        FBD.Description = "Indica la ubicación donde crear los directorios.."
        FBD.SelectedPath = ""
        ' Unlike the other folder pickers here, this one allows creating a new folder, because the
        ' user is choosing where the folders will go.
        FBD.ShowNewFolderButton = True
        Dim CARPETA As String = ""
        If FBD.ShowDialog = Windows.Forms.DialogResult.OK Then
            CARPETA = FBD.SelectedPath
            If CrearDirectoriosAlfabeticosEn(CARPETA) = True Then
                Dim i As New info_avanzada
                i.aviso_extendido(TIPO_AVISO.QUESTION, "Directorios creados con éxito" & Chr(13) & Chr(13) & "Quieres cargar la ubicación seleccionada ??")
                If i.ShowDialog = System.Windows.Forms.DialogResult.Yes Then
                    Try
                        Process.Start(CARPETA)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
            Else
                Dim i As New info_avanzada
                i.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al realizar la operación")
                If i.ShowDialog = System.Windows.Forms.DialogResult.Yes Then
                End If
            End If
        End If
        BAJO_CONSUMO(False, False)
        ocultar_progreso(True)
    End Sub

    ''' <summary>
    ''' Creates the 27 folders "#" and A–Z under ruta. It returns True only if every call succeeds;
    ''' any exception gives False, and folders created before it remain. A folder that already
    ''' exists is not an error for CreateDirectory, so running this twice is harmless.
    ''' </summary>
    Public Function CrearDirectoriosAlfabeticosEn(ByVal ruta As String) As Boolean
        Try
            ruta = ruta + "\"
            ' A "\" is appended and then any doubled "\" is collapsed, so "C:\Pelis" becomes
            ' "C:\Pelis\" and "C:\" stays "C:\" instead of "C:\\".
            ruta = ruta.Replace("\\", "\")
            My.Computer.FileSystem.CreateDirectory(ruta & "#")
            My.Computer.FileSystem.CreateDirectory(ruta & "A")
            My.Computer.FileSystem.CreateDirectory(ruta & "B")
            My.Computer.FileSystem.CreateDirectory(ruta & "C")
            My.Computer.FileSystem.CreateDirectory(ruta & "D")
            My.Computer.FileSystem.CreateDirectory(ruta & "E")
            My.Computer.FileSystem.CreateDirectory(ruta & "F")
            My.Computer.FileSystem.CreateDirectory(ruta & "G")
            My.Computer.FileSystem.CreateDirectory(ruta & "H")
            My.Computer.FileSystem.CreateDirectory(ruta & "I")
            My.Computer.FileSystem.CreateDirectory(ruta & "J")
            My.Computer.FileSystem.CreateDirectory(ruta & "K")
            My.Computer.FileSystem.CreateDirectory(ruta & "L")
            My.Computer.FileSystem.CreateDirectory(ruta & "M")
            My.Computer.FileSystem.CreateDirectory(ruta & "N")
            My.Computer.FileSystem.CreateDirectory(ruta & "O")
            My.Computer.FileSystem.CreateDirectory(ruta & "P")
            My.Computer.FileSystem.CreateDirectory(ruta & "Q")
            My.Computer.FileSystem.CreateDirectory(ruta & "R")
            My.Computer.FileSystem.CreateDirectory(ruta & "S")
            My.Computer.FileSystem.CreateDirectory(ruta & "T")
            My.Computer.FileSystem.CreateDirectory(ruta & "U")
            My.Computer.FileSystem.CreateDirectory(ruta & "V")
            My.Computer.FileSystem.CreateDirectory(ruta & "W")
            My.Computer.FileSystem.CreateDirectory(ruta & "X")
            My.Computer.FileSystem.CreateDirectory(ruta & "Y")
            My.Computer.FileSystem.CreateDirectory(ruta & "Z")
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Shows the format manager modally. If the search selector was on entry 7, it is moved to 0
    ''' and back to 7. Setting the same index again raises no change event, so the round trip makes
    ''' the list reload with any edited formats.
    ''' </summary>
    Public Sub MostrarGestorFormatos()
        Dim x As New GestorFormatos
        x.ShowDialog()
        If t_busq.SelectedIndex = 7 Then
            t_busq.SelectedIndex = 0
            t_busq.SelectedIndex = 7
        End If
    End Sub

    ''' <summary>
    ''' Toggles the automatic title search list. Turning it off clears the list and the search text.
    ''' Turning it on offers a list refresh through btn_actualizar, which fills the data. In both
    ''' cases t_busq goes to -1 and then 0, so its change event fires even if 0 was already
    ''' selected.
    ''' </summary>
    Public Sub BA_titulos()
        If goCFG.buscador_titulos_auto.Checked = True Then
            goCFG.buscador_titulos_auto.Checked = False
            b_titulos.Items.Clear()
            busqueda.Text = ""
            t_busq.SelectedIndex = -1
            t_busq.SelectedIndex = 0
        Else
            goCFG.buscador_titulos_auto.Checked = True
            Dim i As New info_avanzada
            i.aviso_extendido(TIPO_AVISO.QUESTION, "Debes actualizar la lista para cargar estos datos, deseas continuar ??")
            If i.ShowDialog = System.Windows.Forms.DialogResult.Yes Then
                btn_actualizar()
            End If
            t_busq.SelectedIndex = -1
            t_busq.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Same toggle for actors. t_busq is reset only when the option is turned off.
    ''' </summary>
    Public Sub BA_actores()
        If goCFG.buscador_actores_auto.Checked = True Then
            goCFG.buscador_actores_auto.Checked = False
            b_actores.Items.Clear()
            busqueda.Text = ""
            t_busq.SelectedIndex = -1
            t_busq.SelectedIndex = 0
        Else
            goCFG.buscador_actores_auto.Checked = True
            Dim i As New info_avanzada
            i.aviso_extendido(TIPO_AVISO.QUESTION, "Debes actualizar la lista para cargar estos datos, deseas continuar ??")
            If i.ShowDialog = System.Windows.Forms.DialogResult.Yes Then
                btn_actualizar()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same toggle for directors, and again t_busq is reset only when turning the option off.
    ''' </summary>
    Public Sub BA_directores()
        If goCFG.buscador_directores_auto.Checked = True Then
            goCFG.buscador_directores_auto.Checked = False
            b_directores.Items.Clear()
            busqueda.Text = ""
            t_busq.SelectedIndex = -1
            t_busq.SelectedIndex = 0
        Else
            goCFG.buscador_directores_auto.Checked = True
            Dim i As New info_avanzada
            i.aviso_extendido(TIPO_AVISO.QUESTION, "Debes actualizar la lista para cargar estos datos, deseas continuar ??")
            If i.ShowDialog = System.Windows.Forms.DialogResult.Yes Then
                btn_actualizar()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Kept as a named entry point; all the work is done by imagenesVirtuales.
    ''' </summary>
    Public Sub ChangeMostrarImagenesVirtuales()
        imagenesVirtuales()
    End Sub

    ''' <summary>
    ''' Selects cover size 1 by checking its option and unchecking the other two. It then calls
    ''' EvalSizeCaratulasRecom(True) and clears the favourites control with AccionBorrar. Favourites
    ''' and recommendations are rebuilt only if their windows are visible, so hidden views keep
    ''' their old contents until they are next shown.
    ''' </summary>
    Public Sub SIZE1()
        goCFG.OPC_size_caratula1.Checked = True
        goCFG.OPC_size_caratula2.Checked = False
        goCFG.OPC_size_caratula3.Checked = False
        EvalSizeCaratulasRecom(True)
        goFavoritos.MiFavControl.AccionBorrar()
        If goFavoritos.Visible = True Then
            NewMostrarFavs()
        End If
        If goRecomendaciones.Visible = True Then
            Recomendaciones(True)
        End If
    End Sub

    ''' <summary>
    ''' Same steps as SIZE1 for cover size 2: options 1 and 3 are unchecked, and visible favourites
    ''' and recommendations are rebuilt.
    ''' </summary>
    Public Sub SIZE2()
        goCFG.OPC_size_caratula1.Checked = False
        goCFG.OPC_size_caratula2.Checked = True
        goCFG.OPC_size_caratula3.Checked = False
        EvalSizeCaratulasRecom(True)
        goFavoritos.MiFavControl.AccionBorrar()
        If goFavoritos.Visible = True Then
            NewMostrarFavs()
        End If
        If goRecomendaciones.Visible = True Then
            Recomendaciones(True)
        End If
    End Sub

End Class
