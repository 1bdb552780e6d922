Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Net

Public Class navegator
    Public URL_REQUEST As String = "" 'Establece qué dirección se cargará al hacer LOAD del formulario. (En caso de que se establezca algún valor, que puede ser una hiperlink o una url de google)
    Public MODO_IMG As Boolean = False 'Al establecer a TRUE este valor, las opciones de navegación y buscador desaparecen, y se accede a modo para capturar imagenes.
    Public IMAGEN_TEMP As String = "" 'Ruta de la imagen TEMPORAL (que es la que se carga al elegir imagen desde el programa principal).
    Public IMAGEN_ACTUAL As String = "" 'Ruta de la imagen actual (que es la que se muestra en el programa principal).
    Public titulo As String = "" 'Título de la película para la que se obtienen caratulas.

    Public COLOR_TOP As Color 'Color asignado para el TOP de la interfaz.
    Public COLOR_DOWN As Color 'Color asignado para el DOWN de la interfaz.
    Private X0 As Integer = 12 'Coordenada "X" inicial donde se colocan las imagenes.
    Private Y0 As Integer = 12 'Coordenada "Y" inicial donde se colocan las imagenes.
    Private POSy As Integer = 12

    Public ListaPersonalizada As New RichTextBox 'Almacena la lista PERSONALIZADA SCAN WEB (Listas personalizadas desde FILMAFFINITY.

    'Carga el color a mostrar:
    Public Sub cargar_color()
        rotulo.ForeColor = COLOR_TOP
    End Sub

    'Evento de Cierre del formulario:
    Private Sub navegator_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Si hay alguna imagen en el panel auxiliar, se notificará al cerrar el formulario que se tendrá que extraer, antes de volver al principal, la imagen a usar.
        If pauxiliar.Controls.Count <> 0 Then
            'No importa si solo hay una imagen o varias, se preguntara si se desea extraer antes de volver al formulario principal:
            Dim AV As DialogResult
            If pauxiliar.Controls.Count = 1 Then AV = MsgBox("Deseas guardar la imagen seleccionada ??", MsgBoxStyle.YesNoCancel, "Confirmar") Else AV = MsgBox("Deseas guardar las (" + CStr(pauxiliar.Controls.Count) + ") imagenes seleccionadas ??", MsgBoxStyle.YesNoCancel, "Confirmar")
            If AV = Windows.Forms.DialogResult.Yes Then
                tcontrol.Enabled = False 'Desactiva el timer (para que no de problemas)
                Me.DialogResult = DialogResult.OK
            ElseIf AV = Windows.Forms.DialogResult.No Then
                volver() 'Volvemos al formulario principal.
            Else
                e.Cancel = True 'Se cancela el cierre del formulario y se mantiene en estado visible, sin hacer nada.
            End If
        Else
            volver()
        End If
    End Sub
    Public Sub volver()
        tcontrol.Enabled = False
        Me.Hide()
    End Sub

    Private Sub navegator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Si hay una imagen actual cargada (que se ha pasado por dirección de archivo, entonces se muestra en el panel):
        Try
            If MODO_IMG And My.Computer.FileSystem.FileExists(IMAGEN_ACTUAL) And titulo <> "" Then
                Dim PB As New PictureBox 'Para cargar previamente el archivo en el control para que no de error al cargar la imagen directamente en el fondo del pictureBox.
                PB.Load(IMAGEN_ACTUAL.Replace("\", IO.Path.DirectorySeparatorChar))
                caratulaACTUAL.BackgroundImageLayout = ImageLayout.Stretch
                caratulaACTUAL.BackgroundImage = PB.Image
                tituloACTUAL.Text = titulo
                pcaratulaActual.Visible = True
            Else : pcaratulaActual.Visible = False
            End If
        Catch ex As Exception
            pcaratulaActual.Visible = False
        End Try

        ClearPanel() 'Limpiamos las imagenes que se hayan podido guardar al hacer LOAD del formulario.
        'Si hay algún elemento en el combobox, se elige uno por defecto:
        If fuentes.Items.Count > 0 Then fuentes.SelectedIndex = 0 'Para que aparezca el nombre apropiado en el combobox de fuentes para búsqueda de imagenes.
        'Para evitar duplicados...
        TitulosCapturados.Items.Clear()
        Try
            cargar_color() 'Cargamos los colores
            tcontrol.Enabled = True 'Activamos el timer
            'Si está marcada de la opción de menú de modo directo para obtención de imagenes.
            If MODO_IMG Then pdown.Visible = True Else pdown.Visible = False 'Mostramos o no la parte INFERIOR según el modo de funcion determinado.
            wb.WebBrowserShortcutsEnabled = True
            If URL_REQUEST <> "" Then nav(URL_REQUEST) Else btn_google() 'Establecemos el activex WEB-BROWSER
        Catch ex As Exception
            btn_google() 'Establecemos el activex WEB-BROWSER
        End Try
    End Sub

    'Botones para gestión de imagenes:
    Private Sub DropBox_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles DropBox.DragEnter
        Try
            Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
            Dim ruta As String = IO.Path.GetFullPath(files(0))

            Dim ruta_general_temporal As String = Sistema.getTemporal() 'Ruta general temporal con la que se trabajará.
            My.Computer.FileSystem.CopyFile(ruta, ruta_general_temporal, True)

            If My.Computer.FileSystem.FileExists(ruta_general_temporal) Then
                AddImagen(ruta_general_temporal)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub ClearPanel()
        pauxiliar.Controls.Clear() 'Limpiamos el panel
    End Sub

    Public Sub AddImagen(ByVal ruta_imagen As String)
        Try
            Dim PB As New PictureBox
            If My.Computer.FileSystem.FileExists(ruta_imagen) Then PB.Load(ruta_imagen.Replace("\", IO.Path.DirectorySeparatorChar)) Else Exit Sub
            imagenes_para_guardar.Items.Add(ruta_imagen)
            PB.BackColor = Color.Black
            PB.BorderStyle = BorderStyle.FixedSingle
            PB.Name = CStr(imagenes_para_guardar.Items.Count - 1)
            PB.Tag = ruta_imagen
            PB.Size = New Size(100, 135)
            PB.Location = New Point(0, 0)
            PB.SizeMode = PictureBoxSizeMode.StretchImage
            PB.Cursor = Cursors.Hand
            AddHandler PB.Click, AddressOf EVENTO_PULSACION
            pauxiliar.Controls.Add(PB)
            ToolTip1.SetToolTip(PB, "Haz clic sobre esta imagen para descartarla.")
            ReordenarImagenes()
        Catch ex As Exception

        End Try
    End Sub

    Public Sub BorrarImagen(ByVal ruta_imagen As String, ByVal indice_imagen As Integer)
        Try
            imagenes_para_guardar.Text = ruta_imagen
            imagenes_para_guardar.Items.RemoveAt(imagenes_para_guardar.SelectedIndex)
            Dim i As Integer = 0
            For Each PB As PictureBox In pauxiliar.Controls
                If CDbl(PB.Name) = indice_imagen Then pauxiliar.Controls.RemoveAt(i)
                i = i + 1
            Next
            ReordenarImagenes()
        Catch ex As Exception
            ClearPanel() 'Limpiamos el panel
        End Try
    End Sub

    Public Sub ReordenarImagenes()
        POSy = Y0
        Try
            'Ponemos a cero los anclajes:
            For Each PB As PictureBox In pauxiliar.Controls
                PB.Location = New Point(X0, 0)
            Next
            'Centramos en el panel y los desplazamos hacia abajo CUANDO SEA NECESARIO:
            Dim i As Integer = 0
            For Each PB As PictureBox In pauxiliar.Controls
                i = i + 1
                If i <= 1 Then POSy = Y0 Else POSy += 145
                PB.Location = New Point(X0, POSy)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Public Sub EVENTO_PULSACION(ByVal Sender As Object, ByVal e As System.EventArgs)
        Try
            Dim ruta_imagen As String = DirectCast(Sender, PictureBox).Tag
            Dim numerador As Integer = DirectCast(Sender, PictureBox).Name
            BorrarImagen(ruta_imagen, numerador)
        Catch ex As Exception

        End Try
    End Sub


    'WebBrowser:
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        wb.GoBack()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        wb.GoForward()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        wb.Refresh()
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        wb.Stop()
    End Sub

    'Timer:
    Private Sub tcontrol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcontrol.Tick
        estado.Text = wb.StatusText 'Mostramos el estado actual.
        If opcsAvz.Checked Then pAddress.Visible = True Else pAddress.Visible = False
        If MODO_IMG Then
            If pauxiliar.Controls.Count <> 0 Then pauxiliar.Visible = True Else pauxiliar.Visible = False 'Sólo se mantiene visible si hay alguna imagen guardada temporalmente.
        Else : pauxiliar.Visible = False 'Sólo se mantiene visible si hay alguna imagen guardada temporalmente.
        End If
        If Not MODO_IMG Then
            'Si el navegador se encuentra accediendo a http://www.filmaffinity.com ,se habilitará las opciones de importación personalizada:
            Try
                If wb.Url.ToString.ToLower.Contains("www.filmaffinity.com") Then
                    CM_ImportFromFilmaffinity.Enabled = True
                Else
                    CM_ImportFromFilmaffinity.Enabled = False
                End If
            Catch ex As Exception
                CM_ImportFromFilmaffinity.Enabled = False
            End Try
        Else
            CM_ImportFromFilmaffinity.Enabled = False
        End If
    End Sub

    Private Sub wb_NewWindow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles wb.NewWindow
        e.Cancel = True 'Al establecer este valor a TRUE evitamos que se abra en ventana nueva y permanece en la pinterfaz actual los links.
        Dim dir_hyperlink_seleccionado As String = wb.StatusText 'Nos hacemos con el valor del hyperlink (URL) que se va a solicitar para abrir:
        If dir_hyperlink_seleccionado.ToLower.Contains("http://") Then
            Try
                nav(dir_hyperlink_seleccionado) 'Realizamos búsqueda
            Catch ex As Exception

            End Try
        End If
    End Sub

    Public Sub btn_google()
        'Modificamos el titulo para dejarlo apto para su búsqueda en google:
        titulo = titulo.Replace("""", "") 'Eliminamos lo que haya para dejar una cadena pura.
        titulo = """" + titulo + """" 'Le asignamos comillas
        nav("http://images.google.es/images?hl=es&um=1&sa=1&q=" + titulo + "+poster&btnG=Buscar+imágenes&aq=f&oq=") 'Realizamos búsqueda
    End Sub

    Public Sub nav(ByVal url_dir As String, Optional ByVal avisar_error As Boolean = False)
        Try
            wb.Navigate(url_dir)
        Catch ex As Exception
            If avisar_error Then
                Dim AV As New info_avanzada
                AV.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Se ha producido un error al cargar la direción url solicitada.")
                If AV.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    'CANCELAR OPERACION ACTUAL..
                End If
            End If
        End Try
    End Sub

    Public Sub navDirMarcada()
        'Valoramos si la información que existe en el campo de texto de opcion directa a dirección, no es responsabilidad de una direccion WEB / URL:
        If addressBAR.Text.ToLower.Contains("http://") Then nav(addressBAR.Text) Else btn_google()
    End Sub

    'Capturador de imagenes: acciones:
    Private Sub btnREBUSCAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnREBUSCAR.Click
        rebuscar()
    End Sub
    Public Sub rebuscar()
        titulo = titulo.Replace("""", "") 'Eliminamos lo que haya para dejar una cadena pura.
        If fuentes.Text.ToLower.Contains("google") Then
            'Búsqueda en GOOGLE
            btn_google()
        ElseIf fuentes.Text.ToLower.Contains("index-dvd") Then
            'Buscamos en INDEX-DVD
            nav("http://www.index-dvd.com/calendar_ult.php?tema=&order=tit&busqueda=" + titulo + "&Submit.x=0&Submit.y=0")
        ElseIf fuentes.Text.ToLower.Contains("cartelesdecine") Then
            'Buscamos en CARTELESDECINE:
            nav("http://www.cartelespeliculas.com/wp/?s=" + titulo)
        ElseIf fuentes.Text.ToLower.Contains("caratulasdecine") Then
            'Buscamos en CARATULASDECINE.COM (Google):
            nav("http://www.google.es/custom?domains=caratulasdecine.com&q=" + titulo + "&sa=B%FAsqueda&sitesearch=caratulasdecine.com")
        ElseIf fuentes.Text.ToLower.Contains("estoescine") Then
            'Buscamops en ESTOESCINE.COM
            nav("http://www.estoescine.com/")
        ElseIf fuentes.Text.ToLower.Contains("impawards") Then
            'Buscamops en IMPAWARDS.COM 
            nav("http://www.impawards.com/googlesearch.html?cx=CSE_ID_PLACEHOLDER&cof=FORID:9&ie=ISO-8859-1&q=" + titulo + "&sa=Search")
        ElseIf fuentes.Text.ToLower.Contains("movieposter") Then
            'Buscamops en www.movieposter.com
            nav("http://eu.movieposter.com/")
        End If
    End Sub

#Region "WEB_SCAN"
    'Modo de obtencion de datos via WEB (SCAN-WEB):
    Public Function SOLICITUD_WEB(ByVal str As String) As String
        Try
            Dim sHTML As String = "" 'Se cargará el código HTML de la solucitud de la WEB.
            Dim oRequest As WebRequest = WebRequest.Create(str)
            Dim oResponse As WebResponse = oRequest.GetResponse()
            Dim sr As StreamReader = New StreamReader(oResponse.GetResponseStream(), System.Text.Encoding.Default, True) 'Ultimo valor (el del Boolean), devolverá "tildes, ñ, etc..)
            sHTML = sr.ReadToEnd() 'Se copia el HTML de la solicitud actual en la variable anterior. (Se usará para procesar la lista de peliculas).
            sr.Close()
            Return sHTML
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Public Sub QuitarAcentos(ByRef str As String)
        Try
            str = str.Replace("á", "a") : str = str.Replace("é", "e") : str = str.Replace("í", "i") : str = str.Replace("ó", "o") : str = str.Replace("ú", "u")
            str = str.Replace("Á", "A") : str = str.Replace("É", "E") : str = str.Replace("Í", "I") : str = str.Replace("Ó", "O") : str = str.Replace("Ú", "U")
            str = str.Replace("ñ", "%F1") : str = str.Replace("Ñ", "%D1")
        Catch ex As Exception
        End Try
    End Sub

    Public Sub ImportTitulos()
        ListaPersonalizada.Text = ""
        Try
            'Obtenemos la dirección actual
            Dim url_actual = wb.Url.ToString
            If Not url_actual.ToLower.Contains("search.php") And Not url_actual.ToLower.Contains("tour.php") And Not url_actual.ToLower.Contains("es/top") Then
                btn_explicacion1()
                Exit Sub
            End If
            QuitarAcentos(url_actual)
            'Eaminamos el HTML de la página actual y obtenemos los titulos:
            Dim HTML As String = SOLICITUD_WEB(url_actual)
            If HTML = "" Then btn_explicacion1() : Exit Sub
            Dim TEXTBOX_HTML As New RichTextBox
            TEXTBOX_HTML.Text = HTML
            For Each linea As String In TEXTBOX_HTML.Lines
                linea = linea.Replace("""", "'")
                If linea <> Nothing And linea <> "" Then
                    'BUSCAMOS LAS LINEAS QUE CONTIENEN DATOS DE TITULOS:
                    If (linea.Contains(".html") And linea.Contains("(1")) Or (linea.Contains(".html") And linea.Contains("(2")) Then
                        Dim titulo As String
                        Try
                            linea = linea.Replace("(", "·")
                            linea = linea.Replace(".html'>", "·").Replace("</a>", "·")
                            titulo = linea.Split("·"c)(1)
                            While titulo.Contains("  ")
                                titulo = titulo.Replace("  ", " ")
                            End While
                            If titulo <> "" Then
                                voMain.FiltrarCadenas(titulo, True)
                                If Not TitulosCapturados.Items.Contains(titulo) Then TitulosCapturados.Items.Add(titulo)
                            End If
                        Catch ex As Exception
                            'No hacemos nada.
                        End Try
                    ElseIf linea.Contains("href='/es/") And linea.Contains(".html") Then
                        Dim titulo As String
                        Dim origen() As String
                        Try
                            linea = linea.Replace("html'>", "·").Replace("</a>", "·")
                            titulo = linea.Split("·"c)(1)
                            While titulo.Contains("  ")
                                titulo = titulo.Replace("  ", " ")
                            End While
                            If titulo <> "" And Not titulo.Contains("<") And Not titulo.Contains(">") And Not titulo.Contains("'") Then
                                origen = titulo.Split("("c)
                                If origen.Length > 0 Then titulo = origen(0)
                                voMain.FiltrarCadenas(titulo, True)
                                If Not TitulosCapturados.Items.Contains(titulo) Then TitulosCapturados.Items.Add(titulo)
                            End If
                        Catch ex As Exception
                            'No hacemos nada.
                        End Try
                    End If
                End If
            Next
            If TitulosCapturados.Items.Count = 0 Then 'No se ha cargado ningun título, por lo tanto la dirección es errónea (o la página tiene alguna alteración).
                Dim AV As New info_avanzada
                AV.aviso_extendido(main.TIPO_AVISO.CRITICAL, "No se ha capturado ningún título.")
                If AV.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    'CANCELAR OPERACION ACTUAL..
                End If
            End If
        Catch ex As Exception
            btn_explicacion1()
            Exit Sub
        End Try
        EvalListaImport()
    End Sub

    Public Sub ImportLista()
        ListaPersonalizada.Text = ""
        Try
            Dim LISTA = wb.Document.GetElementsByTagName("option")
            Dim ArrayListado(LISTA.Count) As String
            Dim i As Integer = 0
            While i < LISTA.Count
                ArrayListado(i) = LISTA(i).OuterText
                i = i + 1
            End While
            For Each item As String In ArrayListado
                'Validamos que no hay titulos por debajo para poder continuar.
                If item <> Nothing And item <> "" Then
                    'BUSCAMOS LAS LINEAS QUE CONTIENEN DATOS DE TITULOS:
                    If item.Contains(" (") Then
                        Dim titulo As String
                        Try
                            item = item.Replace(" (", "|")
                            titulo = item.Split("|"c)(0)
                            While titulo.Contains("  ")
                                titulo = titulo.Replace("  ", " ")
                            End While
                            If titulo <> "" Then
                                If Not TitulosCapturados.Items.Contains(titulo) Then TitulosCapturados.Items.Add(titulo)
                            End If
                        Catch ex As Exception
                            'No hacemos nada.
                        End Try
                    End If
                End If
            Next
            If TitulosCapturados.Items.Count = 0 Then btn_explicacion2()
        Catch ex As Exception
            btn_explicacion2()
            Exit Sub
        End Try
        EvalListaImport()
    End Sub
    Private Sub ImportarListaActualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportarListaActualToolStripMenuItem.Click
        ImportLista()
    End Sub
    Private Sub MisListasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MisListasToolStripMenuItem.Click
        nav("http://www.filmaffinity.com/es/mylists.php")
    End Sub
    Private Sub ImportarTítulosMostradosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportarTítulosMostradosToolStripMenuItem.Click
        ImportTitulos()
    End Sub
    Private Sub AyudaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AyudaToolStripMenuItem.Click
        btn_explicacion1()
    End Sub
    Private Sub AyudaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AyudaToolStripMenuItem1.Click
        btn_explicacion2()
    End Sub
    Public Sub btn_explicacion1()
        Dim SALTO_LINEA As String = vbCr
        Dim SALTO_LINEAS As String = vbCr & vbCr
        Dim AV As New info_avanzada
        AV.aviso_extendido(main.TIPO_AVISO.INFORMATION, "Pasos a seguir:" + SALTO_LINEAS + "1) Accede a FilmAffinity." + SALTO_LINEA + _
                                "2) Realiza la búsqueda que desees." + SALTO_LINEA + _
                                "3) Una vez obtenidos unos resultados, haz clic en la opción 'Capturar títulos mostrados'.")
        If AV.ShowDialog = Windows.Forms.DialogResult.Yes Then
            'CANCELAR OPERACION ACTUAL..
        End If
    End Sub
    Public Sub btn_explicacion2()
        Dim SALTO_LINEA As String = vbCr
        Dim SALTO_LINEAS As String = vbCr & vbCr
        Dim AV As New info_avanzada
        AV.aviso_extendido(main.TIPO_AVISO.INFORMATION, "Pasos a seguir::" + SALTO_LINEAS + "1) Accede a la sección de 'Mis Listas'." + SALTO_LINEA + _
                                 "2) Selecciona la lista deseada." + SALTO_LINEA + _
                                 "3) Selecciona la opción 'Ordenar lista completa'." + SALTO_LINEA + _
                                 "4) Haz clic en 'Capturar lista actual'.")
        If AV.ShowDialog = Windows.Forms.DialogResult.Yes Then
            'CANCELAR OPERACION ACTUAL..
        End If
    End Sub
    Public Sub EvalListaImport()
        TitulosCapturados.Sorted = True
        If TitulosCapturados.Items.Count = 0 Then
            pCapturaTitulos.Visible = False : pCapturaTitulos.Enabled = False
        Else
            pCapturaTitulos.Visible = True : pCapturaTitulos.Enabled = True
        End If
    End Sub
    Private Sub btnCancel_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        TitulosCapturados.Items.Clear() : ListaPersonalizada.Text = "" : EvalListaImport()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Agregamos todos los items capturados como SCAN WEB a la listaPersonalizada:
        ListaPersonalizada.Text = ""
        While True
            If TitulosCapturados.Items.Count = 0 Then
                Dim AV As New info_avanzada
                AV.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Debes capturar antes algún título.")
                If AV.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    'CANCELAR OPERACION ACTUAL..
                End If
                Exit While
            End If
            For Each Item As String In TitulosCapturados.Items
                If ListaPersonalizada.Text = "" Then ListaPersonalizada.Text = Item Else ListaPersonalizada.Text = ListaPersonalizada.Text + vbCr + Item
            Next
            If ListaPersonalizada.Text <> "" Then DialogResult = Windows.Forms.DialogResult.OK : Exit While
            TitulosCapturados.Items.Clear()
        End While
    End Sub
#End Region

    Private Sub wb_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        Try
            addressBAR.Text = wb.Url.ToString 'Mostramos la dirección actual cuando se completa su carg.
        Catch ex As Exception

        End Try
    End Sub

    Private Sub addressBAR_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addressBAR.GotFocus
        addressBAR.BackColor = Color.Azure
    End Sub
    Private Sub addressBAR_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles addressBAR.LostFocus
        addressBAR.BackColor = Color.Lavender
    End Sub

    Private Sub btnRELOAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRELOAD.Click
        navDirMarcada()
    End Sub

    Private Sub addressBAR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles addressBAR.KeyDown
        If e.KeyCode = Keys.Enter Then navDirMarcada()
    End Sub
End Class
