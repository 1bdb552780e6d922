' Startup, migration, access and selection handling for the main form. main_Load drives the
' sequence: it loads configuration, creates folders, moves data left in the program folder into
' the current layout, checks the licence, logs in and then loads the catalogue. Later, the
' RowEnter handlers of the two grids store the current row in RS1 or RS2 and refresh the picture,
' synopsis, actors and toolbar buttons for that row. Nearly every step swallows its exceptions, so
' a failed move or a missing control leaves earlier state in place rather than stopping startup.
' INICIADO and LOGUEADO together gate window resizing.
Imports System.IO
Imports System.Text
Imports System.Management

Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "Sistema de Ventanas principal"

#Region "Sistema para evalular cuentas de usuario y accesos"
    ''' <summary>
    ''' Sets the editing state of both grids and the two text boxes from the account type and the
    ''' SoloLectura check box. Any exception is swallowed, so a control that fails leaves the
    ''' remaining controls unchanged.
    ''' </summary>
    Public Sub evaluar_sololectura()
        Try
            ' Non-administrators are always forced into read-only mode, whatever the check box
            ' says.
            If Not CuentaAdministrador Then
                lista.ReadOnly = True
                lista_filtrado.ReadOnly = True
                tbSinopsis.ReadOnly = True
                tbComentarios.ReadOnly = True
                ' If the box was unchecked, it is ticked here and a balloon tip is shown for 12000
                ' ms, so the user sees why their choice was reverted.
                If Not SoloLectura.Checked Then
                    SoloLectura.Checked = True
                    nicon.ShowBalloonTip(12000, "VideOrganizer informa..", "Solo el administrador puede desactivar el modo solo lectura.", ToolTipIcon.Error)
                End If
            Else
                ' Administrators choose with the check box; entering read-only mode also saves the
                ' data through guardar_datos(False).
                If SoloLectura.Checked Then
                    lista.ReadOnly = True
                    lista_filtrado.ReadOnly = True
                    tbSinopsis.ReadOnly = True
                tbComentarios.ReadOnly = True
                    guardar_datos(False)
                Else
                    ' The grids become editable, but the listed columns are then made read-only
                    ' again, so only the remaining columns can be edited.
                    lista.ReadOnly = False
                    lista_filtrado.ReadOnly = False
                    clock_index.ReadOnly = True
                    clock.ReadOnly = True
                    cdir.ReadOnly = True
                    ctitulo.ReadOnly = True
                    ctamaño.ReadOnly = True
                    cformato.ReadOnly = True
                    cfecha_mod.ReadOnly = True
                    c1.ReadOnly = True
                    c2.ReadOnly = True
                    c3.ReadOnly = True
                    c4.ReadOnly = True
                    c13.ReadOnly = True
                    c12.ReadOnly = True
                    c15.ReadOnly = True
                    tbSinopsis.ReadOnly = False
                    tbComentarios.ReadOnly = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Sistema de actualiazción automático menor que 2 versiones"

    ''' <summary>
    ''' Renames the database file from its .ini name to VideOrganizer.mdb only when the old file
    ''' exists; if the rename fails, for example because the .mdb already exists, both files stay as
    ''' they are.
    ''' </summary>
    Public Sub Actualizar_bbdd_a_version_1_3()
        If My.Computer.FileSystem.FileExists(d_datos & "VideOrganizer_bbdd.ini") Then
            Try
                My.Computer.FileSystem.RenameFile(d_datos & "VideOrganizer_bbdd.ini", "VideOrganizer.mdb")
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' For each top-level folder in d_imagenes, copies defecto.jpg to 001.jpg and overwrites any
    ''' existing 001.jpg. A folder without defecto.jpg only fails its own copy, and the loop goes
    ''' on.
    ''' </summary>
    Public Sub Actualizar_imagenes_developer()
        Try
            Dim dir As DirectoryInfo = New DirectoryInfo(d_imagenes)
            Dim files() As DirectoryInfo
            files = dir.GetDirectories("**", SearchOption.TopDirectoryOnly)
            Dim Archivo As String
            Dim img_antigua, img_nueva As String
            For Each f As DirectoryInfo In files
                ' GetFileNameWithoutExtension treats any text after the last dot in a folder name
                ' as an extension and drops it.
                Archivo = Path.GetFileNameWithoutExtension(f.Name)
                img_antigua = d_imagenes & Archivo & "\defecto.jpg"
                img_nueva = d_imagenes & Archivo & "\001.jpg"
                Try
                    My.Computer.FileSystem.CopyFile(img_antigua, img_nueva, True)
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
    End Sub

#Region "actualizador 1.5"
    ''' <summary>
    ''' Moves loose .jpg files from a flat folder into one subfolder per title, numbers each file
    ''' after the pictures already there, and makes it that title's default image. With
    ''' BorrarAlTerminar, the new subfolders are then moved into d_imagenes and the source folder is
    ''' deleted. ForzarDirectorio is joined to names by plain concatenation, so it needs a trailing
    ''' backslash, as in the call from main_Load.
    ''' </summary>
    Public Sub Actualizar_imagenes_version_1_5(Optional ByVal ForzarDirectorio As String = "", Optional ByVal BorrarAlTerminar As Boolean = False, Optional ByVal PROGRESO_HIDE As Boolean = False)
        Try
            ' An empty argument means the images folder itself is reorganised in place.
            If ForzarDirectorio = "" Then ForzarDirectorio = d_imagenes
            Dim Archivo, dir_imagenes As String
            Dim d As DirectoryInfo = New DirectoryInfo(ForzarDirectorio)
            Dim files() As FileInfo
            files = d.GetFiles("**", SearchOption.TopDirectoryOnly)
            Dim c As Integer = 0
            Dim c2 As Integer = 0
            Dim cantidad_img As Integer = 0
            For Each f As FileInfo In files
                c += 1
                ' The progress bar is only updated while no user is logged in. The second update
                ' in the .jpg branch counts only pictures against the total file count.
                If Not LOGUEADO Then PROGRESO("3", files.Length, c, "Actualizando imagenes a la última versión..")
                If f.Extension.ToLower() = ".jpg" Then
                    goProgress.NoCancelable()
                    c2 += 1
                    If Not LOGUEADO Then PROGRESO("3", files.Length, c2, "Actualizando imagenes a la última versión..")
                    Archivo = Path.GetFileNameWithoutExtension(f.Name)
                    FiltrarCadenas(Archivo, True)
                    My.Computer.FileSystem.CreateDirectory(ForzarDirectorio & Archivo)
                    Dim img_antigua As String = f.FullName
                    ' Counts the .jpg files already in the title's folder to choose the next
                    ' number. For example, 4 existing pictures give 5.
                    cantidad_img = ContarArchivosDir(ForzarDirectorio & Archivo, False, ".jpg")
                    Dim nombre_nuevo_img As String = ""
                    ' The number is zero-padded to three digits. For example, 0 existing gives
                    ' "001.jpg", 4 gives "005.jpg", 11 gives "012.jpg", and 99 gives "100.jpg"
                    ' with no padding.
                    If cantidad_img = 0 Then
                        nombre_nuevo_img = "001"
                    Else
                        nombre_nuevo_img = cantidad_img + 1
                    End If
                    If nombre_nuevo_img.Length = 2 Then
                        nombre_nuevo_img = "0" & nombre_nuevo_img & ".jpg"
                    ElseIf nombre_nuevo_img.Length = 1 Then
                        nombre_nuevo_img = "00" & nombre_nuevo_img & ".jpg"
                    Else
                        nombre_nuevo_img = nombre_nuevo_img & ".jpg"
                    End If
                    Dim img_nueva As String = ForzarDirectorio & Archivo & "\" & nombre_nuevo_img
                    ' The move overwrites a file of the same name, so a picture already at that
                    ' number is replaced.
                    My.Computer.FileSystem.MoveFile(img_antigua, img_nueva, True)
                    ' The default image is recorded by its number without the extension, for
                    ' example "005".
                    SetImagenDefecto(Archivo, nombre_nuevo_img.Replace(".jpg", ""))
                End If
            Next
            ' With BorrarAlTerminar, each created folder is moved into d_imagenes, overwriting any
            ' files with matching names. The whole source folder is then deleted, including
            ' anything that could not be moved.
            If BorrarAlTerminar Then
                Try
                    Dim dir As DirectoryInfo = New DirectoryInfo(ForzarDirectorio)
                    Dim files2() As DirectoryInfo
                    files2 = dir.GetDirectories("**", SearchOption.TopDirectoryOnly)
                    Dim c_dir As Integer = 0
                    For Each f As DirectoryInfo In files2
                        goProgress.NoCancelable()
                        c_dir += 1
                        PROGRESO("3", files2.Length, c_dir, "Actualizando imagenes a la última versión..")
                        Try
                            ' Each folder move has its own Try, so one failure does not stop the
                            ' other folders from moving.
                            My.Computer.FileSystem.MoveDirectory(f.FullName, d_imagenes & Path.GetFileNameWithoutExtension(f.FullName), True)
                        Catch ex As Exception
                        End Try
                    Next
                    My.Computer.FileSystem.DeleteDirectory(ForzarDirectorio, FileIO.DeleteDirectoryOption.DeleteAllContents)
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try
        ' cargar_imagen(-1) runs after the outer Try, so the picture is refreshed even when the
        ' migration failed part-way.
        If PROGRESO_HIDE Then ocultar_progreso(True)
        cargar_imagen(-1)
    End Sub

    ''' <summary>
    ''' Renames synopsis .ini files to their filtered, lower-case names and puts aside files whose
    ''' new name is already taken. With BorrarAlTerminar, it moves everything into d_sinopsis and
    ''' deletes the source folder. The progress display is always hidden at the end.
    ''' </summary>
    Public Sub Actualizar_sinopsis_version_1_5(Optional ByVal ForzarDirectorio As String = "", Optional ByVal BorrarAlTerminar As Boolean = False)
        ' The guard checks the fixed Sinopsis folder under d_programa, not ForzarDirectorio, so
        ' without that folder nothing runs.
        If My.Computer.FileSystem.DirectoryExists(d_programa & "Sinopsis\") Then
            Try
                If ForzarDirectorio = "" Then ForzarDirectorio = d_sinopsis
                Dim dir As DirectoryInfo = New DirectoryInfo(ForzarDirectorio)
                Dim files() As FileInfo
                files = dir.GetFiles("**", SearchOption.TopDirectoryOnly)
                Dim c2 As Integer = 0
                For Each f As FileInfo In files
                    goProgress.NoCancelable()
                    ' Only .ini files are renamed; the other files are left for the move step.
                    If f.Extension.ToLower = ".ini" Then
                        goProgress.NoCancelable()
                        c2 += 1
                        PROGRESO("3", files.Length, c2, "Actualizando sinopsis a la última versión..")
                        Dim nombre_antiguo As String = Path.GetFileNameWithoutExtension(f.Name)
                        FiltrarCadenas(nombre_antiguo, True)
                        Dim s_antigua As String = f.FullName
                        ' The new name is relative because RenameFile takes only a file name and
                        ' keeps the file in its folder.
                        Dim s_nueva As String = nombre_antiguo & ".ini"
                        Dim old As String = Path.GetFileName(f.FullName)
                        ' The comparison ignores case, so a file whose name differs from the
                        ' target only in case is not renamed to lower case.
                        If Not old.ToLower() = s_nueva.ToLower() Then
                            Try
                                My.Computer.FileSystem.RenameFile(s_antigua, s_nueva.ToLower())
                            Catch ex As Exception
                                ' A rename that fails because the target name exists sends the
                                ' original to a Repetidas subfolder under d_sinopsis under its old
                                ' name, so no synopsis is lost. A failure for any other reason
                                ' leaves the file where it is.
                                If My.Computer.FileSystem.FileExists(ForzarDirectorio & s_nueva) Then
                                    Try
                                        My.Computer.FileSystem.CreateDirectory(d_sinopsis & "Repetidas\")
                                        My.Computer.FileSystem.MoveFile(s_antigua, d_sinopsis & "Repetidas\" & old, True)

                                    Catch ex2 As Exception
                                    End Try
                                End If
                            End Try
                        End If
                    End If
                Next
                If BorrarAlTerminar Then
                    Try
                        Dim dir2 As DirectoryInfo = New DirectoryInfo(ForzarDirectorio)
                        Dim files2() As FileInfo
                        files2 = dir2.GetFiles("**", SearchOption.TopDirectoryOnly)
                        Dim s_destino As String = ""
                        Dim cs As Integer = 0
                        goProgress.NoCancelable()
                        For Each f As FileInfo In files2
                            goProgress.NoCancelable()
                            cs += 1
                            ' Every remaining file, not only .ini files, is moved to d_sinopsis
                            ' under its own name and overwrites what is there.
                            s_destino = d_sinopsis & Path.GetFileName(f.FullName)
                            PROGRESO("3", files2.Length, cs, "Actualizando sinopsis a la última versión..")
                            Try
                                My.Computer.FileSystem.MoveFile(f.FullName, s_destino, True)
                            Catch ex As Exception
                            End Try
                        Next
                        ' The source folder is deleted with all of its contents, including files
                        ' whose move failed.
                        My.Computer.FileSystem.DeleteDirectory(ForzarDirectorio, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    Catch ex As Exception
                    End Try
                End If
            Catch ex As Exception
            End Try
        End If
        ' Outside every Try, so the progress display is hidden even when the folder check failed
        ' or an error occurred.
        ocultar_progreso(True)
    End Sub
#End Region

    ''' <summary>
    ''' Renames the exported catalogues folder to "Catalogos"; if a folder of that name already
    ''' exists, the exception is swallowed and the old folder remains.
    ''' </summary>
    Public Sub Actualizar_directorios_version_1_5()
        If My.Computer.FileSystem.DirectoryExists(d_programa & "Catalogos exportados") Then
            Try
                My.Computer.FileSystem.RenameDirectory(d_programa & "Catalogos exportados", "Catalogos")
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Moves the settings and log files from the program folder into d_config, each in its own Try,
    ''' so a missing file does not stop the rest. Existing copies in d_config are overwritten.
    ''' </summary>
    Public Sub Actualizar_archivos_version_1_5_3()
        ' The folders are created first so that the d_config destination exists before any move.
        crear_directorios()
        Try
            My.Computer.FileSystem.MoveFile(d_programa & "Configuracion.ini", d_config & "Configuracion.ini", True)
        Catch ex As Exception
        End Try
        Try
            My.Computer.FileSystem.MoveFile(d_programa & "DirVideos.ini", d_config & "DirVideos.ini", True)
        Catch ex As Exception
        End Try
        Try
            My.Computer.FileSystem.MoveFile(d_programa & "EncabezadoDocsImpresion.ini", d_config & "EncabezadoDocsImpresion.ini", True)
        Catch ex As Exception
        End Try
        Try
            My.Computer.FileSystem.MoveFile(d_programa & "ErrorsLog.ini", d_config & "ErrorsLog.ini", True)
        Catch ex As Exception
        End Try
        Try
            My.Computer.FileSystem.MoveFile(d_programa & "ServidoresCnt.ini", d_config & "ServidoresCnt.ini", True)
        Catch ex As Exception
        End Try
        Try
            ' The destination here is the string returned by ComprobarLicencia.getCodeCurrentPC,
            ' not a file in d_config.
            My.Computer.FileSystem.MoveFile(d_programa & "Registro.dll", ComprobarLicencia.getCodeCurrentPC(), True)
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Sistema de inicialización"

    ''' <summary>
    ''' Tags the two favourites controls with the "recom" and "favs" types so that each instance
    ''' knows which list it serves.
    ''' </summary>
    Public Sub InicializarVariables()
        goRecomendaciones.MiFavControl.TIPO_CONTROL = "recom"
        goFavoritos.MiFavControl.TIPO_CONTROL = "favs"
    End Sub
    ''' <summary>
    ''' Reads DIVISOR from the first line of Speed.ini. Values from 1 to 100 are accepted; a missing
    ''' file or a line that cannot be read as an integer gives 1. A readable number outside the
    ''' range leaves DIVISOR at its previous value.
    ''' </summary>
    Public Sub IncrementarDivisor()
        Dim dir As String = d_programa & "Speed.ini"
        If My.Computer.FileSystem.FileExists(dir) Then
            Dim archivo As System.IO.StreamReader
            Try
                archivo = New System.IO.StreamReader(dir, System.Text.Encoding.Default, True)
                Dim DIV As String = archivo.ReadLine
                archivo.Close()
                ' CInt throws on text that is not numeric, and the Catch then resets DIVISOR to 1.
                Dim s_depuracion As Integer = CInt(DIV)
                If s_depuracion > 0 And s_depuracion < 101 Then
                    DIVISOR = s_depuracion
                End If
            Catch ex As Exception
                DIVISOR = 1
            End Try
        Else
            DIVISOR = 1
        End If
    End Sub
    ''' <summary>
    ''' Copies each rating picture from its rate control to the matching Set control, pairing them
    ''' by suffix (99, 18, 16, 12, 07, TP).
    ''' </summary>
    Public Sub CargarImagenesRATE()
        Try
            Set99.Image = rate99.Image
            Set18.Image = rate18.Image
            Set16.Image = rate16.Image
            Set12.Image = rate12.Image
            Set07.Image = rate07.Image
            SetTP.Image = rateTP.Image
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The startup order matters: configuration and folders come before the migrations, the licence
    ''' check comes before login, and catalogue loading only happens after a successful login.
    ''' </summary>
    Private Sub main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        panel_menu.Height = MainMenu.Height
        If nicon.Visible = False Then

            nicon.Visible = True
        End If
        menu_principal.Visible = False
        ' Without a database folder, the configuration file is deleted so that cargar_config runs
        ' without the previous settings.
        If My.Computer.FileSystem.DirectoryExists(d_bbdd) = False Then
            Try
                My.Computer.FileSystem.DeleteFile(f_config)
            Catch ex As Exception
            End Try
        End If
        cargar_config()
        cargar_botones_menu_nuevo()
        crear_directorios()
        p_modo_lista.Dock = DockStyle.Fill
        p_modo_lista.BringToFront()
        pbarrera.Dock = DockStyle.Fill
        pbarrera.BringToFront()
        Me.Width = 1024
        Me.Height = 768
        CenterToScreen()
        ' Maximising raises SizeChanged, but resizeWindow is skipped because INICIADO and LOGUEADO
        ' are not set yet.
        WindowState = FormWindowState.Maximized

        ' The migration steps each check for their own old files or folders, so they can run on
        ' every start.
        Actualizar_bbdd_a_version_1_3()
        Actualizar_bbdd_a_version_1_5()
        Actualizar_imagenes_version_1_5(d_programa & "Imagenes\", True, False)
        Actualizar_sinopsis_version_1_5(d_programa & "Sinopsis\", True)
        Actualizar_directorios_version_1_5()
        Actualizar_archivos_version_1_5_3()
        CargarImagenesRATE()
        InicializarVariables()

        IncrementarDivisor()
        ' An unregistered copy opens the registration dialog. The check is repeated afterwards so
        ' that Sistema.VERSION_REGISTRADA reflects anything entered in the dialog.
        If CheckVersionRegistrada() = False Then
            Dim V As New VersionNoRegistrada
            V.ShowDialog()
            CheckVersionRegistrada()
        End If
        ' An unregistered copy shows the registration notice; loginCuenta hides it from users.
        pregistrar.Visible = Not Sistema.VERSION_REGISTRADA
        loginCuenta()
        ' Everything below needs a logged-in account; news is fetched for administrators only.
        If LOGUEADO Then
            If CuentaAdministrador Then
                buscar_noticias()
            End If
            proceso_inicial()
            ObtenerDirCopiasDeHoy()
            ' When CerrojoLicencia(False) returns True, n_bbdd is cleared and GetNewBBDD is called
            ' with it.
            If CerrojoLicencia(False) Then
                n_bbdd = ""
                GetNewBBDD(n_bbdd)
            End If
            ' INICIADO is set before the catalogue loads, so resizes from this point on call
            ' resizeWindow.
            INICIADO = True
            ' An empty list opens the start window. Otherwise the configured films folder is
            ' loaded, or the default folder if the configured one does not exist.
            If lista.Rows.Count = 0 Then
                ventana_inicio()
            Else
                If My.Computer.FileSystem.DirectoryExists(goCFG.d_peliculas.Text) Then
                    CargarDirConcreto(goCFG.d_peliculas.Text)
                Else
                    CargarDirConcreto(goCFG.d_peliculas_def)
                End If
            End If
            If Not CuentaAdministrador Then

                btn_actualizar()
            End If
        End If
        evaluar_registro_errores_sistema()
        ocultar_progreso(True)
        ' voMain is assigned last, after startup has completed.
        voMain = Me
    End Sub
    ''' <summary>
    ''' Stores the licence result in Sistema.VERSION_REGISTRADA, which main_Load reads, and also
    ''' returns it.
    ''' </summary>
    Public Function CheckVersionRegistrada() As Boolean
        Sistema.VERSION_REGISTRADA = ComprobarLicencia.checkLicense("", True)
        Return Sistema.VERSION_REGISTRADA
    End Function
    ''' <summary>
    ''' Shown to administrators only. It hides the global panels, passes the current settings to
    ''' VentanaInicio and acts on the closing result: OK runs the chosen action, Retry only applies
    ''' the virtual-images option, and any other result shows an add-films hint when the list is
    ''' empty.
    ''' </summary>
    Public Sub ventana_inicio()
        If CuentaAdministrador Then
            OcultarGlobales(True)
            Dim V As New VentanaInicio
            V.ANIMACIONES_ACTIVADAS = goCFG.OPC_animaciones.Checked
            V.d_peliculas = goCFG.d_peliculas.Text
            V.d_peliculas_def = goCFG.d_peliculas_def
            V.OPC4.Checked = goCFG.OPC_MOSTRAR_IMG_VIRTUALES.Checked
            Dim resp As New DialogResult
            resp = V.ShowDialog()
            'RESP OK
            If resp = Windows.Forms.DialogResult.OK Then
                goCFG.OPC_MOSTRAR_IMG_VIRTUALES.Checked = V.OPC4.Checked
                ' OPC_SELECTED picks the action: "1a" loads the configured folder, "1b" the
                ' default folder, "1c" asks for a folder, "2" adds an entry, and "3" starts the
                ' assistant.
                If V.OPC_SELECTED = "1a" Then
                    CargarDirConcreto(goCFG.d_peliculas.Text)
                ElseIf V.OPC_SELECTED = "1b" Then
                    CargarDirConcreto(goCFG.d_peliculas_def)

                ElseIf V.OPC_SELECTED = "1c" Then
                    seleccionar_dir_pelis_inicio()

                ElseIf V.OPC_SELECTED = "2" Then
                    ' BotonAddEntrada requires a RichTextBox argument, so a new, unused one is
                    ' passed.
                    Dim rtb As New RichTextBox
                    BotonAddEntrada(rtb)

                ElseIf V.OPC_SELECTED = "3" Then
                    btn_asistente(True)

                End If
            ElseIf resp = Windows.Forms.DialogResult.Retry Then
                goCFG.OPC_MOSTRAR_IMG_VIRTUALES.Checked = V.OPC4.Checked
                If goCFG.OPC_MOSTRAR_IMG_VIRTUALES.Checked Then
                    btn_img_virtuales(True)
                Else
                    btn_img_virtuales(False)
                End If
            Else
                If lista.Rows.Count = 0 Then
                    popUpShow("No se ha encontrado ningún título.", "Haz clic en este botón para agregar algunas películas a tu colección.", btn_add, True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selects the first row of whichever grid is visible. If that grid is empty, Rows(0) throws,
    ''' the exception is swallowed, and nothing changes after the selection has been cleared.
    ''' </summary>
    Public Sub SelectPrimeraFila()
        Try
            If lista.Visible Then
                ' Clearing the selection on every row leaves row 0 as the only selected row.
                For f = 0 To lista.Rows.Count - 1

                    ' Picture and synopsis are loaded directly with index 0; row 0 is then made the
                    ' current row as well.
                    lista.Rows(f).Selected = False
                Next
                ' Setting CurrentCell may also raise RowEnter, which reloads the same row through
                ' the handlers below.
                lista.Rows(0).Selected = True
                cargar_imagen(0)
                cargar_sinopsis(0)
                RS1 = 0
                lista.CurrentCell = lista.Rows(0).Cells("ctitulo")
            Else
                For f = 0 To lista_filtrado.Rows.Count - 1
                    lista_filtrado.Rows(f).Selected = False
                Next
                lista_filtrado.Rows(0).Selected = True
                cargar_imagen(0)
                cargar_sinopsis(0)
                RS1 = 0
                lista_filtrado.CurrentCell = lista_filtrado.Rows(0).Cells("c4")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A middle click on either grid toggles btnPanelAuxiliar.Checked. The handler for
    ''' lista_filtrado below does the same.
    ''' </summary>
    Private Sub lista_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista.MouseClick
        If e.Button = MouseButtons.Middle Then
            If btnPanelAuxiliar.Checked = False Then
                btnPanelAuxiliar.Checked = True
            Else
                btnPanelAuxiliar.Checked = False
            End If
        End If
    End Sub
    Private Sub lista_filtrado_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lista_filtrado.MouseClick
        If e.Button = MouseButtons.Middle Then
            If btnPanelAuxiliar.Checked = False Then
                btnPanelAuxiliar.Checked = True
            Else
                btnPanelAuxiliar.Checked = False
            End If
        End If
    End Sub


    Private Sub lista_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lista.LostFocus
    End Sub
    ''' <summary>
    ''' RS1 holds the row index that other methods use for the current title in lista, and RS2 does
    ''' the same for lista_filtrado. After storing it, every per-row view is refreshed from that
    ''' index.
    ''' </summary>
    Private Sub lista_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles lista.RowEnter
        Try
            RS1 = e.RowIndex
            cargar_imagen(RS1)
            cargar_sinopsis(RS1)
            eval_reproduccion_borrado_copia(RS1)
            cargar_Actores_peli_actual()
            evaluar_txt_img(RS1)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub lista_filtrado_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles lista_filtrado.RowEnter
        Try
            RS2 = e.RowIndex
            cargar_imagen(RS2)
            cargar_sinopsis(RS2)
            eval_reproduccion_borrado_copia(RS2)
            cargar_Actores_peli_actual()
            evaluar_txt_img(RS2)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The two recommendation buttons and their separator are shown together only when a title is
    ''' selected, its default image file exists and OPC_Contextual5 is checked. In every other case
    ''' all three are hidden.
    ''' </summary>
    Public Sub check_tiene_img()
        Dim Titulo As String = ""
        Try
            Titulo = ObtenerTituloSeleccionado(-1, True)
        Catch ex As Exception
            Titulo = ""
        End Try
        ' A failed title lookup is treated the same as having no title selected.
        If Not Titulo = "" Then
            Dim imagen_defecto As String = GetImagenDefecto(Titulo)
            If My.Computer.FileSystem.FileExists(imagen_defecto) Then
                If goCFG.OPC_Contextual5.Checked Then
                    btn_recom1.Visible = True
                    btn_recom2.Visible = True
                    sp13.Visible = True
                Else
                    btn_recom1.Visible = False
                    btn_recom2.Visible = False
                    sp13.Visible = False
                End If
            Else
                btn_recom1.Visible = False
                btn_recom2.Visible = False
                sp13.Visible = False
            End If
        Else
            btn_recom1.Visible = False
            btn_recom2.Visible = False
            sp13.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' For row R of the visible grid, compares the format cell with EXTENSION_IMAGEN after removing
    ''' dots and ignoring case. For example, "mp4" and ".MP4" both become "MP4". A matching image
    ''' entry cannot be played or copied. If the cell is empty, Value is Nothing, the exception is
    ''' swallowed and the buttons keep their previous state.
    ''' </summary>
    Public Sub eval_reproduccion_borrado_copia(ByVal R As Integer)
        Try
            If lista.Visible Then

                If lista.Item(cformato.Index, R).Value.ToString.ToUpper.Replace(".", "") = EXTENSION_IMAGEN.ToUpper.Replace(".", "") Then
                    btn_play.Enabled = False
                    TeclaRapidaPlay.Enabled = False
                    btn_copiar.Enabled = False
                    CargarUbicacionArchivo.Visible = False
                Else
                    btn_play.Enabled = True
                    TeclaRapidaPlay.Enabled = True
                    btn_copiar.Enabled = True
                    ' For non-administrators, the visibility of CargarUbicacionArchivo is not
                    ' changed here on non-image rows.
                    If CuentaAdministrador Then
                        If goCFG.OPC_Contextual1.Checked Then

                            CargarUbicacionArchivo.Visible = True
                        Else
                            CargarUbicacionArchivo.Visible = False
                        End If
                    End If
                End If
            Else

                ' The filtered grid reads the format from the cell at c12's index instead of
                ' cformato.
                If lista_filtrado.Item(c12.Index, R).Value.ToString.ToUpper.Replace(".", "") = EXTENSION_IMAGEN.ToUpper.Replace(".", "") Then
                    btn_play.Enabled = False
                    TeclaRapidaPlay.Enabled = False
                    btn_copiar.Enabled = False
                    CargarUbicacionArchivo.Visible = False
                Else
                    btn_play.Enabled = True
                    TeclaRapidaPlay.Enabled = True
                    btn_copiar.Enabled = True
                    If CuentaAdministrador Then
                        If goCFG.OPC_Contextual1.Checked Then

                            CargarUbicacionArchivo.Visible = True
                        Else
                            CargarUbicacionArchivo.Visible = False
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The window caption and toolbar are refreshed whenever the form gains focus, and
    ''' VENTANA_ACTIVA records that it is active.
    ''' </summary>
    Private Sub main_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        VENTANA_ACTIVA = True
        eval_titulo()
        CheckDisponibilidadToolbar()
    End Sub
    Private Sub main_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        VENTANA_ACTIVA = False
        eval_titulo()
        ' Losing focus also closes the extended panel.
        PanelExtendidoMostrar(False)
        CheckDisponibilidadToolbar()
    End Sub
    ''' <summary>
    ''' Resizing is only applied once startup has finished and a user is logged in.
    ''' </summary>
    Private Sub main_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If INICIADO And LOGUEADO Then
            resizeWindow()
        End If

    End Sub
#End Region

#End Region

End Class
