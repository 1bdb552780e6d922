' Hosts a browser form where the user finds cover images and stores them under a name taken from
' the form's Tag. navegar must be called first, because it loads the page and sets the navigation
' mode that the pop-up handler later reads. To save a single image, the form downloads the address
' shown in the status bar to a temporary file, and procesar_imagen rescales it to a fixed cover
' size. guardarImagenesActuales instead downloads the page's img elements into a numbered folder.
' Failures are reported through aviso, and a successful save closes the dialog with OK.
Imports System.IO

Public Class navegatorIMDB

    'Tipos de navegacion:
    'IMDB: Imdb/imdb/images
    'GOOGLE: Google/google/images
    'Web: web/web-browser/web-browser
    Dim TIPO_NAV As String = ""
    ''' <summary>
    ''' Last address passed to navegar; an empty value makes navegar open the default site instead.
    ''' </summary>
    Dim URL_ACTUAL As String = ""

    Public Sub navegar(ByVal str As String, ByVal tipo As String)
        URL_ACTUAL = str
        TIPO_NAV = tipo.ToLower
        pavisoInicial.Visible = False

        ' VB compares a string with Nothing as with an empty string, so both tests reject only
        ' empty input.
        If URL_ACTUAL <> Nothing And URL_ACTUAL <> "" Then
            wb.Navigate(str)
        Else
            wb.Navigate("http://www.imdb.es/")
        End If

        If TIPO_NAV = "google" Then
            ' Navigation is blocked only after the first page has been requested, so links on the
            ' result page cannot move the browser.
            wb.AllowNavigation = False
            pavisoInicial.Visible = True
        Else : pavisoInicial.Visible = False
        End If
    End Sub

    Private Sub wb_NewWindow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles wb.NewWindow
        ' Pop-ups are always cancelled. In imdb mode, the hovered link read from the status text
        ' opens in this same browser if it stays on an imdb. address; any other address loads the
        ' default site. An empty status text does nothing.
        e.Cancel = True
        If TIPO_NAV = "imdb" Then
            Dim str As String = wb.StatusText
            If str <> "" Then
                If str.StartsWith("http://www.imdb.") Then
                    wb.Navigate(wb.StatusText)
                Else
                    wb.Navigate("http://www.imdb.es/")
                End If
            End If
        End If
    End Sub

    Private Sub wb_DocumentCompleted(ByVal sender As Object, ByVal e As WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
    End Sub

    Private Sub wb_Navigating(ByVal sender As Object, ByVal e As WebBrowserNavigatingEventArgs) Handles wb.Navigating
    End Sub

    Private Sub navegatorIMDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "VideOrganizer"
        ' TopMost keeps the browser above the main window; aviso lowers it while its dialog is
        ' shown.
        Me.TopMost = True
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub GuardarImagenesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim DirDestino As String = Sistema.dc_videopedia & Me.Tag & "\"
        If wb.DocumentText.Contains(".jpg") = True Then
            'Inicia el proceso de guardado de imagenes.
            If guardarImagenesActuales() = True Then
                'Si se han capturado imagenes con exito...
                If My.Computer.FileSystem.DirectoryExists(DirDestino) Then
                    ' After a successful capture, the destination folder is opened in the shell
                    ' and the dialog ends with OK.
                    System.Diagnostics.Process.Start(DirDestino)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If
            Else
                aviso("Se ha producido un error al realizar la captura.")
            End If
        Else
            'Si en la pagina NO EXISTEN imagenes
            aviso("No se ha encontrado ninguna imagen valida.")
        End If
    End Sub

    Private Sub GuardarImagenActualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuardarImagenActualToolStripMenuItem.Click
        Try
            'Guarda la imagen actual en la ruta predefinida.
            Dim DirDestino As String = Sistema.di_videopedia & Me.Tag & ".jpg"
            Dim DirDesdeJpg As String = wb.StatusText

            Dim link As String = ""
            If DirDesdeJpg <> "" And DirDesdeJpg.Contains(".") = True Then
                'Debe contener un punto.
                link = DirDesdeJpg.Replace("=", "&")
                If link.Contains("&") = True Then
                    'Si contiene un caracter & buscar que acabe en .jpg
                    Dim str() As String = link.Split("&")
                    For Each dato As String In str
                        If dato.ToLower.Contains(".jpg") Or dato.ToLower.Contains(".png") Or dato.ToLower.Contains(".gif") Then
                            'Hemos encontrado la direccion que buscabamos.
                            link = dato : Exit For
                        End If
                    Next
                End If
                'Intenta procesar la imagen.
                Dim tempfile As String = My.Computer.FileSystem.GetTempFileName
                Try
                    ' Four-second timeout, overwriting the temporary file created just before.
                    My.Computer.Network.DownloadFile(link, tempfile, "", "", False, 4000, True)
                    If procesar_imagen(tempfile, DirDestino) Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    Else
                        aviso("La imagen seleccionada no es valida." & Chr(13) & Chr(13) & "Por favor selecciona otra.")
                    End If
                Catch ex As Exception
                    aviso("La imagen seleccionada no es valida." & Chr(13) & Chr(13) & "Por favor selecciona otra.")
                Finally
                    ' The temporary file is removed whether the download and conversion succeed or
                    ' fail.
                    BorrarArchivosTemporales(tempfile)
                End Try
            Else
                'La direccion de la imagen no es correcta.
                aviso("La imagen seleccionada no es valida." & Chr(13) & Chr(13) & "Por favor selecciona otra.")
            End If
        Catch ex As Exception
            aviso("La imagen seleccionada no es valida." & Chr(13) & Chr(13) & "Por favor selecciona otra.")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the image is scaled and written, and False when it cannot be opened or
    ''' saved.
    ''' </summary>
    Function procesar_imagen(ByVal ORIGEN As String, ByVal DESTINO As String)
        'Manipula la imagen en funcion de las necesidades.
        ' GDI+ abre y guarda por la ruta nativa, donde "\" no separa carpetas fuera de Windows.
        ORIGEN = ORIGEN.Replace("\", IO.Path.DirectorySeparatorChar)
        DESTINO = DESTINO.Replace("\", IO.Path.DirectorySeparatorChar)
        Try
            Dim WIDTH As Integer = 214
            Dim HEIGHT As Integer = 314
            Using src As New Drawing.Bitmap(ORIGEN)
                ' The image is stretched to 214 by 314 pixels regardless of the source
                ' proportions, then written as JPEG.
                Using bmp As New Drawing.Bitmap(src, WIDTH, HEIGHT)
                    bmp.Save(DESTINO, Drawing.Imaging.ImageFormat.Jpeg)
                End Using
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    Sub aviso(ByVal str As String)
        ' The previous TopMost value is restored after the modal dialog closes.
        Dim tt As Boolean = Me.TopMost
        Me.TopMost = False
        Dim avisador As New info_avanzada
        avisador.aviso_extendido(main.TIPO_AVISO.CRITICAL, str)
        If avisador.ShowDialog() = Windows.Forms.DialogResult.Yes Then
        End If
        Me.TopMost = tt
    End Sub

    Function guardarImagenesActuales() As Boolean
        Dim DirDestino As String = Sistema.dc_videopedia & Me.Tag & "\"
        Dim imgsElements As HtmlElementCollection = wb.Document().GetElementsByTagName("img")
        Dim imgCount As Integer = 1
        Try
            'Crear el nuevo directorio
            My.Computer.FileSystem.CreateDirectory(DirDestino)
        Catch ex As Exception
        End Try
        ' Only successful downloads advance imgCount, so files are numbered 1.jpg onward without
        ' gaps and at most 100 are kept. Failed images are skipped silently, and the 500 ms
        ' timeout stops slow ones from stalling the loop.
        For Each imgElement As HtmlElement In imgsElements
            'Repeat until no more IMG tags are found
            If imgCount Mod 10 = 0 Then Application.DoEvents()
            Try
                Me.Text = "VideOrganizer - [Imagenes capturadas: " & imgCount & "]"
                Dim strImgURL As String = imgElement.GetAttribute("src").ToString()

                My.Computer.Network().DownloadFile(strImgURL, _
                                                   DirDestino & imgCount & ".jpg", _
                                                   "", _
                                                   "", _
                                                   False, _
                                                   500, _
                                                   True)
                imgCount += 1
                If imgCount > 100 Then Exit For
            Catch ex As Exception
            End Try
        Next
        Me.Text = "VideOrganizer"
        ' imgCount starts at 1, so any value above 1 means at least one image was saved.
        If imgCount > 1 Then
            Return True
        Else : Return False
        End If
    End Function

    Private Sub closePanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closePanel.Click
        ' Hides the notice that navegar shows in google mode.
        pavisoInicial.Visible = False
    End Sub
End Class
