Imports System.Windows.Forms
Imports JalnoNex

''' <summary>
''' The program run as on the machine it was written for (LANG=es_ES.ISO-8859-1: code page
''' 1252, culture es-ES) and with the servers it calls at every start answered by the stand-in web
''' server. Where the program ends its process (a newer version), it runs as a child process.
''' </summary>
Public Class EntornoTests
    Inherits Programa

    Private ReadOnly contador As String = Sistema.d_config & "UnableToConnect.ini"

    Private Shared Function Esperar(ByVal condicion As Func(Of Boolean), ByVal segundos As Integer) As Boolean
        Dim hasta As Date = Date.Now.AddSeconds(segundos)
        Do Until condicion()
            If Date.Now > hasta Then Return False
            Threading.Thread.Sleep(200)
        Loop
        Return True
    End Function

    ''' <summary>The program itself (JalnoNex.exe beside the tests) started under Mono with this proxy.</summary>
    Private Shared Function Arrancar(ByVal proxy As String) As Process
        Dim inicio As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "JalnoNex.exe") & """") With {
            .UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        inicio.EnvironmentVariables("http_proxy") = proxy
        Return Process.Start(inicio)
    End Function

    Private Shared Sub Terminar(ByVal programa As Process)
        If Not programa.HasExited Then programa.Kill()
        programa.WaitForExit()
    End Sub

    <Fact>
    Public Sub El_catalogo_con_acentos_se_lee_tal_como_lo_guardo_guardar_datos()
        Dim peliculas As String()() = {
            New String() {"Cañas y Barro", "No vista", "Victoria Vera, José Bódalo", "Rafael Romero Marchent", "España", "Drama, Época", "1978", "DVDRip", "12"},
            New String() {"La Niña de tus Ojos", "08 - Notable", "Penélope Cruz, Antonio Resines", "Fernando Trueba", "España", "Comedia, Música", "1998", "DivX", "07"}}
        EntrarComoAdministrador()
        Sistema.INICIADO = True
        m.lista_aux.Rows.Clear()
        For Each p As String() In peliculas
            Dim r As DataGridViewRow = m.lista.Rows(m.lista.Rows.Add())
            For i As Integer = 0 To 8
                r.Cells({"ctitulo", "cestado", "cactores", "cdirector", "cpais", "cgenero", "caño", "ccalidad", "clock_index"}(i)).Value = p(i)
            Next
            r.Cells("cformato").Value = "AVI"
        Next

        m.guardar_datos(False)
        m.cargar_datos()
        ' Its caller (CargarDirConcreto) hides the progress window cargar_datos leaves open.
        m.ocultar_progreso()

        Dim leidas = m.lista_aux.Rows.Cast(Of DataGridViewRow).Select(Function(r) {"a4", "a5", "a6", "a7", "a8", "a9", "a10", "a11", "a1"}.Select(Function(c) CStr(r.Cells(c).Value)).ToArray())
        Assert.Equal(peliculas, leidas.ToArray())
        ' Written in the machine's code page, as catalogues made on it are.
        Assert.Contains("<ACTORES> Penélope Cruz, Antonio Resines </ACTORES>", File.ReadAllText(Sistema.f_bbdd, Text.Encoding.GetEncoding(1252)))
    End Sub

    <Fact>
    Public Sub La_comprobacion_de_version_con_la_actual_borra_el_contador_de_fallos()
        File.WriteAllLines(contador, {"14/12/2026 10:00:00", "14/12/2026 11:00:00"})
        Using New ServidorStandIn
            updates.buscar_actualizaciones()
        End Using
        Assert.False(File.Exists(contador))
    End Sub

    <Fact>
    Public Sub La_descarga_de_librerias_deja_la_local_si_el_servidor_no_la_tiene()
        Dim local As String = Sistema.d_programa & "PhoenixLicenser.dll"
        Dim original As Byte() = File.ReadAllBytes(local)
        Using s As New ServidorStandIn
            JalnoNex.My.MyProject.Application.actualizarLibrerias()
            Assert.True(Esperar(Function() s.Registro.Contains("GET http://files.example/updater/files/core/PhoenixLicenser.dll -> 404"), 5))
        End Using
        Assert.Equal(original, File.ReadAllBytes(local))
    End Sub

    <Fact>
    Public Sub Las_noticias_nuevas_se_muestran_una_vez()
        Dim vistas As Integer = 0
        Using t As Timer = Contestar(Sub(f)
                                         If TypeOf f Is soporte Then
                                             vistas += 1
                                             f.Close()
                                         End If
                                     End Sub), s As New ServidorStandIn
            m.buscar_noticias()
            m.buscar_noticias()
        End Using
        Assert.Equal(1, vistas)
        Assert.Equal(3, CInt(File.ReadAllText(Sistema.d_programa & "newslog.dll")))
    End Sub

    <Fact>
    Public Sub Con_una_version_nueva_el_programa_borra_Licencias_y_espera_en_el_aviso()
        Dim datos As String = Path.Combine(Path.GetTempPath(), "version_nueva" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(datos)
        File.WriteAllText(Path.Combine(datos, "version.txt"), "1,565")
        Apartar(Sistema.d_licencias)
        Directory.CreateDirectory(Sistema.d_licencias)
        File.WriteAllText(Sistema.d_licencias & "licencia.dll", "x")
        Try
            Using s As New ServidorStandIn(datos)
                Dim programa As Process = Arrancar(s.Url)
                Try
                    Assert.True(Esperar(Function() Not Directory.Exists(Sistema.d_licencias), 30))
                    ' The notice waits on the user and the program ends after it: it neither goes on
                    ' to download the libraries nor ends meanwhile.
                    Threading.Thread.Sleep(2000)
                    Assert.False(programa.HasExited)
                    Assert.Contains("GET http://www.videoapp-updates.example/conexion/videorganizer_free_version_1564.html -> 200", s.Registro)
                    Assert.DoesNotContain(s.Registro, Function(l) l.Contains("files.example"))
                Finally
                    Terminar(programa)
                End Try
            End Using
        Finally
            Directory.Delete(datos, True)
        End Try
    End Sub

    <Fact>
    Public Sub El_arranque_no_espera_a_la_red_con_o_sin_servidores()
        ' The licence already accepted: the first window then checks the licence, which makes Licencias\.
        If Not File.Exists(Sistema.f_licenciaAceptada) Then File.WriteAllText(Sistema.f_licenciaAceptada, "14/12/2026 10:00:00")
        Apartar(Sistema.d_licencias)
        Dim proxy As String
        Using s As New ServidorStandIn
            proxy = s.Url
            Dim programa As Process = Arrancar(proxy)
            Try
                Assert.True(Esperar(Function() Directory.Exists(Sistema.d_licencias), 20))
                Assert.True(Esperar(Function() s.Registro.Any(Function(l) l.StartsWith("GET http://files.example/updater/files/core/")), 5))
            Finally
                Terminar(programa)
            End Try
        End Using
        Directory.Delete(Sistema.d_licencias, True)

        ' Nobody listens at the proxy now: every server call fails at once and counts as a failure.
        Dim sinServidores As Process = Arrancar(proxy)
        Try
            Assert.True(Esperar(Function() Directory.Exists(Sistema.d_licencias), 20))
            Assert.Single(File.ReadAllLines(contador))
        Finally
            Terminar(sinServidores)
        End Try
    End Sub

End Class
