Public Class buscarResultadosFA

#Region "VARIABLES"
    Public RUTA_SELECCIONADA As String = ""
    Public NOMBRE_ORIGINAL As String = "" 'Cuando ABORTAR = TRUE, a raíz del usuario cancelar la búsqueda durante un loop, la ruta original queda almacenada en este String, y se restablece automaticamente para la siguiente búsqueda
    Public ABORTAR As Boolean = False 'Si ABORTAR es TRUE, debe detenerse el loop y retornarse la función, en caso de que el usuario haya pasado sobre todas los títulos y haya elegido "omitirlo todo"

    Private ENCONTRADAS As Integer = 0
    Private TYPEBUSQ As String = "title"
    Private NoMasResultados As Boolean = False
    Private offset As Integer = 0
    Private rutaBusqueda As String = "" 'Almacena la ruta de búsqueda en FilmAffinity, en algunos casos abarcará mas de una página, ya que solo referenciamos la ficha del primer resultado, que será el más optimo.
    Private campos1() As String
    Private campos2() As String
#End Region

#Region "VARIABLES DE PELICULAS"
    Dim IMAGEN_P As String = ""
    Dim LINK_P As String = ""
    Dim TITULO_P As String = ""
    Dim AÑO_P As String = ""
    Dim IMGPAIS_P As String = ""
    Dim PAIS_P As String = ""
    Dim DIRECTOR_P As String = ""
    Dim REPARTO_P As String = ""

    'Clase estructura pelicula para almacenar imágenes, títulos, etc...
    Public Structure tPelicula
        Dim titulo As String
        Dim rutaFicha As String
        Dim rutaImagen As String
        Dim año As String
        Dim pais As String
        Dim imagenPais As String
        Dim director As String
        Dim reparto As String
    End Structure
    Dim PELICULAS(0) As tPelicula
#End Region

#Region "SUBRUTINAS"

    Public Sub restaurarVARIABLES()
        paviso.Visible = True
        wbresultados.Visible = False
        ENCONTRADAS = 0
        NoMasResultados = False
        offset = 0
        rutaBusqueda = "http://www.filmaffinity.com/es/search.php?stext=" & Uri.EscapeDataString(busq.Text) & "&stype=" & TYPEBUSQ & "&from=" & offset
        ReDim PELICULAS(0)
    End Sub

    Public Sub avisoError()
        If My.Computer.Network.IsAvailable Then
            a1.ForeColor = Color.Pink
            a1.Text = "No hay resultados.."
            a2.Text = "Intenta realizar la búsqueda con otros términos."
        Else
            a1.ForeColor = Color.Pink
            a1.Text = "Error de conexión."
            a2.Text = "Se ha perdido el acceso al servidor, no hay red."
        End If
    End Sub

    Public Sub avisoCarga()
        a1.ForeColor = Color.GreenYellow
        a1.Text = "Buscando resultados.."
        a2.Text = "Por favor espera unos instantes mientras se realiza la búsqueda."
    End Sub

#End Region

#Region "INICIOS"

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.buscar()

        'Esta funcion la utilizamos para aumentar nuestros conocimientos respecto a la navegación WEB
        If My.Computer.Keyboard.CtrlKeyDown And My.Computer.Keyboard.AltKeyDown Then
            If barra_estado.Visible Then
                barra_estado.Visible = False
                tcontrol.Enabled = False
            Else
                barra_estado.Visible = True
                tcontrol.Enabled = True
            End If
        End If
    End Sub

    Private Sub busq_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles busq.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.buscar()
        End If
    End Sub

    Public Sub buscar()
        Me.TopMost = True ' Si ya esta ejecutandose este proceso, puede ser que hayamos cambiado de foco, por eso, traemos el form actual al frente.
        avisoCarga()
        restaurarVARIABLES()
        wbhide.Navigate(rutaBusqueda)
    End Sub

