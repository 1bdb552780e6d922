' Stand-in for outside servers: the film site, the update server, the library host and the news host
' that the program calls cannot be reached from here. This small HTTP proxy on 127.0.0.1 answers for
' them from the files in data\ beside the exe. Start: mono WebStandIn.exe [port] [data folder] (8181
' and data\ by default), then run the program with http_proxy=http://127.0.0.1:<port>. Any other host
' or path gets a 404.

''' <summary>
''' Plain HTTP/1.1 over a TcpListener: one request a connection, answered with Content-Length and
''' closed. Requests come in proxy form (GET http://host/path?query HTTP/1.1) or, for a browser or
''' curl pointed straight at it, as /path with a Host header.
''' </summary>
Module Servidor

    Public Class Respuesta
        Public Codigo As Integer = 404
        Public Tipo As String = "text/html; charset=windows-1252"
        Public Cuerpo As Byte() = New Byte() {}
        Public Ubicacion As String = ""
    End Class

    ''' <summary>
    ''' Pages are written in Windows-1252, the encoding the program reads them with
    ''' (Encoding.Default under LANG=es_ES.ISO-8859-1).
    ''' </summary>
    Public ReadOnly Pagina As Encoding = Encoding.GetEncoding(1252)

    Public d_datos As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")

    Sub Main(ByVal args As String())
        Dim puerto As Integer = 8181
        If args.Length > 0 Then puerto = CInt(args(0))
        If args.Length > 1 Then d_datos = args(1)
        Dim escucha As New TcpListener(IPAddress.Loopback, puerto)
        escucha.Start()
        Console.WriteLine("Stand-in web server on 127.0.0.1:" & puerto & " (data: " & d_datos & ")")
        Do
            Dim cliente As TcpClient = escucha.AcceptTcpClient()
            Dim hilo As New Thread(Sub() Atender(cliente))
            hilo.IsBackground = True
            hilo.Start()
        Loop
    End Sub

    Private Sub Atender(ByVal cliente As TcpClient)
        Try
            Using cliente
                Dim flujo As NetworkStream = cliente.GetStream()
                flujo.ReadTimeout = 10000
                Dim cabecera As String = LeerCabecera(flujo)
                If cabecera = "" Then Exit Sub
                Dim lineas As String() = cabecera.Split(New String() {vbCrLf}, StringSplitOptions.None)
                Dim partes As String() = lineas(0).Split(" "c)
                If partes.Length < 3 Then Exit Sub
                Dim metodo As String = partes(0).ToUpperInvariant()
                Dim destino As String = partes(1)

                Dim host As String = ""
                For Each linea As String In lineas.Skip(1)
                    If linea.ToLowerInvariant().StartsWith("host:") Then host = linea.Substring(5).Trim()
                Next
                If destino.ToLowerInvariant().StartsWith("http://") Then
                    destino = destino.Substring(7)
                    Dim barra As Integer = destino.IndexOf("/"c)
                    If barra < 0 Then
                        host = destino : destino = "/"
                    Else
                        host = destino.Substring(0, barra) : destino = destino.Substring(barra)
                    End If
                End If
                If host.Contains(":") Then host = host.Substring(0, host.IndexOf(":"c))
                host = host.ToLowerInvariant()

                Dim ruta As String = destino
                Dim consulta As String = ""
                If destino.Contains("?") Then
                    ruta = destino.Substring(0, destino.IndexOf("?"c))
                    consulta = destino.Substring(destino.IndexOf("?"c) + 1)
                End If

                Dim r As Respuesta
                If metodo = "GET" Or metodo = "HEAD" Then
                    r = Responder(host, ruta, LeerConsulta(consulta))
                Else
                    r = NoEncontrado()
                End If
                Escribir(flujo, r, metodo <> "HEAD")
                Console.WriteLine(metodo & " http://" & host & destino & " -> " & r.Codigo)
            End Using
        Catch ex As Exception
            Console.WriteLine("error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads up to the blank line that ends the request head; a GET has no body to read.
    ''' </summary>
    Private Function LeerCabecera(ByVal flujo As NetworkStream) As String
        Dim datos As New List(Of Byte)
        Do While datos.Count < 65536
            Dim b As Integer = flujo.ReadByte()
            If b < 0 Then Exit Do
            datos.Add(CByte(b))
            Dim n As Integer = datos.Count
            If n >= 4 AndAlso datos(n - 4) = 13 AndAlso datos(n - 3) = 10 AndAlso datos(n - 2) = 13 AndAlso datos(n - 1) = 10 Then
                Return Encoding.UTF8.GetString(datos.ToArray(), 0, n - 4)
            End If
        Loop
        Return ""
    End Function

    ''' <summary>
    ''' Query values are percent-decoded as UTF-8 (the way Uri escapes them); "+" is a space.
    ''' </summary>
    Private Function LeerConsulta(ByVal consulta As String) As Dictionary(Of String, String)
        Dim valores As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each par As String In consulta.Split("&"c)
            If par = "" Then Continue For
            Dim igual As Integer = par.IndexOf("="c)
            Dim clave As String = If(igual < 0, par, par.Substring(0, igual))
            Dim valor As String = If(igual < 0, "", par.Substring(igual + 1))
            valores(Uri.UnescapeDataString(clave.Replace("+", " "))) = Uri.UnescapeDataString(valor.Replace("+", " "))
        Next
        Return valores
    End Function

    Private Function Responder(ByVal host As String, ByVal ruta As String, ByVal consulta As Dictionary(Of String, String)) As Respuesta
        Select Case host
            Case "www.filmaffinity.com"
                Return SitioPeliculas.Responder(ruta, consulta)
            Case "www.videoapp-updates.example"
                If ruta = "/conexion/videorganizer_free_version_1564.html" Then Return Contestar(LeerDato("version.txt"))
            Case "files.example"
                ' Only a library that data\core holds is served; anything else is a 404, so the
                ' program keeps its own copy.
                Dim prefijo As String = "/updater/files/core/"
                If ruta.StartsWith(prefijo) Then
                    Dim nombre As String = Uri.UnescapeDataString(ruta.Substring(prefijo.Length))
                    Dim archivo As String = Path.Combine(d_datos, "core", nombre)
                    If nombre.EndsWith(".dll", StringComparison.OrdinalIgnoreCase) AndAlso nombre = Path.GetFileName(nombre) AndAlso File.Exists(archivo) Then
                        Return ContestarArchivo(archivo, "application/octet-stream")
                    End If
                End If
            Case "news.example"
                If ruta = "/servicios/noticias/newslog.html" Then Return Contestar(LeerDato("noticias.txt"))
        End Select
        Return NoEncontrado()
    End Function

    ''' <summary>
    ''' The lines of a data file, without its "#" comments and blank lines, joined by CRLF.
    ''' </summary>
    Private Function LeerDato(ByVal nombre As String) As String
        Dim lineas = File.ReadAllLines(Path.Combine(d_datos, nombre), Encoding.UTF8).Select(Function(l) l.Trim()).Where(Function(l) l <> "" AndAlso Not l.StartsWith("#"))
        Return String.Join(vbCrLf, lineas)
    End Function

    Public Function Contestar(ByVal contenido As String, Optional ByVal codigo As Integer = 200) As Respuesta
        Dim r As New Respuesta
        r.Codigo = codigo
        r.Cuerpo = Pagina.GetBytes(contenido)
        Return r
    End Function

    Public Function ContestarArchivo(ByVal ruta As String, ByVal tipo As String) As Respuesta
        Dim r As New Respuesta
        r.Codigo = 200
        r.Tipo = tipo
        r.Cuerpo = File.ReadAllBytes(ruta)
        Return r
    End Function

    Public Function Redirigir(ByVal url As String) As Respuesta
        Dim r As Respuesta = Contestar("<html><body><a href=""" & url & """>" & url & "</a></body></html>", 302)
        r.Ubicacion = url
        Return r
    End Function

    Public Function NoEncontrado() As Respuesta
        Return Contestar("<html><body><h1>404 Not Found</h1></body></html>", 404)
    End Function

    Private Sub Escribir(ByVal flujo As NetworkStream, ByVal r As Respuesta, ByVal conCuerpo As Boolean)
        Dim motivo As String = "OK"
        If r.Codigo = 302 Then motivo = "Found"
        If r.Codigo = 404 Then motivo = "Not Found"
        Dim cabecera As New StringBuilder
        cabecera.Append("HTTP/1.1 " & r.Codigo & " " & motivo & vbCrLf)
        cabecera.Append("Content-Type: " & r.Tipo & vbCrLf)
        cabecera.Append("Content-Length: " & r.Cuerpo.Length & vbCrLf)
        If r.Ubicacion <> "" Then cabecera.Append("Location: " & r.Ubicacion & vbCrLf)
        ' A client behind a proxy (Mono's HttpWebRequest) reads Proxy-Connection, not Connection:
        ' without it the connection counts as kept alive and the next request can go out on it
        ' while it is being closed here, and fail.
        cabecera.Append("Connection: close" & vbCrLf)
        cabecera.Append("Proxy-Connection: close" & vbCrLf & vbCrLf)
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(cabecera.ToString())
        flujo.Write(bytes, 0, bytes.Length)
        If conCuerpo Then flujo.Write(r.Cuerpo, 0, r.Cuerpo.Length)
        flujo.Flush()
    End Sub

End Module
