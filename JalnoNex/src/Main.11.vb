Imports System.Management
Imports IWshRuntimeLibrary
Imports System.Net.Mail
Imports VideOrganizer
Imports System.Math
Partial Public Class main
    Inherits System.Windows.Forms.Form

    Public Sub PROGRESO(ByVal BARRA As String, ByVal maximo As Integer, ByVal valor_actual As Integer, ByVal cabecera As String)
        LiberarMemoria(512)
        Activo(False)

        '01/08/2010 si el indicador de progreso esta oculto lo mostramos
        If goProgress.Visible = False Then
            goProgress.Show()
        End If

        'EVITAMOS ENVIAR MAXIMOS A 0 
        If maximo < 1 Then maximo = 1


        If cabecera.ToLower = "default" Then
            goProgress.Text = "Actualizando los datos por favor espera unos instantes.."
        ElseIf cabecera <> "" Then
            goProgress.Text = cabecera
        Else
        End If

        If BARRA = "1" Then
            goProgress.barra1.Style = ProgressBarStyle.Continuous
            goProgress.barra1.Maximum = maximo
            goProgress.barra1.Step = 1
            If valor_actual < 0 Then
                goProgress.barra1.Value = maximo
                valor_actual = 0
            End If
            Try
                goProgress.barra1.Value = valor_actual
            Catch ex As Exception
                If (valor_actual > maximo) Then
                    goProgress.barra1.Value = maximo
                Else
                    goProgress.barra1.Value = 0
                End If
            End Try

        ElseIf BARRA = "2" Then
            goProgress.barra2.Style = ProgressBarStyle.Continuous
            goProgress.barra2.Maximum = maximo
            goProgress.barra2.Step = 1
            If valor_actual < 0 Then
                goProgress.barra2.Value = maximo
                valor_actual = 0
            End If
            Try
                goProgress.barra2.Value = valor_actual
            Catch ex As Exception
                If valor_actual > maximo Then
                    goProgress.barra2.Value = maximo
                Else
                    goProgress.barra2.Value = 0
                End If
            End Try
        ElseIf BARRA = "3" Then
            goProgress.barra1.Style = ProgressBarStyle.Continuous
            goProgress.barra1.Maximum = maximo
            goProgress.barra1.Step = 1
            If valor_actual < 0 Then
                goProgress.barra1.Value = maximo
                valor_actual = 0
            End If
            Try
                goProgress.barra1.Value = valor_actual
            Catch ex As Exception
                If valor_actual > maximo Then
                    goProgress.barra1.Value = maximo
                Else
                    goProgress.barra1.Value = 0
                End If
            End Try

            goProgress.barra2.Style = ProgressBarStyle.Continuous
            goProgress.barra2.Maximum = maximo
            goProgress.barra2.Step = 1
            If valor_actual < 0 Then
                goProgress.barra2.Value = maximo
                valor_actual = 0
            End If
            Try
                goProgress.barra2.Value = valor_actual
            Catch ex As Exception
                If valor_actual > maximo Then
                    goProgress.barra2.Value = maximo
                Else
                    goProgress.barra2.Value = 0
                End If
            End Try
        End If

        Application.DoEvents()
    End Sub
    Public Function CancelarOperacion() As Boolean
        If goProgress.SOLICITUD_CANCELAR = True Then
            CancelarOperacion = True
            Exit Function
        Else
            CancelarOperacion = False
        End If
    End Function
    Public Sub ocultar_progreso(Optional ByVal REACTIVAR As Boolean = True)
        goProgress.Restablecer()

        goProgress.barra1.Value = 0
        goProgress.barra2.Value = 0
        goProgress.Text = "Actualizando los datos por favor espera unos instantes.."

        goProgress.CIERRE_AUTORIZADO = True
        goProgress.Hide()

        MainMenu.Enabled = REACTIVAR
        ptop1.Enabled = REACTIVAR
        ptop2.Enabled = REACTIVAR
        buscador_estandar.Enabled = REACTIVAR
        pdown.Enabled = REACTIVAR
        Activo(True)
        RestaurarFuente()
    End Sub
    Public Sub avisoReadOnly()
        If lista.Visible = True Then
            If lista.Rows.Count <> 0 Then
                If SoloLectura.Checked = True Then
                    If CuentaAdministrador = True Then
                        nicon.ShowBalloonTip(12000, "VideOrganizer informa..", "El modo solo lectura se encuentra activado, para poder editar los datos deberás desactivar la casilla que se encuentra en la esquina superior derecha", ToolTipIcon.Warning)
                    Else
                        nicon.ShowBalloonTip(12000, "VideOrganizer informa..", "Solo el administrador puede modificar la información.", ToolTipIcon.Error)
                    End If
                End If
            End If
        Else
            If lista_filtrado.Rows.Count <> 0 Then
                If SoloLectura.Checked = True Then
                    If CuentaAdministrador = True Then
                        nicon.ShowBalloonTip(12000, "VideOrganizer informa..", "El modo solo lectura se encuentra activado, para poder editar los datos deberás desactivar la casilla que se encuentra en la esquina superior derecha", ToolTipIcon.Warning)
                    Else
                        nicon.ShowBalloonTip(12000, "VideOrganizer informa..", "Solo el administrador puede modificar la información.", ToolTipIcon.Error)
                    End If
                End If
            End If
        End If
    End Sub
    Public Sub excepcion(ByVal ex As Exception)
        Dim sms As New info_avanzada
        sms.aviso_extendido(TIPO_AVISO.INFORMATION, ex.Message)
        If sms.ShowDialog = Windows.Forms.DialogResult.Yes Then
        End If
        ocultar_progreso()
    End Sub
    Public Function HayRed(Optional ByVal avisar As Boolean = True) As Boolean
        If My.Computer.Network.IsAvailable = True Then
            Return True
        Else
            If avisar = True Then
                Dim SMS As New info_avanzada
                SMS.aviso_extendido(TIPO_AVISO.CRITICAL, "No hay acceso a internet")
                If SMS.ShowDialog = DialogResult.Yes Then
                End If
            End If
            Return False
        End If
    End Function
    Public Function SizeFile(ByVal ruta As String) As String
        Try

            If My.Computer.FileSystem.FileExists(ruta) = False Then
                SizeFile = "0 Bytes"
                Exit Function
            End If
            Dim f As New System.IO.FileInfo(ruta)
            Dim Size_final = ""
            Dim SIZE_BYTES As Decimal = f.Length
            Dim TB_TRAS_COMAS As Decimal = 0
            Dim GB_TRAS_COMAS As Decimal = 0
            Dim MB_TRAS_COMAS As Decimal = 0
            Dim KB_TRAS_COMAS As Decimal = 0
            Dim Unidad_medida = "by"

            KB_TRAS_COMAS = SIZE_BYTES / 1024
            MB_TRAS_COMAS = KB_TRAS_COMAS / 1024
            GB_TRAS_COMAS = MB_TRAS_COMAS / 1024
            TB_TRAS_COMAS = GB_TRAS_COMAS / 1024

            If TB_TRAS_COMAS >= 1 Then
                Size_final = TB_TRAS_COMAS
                Unidad_medida = " TB"
            ElseIf GB_TRAS_COMAS >= 1 Then
                Size_final = GB_TRAS_COMAS
                Unidad_medida = " GB"
            ElseIf MB_TRAS_COMAS >= 1 Then
                Size_final = MB_TRAS_COMAS
                Unidad_medida = " MB"
            ElseIf KB_TRAS_COMAS >= 1 Then
                Size_final = KB_TRAS_COMAS
                Unidad_medida = " KB"
            Else
                Size_final = SIZE_BYTES
                Unidad_medida = " Bytes"
            End If
            Dim SPL(3) As String
            SPL = Size_final.Replace(".", ",").Split(",")
            Try
                SPL(1) = SPL(1).Substring(0, 2)
                Size_final = SPL(0) & "," & SPL(1)
            Catch ex As Exception
                Size_final = SPL(0)
            End Try

            SizeFile = Size_final.Replace(",", ".") & Unidad_medida

        Catch ex As Exception
            SizeFile = "0 Bytes"
        End Try
    End Function
    Public Function SizeFolder(ByVal PROG_DIR As String) As String
        Try
            If My.Computer.FileSystem.DirectoryExists(PROG_DIR) = False Then
                SizeFolder = "0 Bytes"
                Exit Function
            End If

            Dim SizeDirectory As String = ""
            Dim Value As Long
            Dim KB As Long = 0
            Dim MB As Long = 0
            Dim GB As Long = 0
            Dim TB As Long = 0
            If My.Computer.FileSystem.DirectoryExists(PROG_DIR) Then
                SizeDirectory = GetFolderSize(PROG_DIR, True)
                If SizeDirectory < 0 Then
                    SizeDirectory = "N/D"
                Else
                    Value = CLng(SizeDirectory)
                    KB = 0 : MB = 0 : GB = 0 : TB = 0
                    KB = (Value \ 1024) : MB = (KB \ 1024) : GB = (MB \ 1024) : TB = (GB \ 1024)
                    If TB <> 0 Then
                        SizeDirectory = CStr(TB) & " TBytes"
                    ElseIf GB <> 0 Then
                        SizeDirectory = CStr(GB) & " GBytes"
                    ElseIf MB <> 0 Then
                        SizeDirectory = CStr(MB) & " MBytes"
                    ElseIf KB <> 0 Then
                        SizeDirectory = CStr(KB) & " KBytes"
                    ElseIf Value <> 0 Then
                        SizeDirectory = CStr(Value) & " Bytes"
                    Else
                        SizeDirectory = "N/D"
                    End If
                End If
            Else
                SizeDirectory = "N/D"
            End If
            SizeFolder = SizeDirectory
        Catch ex As Exception
            SizeFolder = "Error al procesar"
        End Try
    End Function
    Public Function GetFolderSize(ByVal DirPath As String, ByVal includeSubFolders As Boolean) As Long
        Try
            GetFolderSize = 0
            Dim dr As New System.IO.DirectoryInfo(DirPath)
            Dim fiArr As System.IO.FileInfo() ' Files collection

            'If includesSubFolders Then list all files
            If (includeSubFolders) Then
                ' list all files including those in the sub-folders
                fiArr = dr.GetFiles("*", System.IO.SearchOption.AllDirectories)
            Else
                ' list files only in the root folder, but NOT in subfolders
                fiArr = dr.GetFiles("*", System.IO.SearchOption.TopDirectoryOnly)
            End If

            Dim fi As System.IO.FileInfo

            For Each fi In fiArr
                GetFolderSize = GetFolderSize + fi.Length
            Next fi
        Catch ex As Exception
            GetFolderSize = -1
        End Try
    End Function
    Public Sub loginCuenta()

        pbarrera.Visible = True
        Dim nusers As Integer = 0
        Dim line = ""
        Dim linea_user(8) As String

        '''''''''''''''''''''''''''''''''''''''''''''''''
        '' ENCRIPTAMOS EL CONTENIDO PARA AÑADIR SEGURIDAD
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Dim UCODE As String = ""
        UCODE = CicloEncriptar("032506", "032506", 4)
        '''''''''''''''''''''''''''''''''''''''''''''''''

        Dim folder_user = d_programa & "Usuarios\"
        Dim file_user = folder_user & "Usuarios.ini"


        Try

            Dim lector As New System.IO.StreamReader(file_user, System.Text.Encoding.Default, True)
            While Not lector.EndOfStream
                Try
                    line = AES.Decrypt(lector.ReadLine(), UCODE, "s@lTvAlUe", "SHA1", 5, "@1B2c3D4e5F6g7H8", 256)

                    linea_user = line.Split("|")

                    Dim U_nombre = linea_user(0)
                    Dim U_pass = linea_user(1)
                    Dim U_email = linea_user(2)
                    Dim U_adm = linea_user(3)
                    Dim U_rate = linea_user(4)

                    If U_nombre <> "" And U_pass <> "" And U_email <> "" And U_adm <> "" And U_rate <> "" Then
                        '''' user completo
                        nusers += 1
                        Exit While
                    End If

                Catch ex As Exception
                    Continue While
                End Try
            End While

            lector.Close()

            If nusers > 0 Then
                '' EXISTEN USUARIOS REGISTRADOS ---------------------> LOGON

                sonido("logon", -1)
                FADEin()

                Dim Login As New login
                Login.BackgroundImage = panel_menu.BackgroundImage
                Login.BackgroundImageLayout = ImageLayout.Stretch
                Login.ForeColor = COLOR_MENU_NORMAL
                Login.a1.ForeColor = COLOR_MENU_NORMAL
                Login.a2.ForeColor = COLOR_MENU_NORMAL
                Login.OPC_DesktopShortcut.ForeColor = COLOR_MENU_NORMAL
                Login.aviso_error.ForeColor = COLOR_MENU_SELECC


                If Login.ShowDialog <> Windows.Forms.DialogResult.Yes Then
                    salir()
                Else
                    nombre_usuario = Login.user_upper.Text
                    eval_tipo_cuenta(Login.EsCuentaAdm, Login.RATE)
                    pbarrera.Visible = False
                End If

            Else
                ningun_usuario()
            End If

        Catch ex As Exception
            ningun_usuario()
        End Try
    End Sub
    Public Sub ningun_usuario()
        OcultarGlobales(True)

        Dim usuarios As New AdminUsuarios
        Dim respuesta As DialogResult = usuarios.ShowDialog

        If respuesta = DialogResult.Yes Then

            reiniciar_guardando_solo_configuracion(True)

        ElseIf respuesta = DialogResult.Abort Then
            salir()
        Else
            loginCuenta()
        End If
    End Sub
    Public Sub eval_tipo_cuenta(ByVal EsAdm As Boolean, ByVal UserRate As String)
        If EsAdm = True Then
            CuentaAdministrador = True
            CuentaRate = UserRate
        Else
            CuentaAdministrador = False
            CuentaRate = UserRate
        End If

        CheckDisponibilidadToolbar()

        indicador_cuenta.Text = "[" & nombre_usuario & "]"
        indicador_cuenta.Visible = True

        If CuentaAdministrador = True Then
            indicador_cuenta.ForeColor = Color.Maroon
            btnSubGuardar.Visible = True
            btnSubGuardar_sep.Visible = True
            btnSubOpciones.Visible = True
            btnSubOpciones_sep.Visible = True
        Else
            indicador_cuenta.ForeColor = Color.Green
            btnSubGuardar.Visible = False
            btnSubGuardar_sep.Visible = False
            btnSubOpciones.Visible = False
            btnSubOpciones_sep.Visible = False
        End If

        If CuentaAdministrador = False Then

            btnSubGuardar.Visible = False
            btnSubGuardar_sep.Visible = False
            btnSubOpciones.Visible = False
            btnSubOpciones_sep.Visible = False
            mp_btn_01.Enabled = False
            mp_btn_02.Enabled = False
            mp_btn_03.Enabled = False
            mp_btn_04.Enabled = False
            mp_btn_08.Enabled = False
            MENU_ver.Visible = False
            MENU_autocompletado.Visible = False
            MENU_importar.Visible = False
            mp_btn_16.Enabled = False
            mp_btn_18.Enabled = False
            MENU_opciones.Visible = False
            MENU_diseño.Visible = False
            MENU_ayuda.Visible = False
            btn_prestamos.Enabled = False
            CargarUbicacionArchivo.Visible = False
            btn_autocomplete0.Enabled = False
            btn_autocomplete1.Enabled = False
            btn_autocomplete2.Enabled = False
            evaluar_sololectura()

            btn_add.Enabled = False
            TeclaRapidaFavs.Enabled = False
            TeclaRapida_next_cobertura.Enabled = False
            btn_add.Visible = False
            btn_photo.Visible = False
            bbusq1.Visible = False
            bbusq2.Visible = False
            btn_servicios.Visible = False
            btn_del.Visible = False
            btn_copiar.Visible = False
            btn_changename.Visible = False
            mp_btn_28.Visible = False

            pregistrar.Visible = False



            SoloLectura.Enabled = False
            btn_autocomplete0.Visible = False
            btn_autocomplete1.Visible = False
            btn_autocomplete2.Visible = False

            goCFG.Recom_titulo.Enabled = True
            goCFG.Recom_actores.Enabled = True
            goCFG.Recom_director.Enabled = True
            goCFG.Recom_genero.Enabled = True
            goCFG.Recom_pais.Enabled = True
            goCFG.Recom_año.Enabled = True

        End If
        checkMenuContextualVisibilidad()

        LOGUEADO = True

    End Sub
    Public Sub checkMenuContextualVisibilidad()
        Dim contextual1 As Boolean = goCFG.OPC_Contextual1.Checked ''' menu 1
        Dim contextual2 As Boolean = goCFG.OPC_Contextual2.Checked ''' menu 2
        Dim contextual3 As Boolean = goCFG.OPC_Contextual3.Checked ''' menu 3
        Dim contextual4 As Boolean = goCFG.OPC_Contextual4.Checked ''' menu 4
        Dim contextual5 As Boolean = goCFG.OPC_Contextual5.Checked ''' menu 5
        Dim contextual6 As Boolean = goCFG.OPC_Contextual6.Checked ''' menu 6

        If CuentaAdministrador = False Then
            btn_gestor_archivos.Visible = False
            CargarUbicacionArchivo.Visible = False
        Else
            btn_gestor_archivos.Visible = contextual1

            CargarUbicacionArchivo.Visible = contextual1
        End If


        If CuentaAdministrador = False Then
            sp1.Visible = False
            sp2.Visible = False
            sp3.Visible = False
            Rellenar4.Visible = False
            Rellenar5.Visible = False
            Rellenar6.Visible = False
        Else
            sp1.Visible = contextual2
            sp2.Visible = contextual2
            sp3.Visible = contextual2
            Rellenar4.Visible = contextual2
            Rellenar5.Visible = contextual2
            Rellenar6.Visible = contextual2
        End If

        sp4.Visible = contextual3
        sp5.Visible = contextual3
        sp6.Visible = contextual3
        BuscarVideos1.Visible = contextual3
        BuscarPor0.Visible = contextual3
        BuscarPor1.Visible = contextual3
        BuscarPor2.Visible = contextual3
        BuscarPor3.Visible = contextual3
        BuscarPor4.Visible = contextual3
        BuscarPor5.Visible = contextual3
        BuscarPor6.Visible = contextual3
        BuscarPor7.Visible = contextual3
        BuscarPor10.Visible = contextual3
        BuscarPor11.Visible = contextual3

        sp7.Visible = contextual4
        sp8.Visible = contextual4
        sp9.Visible = contextual4
        BuscarVideos2.Visible = contextual4
        BuscarPor8.Visible = contextual4
        BuscarPor9.Visible = contextual4

        sp10.Visible = contextual5
        sp11.Visible = contextual5
        sp12.Visible = contextual5
        btn_recom1.Visible = contextual5
        btn_recom2.Visible = contextual5
        sp13.Visible = contextual5
        btn_recom3.Visible = contextual5
        btn_recom4.Visible = contextual5

        If CuentaAdministrador = False Then
            sp14.Visible = False
            btn_prestar.Visible = False
            btn_devolver.Visible = False
        Else
            sp14.Visible = contextual5
            btn_prestar.Visible = contextual6
            btn_devolver.Visible = contextual6

        End If


    End Sub
    Public Sub buscar_noticias()

        Try
            ' AVISOS SOBRE NOVEDADES
            '' COMPROBAMOS SI EXISTE REGISTRO DE VERSIONES
            Dim lector As System.IO.StreamReader


            Dim newslog As Integer
            Dim backlog As String
            Try
                lector = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\newslog.dll")
                backlog = lector.ReadToEnd
                lector.Close()
            Catch ex As Exception
                backlog = 0
            End Try

            Dim request As System.Net.WebRequest
            Dim response As System.Net.WebResponse

            request = System.Net.WebRequest.Create("http://news.example/servicios/noticias/newslog.html")
            ' Thanks to the created WebRequest, give us a response.
            response = request.GetResponse()

            lector = New System.IO.StreamReader(response.GetResponseStream)
            '''''''''''''''''''''''''''''''
            ''leemos la ultima version
            '''''''''''''''''''''''''''''''
            Dim line = lector.ReadLine

            While Not IsNothing(line)
                Dim valor As Integer
                If Integer.TryParse(line.Trim, valor) Then newslog = valor
                line = lector.ReadLine()
            End While
            lector.Close()
            response.Close()

            If newslog > backlog Then

                Try
                    FileOpen(1, My.Application.Info.DirectoryPath & "\newslog.dll", OpenMode.Output)
                    Print(1, newslog)
                    FileClose()
                Catch ex As Exception

                End Try
                Dim N As New soporte
                N.SelectTab("news")
                N.ShowDialog()
            End If


        Catch ex As Exception

        End Try

    End Sub
    Public Sub cerrar_programa(Optional ByVal restart As Boolean = False)
        tcontrol_eventos.Enabled = False
        tcontrol_timers.Enabled = False
        evaluar_registro_errores_sistema()
        OcultarGlobales(True)
        borrarTemporales()
        nicon.Visible = False
        FADEout(restart)
    End Sub
    Public Sub FADEin()
        If goCFG.OPC_animaciones.Checked = True Then
            countAfterFade = 0
            fadeOperation = "in"
            tfade.Enabled = True
        Else
            Me.Opacity = 1
        End If
    End Sub
    Public Sub FADEout(ByVal restart As Boolean)

        If goCFG.OPC_animaciones.Checked = True Then
            countAfterFade = 0
            restartAfterFade = restart
            fadeOperation = "out"
            tfade.Enabled = True
            Exit Sub
        Else
            If restart = True Then
                Process.Start(Application.ExecutablePath)
            End If
            End
        End If
    End Sub
    Private Sub tfade_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tfade.Tick
        tfade.Interval = 100

        If fadeOperation = "in" Then
            If Me.Opacity <> 1 Then
                Me.Opacity += 0.1
            Else
                tfade.Enabled = False
            End If
        Else

            If Me.Opacity = 1 Then sonido("logout", -1)

            countAfterFade += 100

            If Me.Opacity <> 0 Then
                Me.Opacity -= 0.1

                If Me.TopMost = False Then Me.TopMost = True

            Else


                If countAfterFade >= 5000 Then
                    Me.Opacity = 0
                    tfade.Enabled = False
                    If restartAfterFade = True Then
                        Process.Start(Application.ExecutablePath)
                    End If
                    End
                End If

            End If
        End If
    End Sub
    Public Sub reiniciar_guardando_solo_configuracion(ByVal guardar_configuracion As Boolean)
        Try


            If guardar_configuracion = True Then guardar_config()

            cerrar_programa(True)

        Catch ex As Exception
            Dim sms2 As New info_avanzada
            sms2.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al reiniciar el programa.")
            If sms2.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
        End Try
    End Sub
    Public Sub salir(Optional ByVal restart As Boolean = False)

        If LOGUEADO = True And restart = False Then

            Dim sms As New info_avanzada
            sms.aviso_extendido(TIPO_AVISO.QUESTION, "Deseas salir del programa ??")
            If sms.ShowDialog = Windows.Forms.DialogResult.Yes Then
                OcultarGlobales(True)
                goVideOpedia.Dispose()
                goCFG.Dispose()
                goAsistente.Dispose()
                goFavoritos.Dispose()
                goRecomendaciones.Dispose()
                goErroresSistema.Dispose()
                goSkin.Dispose()

                guardar_datos(False)
                cerrar_programa(restart)
            End If
        Else
            guardar_datos(False)
            cerrar_programa(restart)
        End If

    End Sub
    Public Function HayFilasSeleccionadas() As Boolean
        Dim dtg As DataGridView
        Dim i = 0

        If lista.Visible = True Then
            dtg = lista
        Else
            dtg = lista_filtrado
        End If

        While i < dtg.Rows.Count
            If dtg.Rows(i).Selected = True Then Return True
            i += 1
        End While

        Return False

    End Function
    Public Function ObtenerRowSelected() As Integer
        If lista.Visible = True Then
            Try
                If lista.Rows(RS1).Selected = True Then
                    ObtenerRowSelected = RS1
                    Exit Function
                Else
                    ObtenerRowSelected = 0
                End If
            Catch ex As Exception
                ObtenerRowSelected = 0
            End Try
        Else
            Try
                If lista_filtrado.Rows(RS2).Selected = True Then
                    ObtenerRowSelected = RS2
                    Exit Function
                Else
                    ObtenerRowSelected = 0
                End If
            Catch ex As Exception
                ObtenerRowSelected = 0
            End Try
        End If
    End Function
    Public Function ObtenerTituloSeleccionado(Optional ByVal R As Integer = -1, Optional ByVal Normalizar As Boolean = True) As String
        If R = -1 Then R = ObtenerRowSelected()
        ObtenerTituloSeleccionado = ""
        Try
            If lista.Visible = True Then
                ObtenerTituloSeleccionado = lista.Item(ctitulo.Index, R).Value
            Else
                ObtenerTituloSeleccionado = lista_filtrado.Item(c4.Index, R).Value
            End If
        Catch ex As Exception
            ObtenerTituloSeleccionado = ""

        End Try
        FiltrarCadenas(ObtenerTituloSeleccionado, Normalizar)
    End Function
End Class
