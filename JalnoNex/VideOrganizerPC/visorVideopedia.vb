''' <summary>
''' VideOpedia: the pictures of actors and directors kept as videOpedia\imagenes\&lt;nombre&gt;.jpg
''' beside the program (the program's Sistema.di_videopedia). disponibles1 lists every picture
''' there; disponibles2 is the cast of the film chosen in the main window, which fills it with its
''' own items (a label and an index in listaMiniaturas2, -1 for no picture). Choosing a name shows
''' its picture, and btnFiltrar asks the main window for that name's films.
''' </summary>
''' <remarks>
''' The main window is this window's Owner: the main window shows it with Show(Me) or sets Owner.
''' This library cannot refer to the program, so its requests to the main window
''' (solicitarCierreVentana, solicitar_filtrado_desde_videopedia, capturarImagenVideOpedia) are late-bound
''' calls on Owner.
''' </remarks>
Public Class visorVideopedia

    Private ReadOnly d_imagenes As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "videOpedia", "imagenes")

    ''' <summary>
    ''' Name shown now, whose films btnFiltrar asks for.
    ''' </summary>
    Private nombreActual As String = ""

    Private Sub visorVideopedia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' As the program's other windows, it does not close itself when the user closes it: the
        ' main window is asked by the window's name to close it. When the owner or the program
        ' closes, the close goes on.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            cerrar()
        End If
    End Sub

    Private Sub cerrar()
        Dim principal As Object = Me.Owner
        If principal Is Nothing Then
            Me.Hide()
        Else
            principal.solicitarCierreVentana(Me.Name)
        End If
    End Sub

    Private Sub visorVideopedia_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The whole VideOpedia is read when the window is shown with its list still empty.
        If Me.Visible AndAlso disponibles1.Items.Count = 0 Then
            cargarDisponibles()
        End If
    End Sub

    ''' <summary>
    ''' Fills disponibles1 with every picture in the VideOpedia, by name, and its thumbnails in
    ''' listaMiniaturas1. A picture that cannot be read is listed with no thumbnail (-1).
    ''' </summary>
    Private Sub cargarDisponibles()
        disponibles1.Items.Clear()
        listaMiniaturas1.Images.Clear()
        If Not IO.Directory.Exists(d_imagenes) Then Exit Sub

        Dim archivos() As String = IO.Directory.GetFiles(d_imagenes, "*.jpg")
        Array.Sort(archivos)
        Dim i As Integer = 0
        For Each archivo As String In archivos
            If i Mod 10 = 0 Then
                Application.DoEvents()
            End If
            Dim id As Integer = -1
            Dim imagen As Image = cargarImagen(archivo)
            If imagen IsNot Nothing Then
                listaMiniaturas1.Images.Add(imagen)
                id = listaMiniaturas1.Images.Count - 1
            End If
            disponibles1.Items.Add(New ComboItem(IO.Path.GetFileNameWithoutExtension(archivo), id))
            i = i + 1
        Next
    End Sub

    ''' <summary>
    ''' Reads a picture without keeping its file open. Nothing when it is missing or unreadable.
    ''' </summary>
    Private Function cargarImagen(ByVal archivo As String) As Image
        If Not IO.File.Exists(archivo) Then Return Nothing
        Try
            Using fs As New IO.FileStream(archivo, IO.FileMode.Open, IO.FileAccess.Read)
                Using img As Image = Image.FromStream(fs)
                    Return New Bitmap(img)
                End Using
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Looks for busq's text, made a name as validarNombre does, in disponibles1: that very name
    ''' first, else the first name that contains it. A name not in the list is shown with no
    ''' picture.
    ''' </summary>
    Public Sub buscador()
        Dim nombre As String = busq.Text
        validarNombre(nombre)
        If nombre = "" Then Exit Sub

        Dim encontrado As Integer = -1
        For i As Integer = 0 To disponibles1.Items.Count - 1
            If disponibles1.Items(i).ToString = nombre Then
                encontrado = i
                Exit For
            End If
        Next
        If encontrado = -1 Then
            For i As Integer = 0 To disponibles1.Items.Count - 1
                If disponibles1.Items(i).ToString.Contains(nombre) Then
                    encontrado = i
                    Exit For
                End If
            Next
        End If

        disponibles1.SelectedIndex = encontrado
        If encontrado >= 0 Then
            mostrar(disponibles1.Items(encontrado).ToString)
        Else
            mostrar(nombre)
        End If
    End Sub

    ''' <summary>
    ''' Makes a name as the picture files are named: lower case, no apostrophes, no accents on the
    ''' vowels, and one leading space dropped.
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

            ' On an empty string v(0) throws and v is left as it is.
            If v(0) = " " Then
                v = v.Remove(0, 1)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub mostrar(ByVal nombre As String)
        nombreActual = nombre
        lnombre.Text = nombre
        Dim anterior As Image = foto.Image
        foto.Image = cargarImagen(IO.Path.Combine(d_imagenes, nombre & ".jpg"))
        If anterior IsNot Nothing Then anterior.Dispose()
        btnFiltrar.Enabled = (nombre <> "")
    End Sub

    Private Sub disponibles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles disponibles1.SelectedIndexChanged, disponibles2.SelectedIndexChanged
        Dim lista As ComboBox = CType(sender, ComboBox)
        If lista.SelectedIndex >= 0 Then
            mostrar(lista.SelectedItem.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Each entry is its thumbnail and its name. The entries are ComboItems (Etiqueta and
    ''' ImageIndex), the program's in disponibles2, read late-bound because this library cannot
    ''' refer to the program; ToString gives the label.
    ''' </summary>
    Private Sub disponibles_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles disponibles1.DrawItem, disponibles2.DrawItem
        Dim lista As ComboBox = CType(sender, ComboBox)
        Dim miniaturas As ImageList = If(lista Is disponibles1, listaMiniaturas1, listaMiniaturas2)
        e.DrawBackground()
        If e.Index < 0 Then Exit Sub

        Dim item As Object = lista.Items(e.Index)
        Dim id As Integer = item.ImageIndex
        If id >= 0 AndAlso id < miniaturas.Images.Count Then
            miniaturas.Draw(e.Graphics, e.Bounds.Left + 2, e.Bounds.Top + (e.Bounds.Height - miniaturas.ImageSize.Height) \ 2, id)
        End If
        Dim x As Integer = e.Bounds.Left + miniaturas.ImageSize.Width + 6
        TextRenderer.DrawText(e.Graphics, item.ToString, e.Font, New Rectangle(x, e.Bounds.Top, e.Bounds.Right - x, e.Bounds.Height), e.ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
        e.DrawFocusRectangle()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        buscador()
    End Sub

    Private Sub foto_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles foto.DoubleClick
        ' A name with no picture yet: the main window captures one from the web
        ' (capturarImagenVideOpedia), and the VideOpedia is read again to show it.
        Dim principal As Object = Me.Owner
        If principal IsNot Nothing AndAlso nombreActual <> "" AndAlso foto.Image Is Nothing Then
            principal.capturarImagenVideOpedia(nombreActual)
            cargarDisponibles()
            mostrar(nombreActual)
        End If
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Dim principal As Object = Me.Owner
        If principal IsNot Nothing Then
            principal.solicitar_filtrado_desde_videopedia(nombreActual)
        End If
    End Sub

End Class

''' <summary>
''' An entry of disponibles1, of the same shape as the program's ComboItem, which fills
''' disponibles2: a label and the index of its thumbnail (-1 for none).
''' </summary>
Friend Class ComboItem
    Public Property Etiqueta As String
    Public Property ImageIndex As Integer

    Public Sub New(ByVal etiqueta As String, ByVal imageIndex As Integer)
        Me.Etiqueta = etiqueta
        Me.ImageIndex = imageIndex
    End Sub

    Public Overrides Function ToString() As String
        Return Etiqueta
    End Function
End Class
