' Splash form that gates program start-up and then hands over to the main window. The constructor
' shows the licence dialog when the acceptance marker file is missing, records the licence check
' in MENSAJE_REGISTRADO and removes old files. Load calls registro_correcto, which starts Timer1
' fading the form in; once fully opaque, Timer3 advances the bar until cont passes MAX and calls
' continuar. continuar checks screen size and required DLLs, either of which can end the process,
' then shows Sistema.voMain modally and turns any exception from it into an error log window
' offering restart or exit.
Imports System.io

Public Class logo
    ''' <summary>
    ''' Counts Timer3 ticks; with MAX at 10, continuar runs on the 12th tick, when cont is 11 at the
    ''' check.
    ''' </summary>
    Dim cont As Integer = 0
    Dim MAX As Integer = 10

    ''' <summary>
    ''' Domain-qualified names change form, e.g. "PC\ana" becomes "PC@ana"; shown only when
    ''' registered.
    ''' </summary>
    Dim INFO_LOCAL As String = My.User.Name.ToString.Replace("\", "@")
    Public MENSAJE_REGISTRADO As Boolean = False

    Public Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        If Not My.Computer.FileSystem.FileExists(Sistema.f_licenciaAceptada) Then
            Dim edu As New licencia
            If edu.ShowDialog = Windows.Forms.DialogResult.OK Then

            Else

            End If

            ' Runs whenever the marker was missing, whatever the dialog returned; a failed delete,
            ' such as a missing file, is swallowed.
            Try
                My.Computer.FileSystem.DeleteFile(Sistema.f_config)
            Catch ex As Exception

            End Try
        End If


        ' Result is read later by registro_correcto during Load.
        If ComprobarLicencia.checkLicense("", False) = True Then
            MENSAJE_REGISTRADO = True

        Else
            MENSAJE_REGISTRADO = False


        End If

        borrarArchivosAntiguos()

    End Sub

    ''' <summary>
    ''' Each delete has its own Try so one missing or locked file does not stop the rest.
    ''' </summary>
    Public Sub borrarArchivosAntiguos()
        Try
            My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\Licencia.ini")
        Catch ex As Exception

        End Try

        Try
            My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\Licencia2.ini")
        Catch ex As Exception

        End Try

        Try
            My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\LicenciaUsuarioV155.ini")
        Catch ex As Exception

        End Try

        If Not My.Computer.FileSystem.FileExists(Sistema.f_licenciaAceptada) Then
            Try
                My.Computer.FileSystem.DeleteFile(Sistema.f_config)
            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' My.Computer.Screen is the primary screen; either dimension too small triggers the prompt,
    ''' e.g. 1280x720 fails on height.
    ''' </summary>
    Public Sub CheckResolution()
        Dim ancho As Integer
        Dim alto As Integer
        ancho = My.Computer.Screen.Bounds.Width
        alto = My.Computer.Screen.Bounds.Height

        If ancho < 1024 Or alto < 768 Then
            Dim ventana_info_av As New info_avanzada
            ventana_info_av.aviso_extendido(main.TIPO_AVISO.QUESTION, "Para poder ver toda la interfaz correctamente requieres como mínimo una resolución de 1024x768 ppp." & vbCr & vbCr & "Deseas continuar de todas formas ??")
            ' Any answer but Yes ends the process immediately.
            If ventana_info_av.ShowDialog <> Windows.Forms.DialogResult.Yes Then
                End
            Else
                'ok..se deja continuar
            End If
        Else
            'OK  ..  1024x768
        End If
    End Sub


    ''' <summary>
    ''' Builds a comma-separated list of missing DLLs in a fixed order.
    ''' </summary>
    Public Sub CheckLibrerias()

        Dim camino As String = My.Application.Info.DirectoryPath & "\"
        Dim PhoenixLicenser As String
        Dim VidTB As String
        Dim VidPC As String
        Dim continuar = True
        Dim string_error = ""

        PhoenixLicenser = camino & "PhoenixLicenser.dll"
        VidTB = camino & "VideOrganizerTB.dll"
        VidPC = camino & "VideOrganizerPC.dll"

        If Not My.Computer.FileSystem.FileExists(PhoenixLicenser) Then
            continuar = False
            If string_error = "" Then
                string_error = "PhoenixLicenser.dll"
            Else
                string_error = string_error & ", " & "PhoenixLicenser.dll"
            End If
        End If

        If Not My.Computer.FileSystem.FileExists(VidTB) Then
            continuar = False
            If string_error = "" Then
                string_error = "VideOrganizerTB.dll"
            Else
                string_error = string_error & ", " & "VideOrganizerTB.dll"
            End If
        End If

        If Not My.Computer.FileSystem.FileExists(VidPC) Then
            continuar = False
            If string_error = "" Then
                string_error = "VideOrganizerPC.dll"
            Else
                string_error = string_error & ", " & "VideOrganizerPC.dll"
            End If
        End If

        Dim info_p As String
        Dim info_s As String

        ' A comma means two or more names, so plural wording is chosen; the texts are used only
        ' when something is missing.
        If string_error.Contains(",") Then
            info_p = "No se encuentran los siguientes archivos:"
            info_s = "Es imposible continuar sin dichos archivos."
        Else
            info_p = "No se encuentra el siguiente archivo:"
            info_s = "Es imposible continuar sin dicho archivo."
        End If


        If continuar = False Then
            ' registro_correcto made the splash TopMost, which could cover the message box.
            Me.TopMost = False
            If MsgBox(info_p & _
                      vbCr & vbCr & "[" & string_error & "]" & vbCr & vbCr & info_s & _
                      vbCr & vbCr & "Para solucionar el problema por favor descarga de nuevo el programa desde la Web Oficial." & _
                      vbCr & vbCr & "Deseas conectarte a Estudio Aurora ??", MsgBoxStyle.YesNo, "Aviso") = MsgBoxResult.Yes Then
                ' The process ends after the box whether or not the page was opened.
                Process.Start("http://www.estudio-aurora.example/programas/videorganizer/")
            End If
            End
        End If
    End Sub


    ''' <summary>
    ''' The log is removed above 2097152 bytes (2 MiB); a missing file makes Length throw, which is
    ''' swallowed, as is a length too big for Integer.
    ''' </summary>
    Public Sub evaluar_tamano_registro()
        Dim camino As String = My.Application.Info.DirectoryPath & "\"
        Dim carp_actual As String = camino & "configuración\"
        Dim carp_error As String = carp_actual & "errores sistema\"
        Dim f_error As String = carp_error & "ErrorsLog.ini"

        Try

            Dim file As FileInfo = New FileInfo(f_error)
            Dim tam As Integer
            tam = file.Length
            If tam > 2097152 Then
                My.Computer.FileSystem.DeleteFile(f_error)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both timers stop first because ShowDialog below keeps pumping messages, and Timer3 would
    ''' otherwise call continuar again with cont still above MAX.
    ''' </summary>
    Public Sub continuar()
        Timer1.Enabled = False
        Timer3.Enabled = False
        CheckResolution()
        CheckLibrerias()

        Dim ventana_main As main = Sistema.voMain
        Try
            Me.Hide()
            ' Returns only when the main window closes or throws.
            ventana_main.ShowDialog()
        Catch ex As Exception
            Dim camino As String = My.Application.Info.DirectoryPath & "\"
            Dim carp_actual As String = camino & "configuración\"
            Dim carp_error As String = carp_actual & "errores sistema\"

            ' Trims the log before its folders are created, so the first run finds nothing and
            ' does nothing.
            evaluar_tamano_registro()
            My.Computer.FileSystem.CreateDirectory(carp_actual)
            My.Computer.FileSystem.CreateDirectory(carp_error)

            Try
                Dim ventana_errores As New ErroresSistema
                ventana_errores.tipoREGISTRO(3)
                ventana_errores.reg.Text = ""
                ventana_errores.reg.Text = "[Estudio Aurora] [VideOrganizer] [Registro de ejecución]"
                ventana_errores.reg.AppendText(vbCr)
                ventana_errores.reg.AppendText(vbCr & "[" & DateTime.Now & "]")
                ventana_errores.reg.AppendText(vbCr)
                ' Instead of the message a code is shown: seconds, minutes and hours are joined as
                ' text and printed in octal, e.g. 5 s, 30 min, 14 h gives "53014", shown as
                ' #147426.
                If ex.Message.ToLower.Contains("memoria dañada") Then
                    ventana_errores.reg.AppendText(vbCr & "Se ha producido un error de ejecución, código: #" & Oct(Now.Second & Now.Minute & Now.Hour))
                Else
                    ventana_errores.reg.AppendText(vbCr & ex.Message)
                End If
                ventana_errores.reg.AppendText(vbCr)
                ventana_errores.reg.AppendText(vbCr & "[FIN DEL REGISTRO]")
                ' Hides the main window's tray icon before the error dialog takes over.
                ventana_main.nicon.Visible = False

                Try
                    ' Data is saved only for a logged-in administrator; a save failure is ignored
                    ' so the error window still appears.
                    If Sistema.LOGUEADO Then
                        If Sistema.CuentaAdministrador Then Sistema.voMain.guardar_datos(False)
                    End If
                Catch ex_guardar As Exception

                End Try

                ' OK restarts the program; any other result ends it.
                If ventana_errores.ShowDialog = Windows.Forms.DialogResult.OK Then
                    restart()
                Else
                    End
                End If
            Catch ex_registro As Exception
                ' Fallback when building the error window itself failed.
                ventana_main.nicon.Visible = False
                Dim ventana_info_av As New info_avanzada
                ventana_info_av.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Se ha producido un error crítico, quieres lanzar el programa de nuevo ??")
                If ventana_info_av.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    restart()
                Else
                    End
                End If
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Launches a new copy from the application folder, named after the assembly, then ends this
    ''' process whether or not the launch succeeded.
    ''' </summary>
    Public Sub restart()
        Try
            Process.Start(My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe")
            End
        Catch ex As Exception
            End
        End Try
    End Sub

    Private Sub logo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        registro_correcto()
    End Sub

    ''' <summary>
    ''' Starts fully transparent and topmost so Timer1 can fade it in; registered state only changes
    ''' the labels.
    ''' </summary>
    Public Sub registro_correcto()
        If MENSAJE_REGISTRADO Then
            etiq.ForeColor = Color.GreenYellow
            etiq.Text = "Programa registrado"
            user_id.Text = INFO_LOCAL
        End If
        Me.Opacity = 0
        Me.TopMost = True
        Timer1.Enabled = True
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' Runs on every tick, so P3 and the status text are reset each time.
        P3.Show()
        estado.Text = "Cargando programa.."

        If cont > MAX Then continuar()
        Try
            ' Raising Value past the bar's Maximum throws, and the catch resets it to 0, so the
            ' bar wraps.
            barra.Value = (barra.Value + 1)
        Catch ex As Exception
            barra.Value = 0
        End Try


        cont = cont + 1
    End Sub

    ''' <summary>
    ''' Adds 0.1 per tick; once Opacity reads exactly 1, Timer1 stops and Timer3 begins.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Me.Opacity = Me.Opacity + 0.1

        Catch ex As Exception
            ' Even on failure the check below sees 1 and still starts Timer3.
            Me.Opacity = 1
            Timer1.Enabled = False
        End Try

        If Me.Opacity = 1 Then
            Timer1.Enabled = False
            Timer3.Enabled = True
        End If
    End Sub

    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
        Process.Start("http://www.estudio-aurora.example")
    End Sub
    Private Sub Label1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseHover
        Label1.ForeColor = Color.GreenYellow
    End Sub
    Private Sub Label1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave
        Label1.ForeColor = Color.White
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        salida()
    End Sub

    ''' <summary>
    ''' Stopping the timers before End keeps a pending tick from running continuar during shutdown.
    ''' </summary>
    Sub salida()
        Timer1.Enabled = False
        Timer3.Enabled = False
        End
    End Sub


End Class
