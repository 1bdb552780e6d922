''' <summary>
''' The stand-in web server (stubs/WebStandIn, copied to WebStandIn\ in the test output) started on a
''' free port for one test, with its own data folder or another one. While it runs it is this
''' process's proxy (Mono reads http_proxy only at start); a program started as a child reaches it
''' with http_proxy=Url. Registro keeps its console lines ("GET http://host/path -> 404").
''' </summary>
Friend Class ServidorStandIn
    Implements IDisposable

    Public ReadOnly Puerto As Integer
    Private ReadOnly servidor As Process
    Private ReadOnly lineas As New List(Of String)
    Private ReadOnly proxyAnterior As Net.IWebProxy = Net.WebRequest.DefaultWebProxy

    Public Sub New(Optional ByVal datos As String = Nothing)
        Dim escucha As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        escucha.Start()
        Puerto = CType(escucha.LocalEndpoint, Net.IPEndPoint).Port
        escucha.Stop()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WebStandIn", "WebStandIn.exe")
        Dim argumentos As String = """" & exe & """ " & Puerto & If(datos Is Nothing, "", " """ & datos & """")
        servidor = New Process With {.StartInfo = New ProcessStartInfo("mono", argumentos) With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        AddHandler servidor.OutputDataReceived, Sub(s, e)
                                                    If e.Data IsNot Nothing Then SyncLock lineas : lineas.Add(e.Data) : End SyncLock
                                                End Sub
        servidor.Start()
        servidor.BeginOutputReadLine()
        For i As Integer = 1 To 100
            Try
                Using New Net.Sockets.TcpClient("127.0.0.1", Puerto)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy(Url)
    End Sub

    Public ReadOnly Property Url As String
        Get
            Return "http://127.0.0.1:" & Puerto
        End Get
    End Property

    Public ReadOnly Property Registro As String()
        Get
            SyncLock lineas
                Return lineas.ToArray()
            End SyncLock
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Net.WebRequest.DefaultWebProxy = proxyAnterior
        If Not servidor.HasExited Then servidor.Kill()
        servidor.WaitForExit()
    End Sub

End Class
