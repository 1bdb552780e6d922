Imports System.Web
Imports System.Text
Imports System.Net
Imports System.IO
Imports System.DateTime
Imports System.Math
Imports System.Web.UI.WebControls
Imports System.Drawing.Image
Imports System.Drawing.Size
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Windows.Forms


''' <summary>
''' Looks up one film on filmaffinity and writes what it finds to a text file. Each field is read by
''' scanning the saved page for its &lt;dt&gt; label, and a field that is not found stays empty.
''' </summary>
Public Class filmaffinity

    ''' <summary>
    ''' This is the language segment of the search URL.
    ''' </summary>
    Private IDIOMA_BUSQUEDA As String = "es" 'es/en/

    ''' <summary>
    ''' By default no poster is downloaded.
    ''' </summary>
    Private FA_DESCARGAR_IMAGENES As Boolean = False


    'ESTE SCRIPT COMPRUEBA DOS TIPOS DE PAGINAS, LAS  DE BUSQUEDA MULTIPLE Y LAS DE BUSQUEDA DIRECTA

    Public d_imagenes As String
  

    Structure PELICULA

        'INFO WEB

        Public NOMBRE As String

        Public PUNTUACION As String

        'INFO FICHA

        Public ACTORES As String
        Public DIRECTOR As String

        Public PAIS As String
        Public GENERO As String

        Public AÑO As String

        Public CALIDAD As String

        Public BLOQUEO As String

        Public GUION As String

        Public MUSICA As String

        Public FOTOGRAFIA As String

        Public PRODUCTORA As String

        Public PREMIOS As String


        Public SINOPSIS As String

        'NO IMPORTA SU VALOR, SOLO EXISTE PARA QUE LA DEFINICIÓN DE LA ESTRUCTURA DE LA PELICULA SEA MAS CLARA

        Public NULO As String

    End Structure

    Public Sub DescargarImagenes(ByVal estado As Boolean)
        FA_DESCARGAR_IMAGENES = estado
    End Sub

    ''' <summary>
    ''' The path is used as a text prefix, so it needs a trailing separator.
    ''' </summary>
    Public Sub SetRutaImagenes(ByVal ruta As String)
        d_imagenes = ruta
    End Sub

    Private Shared Function RutaDentroDeCarpeta(ByVal prefijo As String, ByVal ruta As String) As Boolean
        ' The "x" makes GetDirectoryName return the folder part of the prefix. For example,
        ' "C:\imgs\" gives "C:\imgs", and "C:\imgs\pre" also gives "C:\imgs".
        Dim carpeta As String = Path.GetDirectoryName(Path.GetFullPath(prefijo & "x"))
        Dim destino As String = Path.GetFullPath(ruta)
        ' The trailing separator stops "C:\imgs2\a.jpg" from matching the folder "C:\imgs".
        carpeta = carpeta.TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Return destino.StartsWith(carpeta, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' An empty URL_AUX searches by titulo, and otherwise URL_AUX is fetched as given. Every error
    ''' is swallowed, and the output file is still written with whatever was filled in.
    ''' </summary>
    Public Sub buscarInfo(ByVal titulo As String, ByVal fila As Integer, ByVal URL_AUX As String, ByVal F_RUTA As String)

        ' Every field starts as "", so a section that fails still produces an empty line in the
        ' output.
        Dim PELICULA_INFO As PELICULA
        PELICULA_INFO.NOMBRE = titulo
        PELICULA_INFO.ACTORES = ""
        PELICULA_INFO.AÑO = ""
        PELICULA_INFO.BLOQUEO = ""
        PELICULA_INFO.CALIDAD = ""
        PELICULA_INFO.DIRECTOR = ""
        PELICULA_INFO.GENERO = ""
        PELICULA_INFO.PUNTUACION = ""
        PELICULA_INFO.PAIS = ""
        PELICULA_INFO.GUION = ""
        PELICULA_INFO.MUSICA = ""
        PELICULA_INFO.PRODUCTORA = ""
        PELICULA_INFO.FOTOGRAFIA = ""
        PELICULA_INFO.PREMIOS = ""
        PELICULA_INFO.SINOPSIS = ""
        PELICULA_INFO.NULO = ""


        'LISTADO DE PRUEBA
        'http://www.filmaffinity.com/es/advsearch.php?keywordsSearch=pel%C3%ADcula&stext=los%20otros&input_keywordText=pel%C3%ADcula&genre=30% (PARA CAMBIAR LOS VALORES DE GENERO)%20&director=&actors=&y_fromyear=1950&country=2&y_toyear=2010&input_genre=30&input_country=2


        '1-PASO: PRIMERO COGER EL HTML DE LA PAGINA WEB

        Dim reader As IO.StreamReader
        Dim responseData As String

        Dim ruta_imagen As String
        Dim texto_auxiliar As String
        Dim linea_actual As String
        Dim ruta_archivo As String = ""
        Dim ruta_archivo_imagen As String = ""

        Dim ACTORES As String
        Dim DIRECTOR As String
        Dim PAIS As String
        Dim AÑO As String
        Dim GENERO As String


        Try

            responseData = ""
            ACTORES = ""
            DIRECTOR = ""
            PAIS = ""
            AÑO = ""
            GENERO = ""
            linea_actual = ""

            'SI TODAVIA NO EXISTE UN ENLACE PARA LA WEB QUE QUEREMOS COMPROBAR, SE AÑADE
            'SI YA EXISTE UN ENLACE PREVIO, SIGNIFICA QUE HEMOS REALIZADO UNA BUSQUEDA DE UN TÍTULO ANTERIORMENTE
            'YA QUE ES IMPOSIBLE LLEGAR A ESTA PARTE DEL CODIGO SIN HABER REALIZADO UNA PRIMERA BUSQUEDA

            Dim peticion As WebRequest

            'SI SE TRATA DE UNA BUSQUEDA SIMPLE
            If URL_AUX = "" Then

                peticion = HttpWebRequest.Create("http://www.filmaffinity.com/" & IDIOMA_BUSQUEDA & "/search.php?stext=" & Uri.EscapeDataString(titulo) & "&stype=all")

                'SI SE TRATA DE UNA NUEVA BUSQUEDA PERO A PARTIR DEL ENLACE DE ANTERIORES BUSQUEDAS
            Else

                peticion = HttpWebRequest.Create(URL_AUX)

            End If


            ' GetResponse throws on HTTP errors, which ends in the outer Catch. Only the title
            ' then reaches the output file.
            Dim response As WebResponse = peticion.GetResponse

            reader = New IO.StreamReader(response.GetResponseStream, System.Text.Encoding.Default, True)

            texto_auxiliar = reader.ReadToEnd
            ' responseData keeps the full page for the synopsis check and the image step, because
            ' texto_auxiliar is reused.
            responseData = texto_auxiliar 'responseData es el html de la primera página que se visita
            reader.Close()

            'NOS LO PASAMOS A UN FICHERO TEMPORAL --- VERDE


            ruta_archivo = My.Computer.FileSystem.GetTempFileName()

            ' The page is saved to disk so that each field search can reread it from the start
            ' with its own reader.
            Dim SaveFile As New StreamWriter(ruta_archivo, False, System.Text.Encoding.Default)
            SaveFile.Write(texto_auxiliar)
            SaveFile.Close()

            'SI RECONOCE UNA WEB DE MUCHOS RESULTADOS
            If texto_auxiliar.ToLower.Contains("resultados por título") = True Or texto_auxiliar.ToLower.Contains(" resultados.") = True Or My.Computer.Keyboard.CtrlKeyDown = True Then

                ' "varios" marks a page listing several results, or a run with Ctrl held. No field
                ' is parsed in that case.
                PELICULA_INFO.NOMBRE = "varios"

                ' This jumps past both parsing and the image step, so only "varios" and empty
                ' lines are written.
                Exit Try

            Else 'SI ES WEB UNICA         


                texto_auxiliar = "" 'limpiamos la auxiliar


                'BUSCAR ACTORES

                Try
                    ACTORES = ""

                    Dim STRING_AUXILIAR As String
                    Using reader2 As New StreamReader(ruta_archivo, System.Text.Encoding.Default, True)

                    Do While reader2.EndOfStream = False
                        If linea_actual.Contains("<dt>Reparto</dt>") = False Then

                            ' The label test runs on the previously read line, so the value is
                            ' taken from the line after the <dt> label.
                            linea_actual = reader2.ReadLine()

                        Else

                            linea_actual = reader2.ReadLine()

                            'si lo hace con respecto a un div de imagenes, hay que tener cuidado con las comillas simples y las dobles en el dato a sacar
                            'esto es con respecto al script del pais (linea_actual)
                            linea_actual = linea_actual.Replace(Chr(34), "'")

                            'si lo hace con respecto a un div de imagenes (en el caso del pais)
                            linea_actual = linea_actual.Replace("<dd><a href='", "").Replace("</a></dd>", "")
                            ' Each link becomes "·" separators. For example, <dd><a
                            ' href='/a.html'>Ana</a>, <a href='/b.html'>Luis</a></dd> becomes
                            ' "/a.html·Ana·/b.html·Luis".
                            linea_actual = linea_actual.Replace("'>", "·").Replace("</a>, <a href='", "·")

                            Dim Lista() As String
                            Lista = linea_actual.Split("·"c)

                            'ME ELIMINA LA DESCRIPCION DE PERSONAJES

                            'ANALIZAMOS PERSONA POR PERSONA PARA ELIMINAR LA DESCRIPCIÓN INCLUIDA SI LA HAY

                            For i As Integer = 0 To Lista.Length - 1

                                ' This drops the href pieces from the split, leaving only names. A
                                ' name that itself contains "/" is dropped as well.
                                If Lista(i).Contains("/") = False Then 'si esta descripcion, tiene una '/'

                                    STRING_AUXILIAR = Lista(i)

                                    While STRING_AUXILIAR.StartsWith(" ")
                                        STRING_AUXILIAR = STRING_AUXILIAR.Substring(1)
                                    End While

                                    If STRING_AUXILIAR <> "" Then

                                        If ACTORES = "" Then
                                            ACTORES = STRING_AUXILIAR
                                        Else
                                            ACTORES = ACTORES & ", " & STRING_AUXILIAR
                                        End If

                                    End If

                                End If

                            Next

                            'BORRAMOS LOS DOBLES ESPACIOS
                            While ACTORES.Contains("  ")
                                ACTORES = ACTORES.Replace("  ", " ")
                            End While

                            ' If the line after the first label yields nothing, the loop ends and
                            ' no later label is tried.
                            If ACTORES = "" Then
                                Exit Do
                            End If

                            PELICULA_INFO.ACTORES = ACTORES

                            Exit Do 'una vez obtenido el primer vector, se sale

                        End If

                    Loop

                    End Using

                Catch ex As Exception

                End Try


                'BUSCAR DIRECTOR

                Try

                    DIRECTOR = ""

                    Dim STRING_AUXILIAR As String
                    Using reader2 As New StreamReader(ruta_archivo, System.Text.Encoding.Default, True)

                    Do While reader2.EndOfStream = False
                        If linea_actual.Contains("<dt>Director</dt>") = False Then

                            linea_actual = reader2.ReadLine()

                        Else

                            linea_actual = reader2.ReadLine()

                            'si lo hace con respecto a un div de imagenes, hay que tener cuidado con las comillas simples y las dobles en el dato a sacar
                            'esto es con respecto al script del pais (linea_actual)
                            linea_actual = linea_actual.Replace(Chr(34), "'")

                            'si lo hace con respecto a un div de imagenes (en el caso del pais)
                            linea_actual = linea_actual.Replace("<dd><a href='", "").Replace("</a></dd>", "")
                            linea_actual = linea_actual.Replace("'>", "·").Replace("</a>, <a href='", "·")

                            Dim Lista() As String
                            Lista = linea_actual.Split("·"c)

                            For i As Integer = 0 To Lista.Length - 1

                                If Lista(i).Contains("/") = False Then 'si esta descripcion, tiene una '/'

                                    STRING_AUXILIAR = Lista(i)

                                    While STRING_AUXILIAR.StartsWith(" ")
                                        STRING_AUXILIAR = STRING_AUXILIAR.Substring(1)
                                    End While

                                    If STRING_AUXILIAR <> "" Then

                                        If DIRECTOR = "" Then
                                            DIRECTOR = STRING_AUXILIAR
                                        Else
                                            DIRECTOR = DIRECTOR & ", " & STRING_AUXILIAR

                                        End If

                                    End If

                                End If

                            Next

                            'BORRAMOS LOS DOBLES ESPACIOS
                            While DIRECTOR.Contains("  ")
                                DIRECTOR = DIRECTOR.Replace("  ", " ")
                            End While

                            If DIRECTOR = "" Then
                                Exit Do
                            End If

                            PELICULA_INFO.DIRECTOR = DIRECTOR


                            Exit Do 'una vez obtenido el primer vector, se sale

                        End If

                    Loop

                    End Using

                Catch ex As Exception

                End Try


                'BUSCAR PAIS

                Try
                    linea_actual = ""

                    Using reader2 As New StreamReader(ruta_archivo, System.Text.Encoding.Default, True)

                    Do While reader2.EndOfStream = False
                        If linea_actual.Contains("<dt>Pa&iacute;s</dt>") = False Then

                            linea_actual = reader2.ReadLine()

                        Else

                            ' This skips forward to the line carrying the flag image. Past end of
                            ' file ReadLine returns Nothing and Contains throws, which the Catch
                            ' turns into an empty country.
                            Do While linea_actual.Contains(".jpg") = False And linea_actual.Contains("title=") = False
                                linea_actual = reader2.ReadLine()
                            Loop

                            'si lo hace con respecto a un div de imagenes, hay que tener cuidado con las comillas simples y las dobles en el dato a sacar
                            'esto es con respecto al script del pais (linea_actual)
                            linea_actual = linea_actual.Replace(Chr(34), "'")

                            'si lo hace con respecto a un div de imagenes (en el caso del pais)
                            linea_actual = linea_actual.Replace("title='", "·").Replace("' border='", "·")

                            Dim Lista() As String
                            Lista = linea_actual.Split("·"c)

                            ' For example, <img src='flag.jpg' title='España' border='0'> splits
                            ' into ["<img src='flag.jpg' ", "España", "0'>"]. With no title= on
                            ' the line, index 1 throws and the Catch clears PAIS.
                            PAIS = Lista(1)

                            Exit Do 'una vez obtenido el primer vector, se sale

                        End If

                    Loop

                    End Using


                Catch ex As Exception
                    PAIS = ""
                End Try

                If PAIS <> "" Then
                    PELICULA_INFO.PAIS = PAIS
                End If


                'BUSCAR AÑO

                Try
                    linea_actual = ""

                    Using reader2 As New StreamReader(ruta_archivo, System.Text.Encoding.Default, True)

                    Do While reader2.EndOfStream = False
                        If linea_actual.Contains("<dt>A&ntilde;o</dt>") = False Then

                            linea_actual = reader2.ReadLine()

                        Else

                            ' The year may sit on a later line, so reading continues until the
                            ' closing </dd>.
                            Do While linea_actual.Contains("</dd>") = False
                                linea_actual = reader2.ReadLine()
                            Loop

                            linea_actual = linea_actual.Replace("<dd>", "").Replace("</dd>", "")

                            While linea_actual.Contains("  ")
                                linea_actual = linea_actual.Replace("  ", " ")
                            End While

                            While linea_actual.StartsWith(" ")
                                linea_actual = linea_actual.Substring(1)
                            End While

                            ' Only the first four characters are kept. For example, "2001
                            ' (rodaje)" becomes "2001".
                            If linea_actual.Length > 4 Then
                                linea_actual = linea_actual.Substring(0, 4)
                            End If

                            ' A non-numeric start leaves AÑO empty rather than storing text.
                            If IsNumeric(linea_actual) = False Then
                                Exit Do
                            End If

                            AÑO = linea_actual

                            Exit Do 'una vez obtenido el primer vector, se sale

                        End If

                    Loop

                    End Using

                Catch ex As Exception
                    AÑO = ""
                End Try

                If AÑO <> "" Then
                    PELICULA_INFO.AÑO = AÑO
                End If


                'BUSCAR GENERO

                Try
                    linea_actual = ""

                    Dim STRING_AUXILIAR As String
                    Using reader2 As New StreamReader(ruta_archivo, System.Text.Encoding.Default, True)

                    Do While reader2.EndOfStream = False
                        If linea_actual.Contains("<dt>G&eacute;nero</dt>") = False Then

                            linea_actual = reader2.ReadLine()

                        Else

                            linea_actual = reader2.ReadLine()
                            ' The genre links are on the second line after the label, not the
                            ' first.
                            linea_actual = reader2.ReadLine() 'salta a la segunda linea del html, donde hemos saltado

                            'si lo hace con respecto a un div de imagenes, hay que tener cuidado con las comillas simples y las dobles en el dato a sacar
                            'esto es con respecto al script del pais (linea_actual)
                            linea_actual = linea_actual.Replace(Chr(34), "'")

                            linea_actual = linea_actual.Replace("'>", "·").Replace("</a>", "·")

                            Dim Lista() As String
                            Lista = linea_actual.Split("·"c)

                            For i As Integer = 0 To Lista.Length - 1

                                ' This excludes href paths and leftover tags, keeping only the
                                ' link texts.
                                If Lista(i).Contains("/") = False And Lista(i).Contains("<") = False Then

                                    STRING_AUXILIAR = Lista(i)

                                    While STRING_AUXILIAR.StartsWith(" ")
                                        STRING_AUXILIAR = STRING_AUXILIAR.Substring(1)
                                    End While

                                    If STRING_AUXILIAR <> "" Then

                                        If GENERO = "" Then
                                            GENERO = STRING_AUXILIAR
                                        Else
                                            GENERO = GENERO & ", " & STRING_AUXILIAR
                                        End If

                                    End If

                                End If

                            Next

                            Exit Do 'una vez obtenido el primer vector, se sale

                        End If

                    Loop

                    End Using


                Catch ex As Exception
                    PAIS = ""
                End Try

                If GENERO <> "" Then
                    PELICULA_INFO.GENERO = GENERO
                End If

                'BUSCAR SINOPSIS
                Try
                    ' This checks the whole page first, so the file is scanned only when a
                    ' synopsis label exists.
                    If responseData.Contains("<dt>Sinopsis</dt>") = True Then

                        Dim sinopsis_sigue As Boolean = False
                        'LA SIGUIENTE LINEA NOS COGE LA SINOPSIS
                        texto_auxiliar = ""
                        Using reader2 As New StreamReader(ruta_archivo, System.Text.Encoding.Default, True)
                        Dim linea_sinopsis As String
                        Do While reader2.EndOfStream = False

                            texto_auxiliar = reader2.ReadLine()

                            ' sinopsis_sigue set means the label was on the previous line, so this line
                            ' is taken as the synopsis. Only that one line is used.
                            If sinopsis_sigue = True Then

                                    linea_sinopsis = texto_auxiliar

                                    linea_sinopsis = linea_sinopsis.Replace(Chr(34), "'")
                                    linea_sinopsis = linea_sinopsis.Replace("<dd>", "")
                                    linea_sinopsis = linea_sinopsis.Replace("&quot;", "")
                                    linea_sinopsis = linea_sinopsis.Replace("(FILMAFFINITY)", "")
                                    linea_sinopsis = linea_sinopsis.Replace("</dd>", "")

                                    While linea_sinopsis.StartsWith(" ")
                                        linea_sinopsis = linea_sinopsis.Substring(1)
                                    End While

                                    If linea_sinopsis <> "" Then
                                        linea_sinopsis = "SINOPSIS: " & linea_sinopsis
                                        PELICULA_INFO.SINOPSIS = linea_sinopsis
                                        ' Exit Try leaves the loop at once, whether or not text
                                        ' was found.
                                        Exit Try
                                    Else
                                        PELICULA_INFO.SINOPSIS = ""
                                        Exit Try
                                    End If

                            End If

                            If sinopsis_sigue = False Then

                                If texto_auxiliar.Contains("<dt>Sinopsis</dt>") = True Then
                                    sinopsis_sigue = True
                                End If

                            End If


                        Loop
                        End Using

                    Else
                        PELICULA_INFO.SINOPSIS = ""
                    End If

                Catch ex As Exception
                    PELICULA_INFO.SINOPSIS = ""
                End Try

            End If

            'COGEMOS LA IMAGEN

            If FA_DESCARGAR_IMAGENES = True Then

                Try

                    ruta_imagen = ""

                    texto_auxiliar = responseData.Replace(Chr(34), "'")

                    If texto_auxiliar.Contains("<a class='lightbox' href='") Then

                        texto_auxiliar = texto_auxiliar.Replace("<a class='lightbox' href='", "·")
                        texto_auxiliar = texto_auxiliar.Replace("' title='", "·")

                        Dim Lista() As String
                        Lista = texto_auxiliar.Split("·"c)

                        ' The index counts pieces produced by both markers, and also by any "·"
                        ' already in the page. If there are fewer pieces, the index is out of
                        ' range, the Catch runs and no image is saved.
                        ruta_imagen = Lista(3) 'la ruta de la imagen, siempre esta en la posicion 3

                        ruta_archivo_imagen = My.Computer.FileSystem.GetTempFileName()

                        ' The arguments are no user or password, no UI, a 100000 ms (100 s)
                        ' timeout, and overwrite. Overwrite is required because GetTempFileName
                        ' has already created the empty target file.
                        My.Computer.Network.DownloadFile(ruta_imagen, ruta_archivo_imagen, "", "", False, 100000, True)

                        If My.Computer.FileSystem.FileExists(ruta_archivo_imagen) = True Then

                            ' d_imagenes is joined as plain text, so it needs a trailing separator
                            ' for the file to land inside that folder.
                            Dim ruta_imagen_salvada As String = d_imagenes & titulo & ".jpg"

                            ' A title such as "..\x" resolves outside d_imagenes, so no copy is
                            ' made for it.
                            If RutaDentroDeCarpeta(d_imagenes, ruta_imagen_salvada) = True Then
                                My.Computer.FileSystem.CopyFile(ruta_archivo_imagen, ruta_imagen_salvada, True)
                            End If
                        End If

                    End If

                Catch ex As Exception

                End Try

            End If



        Catch ex As Exception

        Finally
            Try
                If ruta_archivo <> "" Then File.Delete(ruta_archivo)
                If ruta_archivo_imagen <> "" Then File.Delete(ruta_archivo_imagen)
            Catch ex As Exception
            End Try
        End Try


        'ALMACENAMOS LA INFO EN EL FICHERO DE SALIDA
        Try

            ' The output file is overwritten. It has seven fields in a fixed order: name, actors,
            ' year, director, genre, country, synopsis. Empty fields keep their line so that
            ' positions hold.
            Dim ArchivoSalida As New StreamWriter(F_RUTA, False, System.Text.Encoding.Default)

            ArchivoSalida.WriteLine(PELICULA_INFO.NOMBRE)
            ArchivoSalida.WriteLine(PELICULA_INFO.ACTORES)
            ArchivoSalida.WriteLine(PELICULA_INFO.AÑO)
            ArchivoSalida.WriteLine(PELICULA_INFO.DIRECTOR)
            ArchivoSalida.WriteLine(PELICULA_INFO.GENERO)
            ArchivoSalida.WriteLine(PELICULA_INFO.PAIS)
            ' The last field is written without a trailing newline.
            ArchivoSalida.Write(PELICULA_INFO.SINOPSIS)

            ArchivoSalida.Close()

        Catch ex As Exception

        End Try

    End Sub

End Class
