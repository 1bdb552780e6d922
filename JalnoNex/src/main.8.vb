' Web lookups for the main form: an internal browser dialog whose chosen list is added as an
' entry, Google searches for the selected film's director or a given actor, a title search over
' the visible grid, and scraping a film's details from FilmAffinity into a text file. Every
' grid-reading method chooses between lista and lista_filtrado by whether lista is visible, and
' each grid uses its own column for the same field. buscarInfo downloads one page, saves it to a
' temporary file and re-reads that file once per field. It then writes the collected values, one
' per line, to the caller's path.
Imports System.IO
Imports System.Text
Imports VideOrganizerPC
Imports VideOrganizerTB
Imports System.Runtime.InteropServices

Partial Public Class main
    Inherits System.Windows.Forms.Form


    '########################################################################################################################################


    Public Sub NAVEGADORinterno(ByVal urlrequest As String)
        Try
            Dim t As New navegator
            ' Reuses the main skin's top background so the dialog matches the current skin.
            t.popcs.BackgroundImage = goSkin.skin_superior.BackgroundImage

            t.URL_REQUEST = urlrequest
            ' MODO_IMG is cleared so the dialog opens in its non-image mode.
            t.MODO_IMG = False
            If t.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' An empty ListaPersonalizada means nothing was chosen, so no entry is added even
                ' after OK.
                If t.ListaPersonalizada.Text <> "" Then
                    BAJO_CONSUMO(False, False)
                    BotonAddEntrada(t.ListaPersonalizada)
                End If
            End If
        Catch ex As Exception
            Dim info As New info_avanzada
            info.aviso_extendido(TIPO_AVISO.CRITICAL, "Lo siento pero se ha producido un error al cargar la información, por favor intentalo de nuevo más tarde.")
            If info.ShowDialog = Windows.Forms.DialogResult.Yes Then

            End If
        End Try

    End Sub

    ''' <summary>
    ''' Opens a Google search for the director of the selected row, unless that row is blocked for
    ''' the current user, in which case only a critical notice is shown.
    ''' </summary>
    Public Sub buscar_director_web()
        Dim fila As Integer = ObtenerRowSelected()
        If fila_bloqueada_para_usuario_actual(fila) = True Then
            Dim t As New info_avanzada
            t.aviso_extendido(TIPO_AVISO.CRITICAL, "Esta función esta bloqueada para la película seleccionada.")
            If t.ShowDialog = Windows.Forms.DialogResult.Yes Then

            End If
        Else
            Dim director As String = ""
            ' The director comes from column cdirector of lista when it is visible, otherwise from
            ' column c7 of lista_filtrado, using the same row index.
            If lista.Visible = True Then
                director = lista.Item(cdirector.Index, fila).Value
            Else
                director = lista_filtrado.Item(c7.Index, fila).Value

            End If

            ' A comma means several directors. SeleccionIndividual lets the user pick one, and any
            ' answer other than Yes keeps the whole comma-separated string as the search text.
            If director.Contains(",") Then
                OcultarGlobales(True)
                Dim s As New SeleccionIndividual
                s.VALOR = director
                If s.ShowDialog() = Windows.Forms.DialogResult.Yes Then director = s.lista.Text
            End If
            OcultarGlobales(True)
            ' The director is wrapped in quotes so Google searches for the exact phrase, for
            ' example "Name Surname".
            NAVEGADOR("http://www.google.es/search?hl=es&q=""" + director + """&btnG=Buscar+con+Google&meta=", False)
        End If
    End Sub


    ''' <summary>
    ''' Launches a Google exact-phrase search for the given actor name, with the name wrapped in
    ''' double quotes.
    ''' </summary>
    Public Sub buscar_actor_en_web(ByVal actor As String)
        Dim ACTOR_BUSQUEDA As String = ""
        If lista.Visible = True Then
            ACTOR_BUSQUEDA = """" + actor + """"
        Else
            ACTOR_BUSQUEDA = """" + actor + """"
        End If
        OcultarGlobales(True)

        NAVEGADOR("http://www.google.es/search?hl=es&q=" + ACTOR_BUSQUEDA + "&btnG=Buscar+con+Google&meta=", False)
    End Sub

    ''' <summary>
    ''' Returns the indexes of the rows whose title equals pelicula after both sides pass through
    ''' FiltrarCadenas, as strings split from a colon-joined list. Matching reads ctitulo in lista
    ''' or c4 in lista_filtrado, whichever grid is shown. Any exception makes it return Nothing.
    ''' </summary>
    Function IndexOf(ByVal pelicula As String, Optional ByVal filtrar As Boolean = True) As String()
        ' Pass filtrar False when pelicula has already been normalised, so it is not run through
        ' FiltrarCadenas a second time.
        If filtrar = True Then FiltrarCadenas(pelicula, True)
        Dim paso As String = ""
        Try
            Dim titulo As String = ""
            Dim x As Integer = 0
            Dim result() As String
            If lista.Visible = True Then
                While x < lista.Rows.Count
                    titulo = lista.Item(ctitulo.Index, x).Value
                    ' Each grid title is normalised the same way as the search title, so the
                    ' comparison ignores whatever FiltrarCadenas strips or changes.
                    FiltrarCadenas(titulo, True)
                    If pelicula = titulo Then
                        If paso = "" Then
                            ' Indexes are accumulated as "x:", so matches at rows 3 and 7 build
                            ' "3:7:".
                            paso = x & ":"
                        Else
                            paso = paso & x & ":"
                        End If
                    End If
                    x = x + 1

                End While
                result = paso.Split(":")

            Else
                While x < lista_filtrado.Rows.Count
                    titulo = lista_filtrado.Item(c4.Index, x).Value
                    FiltrarCadenas(titulo, True)
                    If pelicula = titulo Then
                        If paso = "" Then
                            paso = x & ":"
                        Else
                            paso = paso & x & ":"
                        End If
                    End If
                    x = x + 1
                End While
                ' Drops the final colon so "3:7:" splits into "3" and "7". With no match, paso is
                ' empty, Substring(0, -1) throws, and the Catch returns Nothing.
                paso = paso.Substring(0, paso.Length - 1)
                result = paso.Split(":")
            End If

            Return result
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ' ############################################################################################################################

#Region "OBTENER DATOS WEB"

    ''' <summary>
    ''' True when ruta, fully resolved, lies inside carpeta. Appending "_" makes GetDirectoryName
    ''' return the folder itself when carpeta ends with a separator: "C:\img\" becomes "C:\img\_",
    ''' giving "C:\img".
    ''' </summary>
    Private Function RutaDentroDeCarpeta(ByVal carpeta As String, ByVal ruta As String) As Boolean
        Dim baseDir As String = Path.GetDirectoryName(Path.GetFullPath(carpeta + "_"))
        ' The separator is added back so a sibling such as "C:\img2\x.jpg" does not pass a plain
        ' prefix test against "C:\img".
        If Not baseDir.EndsWith(Path.DirectorySeparatorChar.ToString()) Then baseDir += Path.DirectorySeparatorChar
        ' GetFullPath resolves ".." segments before the comparison, and case is ignored as on
        ' Windows paths.
        Return Path.GetFullPath(ruta).StartsWith(baseDir, StringComparison.OrdinalIgnoreCase)
    End Function


    ''' <summary>
    ''' Fetches a FilmAffinity page for titulo and writes name, cast, year, director, genre, country
    ''' and synopsis to F_RUTA, one per line. The page is the site search for titulo in
    ''' IDIOMA_BUSQUEDA, or URL_AUX when that is non-empty. Each field is parsed in its own Try, so
    ''' a failing field stays blank without stopping the others. A fetch failure still writes the
    ''' file with the title and empty fields.
    ''' </summary>
    Public Sub buscarInfo(ByVal titulo As String, ByVal fila As Integer, ByVal URL_AUX As String, ByVal F_RUTA As String)
        Dim t As New PELICULA

        ' Every field starts as an empty string, so any value the parsing does not find is written
        ' as an empty line instead of Nothing.
        t.NOMBRE = titulo
        t.ACTORES = ""
        t.AÑO = ""
        t.BLOQUEO = ""
        t.CALIDAD = ""
        t.DIRECTOR = ""
        t.GENERO = ""
        t.PUNTUACION = ""
        t.PAIS = ""
        t.PUNTUACION = ""
        t.GUION = ""
        t.MUSICA = ""
        t.PRODUCTORA = ""
        t.FOTOGRAFIA = ""
        t.PREMIOS = ""
        t.SINOPSIS = ""
        t.NULO = ""

        Try
            Dim HTML_general As String = ""
            Dim HTML_secundario As String = ""
            Dim CASTEO As String = ""
            Dim DIRECTOR As String = ""
            Dim GENERO As String = ""
            Dim AÑO As String = ""
            Dim PAIS As String = ""

            'creamos request and response object
            Dim req As System.Net.WebRequest
            If URL_AUX = "" Then
                ' The title is escaped with Uri.EscapeDataString so spaces and accents form a
                ' valid query string.
                req = System.Net.WebRequest.Create("http://www.filmaffinity.com/" & IDIOMA_BUSQUEDA & "/search.php?stext=" & Uri.EscapeDataString(titulo) & "&stype=all")
            Else

                req = System.Net.WebRequest.Create(URL_AUX)
            End If
            Dim webres As System.Net.WebResponse = req.GetResponse()
            'Ensure we read all the contents into the temp string variable

            Dim reader As StreamReader = New StreamReader(webres.GetResponseStream, System.Text.Encoding.Default, True)
            Dim contents As String = reader.ReadToEnd
            HTML_general = contents
            reader.Close()
            ' The page is saved to a temporary file so that each field below can re-read it line
            ' by line from the start with a fresh StreamReader.
            Dim F_temporal As String = My.Computer.FileSystem.GetTempFileName
            Dim sw As New StreamWriter(F_temporal, False, System.Text.Encoding.Default)
            sw.Write(contents)
            sw.Close()
            ' Text such as "resultados por título" marks a results list instead of a single film
            ' page, so NOMBRE is set to "varios" and no field is parsed. Holding Ctrl during the
            ' call forces the same outcome.
            If contents.ToLower.Contains("resultados por título") Or contents.ToLower.Contains(" resultados.") Or My.Computer.Keyboard.CtrlKeyDown = True Then
                t.NOMBRE = "varios"

            Else
                contents = ""

                Try
                    CASTEO = ""
                    ' Lines are read until one contains the Reparto header. The next line holds
                    ' the cast as comma-separated links.
                    Using swa As New StreamReader(F_temporal, System.Text.Encoding.Default, True)
                    While Not swa.EndOfStream
                        If Not HTML_secundario.Contains("<dt>Reparto</dt>") Then
                            HTML_secundario = swa.ReadLine
                        Else

                            HTML_secundario = swa.ReadLine
                            HTML_secundario = HTML_secundario.Replace("""", "'")
                            ' Example: <dd><a href='/es/a.html'>Actor A</a>, <a
                            ' href='/es/b.html'>Actor B</a></dd> becomes /es/a.html·Actor
                            ' A·/es/b.html·Actor B after these replacements. Pieces containing "/"
                            ' are link targets and are dropped, leaving "Actor A, Actor B".
                            HTML_secundario = HTML_secundario.Replace("<dd><a href='", "").Replace("</a></dd>", "")
                            HTML_secundario = HTML_secundario.Replace("'>", "·").Replace("</a>, <a href='", "·")
                            Dim trozos() As String = HTML_secundario.Split("·")
                            Dim ii As Integer = 0
                            While ii < trozos.Length
                                If Not trozos(ii).Contains("/") Then
                                    Dim actorX As String = trozos(ii)
                                    While actorX.StartsWith(" ")
                                        actorX = actorX.Substring(1)
                                    End While
                                    If Not actorX = "" Then
                                        If CASTEO = "" Then
                                            CASTEO = actorX
                                        Else
                                            CASTEO += ", " + actorX
                                        End If
                                    End If
                                End If

                                ii = ii + 1
                            End While
                            ' Runs of spaces are collapsed until no double space remains, so names
                            ' split across markup read with single spaces.
                            While CASTEO.Contains("  ")
                                CASTEO = CASTEO.Replace("  ", " ")
                            End While
                            If Not CASTEO = "" Then t.ACTORES = CASTEO
                            Exit While
                        End If
                    End While
                    End Using
                Catch ex As Exception

                End Try
                Try
                    DIRECTOR = ""
                    Using swa As New StreamReader(F_temporal, System.Text.Encoding.Default, True)
                    While Not swa.EndOfStream
                        ' HTML_secundario is not cleared before this scan, so its first test sees
                        ' the last line read by the cast scan. The director line is then parsed
                        ' with the same link-splitting as the cast.
                        If Not HTML_secundario.Contains("<dt>Director</dt>") Then
                            HTML_secundario = swa.ReadLine
                        Else

                            HTML_secundario = swa.ReadLine
                            HTML_secundario = HTML_secundario.Replace("""", "'")
                            HTML_secundario = HTML_secundario.Replace("<dd><a href='", "").Replace("</a></dd>", "")
                            HTML_secundario = HTML_secundario.Replace("'>", "·").Replace("</a>, <a href='", "·")
                            Dim trozos() As String = HTML_secundario.Split("·")
                            Dim ii As Integer = 0
                            While ii < trozos.Length
                                If Not trozos(ii).Contains("/") Then
                                    Dim directorX As String = trozos(ii)
                                    While directorX.StartsWith(" ")
                                        directorX = directorX.Substring(1)
                                    End While
                                    If Not directorX = "" Then
                                        If DIRECTOR = "" Then
                                            DIRECTOR = directorX
                                        Else
                                            DIRECTOR += ", " + directorX
                                        End If
                                    End If
                                End If

                                ii = ii + 1
                            End While
                            While DIRECTOR.Contains("  ")
                                DIRECTOR = DIRECTOR.Replace("  ", " ")
                            End While
                            If Not DIRECTOR = "" Then t.DIRECTOR = DIRECTOR
                            Exit While
                        End If
                    End While
                    End Using
                Catch ex As Exception

                End Try

                Try
                    HTML_secundario = ""
                    Using swa As New StreamReader(F_temporal, System.Text.Encoding.Default, True)
                    While Not swa.EndOfStream
                        If Not HTML_secundario.Contains("<dt>Pa&iacute;s</dt>") Then

                            HTML_secundario = swa.ReadLine
                        Else

                            ' From the country header, lines are read until one contains ".jpg" or
                            ' "title=", which is the flag image line.
                            While Not HTML_secundario.Contains(".jpg") And Not HTML_secundario.Contains("title=")
                                HTML_secundario = swa.ReadLine
                            End While

                            HTML_secundario = HTML_secundario.Replace("""", "'")
                            ' Example: <img src='/f.jpg' title='Spain' border='0'> splits into
                            ' three pieces, and piece 1 is "Spain". If the line lacks those
                            ' markers, trozos(1) throws and PAIS is set to empty.
                            HTML_secundario = HTML_secundario.Replace("title='", "·").Replace("' border='", "·")
                            Dim trozos() As String = HTML_secundario.Split("·")
                            PAIS = trozos(1)
                            Exit While
                        End If
                    End While
                    End Using
                Catch ex As Exception
                    PAIS = ""
                End Try
                If Not PAIS = "" Then t.PAIS = PAIS
                Try
                    HTML_secundario = ""
                    Using swa As New StreamReader(F_temporal, System.Text.Encoding.Default, True)
                    While Not swa.EndOfStream
                        If Not HTML_secundario.Contains("<dt>A&ntilde;o</dt>") Then
                            HTML_secundario = swa.ReadLine
                        Else

                            ' The year may sit several lines below its header, so reading
                            ' continues until the closing </dd> line.
                            While Not HTML_secundario.Contains("</dd>")
                                HTML_secundario = swa.ReadLine
                            End While
                            HTML_secundario = HTML_secundario.Replace("<dd>", "").Replace("</dd>", "")
                            While HTML_secundario.Contains("  ")
                                HTML_secundario = HTML_secundario.Replace("  ", " ")
                            End While
                            While HTML_secundario.StartsWith(" ")
                                HTML_secundario = HTML_secundario.Substring(1)
                            End While

                            ' Only the first four characters are kept. "<dd>  1999 </dd>" becomes
                            ' "1999 " after cleanup and then "1999", and a non-numeric result
                            ' leaves AÑO empty.
                            If HTML_secundario.Length > 4 Then
                                HTML_secundario = HTML_secundario.Substring(0, 4)
                            End If

                            If IsNumeric(HTML_secundario) Then AÑO = HTML_secundario
                            Exit While
                        End If
                    End While
                    End Using
                Catch ex As Exception
                    AÑO = ""
                End Try
                If Not AÑO = "" Then t.AÑO = AÑO
                Try
                    HTML_secundario = ""
                    Using swa As New StreamReader(F_temporal, System.Text.Encoding.Default, True)
                    While Not swa.EndOfStream
                        If Not HTML_secundario.Contains("<dt>G&eacute;nero</dt>") Then
                            HTML_secundario = swa.ReadLine
                        Else
                            ' Two lines are read after the genre header, and only the second of
                            ' them is parsed as the genre line.
                            HTML_secundario = swa.ReadLine
                            HTML_secundario = swa.ReadLine
                            HTML_secundario = HTML_secundario.Replace("""", "'")
                            HTML_secundario = HTML_secundario.Replace("'>", "·").Replace("</a>", "·")
                            Dim trozos() As String = HTML_secundario.Split("·")
                            Dim ii As Integer = 0
                            While ii < trozos.Length
                                ' Pieces containing "/" are link targets and pieces containing "<"
                                ' are leftover tags. Only plain genre names are joined with ", ".
                                If Not trozos(ii).Contains("/") And Not trozos(ii).Contains("<") Then
                                    Dim generoX As String = trozos(ii)
                                    While generoX.StartsWith(" ")
                                        generoX = generoX.Substring(1)
                                    End While
                                    If Not generoX = "" Then
                                        If GENERO = "" Then
                                            GENERO = generoX
                                        Else
                                            GENERO += ", " + generoX
                                        End If
                                    End If
                                End If

                                ii = ii + 1
                            End While
                            Exit While
                        End If
                    End While
                    End Using
                Catch ex As Exception
                End Try
                If Not GENERO = "" Then t.GENERO = GENERO

                Try
                    ' The synopsis is read only if the header appears in the downloaded page. Only
                    ' the single line after the header is taken.
                    If HTML_general.Contains("<dt>Sinopsis</dt>") Then
                        Dim inicio As Boolean = False
                        Dim trozo As String = ""
                        Using swa As New StreamReader(F_temporal, System.Text.Encoding.Default, True)
                        'SINOPSIS
                        While Not swa.EndOfStream
                            trozo = swa.ReadLine
                            If inicio = True Then
                                Dim sinopsis As String = trozo
                                sinopsis = sinopsis.Replace("""", "'")
                                sinopsis = sinopsis.Replace("<dd>", "")
                                sinopsis = sinopsis.Replace("&quot;", "")
                                ' Quotes, the dd tags and the "(FILMAFFINITY)" source mark are
                                ' removed. Non-empty text is prefixed with "SINOPSIS: ", and an
                                ' empty result leaves SINOPSIS blank.
                                sinopsis = sinopsis.Replace("(FILMAFFINITY)", "")
                                sinopsis = sinopsis.Replace("</dd>", "")
                                While sinopsis.StartsWith(" ")
                                    sinopsis = sinopsis.Substring(1)
                                End While
                                If Not sinopsis = "" Then
                                    sinopsis = "SINOPSIS: " + sinopsis
                                    t.SINOPSIS = sinopsis
                                Else
                                    t.SINOPSIS = ""
                                End If
                                Exit While
                            End If
                            If inicio = False Then
                                If trozo.Contains("<dt>Sinopsis</dt>") Then
                                    inicio = True
                                End If
                            End If
                        End While
                        End Using
                    Else
                        t.SINOPSIS = ""
                    End If
                Catch ex As Exception
                    t.SINOPSIS = ""
                End Try

                ' Cover images are fetched only when FA_DESCARGAR_IMAGENES is set.
                If FA_DESCARGAR_IMAGENES = True Then

                    Try
                        Dim URL_imagen As String = ""
                        contents = HTML_general.Replace("""", "'")
                        If contents.Contains("<a class='lightbox' href='") = True Then
                            ' The page is split at each lightbox link start and at each "'
                            ' title='", and the fourth piece of that split is used as the image
                            ' address.
                            contents = contents.Replace("<a class='lightbox' href='", "·")
                            contents = contents.Replace("' title='", "·")
                            Dim trozos() As String = contents.Split("·")
                            URL_imagen = trozos(3)
                            Dim LF_IMG As String = My.Computer.FileSystem.GetTempFileName
                            ' Downloads to a temporary file with a 10000 ms timeout, overwriting
                            ' the file and without showing a progress UI.
                            My.Computer.Network.DownloadFile(URL_imagen, LF_IMG, "", "", False, 10000, True)
                            If My.Computer.FileSystem.FileExists(LF_IMG) Then
                                Dim LF_IMG_FINAL As String = d_imagenes + titulo + ".jpg"
                                ' The cover is saved as d_imagenes + titulo + ".jpg" only when
                                ' that resolved path stays inside d_imagenes. A title containing
                                ' ".." or separators therefore cannot put the file elsewhere, and
                                ' the temporary download is deleted either way.
                                If RutaDentroDeCarpeta(d_imagenes, LF_IMG_FINAL) Then
                                    My.Computer.FileSystem.CopyFile(LF_IMG, LF_IMG_FINAL, True)
                                End If
                                My.Computer.FileSystem.DeleteFile(LF_IMG)
                            End If
                        Else
                            'NO TIENE IMAGEN
                        End If
                        t.NOMBRE = titulo
                    Catch ex As Exception

                    End Try

                End If
            End If
            My.Computer.FileSystem.DeleteFile(F_temporal)
        Catch ex As Exception

        End Try
        Try
            ' The output order is fixed: NOMBRE, ACTORES, AÑO, DIRECTOR, GENERO, PAIS, and then
            ' SINOPSIS, written without a trailing newline. Readers of F_RUTA depend on this line
            ' order.
            Dim swa As New StreamWriter(F_RUTA, False, System.Text.Encoding.Default)
            swa.WriteLine(t.NOMBRE)
            swa.WriteLine(t.ACTORES)
            swa.WriteLine(t.AÑO)
            swa.WriteLine(t.DIRECTOR)
            swa.WriteLine(t.GENERO)

            swa.WriteLine(t.PAIS)
            swa.Write(t.SINOPSIS)
            swa.Close()
        Catch ex As Exception

        End Try

    End Sub
#End Region


    ' ############################################################################################################################
#Region "DECLARACION DE COMPONENTES GLOBALES"


#End Region


End Class
