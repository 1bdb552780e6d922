Public Class Registro
    Const VER_REG_IND = "v.1.2"
    Private AUTENTIFICADO As Boolean = False
    Private FIRSTIME As Boolean = True
    Private CONT As Integer = 0
    Private CONT_ver As Integer = 0
    Private ARCHIVO_CONTROL_WEB As String = "http://www.producer.example/conexion/manager/activo2.html"
    Private DIR_CONEXION As String = "http://www.producer.example/users/usuarios.php"
    Private DIR_DISC As String = "http://www.producer.example/users/desconectar.php"
    ''''''''''''''''''''''''''''''''''''''' PRIVADOS + FUNCIONES IMPORTANTES ''''''''''''''''''''''''''''''''''''''''''
    Private Sub Registro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PlazoDesconexion(1)
        Me.Text = "Autentificación de usuario " & "(" + VER_REG_IND + ")"
        If AUTENTIFICADO Then
            Me.Dispose()
        Else
        End If
    End Sub
    Public Sub comprobar_datos()
        If RedActiva() And ProgramaActivo() Then
            wb.Navigate(DIR_CONEXION)
            tcontrol.Enabled = True
        Else
            Continuar()
        End If
    End Sub
    Public Sub Continuar()
        AUTENTIFICADO = True
        Me.ShowInTaskbar = False
        Me.Width = 1
        Me.Height = 1
        Me.Opacity = 0
        tcontrol.Enabled = False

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

        If Not My.Computer.FileSystem.FileExists(f_licenciaAceptada) Then
            Try
                My.Computer.FileSystem.DeleteFile(f_config)
            Catch ex As Exception

            End Try
        End If
    End Sub
    Public Sub PlazoDesconexion(Optional ByVal Dia_del_mes_para_desconexion_automatica As Integer = -1)
        If Dia_del_mes_para_desconexion_automatica = -1 Then
            wb2.Navigate(DIR_DISC)
        Else
            If Now.Day = Dia_del_mes_para_desconexion_automatica Then
                wb2.Navigate(DIR_DISC)
            End If
        End If
    End Sub
    Public Function RedActiva() As Boolean
        Return My.Computer.Network.IsAvailable
    End Function
    Public Function ProgramaActivo() As Boolean
        Try
            Dim test As String = My.Computer.FileSystem.GetTempFileName
            My.Computer.Network.DownloadFile(DIR_CONEXION, test, "", "", False, 500, True)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub Registro_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If AUTENTIFICADO Then

            e.Cancel = True
        Else
            salida()
        End If
    End Sub
    Public Sub error_inicializacion()
        Dim info As New info_avanzada
        info.aviso_extendido(3, "Se ha producido un error al cargar los componentes del programa, la aplicación se cerrará")
        info.ShowDialog()
        salida()
    End Sub

    Public Sub inicio()
        If estado.ForeColor = Drawing.Color.Maroon Then
            tcontrol.Enabled = True
        End If
        wb.Navigate(DIR_CONEXION)
        wb.ScrollBarsEnabled = False
    End Sub
    Public Sub salida()
        tcontrol.Enabled = False
        End
    End Sub
    Public Sub eval_contenido_nav()
        Try
            If wb.DocumentText.ToString.ToLower.Contains("incorrecta") Then
                estado.Text = "Datos incorrectos"
                estado.ForeColor = Drawing.Color.Maroon
                inicio()
            End If
        Catch ex As Exception

        End Try
        Try
            If wb.DocumentText.ToString.ToLower.Contains("completar") Then
                estado.Text = "Rellena todos los campos"
                estado.ForeColor = Drawing.Color.Maroon
                inicio()
            End If
        Catch ex As Exception

        End Try

        Try
            If wb.Url.ToString.Contains("usuarios.php?id=registrados") Then
                Me.Width = 1024
                Me.Height = 768
                Me.CenterToScreen()
                wb.ScrollBarsEnabled = True
            Else
                Me.Width = 300
                Me.Height = 440
                Me.CenterToScreen()
                wb.ScrollBarsEnabled = False
            End If
        Catch ex As Exception

        End Try

        Try
            If wb.Url.ToString = DIR_CONEXION And _
            wb.DocumentText.ToString.Contains("href=usuarios.php?id=mensajes") And _
        wb.DocumentText.ToString.Contains("href=desconectar.php>Desconectar") Then
                If FIRSTIME Then
                    FIRSTIME = False
                    Continuar()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''''''''''''''''''''''''''''''''''''''''' EVENTOS + FUNCIONES AUXILIARES '''''''''''''''''''''''''''''''''''''''''
    Private Sub wb_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted
        eval_contenido_nav()
    End Sub
    Private Sub tcontrol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcontrol.Tick
        If wb.IsBusy Then
            Try
                barra.Value += 20
            Catch ex As Exception

                barra.Value = 0
            End Try
        Else
            barra.Value = 0
        End If

        If CONT = 3 Then
            CONT = 0
            estado.Text = "Listo"
            estado.ForeColor = Drawing.Color.Black
            tcontrol.Enabled = False
        Else
            CONT += 1
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        wb.Navigate(DIR_CONEXION)
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim info As New info_avanzada
        info.aviso_extendido(4, "- Para usar este programa debes disponer de una cuenta en nuestro sistema de usuarios (el registro es gratuito)" & vbCr & vbCr & "- Si ya estas registrado introduce tus datos y haz clic en entrar, en caso contrario puedes crear una cuenta haciendo clic en la opción 'registrar usuario'.")
        info.ShowDialog()
    End Sub

    Private Sub img_logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles img_logo.Click
        Try
            Process.Start("http://www.producer.example")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Registro_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If Me.WindowState = FormWindowState.Minimized Then

        Else
            If Me.WindowState = FormWindowState.Normal Then

            End If
        End If
    End Sub

End Class
