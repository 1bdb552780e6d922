' Stand-in for outside servers: the film site www.filmaffinity.com, answered from data\films.txt and
' data\posters\. Its pages carry each field on the lines where the program's parsers look for it
' (VideorganizerScripts' filmaffinity.buscarInfo, main.buscarInfo, buscarResultadosFA.getInfoActual).

Module SitioPeliculas

    Public Class Pelicula
        Public Id As String = ""
        Public Titulo As String = ""
        Public Año As String = ""
        Public Pais As String = ""
        Public Bandera As String = ""
        Public Director As String = ""
        Public Reparto As String = ""
        Public Genero As String = ""
        Public Sinopsis As String = ""
        Public Poster As String = ""
    End Class

    Private Const SITIO As String = "http://www.filmaffinity.com"
    Private Const POR_PAGINA As Integer = 20

    ''' <summary>
    ''' data\films.txt: one film a block of "clave: valor" lines, blocks apart by a blank line.
    ''' </summary>
    Private Function CargarPeliculas() As List(Of Pelicula)
        Dim lista As New List(Of Pelicula)
        Dim actual As Pelicula = Nothing
        For Each linea As String In File.ReadAllLines(Path.Combine(d_datos, "films.txt"), Encoding.UTF8)
            If linea.StartsWith("#") Then Continue For
            If linea.Trim() = "" Then
                actual = Nothing
                Continue For
            End If
            Dim dos As Integer = linea.IndexOf(":"c)
            If dos < 0 Then Continue For
            If actual Is Nothing Then
                actual = New Pelicula
                lista.Add(actual)
            End If
            Dim valor As String = linea.Substring(dos + 1).Trim()
            Select Case linea.Substring(0, dos).Trim().ToLowerInvariant()
                Case "id" : actual.Id = valor
                Case "titulo" : actual.Titulo = valor
                Case "año" : actual.Año = valor
                Case "pais" : actual.Pais = valor
                Case "bandera" : actual.Bandera = valor
                Case "director" : actual.Director = valor
                Case "reparto" : actual.Reparto = valor
                Case "genero" : actual.Genero = valor
                Case "sinopsis" : actual.Sinopsis = valor
                Case "poster" : actual.Poster = valor
            End Select
        Next
        Return lista
    End Function

    ''' <summary>
    ''' The words of a text, lower-cased and without accents, as a site search compares them.
    ''' "Amélie" and "amelie" give the same word; ".", ":" and apostrophes join, other signs split.
    ''' </summary>
    Private Function Palabras(ByVal texto As String) As String()
        Dim limpio As New StringBuilder
        For Each c As Char In texto.ToLowerInvariant().Normalize(NormalizationForm.FormD)
            If Char.IsLetterOrDigit(c) Then
                limpio.Append(c)
            ElseIf CharUnicodeInfo.GetUnicodeCategory(c) <> UnicodeCategory.NonSpacingMark AndAlso ".:'?¿!¡".IndexOf(c) < 0 Then
                limpio.Append(" "c)
            End If
        Next
        Return limpio.ToString().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>
    ''' The films whose field (title, or director/cast for those searches) holds every word searched.
    ''' </summary>
    Private Function Buscar(ByVal texto As String, ByVal tipo As String) As List(Of Pelicula)
        Dim buscadas As String() = Palabras(texto)
        If buscadas.Length = 0 Then Return New List(Of Pelicula)
        Return CargarPeliculas().Where(Function(p)
                                           Dim campo As String = p.Titulo
                                           If tipo = "director" Then campo = p.Director
                                           If tipo = "cast" Then campo = p.Reparto
                                           Dim suyas As String() = Palabras(campo)
                                           Return buscadas.All(Function(w) suyas.Contains(w))
                                       End Function).ToList()
    End Function

    Public Function Responder(ByVal ruta As String, ByVal consulta As Dictionary(Of String, String)) As Respuesta
        If ruta = "/es/search.php" Then
            Dim texto As String = If(consulta.ContainsKey("stext"), consulta("stext"), "")
            Dim tipo As String = If(consulta.ContainsKey("stype"), consulta("stype").ToLowerInvariant(), "all")
            Dim desde As Integer = 0
            If consulta.ContainsKey("from") Then Integer.TryParse(consulta("from"), desde)
            Dim halladas As List(Of Pelicula) = Buscar(texto, tipo)
            ' Like the site: a general search with a single match goes straight to the film.
            If tipo = "all" And halladas.Count = 1 Then Return Redirigir(SITIO & "/es/film" & halladas(0).Id & ".html")
            If desde < 0 OrElse desde >= halladas.Count Then Return Contestar(SinResultados(texto))
            Return Contestar(Resultados(texto, halladas, desde))
        End If

        Dim m As Match = Regex.Match(ruta, "^/es/film(\d+)\.html$")
        If m.Success Then
            Dim p As Pelicula = CargarPeliculas().FirstOrDefault(Function(x) x.Id = m.Groups(1).Value)
            If p IsNot Nothing Then Return Contestar(Ficha(p))
        End If

        If ruta.StartsWith("/imgs/posters/") Then
            Dim nombre As String = ruta.Substring("/imgs/posters/".Length)
            If CargarPeliculas().Any(Function(x) x.Poster = nombre) Then
                Return ContestarArchivo(Path.Combine(d_datos, "posters", nombre), "image/jpeg")
            End If
        End If

        Return NoEncontrado()
    End Function

    ''' <summary>
    ''' Names as links: &lt;a href="/es/search.php?..."&gt;Name&lt;/a&gt;, &lt;a ...&gt;Name2&lt;/a&gt;
    ''' (the parsers drop the pieces holding "/", that is the hrefs).
    ''' </summary>
    Private Function Enlaces(ByVal nombres As String, ByVal tipo As String) As String
        Dim trozos = nombres.Split(","c).Select(Function(n) n.Trim()).Where(Function(n) n <> "")
        Return String.Join(", ", trozos.Select(Function(n) "<a href=""/es/search.php?stype=" & tipo & "&amp;stext=" & Uri.EscapeDataString(n) & """>" & n & "</a>"))
    End Function

    Private Function Cabecera(ByVal titulo As String) As String
        Return "<!DOCTYPE html>" & vbCrLf &
            "<html lang=""es"">" & vbCrLf &
            "<head>" & vbCrLf &
            "<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252"">" & vbCrLf &
            "<title>" & titulo & " - FilmAffinity</title>" & vbCrLf &
            "<link rel=""search"" type=""application/opensearchdescription+xml"" href=""/es/opensearch.xml"" title=""FilmAffinity"">" & vbCrLf &
            "</head>" & vbCrLf &
            "<body>" & vbCrLf &
            "<div id=""header""><a href=""/es/main.html"" title=""FilmAffinity"">FilmAffinity</a></div>" & vbCrLf
    End Function

    ''' <summary>
    ''' The film page. Each label sits alone on its line with the value on the next one (the genre
    ''' links on the second). The poster's lightbox link comes after exactly two " title=" attributes
    ''' (the header's), because the parsers split the page on both and take piece 3 as the poster URL.
    ''' </summary>
    Private Function Ficha(ByVal p As Pelicula) As String
        Dim poster As String = SITIO & "/imgs/posters/" & p.Poster
        Dim generos = p.Genero.Split(","c).Select(Function(g) g.Trim()).Where(Function(g) g <> "")
        Return Cabecera(p.Titulo & " (" & p.Año & ")") &
            "<h1 id=""main-title""><span itemprop=""name"">" & p.Titulo & "</span></h1>" & vbCrLf &
            "<div id=""movie-main-image-container""><a class=""lightbox"" href=""" & poster & """ title=""" & p.Titulo & """><img src=""" & poster & """ alt=""" & p.Titulo & """></a></div>" & vbCrLf &
            "<dl class=""movie-info"">" & vbCrLf &
            "<dt>T&iacute;tulo original</dt>" & vbCrLf &
            "<dd>" & p.Titulo & "</dd>" & vbCrLf &
            "<dt>A&ntilde;o</dt>" & vbCrLf &
            "<dd>" & p.Año & "</dd>" & vbCrLf &
            "<dt>Pa&iacute;s</dt>" & vbCrLf &
            "<dd><img src=""/imgs/countries/" & p.Bandera & ".jpg"" title=""" & p.Pais & """ border=""0""> " & p.Pais & "</dd>" & vbCrLf &
            "<dt>Director</dt>" & vbCrLf &
            "<dd>" & Enlaces(p.Director, "director") & "</dd>" & vbCrLf &
            "<dt>Reparto</dt>" & vbCrLf &
            "<dd>" & Enlaces(p.Reparto, "cast") & "</dd>" & vbCrLf &
            "<dt>G&eacute;nero</dt>" & vbCrLf &
            "<dd>" & vbCrLf &
            String.Join(", ", generos.Select(Function(g) "<a href=""/es/moviegenre.php?genre=" & Uri.EscapeDataString(g) & """>" & g & "</a>")) & "</dd>" & vbCrLf &
            "<dt>Sinopsis</dt>" & vbCrLf &
            "<dd>" & p.Sinopsis & "(FILMAFFINITY)</dd>" & vbCrLf &
            "</dl>" & vbCrLf &
            "</body>" & vbCrLf & "</html>" & vbCrLf
    End Function

    ''' <summary>
    ''' A results page (20 films from "desde"): "Resultados por título" marks it for the film parsers;
    ''' each film is the mc-poster / mc-title / mc-director / mc-cast lines buscarResultadosFA reads.
    ''' </summary>
    Private Function Resultados(ByVal texto As String, ByVal halladas As List(Of Pelicula), ByVal desde As Integer) As String
        Dim html As New StringBuilder(Cabecera("Búsqueda de " & Escapar(texto)))
        html.Append("<div class=""sub-header"">Resultados por título</div>" & vbCrLf)
        html.Append("<p>" & halladas.Count & " resultados.</p>" & vbCrLf)
        For Each p As Pelicula In halladas.Skip(desde).Take(POR_PAGINA)
            Dim enlace As String = "/es/film" & p.Id & ".html"
            html.Append("<div class=""movie-card"">" & vbCrLf)
            html.Append("<div class=""mc-poster"">" & vbCrLf)
            html.Append("<a href=""" & enlace & """><img src=""" & SITIO & "/imgs/posters/" & p.Poster & """ border=""0""></a>" & vbCrLf)
            html.Append("</div>" & vbCrLf)
            html.Append("<a class=""mc-title"" href=""" & enlace & """>" & p.Titulo & "</a>  (" & p.Año & ")   <img src=""/imgs/countries/" & p.Bandera & ".jpg"" title=""" & p.Pais & """ border=""0"" />" & vbCrLf)
            html.Append("<div class=""mc-director"">" & Enlaces(p.Director, "director") & "</div>" & vbCrLf)
            html.Append("<div class=""mc-cast"">" & Enlaces(p.Reparto, "cast") & "</div>" & vbCrLf)
            html.Append("</div>" & vbCrLf)
        Next
        html.Append("</body>" & vbCrLf & "</html>" & vbCrLf)
        Return html.ToString()
    End Function

    Private Function SinResultados(ByVal texto As String) As String
        Return Cabecera("Búsqueda de " & Escapar(texto)) &
            "<p>No se han encontrado coincidencias para " & Escapar(texto) & "</p>" & vbCrLf &
            "</body>" & vbCrLf & "</html>" & vbCrLf
    End Function

    Private Function Escapar(ByVal texto As String) As String
        Return texto.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;").Replace("""", "&quot;")
    End Function

End Module