#End Region

    Public Function getSourceCode(ruta As String) As String
        Dim htmlCode As String

        If My.Computer.Network.IsAvailable Then
            Try
                Dim Stream As System.IO.StreamReader
                Dim Response As System.Net.WebResponse
                Dim Request As System.Net.HttpWebRequest
                Request = System.Net.WebRequest.Create(ruta)
                Response = Request.GetResponse
                Stream = New System.IO.StreamReader(Response.GetResponseStream, System.Text.Encoding.Default, True)

                htmlCode = Stream.ReadToEnd
                Stream.Close()
            Catch ex As Exception
                htmlCode = ""
            End Try
        Else
            htmlCode = ""
        End If

        Return htmlCode
    End Function

    Private Sub wbhide_DocumentCompleted(sender As Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wbhide.DocumentCompleted
        If NoMasResultados = False Then
            Try
                ' Obtenemos el código fuente de la página
                Dim sourceCode As String = getSourceCode(rutaBusqueda)
                ' Abrimos, reemplazamos los " en '', leemos y cerramos el archivo temporal
                Dim continuarPagina As Boolean = getInfoActual(sourceCode)

                If continuarPagina Then
                    offset = offset + 20
                    rutaBusqueda = "http://www.filmaffinity.com/es/search.php?stext=" & Uri.EscapeDataString(busq.Text) & "&stype=" & TYPEBUSQ & "&from=" & offset

                    'Si en la búsqueda hay más de 20 resultados, FA distribuye la información en otra página, si tiene que continuar, cargamos la segunda página y le analizamos el código HTML..
                    wbhide.Navigate(rutaBusqueda)
                Else
                    NoMasResultados = True
                    cargarResultados()
                End If
            Catch ex As Exception
                avisoError()
            End Try
        End If
    End Sub

    Public Function getInfoActual(sourceCode As String) As Boolean
        Try
            Dim ENCONTRADO As Boolean = False
            Dim ruta_codigo As String = My.Computer.FileSystem.GetTempFileName()

            ' Grabamos el código fuente en un archivo temporal
            Dim writer As New System.IO.StreamWriter(ruta_codigo, False, System.Text.Encoding.Default)
            writer.Write(sourceCode)
            writer.Close()

            Dim esPosterImagen As Boolean = False
            Dim read As New System.IO.StreamReader(ruta_codigo, System.Text.Encoding.Default, True)
            While read.EndOfStream = False
                'Procedemos a leer línea por línea del código fuente
                Dim linea_codigo As String = read.ReadLine

                'Cambiamos las " por '...
                linea_codigo = linea_codigo.Replace("""", "'")

                'Ahora limpiamos los 'espacios' que tengan las lineas al principio.
                While linea_codigo.StartsWith(" ")
                    linea_codigo = linea_codigo.Substring(1)
                End While

                'LECTURA DE DATOS EN EL CÓDIGO, para aquella línea que nos interese para el análisis de información..
                'Analizaremos exclusivamente la poster de la imagen ..
                If linea_codigo.Contains("mc-poster") Or esPosterImagen Then
                    If linea_codigo.Contains("mc-poster") Then 'En caso de ser la primera llamada, marcamos esPosterImagen = TRUE para las próximas líneas a tener en cuenta.
                        esPosterImagen = True
                        'Leemos la siguiente línea que deberá ser la información de la ruta de la imagen..
                        linea_codigo = read.ReadLine

                        'Cambiamos las " por '...
                        linea_codigo = linea_codigo.Replace("""", "'")

                        'Ahora limpiamos los 'espacios' que tengan las lineas al principio.
                        While linea_codigo.StartsWith(" ")
                            linea_codigo = linea_codigo.Substring(1)
                        End While

                        'Reemplazaremos toda la línea por distintos datos de interés.
                        'En lugar de las etiquetas <> que distorsinarán los datos, reemplazaremos <a href=' por · para que nos sirva de delimitador..
                        linea_codigo = linea_codigo.Replace("<a href='", "·").Replace("'><img src='", "·").Replace("' border", "·")

                        'Dividimos la línea en varios campos..
                        campos1 = linea_codigo.Split("·")

                        'Tenemos la ruta del poster y la imagen vamos a continuación de esos campos..
                        LINK_P = "http://www.filmaffinity.com" & campos1(1)
                        IMAGEN_P = campos1(2)

                    'En ésta otra condición, la ejecución directa dará comienzo cuando la línea analiza el correcto titulo de la película..
                    ElseIf linea_codigo.Contains("mc-title") Then 'Otra parte reconocida en el código de estado..
                        'Dentro de 'mc-title, estas son las líneas que debemos leer y capturar la información, para un fácil tratamiento lo camuflajearemos como campos..
                        'class=\'mc-title\' href=\'http://www.filmaffinity.com/es/film840443.html\'>Titanic</a>  (1929)   <img src=\'http://www.filmaffinity.com/imgs/countries/esp.gif\' title=\'España\' border=\'0\' />
                        'Además del mc-title, ésta línea nos aporta otros datos.. El año de la película.. la procedencia en texto y en img, titulo de la película y link de ésta..

                        'Antes de todo, vamos a eliminar toda la parte de la redirección al sitio web aparece en cada item.
                        linea_codigo = linea_codigo.Replace("'mc-title' href='", "·")

                        'Asi mismo, eliminaremos el resto de carácteres similares a ésta línea..
                        linea_codigo = linea_codigo.Replace("'>", "·")
                        linea_codigo = linea_codigo.Replace("</a>  (", "·").Replace(")   <img src='", "·")
                        linea_codigo = linea_codigo.Replace("' title='", "·").Replace("' border=", "·")

                        'Dividimos la línea en varios campos..
                        campos2 = linea_codigo.Split("·")

                        'Establecemos la información obtenida de los campos a las variables
                        TITULO_P = campos2(2)
                        AÑO_P = campos2(3)
                        IMGPAIS_P = campos2(4)
                        PAIS_P = campos2(5)

                    ElseIf linea_codigo.Contains("mc-director") Then 'Otra parte reconocida en el código de estado..
                        'En ocasiones hay más de un director por película, asi que observamos y creamos un array a través de los tags de links <a>..
                        linea_codigo = linea_codigo.Replace("'>", "·").Replace("</a>", "·")
                        Dim camposDirector() As String = linea_codigo.Split("·")

                        'Recorremos cada campo leyendo el nombre de los directores..
                        For i As Integer = 0 To camposDirector.Length - 1
                            'Cada campoDirector, está almacenado un uno de los directores, pero puede estar camuflado por espacios, en blanco, etc..
                            Dim director As String = camposDirector(i)

                            'Eliminamos espacios dobles para reducir al unico espacio correcto, luego, eliminaremos espacios adelante..
                            While director.Contains("  ")
                                director = director.Replace("  ", " ")
                            End While

                            While director.StartsWith(" ")
                                director = director.Substring(1)
                            End While

                            'Si el campo_director es vacio o es una extensión (" "), pasamos directamente a 1 campo_director++, sin tratar el nombre del director.
                            If director <> "" AndAlso director <> " " AndAlso Not director.Contains("<") AndAlso Not director.Contains(">") AndAlso Not director.Contains("/") AndAlso Not director.Contains("=") Then
                                'Una vez depurado el nombre, si tiene espacios al frente sera eliminados en el while = startwith " "
                                While director.StartsWith(" ")
                                    director = director.Substring(1)
                                End While

                                'Una vez, de que ya sepamos que el camp_director no es nulo, ni vacío, ni un espacio; Revisamos si tenemos que desfragmentarlo con ', ' o no..
                                If DIRECTOR_P = "" Then
                                    DIRECTOR_P = director
                                Else
                                    DIRECTOR_P = DIRECTOR_P & ", " & director
                                End If
                            End If
                        Next

                    ElseIf linea_codigo.Contains("mc-cast") Then 'Otra parte reconocida en el código de estado..
                        'En ocasiones hay más de un actor por película, asi que observamos y creamos un array a través de los tags de links <a>..
                        linea_codigo = linea_codigo.Replace("'>", "·").Replace("</a>", "·")
                        Dim camposReparto() As String = linea_codigo.Split("·")

                        'Recorremos cada campo leyendo el nombre del reparto..
                        For i As Integer = 0 To camposReparto.Length - 1
                            'Cada nombreReparto, está almacenado un uno de los repartos, pero puede estar camuflado por espacios, en blanco, etc..
                            Dim nombreReparto As String = camposReparto(i)

                            'Eliminamos espacios dobles para reducir al unico espacio correcto, luego, eliminaremos espacios adelante..
                            While nombreReparto.Contains("  ")
                                nombreReparto = nombreReparto.Replace("  ", " ")
                            End While

                            While nombreReparto.StartsWith(" ")
                                nombreReparto = nombreReparto.Substring(1)
                            End While

                            'Si el campo es vacio o es una extensión (" "), pasamos directamente al siguiente campo, sin tratar el nombre.
                            If nombreReparto <> "" AndAlso nombreReparto <> " " AndAlso Not nombreReparto.Contains("<") AndAlso Not nombreReparto.Contains(">") AndAlso Not nombreReparto.Contains("/") AndAlso Not nombreReparto.Contains("=") Then
                                'Una vez depurado el nombre, si tiene espacios al frente sera eliminados en el while = startwith " "
                                While nombreReparto.StartsWith(" ")
                                    nombreReparto = nombreReparto.Substring(1)
                                End While

                                'Una vez, de que ya sepamos que el campo no es nulo, ni vacío, ni un espacio; Revisamos si tenemos que desfragmentarlo con ', ' o no..
                                If REPARTO_P = "" Then
                                    REPARTO_P = nombreReparto
                                Else
                                    REPARTO_P = REPARTO_P & ", " & nombreReparto
                                End If
                            End If
                        Next

                        'La información final que nos interesa no está vacía..
                        ENCONTRADO = True

                        'La ruta de la ficha sera la ruta normalizada de RUTA_FICHA - es decir, FilmAffinity nos da estos datos
                        'http://www.filmaffinity.com/es/film725225.html por otro lado, ejemplo real de nuestro script
                        'es: http://www.filmaffinity.com/es/film1164851.html    ..  por lo que observamos, añadimos el # y quitamos la ruta teniendo: #1164851
                        PELICULAS(PELICULAS.Length - 1).rutaFicha = LINK_P
                        PELICULAS(PELICULAS.Length - 1).rutaImagen = IMAGEN_P
                        PELICULAS(PELICULAS.Length - 1).titulo = TITULO_P
                        PELICULAS(PELICULAS.Length - 1).año = AÑO_P
                        PELICULAS(PELICULAS.Length - 1).imagenPais = "http://www.filmaffinity.com" & IMGPAIS_P
                        PELICULAS(PELICULAS.Length - 1).pais = PAIS_P
                        PELICULAS(PELICULAS.Length - 1).director = DIRECTOR_P
                        PELICULAS(PELICULAS.Length - 1).reparto = REPARTO_P

                        PELICULAS(PELICULAS.Length - 1).rutaFicha = "#" & PELICULAS(PELICULAS.Length - 1).rutaFicha.Replace("/es/film", "").Replace(".html", "")

                        'Resguardamos los datos anteriores..
                        Dim PELIS_TEMP() As tPelicula = PELICULAS
                        'redimensionamos el array añadiendo una nueva estructura de película..
                        ReDim PELICULAS(PELICULAS.Length)
                        'Restauramos los datos guardados en PELIS_TEMP..
                        For i As Integer = 0 To PELIS_TEMP.Length - 1
                            PELICULAS(i) = PELIS_TEMP(i)
                        Next

                        System.Windows.Forms.Application.DoEvents() 'Limpiamos la cola de ejecuciones pendiente que pueda tener para liberar el tiempo emitido, y evitar que subrutinas supongan cuelgues en el programa..

                        'Reiniciamos las variables de información de película
                        DIRECTOR_P = "" : REPARTO_P = "" : IMAGEN_P = "" : LINK_P = "" : TITULO_P = "" : AÑO_P = "" : IMGPAIS_P = "" : PAIS_P = "" 'Reseteamos las variables por defecto

                        'Sumamos una película encontrada
                        ENCONTRADAS += 1

                        'Cambiamos el estado de esPosterImagen
                        esPosterImagen = False

                        a2.Text = "Se han encontrado " & ENCONTRADAS & " resultados posibles."
                    End If
                End If
            End While

            'Cerramos la informacion temporal..
            read.Close()

            'SI obtenemos el dato, continuamos con la página, en caso contrario, finalizamos..
            Return ENCONTRADO
        Catch ex As Exception
            'Si no encontramos NADA, que lo dà por completado.
            Return False
        End Try
    End Function

    Public Sub cargarResultados()
        Dim estructura As New RichTextBox
        Dim i As Integer = 0

        estructura.Text = header.Text
        While i < PELICULAS.Length
            If PELICULAS(i).titulo <> "" AndAlso PELICULAS(i).titulo <> Nothing Then
                'Añadimos los datos de ficha..
                Dim ficha_edit As String = ficha.Text
                ficha_edit = ficha_edit.Replace("##TITULO", textoHtml(PELICULAS(i).titulo))
                ficha_edit = ficha_edit.Replace("##AÑO", textoHtml(PELICULAS(i).año))
                ficha_edit = ficha_edit.Replace("##IMGPAIS", textoHtml(PELICULAS(i).imagenPais))
                ficha_edit = ficha_edit.Replace("##PAIS", textoHtml(PELICULAS(i).pais))
                ficha_edit = ficha_edit.Replace("##ENLACE", textoHtml(PELICULAS(i).rutaFicha))
                ficha_edit = ficha_edit.Replace("##IMAGEN", textoHtml(PELICULAS(i).rutaImagen))
                ficha_edit = ficha_edit.Replace("##DIRECTOR", textoHtml(PELICULAS(i).director))
                ficha_edit = ficha_edit.Replace("##REPARTO", textoHtml(PELICULAS(i).reparto))

                estructura.Text = estructura.Text & vbCr & ficha_edit
            End If
            i = i + 1
        End While

        'Añadimos informacion del footer..
        estructura.Text = estructura.Text & vbCr & foot.Text

        'Escribimos el archivo temporal en disco
        Try
            Dim ruta_resultados As String = My.Application.Info.DirectoryPath & "\resultados.html"
            Dim writer As New System.IO.StreamWriter(ruta_resultados, False, System.Text.Encoding.Default)
            writer.Write(estructura.Text)
            writer.Close()

            'Analizamos si contiene links e imágenes..
            If estructura.Text.Contains("href") And estructura.Text.Contains("src") Then
                wbresultados.Navigate(ruta_resultados)

                'Esto es en caso de que se hubiera seleccionado directamente sin entrar en la página web..
            Else
                'Chequeamos la ruta ACTUAL del script, si este apunta a una ficha de pelicula, salimos con DR=OK
                Dim ruta_correcta As String = wbhide.Url.AbsolutePath
                If ruta_correcta.Contains("es/film") AndAlso ruta_correcta.Contains(".html") Then
                    RUTA_SELECCIONADA = "http://www.filmaffinity.com" & ruta_correcta
                    Me.DialogResult = Windows.Forms.DialogResult.Yes
                Else
                    avisoError()
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Function textoHtml(valor As String) As String
        Return System.Net.WebUtility.HtmlEncode(System.Net.WebUtility.HtmlDecode(valor))
    End Function

#Region "WBRESULTADOS"
    Dim cargando As Boolean = False
    Dim ultima_seleccion As String = ""

    Private Sub wbresultados_Navigating(sender As Object, e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles wbresultados.Navigating
        If Not cargando Then
            cargando = True

            'Cogemos el ultimo valor de status..
            ultima_seleccion = wbresultados.StatusText
        End If
    End Sub

    Private Sub wbresultados_DocumentCompleted(sender As Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wbresultados.DocumentCompleted
        cargando = False
        seleccionarFicha(ultima_seleccion)
        ultima_seleccion = ""
    End Sub

    Public Sub seleccionarFicha(status_text As String)
        Dim separador As String = "·"
        Dim ruta As String = status_text
        ruta = ruta.Replace("filmaffinity.com", "#")
        ruta = ruta.Replace("#", separador)

        'Si ruta contiene el separador, analizaremos el valor numérico de la ficha para mandarlo como pelicula seleccionada..
        If ruta.Contains(separador) Then
            Dim camposRuta() As String = ruta.Split(CChar(separador))

            Dim ficha_encontrada As Boolean = False
            Dim ruta_ficha As String = ""

            'Revisamos el campo en cuestión donde se almacena la ruta de la ficha..
            For Each temp_ruta As String In camposRuta
                ruta_ficha = temp_ruta
                'Necesitamos un campo que posea númericos..
                If IsNumeric(ruta_ficha) Then
                    ficha_encontrada = True
                    Exit For
                End If
            Next

            'Concretamos si en este último campo, existen datos númericos..
            If IsNumeric(ruta_ficha) And ficha_encontrada Then
                'Marcamos la ruta seleccionada y cerramos..
                RUTA_SELECCIONADA = "http://www.filmaffinity.com/es/film" & ruta_ficha & ".html"
                Me.DialogResult = Windows.Forms.DialogResult.Yes
            Else
                paviso.Visible = False
                wbresultados.Visible = True
            End If
        Else
            paviso.Visible = False
            wbresultados.Visible = True
        End If
    End Sub

#End Region

    Private Sub btnAbortar1_Click(sender As System.Object, e As System.EventArgs) Handles btnAbortar1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAbortar2_Click(sender As System.Object, e As System.EventArgs) Handles btnAbortar2.Click
        ABORTAR = True
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnRestore_Click(sender As System.Object, e As System.EventArgs) Handles btnRestore.Click
        busq.Text = NOMBRE_ORIGINAL
    End Sub

    Private Sub buscarResultadosFA_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tcontrol.Enabled = False
    End Sub

    Private Sub buscarResultadosFA_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        wbresultados.WebBrowserShortcutsEnabled = False
        wbresultados.ScriptErrorsSuppressed = True
        wbresultados.IsWebBrowserContextMenuEnabled = False
        wbhide.Focus()
    End Sub

    Private Sub tcontrol_Tick(sender As System.Object, e As System.EventArgs) Handles tcontrol.Tick
        estado.Text = wbresultados.StatusText
    End Sub
End Class
