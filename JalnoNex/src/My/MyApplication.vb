Namespace My
Partial Friend Class MyApplication

    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        REGEDIT.setClave_IE_DisableScriptDebugger(True)
        updates.buscar_actualizaciones()
        actualizarLibrerias()
    End Sub


    Public Sub actualizarLibrerias()
        Try
            Dim FCoreRemote, FCoreLocal As String
            Dim FTrialBarRemote, FTrialBarLocal As String
            Dim FControles3DRemote, FControles3DLocal As String


            FCoreRemote = "http://files.example/updater/files/core/PhoenixLicenser.dll"
            FCoreLocal = d_programa & "PhoenixLicenser.dll"

            FTrialBarRemote = "http://files.example/updater/files/core/VideOrganizerPC.dll"
            FTrialBarLocal = d_programa & "VideOrganizerPC.dll"

            FControles3DRemote = "http://files.example/updater/files/core/VideOrganizerTB.dll"
            FControles3DLocal = d_programa & "VideOrganizerTB.dll"

            descargarLibreria(FCoreRemote, FCoreLocal, True)
            descargarLibreria(FTrialBarRemote, FTrialBarLocal, False)
            descargarLibreria(FControles3DRemote, FControles3DLocal, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub descargarLibreria(ByVal fRemote As String, ByVal fLocal As String, ByVal sustituir_si_existe As Boolean)
        If (My.Computer.Network.IsAvailable) Then
            Dim ftemp As String = Nothing
            Try
                If My.Computer.FileSystem.FileExists(fLocal) And (Not sustituir_si_existe) Then
                    Exit Sub
                End If
                ftemp = My.Computer.FileSystem.GetTempFileName
                My.Computer.Network.DownloadFile(fRemote, ftemp, "", "", False, 10000, True)
                If My.Computer.FileSystem.FileExists(ftemp) Then
                    My.Computer.FileSystem.CopyFile(ftemp, fLocal, True)
                End If
            Catch ex As Exception
            Finally
                Sistema.BorrarArchivosTemporales(ftemp)
            End Try
        End If
    End Sub

    
    Public Sub salir()
        End
    End Sub

    ''' <summary>
    ''' Captura todos los errores que podrían surgir por no haber sido previstos o tratados
    ''' </summary>
    Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
        Try
            BLOQUEO_OCULTAR = True
            Dim reg As String = d_errores & "UnhandledExceptions.ini"
            evaluar_tamano_registro(reg, 2097152)
            Dim existe_reg As Boolean = My.Computer.FileSystem.FileExists(reg)
            My.Computer.FileSystem.CreateDirectory(d_errores)
            Dim sw As New System.IO.StreamWriter(reg, True, System.Text.Encoding.Default)
            If Not existe_reg Then
                sw.WriteLine("[" & "Estudio Ejemplo" & "]" & " [" & "VideOrganizer" & "]" & " [" & "Registro de ejecución" & "]")
            End If
            sw.WriteLine("")
            sw.WriteLine("[" & "Excepción no controlada" & "]" & " [" & System.DateTime.Now & "]")
            sw.WriteLine("[" & "Detalles" & "]")
            sw.WriteLine(e.Exception.Message)
            sw.WriteLine("[" & "Fuente" & "]")
            sw.WriteLine(e.Exception.Source)
            sw.WriteLine("")
            sw.Close()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    '''Comprueba si son superados los límites aconsejables en cuanto al tamaño de los distintos registros que maneja el programa (logs, historial, etc). Si son demasiado grandes los borra para que no ralenticen la aplicación.
    ''' </summary>
    Public Sub evaluar_tamano_registro(ByVal reg As String, ByVal maxBytes As Integer)
        Try
            Dim tam As Integer

            Dim inf As System.IO.FileInfo = New System.IO.FileInfo(reg)
            tam = CInt(inf.Length)

            If tam > maxBytes Then
                My.Computer.FileSystem.DeleteFile(reg)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
