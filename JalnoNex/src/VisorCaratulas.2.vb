' Browses cover images named by a three-digit sequence (001.jpg, 002.jpg, …) in the folder held in
' dir_actual, driven by the contador_actual counter. Each change of that counter loads the
' matching file and calls inicializarVars to refresh the buttons and the title. Deleting a cover
' renumbers the remaining files through ReclasificarImagenes. A second panel turns the director
' and cast names into an HTML thumbnail grid, downloading missing photos when allowed, and shows
' it in the parrilla browser. Several handlers hand a result back by setting shared fields
' (t_busq, busqueda, buscarEnVideoPedia, cargarVideoPedia) before closing the form or setting
' DialogResult.
Imports System.Collections.Generic
Imports VItems
Imports VMaster
Imports Microsoft.VisualBasic

Partial Public Class VisorCaratulas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entering the details area returns the three info labels to gray and removes the scroll bars
    ''' from the cast and description boxes; lreparto_TextChanged can add the cast scroll bar back
    ''' when its text changes.
    ''' </summary>
    Private Sub iDETALLES_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles iDETALLES.MouseEnter
        '@DISEñADOR
        ldirector.ForeColor = Color.Gray
        lreparto.ForeColor = Color.Gray
        ldescripcion.ForeColor = Color.Gray

        '@LABELS NEW INFO
        ldirector.ForeColor = Color.Gray
        lreparto.ForeColor = Color.Gray
        ldescripcion.ForeColor = Color.Gray
        lreparto.ScrollBars = ScrollBars.None

        '@LABELS NEW INFO
        ldirector.ForeColor = Color.Gray
        lreparto.ForeColor = Color.Gray
        ldescripcion.ForeColor = Color.Gray
        ldescripcion.ScrollBars = ScrollBars.None
    End Sub

    ''' <summary>
    ''' Sets button states from the position: Next is off at or past the total, and Prev is off at
    ''' position 1. For example, 1/1 disables both, 3/5 enables both, and 5/5 leaves only Prev
    ''' enabled.
    ''' </summary>
    Public Sub inicializarVars()
        If contador_actual.Value >= contador_total.Value Then
            btn_next.Enabled = False
            If contador_actual.Value = 1 Then
                btn_prev.Enabled = False
            Else
                btn_prev.Enabled = True
            End If
        Else
            btn_next.Enabled = True
            If contador_actual.Value = 1 Then
                btn_prev.Enabled = False
            Else
                btn_prev.Enabled = True
            End If
        End If

        ldirector.Visible = True
        lreparto.Visible = True
        ldescripcion.Visible = True
        PEGI1.Visible = True

        ' Delete and Apply are enabled only for administrator accounts; their click handlers
        ' repeat the check as well.
        If CuentaAdministrador = True Then
            btn_del.Enabled = True
            btn_apply.Enabled = True
        Else
            btn_del.Enabled = False
            btn_apply.Enabled = False
        End If

        ' The title shows the position, for example "Visor de carátulas [3/12]".
        Me.Text = "Visor de carátulas [" & contador_actual.Value & "/" & contador_total.Value & "]"
    End Sub

    Private Sub ldirector_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ldirector.Click

        ' The placeholder text is not searchable. Otherwise this stores search type 2 and the
        ' director name for the caller, and setting DialogResult closes a form that was shown with
        ' ShowDialog.
        If ldirector.Text <> "No disponible" Then
            t_busq = 2
            busqueda = ldirector.Text
            Me.DialogResult = DialogResult.Yes
        End If

    End Sub

    Private Sub lreparto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lreparto.TextChanged
        ' The scroll bar appears only when the cast text runs past two lines.
        If lreparto.Lines.Length > 2 Then
            lreparto.ScrollBars = ScrollBars.Vertical
        Else
            lreparto.ScrollBars = ScrollBars.None
        End If
    End Sub

    'BOTONES
    Private Sub btn_prev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_prev.Click
        Try
            ' If the decrement is rejected with an exception, the counter is pinned to its Minimum
            ' instead.
            contador_actual.Value -= 1
        Catch ex As Exception
            contador_actual.Value = contador_actual.Minimum
        End Try
    End Sub

    Private Sub btn_next_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_next.Click
        Try
            ' If the increment throws, the counter is set to the total, which is the last cover.
            contador_actual.Value += 1
        Catch ex As Exception
            contador_actual.Value = contador_total.Value
        End Try
    End Sub

    Private Sub contador_actual_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles contador_actual.ValueChanged
        ' The counter value is converted implicitly to text and padded to three digits: 7 gives
        ' "007.jpg", 42 gives "042.jpg", 123 gives "123.jpg". Values of four digits or more are
        ' used unpadded.
        Dim archivo As String = contador_actual.Value

        If archivo.Length = 2 Then
            archivo = "0" + archivo + ".jpg"
        ElseIf archivo.Length = 1 Then
            archivo = "00" + archivo + ".jpg"
        Else
            archivo += ".jpg"
        End If

        Try
            ' dir_actual.Text is joined directly to the file name, so it must already end with a
            ' separator. Backslashes are changed to the platform separator before loading.
            img_actual = dir_actual.Text + archivo
            iAUX.Load(img_actual.Replace("\", IO.Path.DirectorySeparatorChar))
            caratula.BackgroundImage = iNULL.Image
            caratula.BackgroundImage = iAUX.Image
        Catch ex As Exception

        End Try

        ' Load errors are swallowed and the previous cover stays visible, but the buttons and
        ' title are still refreshed for the new position.
        inicializarVars()

    End Sub

    Private Sub btn_del_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_del.Click

        ' Non-administrators only get a warning; the dialog's answer is ignored.
        If CuentaAdministrador = False Then
            Dim usr_avanzado As New info_avanzada
            usr_avanzado.aviso_extendido(main.TIPO_AVISO.CRITICAL, "No tienes privilegios para realizar esta acción.")
            If usr_avanzado.ShowDialog = Windows.Forms.DialogResult.Yes Then

            End If
            Exit Sub
        End If

        Dim total As Integer = contador_total.Value
        Dim archivo As String = ""
        Dim archivo_number As String = 0

        ' Holding Ctrl while clicking switches from deleting the current cover to deleting the
        ' whole folder.
        If Not My.Computer.Keyboard.CtrlKeyDown Then

            Dim usr_avanzado As New info_avanzada
            usr_avanzado.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas borrar la carátula actual ??")
            If usr_avanzado.ShowDialog = Windows.Forms.DialogResult.Yes Then

                ' Same three-digit padding as contador_actual_ValueChanged, so the deleted file is
                ' the one on screen.
                archivo_number = contador_actual.Value
                If archivo_number.Length = 1 Then
                    archivo_number = "00" + archivo_number + ".jpg"
                ElseIf archivo_number.Length = 2 Then
                    archivo_number = "0" + archivo_number + ".jpg"
                Else
                    archivo_number += ".jpg"
                End If

                archivo = dir_actual.Text + archivo_number
                My.Computer.FileSystem.DeleteFile(archivo)
                ' Renumbering closes the gap left by the deleted file and returns the view to
                ' cover 1.
                ReclasificarImagenes()

                ' total was read before the deletion, so a value of 1 means the folder now has no
                ' covers left.
                If total = 1 Then
                    cerrar()
                End If
            End If
        Else
            Dim usr_avanzado As New info_avanzada
            usr_avanzado.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas borrar todas las carátulas ??")
            If usr_avanzado.ShowDialog = Windows.Forms.DialogResult.Yes Then

                ' This removes the folder together with everything in it, not just the jpg files.
                My.Computer.FileSystem.DeleteDirectory(dir_actual.Text, FileIO.DeleteDirectoryOption.DeleteAllContents)
                cerrar()
            End If
        End If

        inicializarVars()

    End Sub

    ''' <summary>
    ''' Renumbers the jpg files as 001.jpg, 002.jpg, … in two passes. The first pass moves every jpg
    ''' to a .tmp name, so the new names in the second pass cannot collide with jpgs that still
    ''' exist. For example, 001, 003 and 004 become 001, 002 and 003 when the files are listed in
    ''' that order.
    ''' </summary>
    Public Sub ReclasificarImagenes()
        Try
            Dim info As New IO.DirectoryInfo(dir_actual.Text)
            Dim archivos() As System.IO.FileInfo
            ' The "**" pattern lists every file in the folder itself, not in subfolders.
            archivos = info.GetFiles("**", IO.SearchOption.TopDirectoryOnly)

            Dim contador As Integer = 0
            Dim old_name As String
            Dim new_name As String

            For Each fi As System.IO.FileInfo In archivos
                If fi.Extension.ToLower = ".jpg" Then

                    old_name = fi.FullName
                    ' RenameFile takes only the new file name, so the file keeps its folder and
                    ' changes only its extension.
                    new_name = IO.Path.GetFileNameWithoutExtension(fi.FullName) + ".tmp"
                    Try
                        My.Computer.FileSystem.RenameFile(old_name, new_name)
                    Catch ex As Exception

                    End Try

                End If
            Next fi

            ' The folder is listed again because the first pass changed the names.
            archivos = info.GetFiles("**", IO.SearchOption.TopDirectoryOnly)

            For Each fi As System.IO.FileInfo In archivos
                ' Any .tmp file in the folder is numbered here, including one that was not a jpg
                ' before.
                If fi.Extension.ToLower = ".tmp" Then
                    ' contador ends as the number of renumbered files and becomes the new total.
                    contador += 1
                    new_name = contador
                    If new_name.Length = 1 Then
                        new_name = "00" + new_name + ".jpg"
                    ElseIf new_name.Length = 2 Then
                        new_name = "0" + new_name + ".jpg"
                    Else
                        new_name += ".jpg"
                    End If
                    old_name = fi.FullName

                    Try
                        My.Computer.FileSystem.RenameFile(old_name, new_name)
                    Catch ex As Exception

                    End Try

                End If
            Next fi

            Try

                ' If 001.jpg cannot be loaded, for example when the folder is empty, the counters
                ' below are left unchanged.
                iAUX.Load((dir_actual.Text & "001.jpg").Replace("\", IO.Path.DirectorySeparatorChar))
                caratula.BackgroundImage = iNULL.Image
                caratula.BackgroundImage = iAUX.Image
                ' The total is set before the position, so inicializarVars, reached through
                ' ValueChanged, compares against the new total.
                contador_total.Value = contador
                contador_actual.Value = 1
                GuardarImagenDefecto()

            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btn_apply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_apply.Click

        ' Same administrator check as in btn_del_Click.
        If CuentaAdministrador = False Then
            Dim usr_avanzado As New info_avanzada
            usr_avanzado.aviso_extendido(main.TIPO_AVISO.CRITICAL, "No tienes privilegios para realizar esta acción.")
            If usr_avanzado.ShowDialog = Windows.Forms.DialogResult.Yes Then

            End If
            Exit Sub
        End If

        GuardarImagenDefecto()
        cerrar()

    End Sub

    ''' <summary>
    ''' Runs only when a network connection is reported. It joins the director and cast into one
    ''' comma list, turning ", " into ",", so "A, B" and "C" give "A,B,C".
    ''' </summary>
    Public Sub actoresVideOpedia()

        If My.Computer.Network.IsAvailable Then
            Try

                Dim nombres As String = ldirector.Text.Replace(", ", ",") + "," + lreparto.Text.Replace(", ", ",")
                Dim listaNombres() As String = nombres.Split(",")

                If nombres.Length > 0 Then
                    Application.DoEvents()
                    ' The panel is shown, the form widened to its maximum width and recentred only
                    ' when the grid was built and no cancel was requested.
                    If cargarImagenes(listaNombres) = True Then
                        If CANCELAR = True Then
                            pVideOpedia.Visible = False
                            Exit Sub
                        End If
                        Me.Width = Me.MaximumSize.Width
                        pVideOpedia.Visible = True
                        Me.CenterToScreen()
                    End If
                End If

            Catch ex As Exception

            End Try
        End If

        ' The navigation buttons are made visible whatever the outcome, including when the network
        ' is unavailable.
        btn_prev.Visible = True
        btn_next.Visible = True
        btn_del.Visible = True
        btn_apply.Visible = True

    End Sub

    ''' <summary>
    ''' Normalises a name into a file name: lower case, no apostrophes, no acute accents, and one
    ''' leading space removed. For example, " José" becomes " josé", then " jose", then "jose". An
    ''' empty string makes v(0) throw, and the exception is swallowed.
    ''' </summary>
    Public Sub validarNombre(ByRef v As String)
        Try
            v = v.ToLower

            v = v.Replace("'", "")
            v = v.Replace("á", "a")
            v = v.Replace("é", "e")
            v = v.Replace("í", "i")
            v = v.Replace("ó", "o")
            v = v.Replace("ú", "u")

            v = v.Replace("Á", "A")
            v = v.Replace("É", "E")
            v = v.Replace("Í", "I")
            v = v.Replace("Ó", "O")
            v = v.Replace("Ú", "U")

            If v(0) = " " Then
                v = v.Remove(0, 1)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Collects local photo paths for the names, deduplicated through an unshown ListBox. It then
    ''' writes an HTML grid with numbered placeholders and fills those placeholders with links and
    ''' thumbnails. It returns False when there are no photos, on error, or on cancel, since Exit
    ''' Function returns the default value.
    ''' </summary>
    Public Function cargarImagenes(ByVal listaNombres() As String) As Boolean

        Try

            My.Computer.FileSystem.CreateDirectory(di_videopedia)
            Dim info As New IO.DirectoryInfo(di_videopedia)
            Dim archivos() As System.IO.FileInfo
            archivos = info.GetFiles("*.jpg", IO.SearchOption.AllDirectories)

            Dim lista As New ListBox

            Dim contador_elementos As Integer = 0
            Dim CONTADOR_UI As Integer = 0
            Dim ya_descargada As Boolean = False

            For Each ACTOR As String In listaNombres
                ya_descargada = False

                If CANCELAR = True Then
                    pVideOpedia.Visible = False
                    Exit Function
                End If

                CONTADOR_UI += 1
                ' Pumping messages on every tenth name keeps the form responsive and lets a cancel
                ' request set CANCELAR.
                If CONTADOR_UI Mod 10 = 0 Then
                    Application.DoEvents()
                End If

                ' Names that contain an apostrophe are skipped completely.
                If ACTOR.Contains("'") Then
                Else
                    Me.validarNombre(ACTOR)

                    Dim ARCHIVO_LOCAL As String
                    Dim ARCHIVO_URL As String

                    ' di_videopedia and s_videopedia are joined directly to the name, so each must
                    ' end with its own separator.
                    ARCHIVO_LOCAL = di_videopedia + ACTOR + ".jpg"
                    ARCHIVO_URL = s_videopedia + ACTOR + ".jpg"

                    Dim IMGLocal As Boolean

                    ' The loop first checks for the local file. When the file is missing and
                    ' downloads are enabled, it downloads the file and loops again to add it.
                    ' ya_descargada allows only one such retry, and a failed download ends the
                    ' loop.
                    Do
                        IMGLocal = My.Computer.FileSystem.FileExists(ARCHIVO_LOCAL)

                        If CANCELAR = True Then
                            Exit Function
                        End If

                        If IMGLocal Then
                            If Not lista.Items.Contains(ARCHIVO_LOCAL) Then
                                lista.Items.Add(ARCHIVO_LOCAL)
                                contador_elementos += 1
                                Exit Do
                            Else
                                'ARCHIVO ENCONTRADO PERO REPETIDO EN LA LISTA
                                Exit Do
                            End If
                        ElseIf vVideopediaDescarga Then
                            Try
                                ' The download passes no credentials, shows no UI, uses a 500 ms
                                ' connection timeout and overwrites any existing file.
                                My.Computer.Network.DownloadFile(ARCHIVO_URL, ARCHIVO_LOCAL, "", "", False, 500, True)

                                If ya_descargada = False Then
                                    ya_descargada = True
                                    Continue Do
                                Else
                                    Exit Do
                                End If

                            Catch ex As Exception

                                Exit Do
                            End Try
                        Else
                            'ARCHIVO DESCARGAS DESACTIVADAS
                            Exit Do
                        End If
                    Loop

                End If

            Next

            '@AÑADIR TEXTO
            Dim texto As String = head.Text

            Dim elementos As Integer = 0
            elementos = lista.Items.Count

            If elementos = 0 Or contador_elementos = 0 Then
                Return False
            End If

            Dim columnas As Integer
            Dim filas As Integer

            ' The grid holds up to six rows per column. For 5 photos it uses 1 column of 5. For 13
            ' photos, CInt(13/6) gives 2, and 12 < 13 adds a third column. CInt uses banker's
            ' rounding, so 21/6 = 3.5 gives 4 columns.
            If elementos < 6 Then
                columnas = 1
                filas = elementos
            Else
                columnas = CInt(elementos / 6)
                filas = 6
            End If

            If columnas < 1 Then columnas = 1
            ' One extra column is always enough, because rounding drops at most half a column
            ' (three cells) below the needed count.
            If columnas * filas < elementos Then columnas += 1

            texto &= vbCr & "<body bgcolor='black' oncontextmenu='return false' topmargin='0' leftmargin='0' rightmargin='0' bottommargin='0' marginwidth='0' marginheight='0'>"

            ' Placeholders are numbered downward from elementos-1, and the fill loop counts down
            ' the same way over the list. The first photo found therefore appears in the first
            ' cell.
            Dim j As Integer = elementos - 1 'CONTADOR COMPREHENDIDO
            For ixc As Integer = 0 To columnas - 1
                If CANCELAR = True Then
                    pVideOpedia.Visible = False
                    Exit Function
                End If

                texto &= vbCr & "<td>"
                For ix As Integer = 0 To filas - 1
                    ' Once j passes zero, the remaining cells of the last column stay empty.
                    If j >= 0 Then
                        texto &= vbCr & "<font face='Verdana' size='2' color='greenyellow'><p align='center'> " _
                                & "##NAME" & j & "<br>" _
                                & "##ELEM" & j _
                                & "</p></font>"
                        j -= 1
                    End If
                Next
                texto &= vbCr & "<br></td>"
            Next

            'EXTRAEMOS UN NOMBRE DE PERFIL
            j = elementos - 1
            texto = texto.Replace("'", "·") 'EVITAR QUE LA CADENA SE INTERPRETE COMO OPERADOR
            For Each ruta_foto As String In lista.Items
                If CANCELAR = True Then
                    pVideOpedia.Visible = False
                    Exit Function
                End If

                Dim nombre_perfil As String = IO.Path.GetFileNameWithoutExtension(ruta_foto)
                Dim imgThumbnail As Integer = 100
                Dim imgThumbnail_H As Integer = 150

                If Not ruta_foto = Nothing Then
                    ' Replacing from the highest number down means "##NAME10" is already gone
                    ' before "##NAME1" is replaced, so a shorter tag never matches inside a longer
                    ' one.
                    texto = texto.Replace("##NAME" & j, nombre_perfil)
                    ' The link target is "#name"; parrilla_DocumentCompleted looks for that "#" in
                    ' the status text.
                    texto = texto.Replace("##ELEM" & j, "<a href='#" & nombre_perfil & "' title='" & nombre_perfil & "'>" _
                        & "<img border='0' src='" & ruta_foto & "'" _
                        & " width='" & imgThumbnail & "' height='" & imgThumbnail_H & "'></a>")
                End If

                j -= 1

            Next

            texto = texto.Replace("·", Chr(34)) 'RECUPERAR COMILLAS
            texto += vbCr + foot.Text

            ' Setting DocumentText loads the page, which raises parrilla_DocumentCompleted.
            parrilla.DocumentText = texto

        Catch ex As Exception
            Return False
        End Try

        btn_prev.Visible = True
        btn_next.Visible = True
        btn_del.Visible = True
        btn_apply.Visible = True

        Return True
    End Function

    Private Sub logoVideOpedia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles logoVideOpedia.Click

        ' Unregistered versions only get a notice. When vopediaSoloAdm is set, non-administrators
        ' are silently ignored.
        If VERSION_REGISTRADA = False Then
            Dim usr_avanzado As New info_avanzada
            usr_avanzado.aviso_extendido(3, "El módulo de la VideOpedia esta desactivado en la versión no registrada.")
            If usr_avanzado.ShowDialog = Windows.Forms.DialogResult.Yes Then

            End If
            Exit Sub
        End If

        If vopediaSoloAdm Then
            If CuentaAdministrador = False Then
                Exit Sub
            End If
        End If

        ' The flag tells the caller to open the VideOpedia after the form closes.
        cargarVideoPedia = True
        Me.cerrar()

    End Sub

    Private Sub parrilla_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles parrilla.DocumentCompleted

        If vopediaSoloAdm Then
            If CuentaAdministrador = False Then
                Exit Sub
            End If
        End If

        ' A profile opens only after the same "#" status text has been seen twice in a row. "#ana"
        ' then "#ana" prompts the user, while "#ana" then "#luis" clears both selections and
        ' starts over.
        If parrilla.StatusText.Contains("#") Then

            If seleccion1 = "" Then
                seleccion1 = parrilla.StatusText
            Else
                If seleccion2 = "" Then
                    seleccion2 = parrilla.StatusText
                End If

                If seleccion1 = seleccion2 Then

                    Dim temp As String = seleccion1
                    ' Both selections are cleared before any dialog, so a declined or blocked load
                    ' starts a fresh pair.
                    seleccion1 = "" 'LIMPIAR SELECCION 1
                    seleccion2 = "" 'LIMPIAR SELECCION 2

                    If VERSION_REGISTRADA = False Then
                        Dim usr_avanzado As New info_avanzada
                        usr_avanzado.aviso_extendido(3, "El módulo de la VideOpedia esta desactivado en la versión no registrada.")
                        If usr_avanzado.ShowDialog = Windows.Forms.DialogResult.Yes Then

                        End If
                        Exit Sub
                    End If

                    Dim usr_avanzado_ As New info_avanzada
                    usr_avanzado_.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas cargar la videOpedia ??")
                    If usr_avanzado_.ShowDialog = Windows.Forms.DialogResult.Yes Then
                        seleccionarPerfil(temp)
                    End If
                Else
                    seleccion1 = ""
                    seleccion2 = ""
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Takes the text after the first "#": "x#ana" gives "ana". An empty name is ignored; otherwise
    ''' the name is stored for the caller and the form closes.
    ''' </summary>
    Public Sub seleccionarPerfil(ByVal seleccion As String)
        Try
            If seleccion.Contains("#") Then
                Dim nombre() As String = seleccion.Split("#")

                If nombre.Length > 1 Then
                    If Not nombre(1) = "" Then
                        buscarEnVideoPedia = nombre(1)
                        Me.cerrar()
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
