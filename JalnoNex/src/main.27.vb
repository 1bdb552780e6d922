' Form logic for a video catalogue's main window: it sets which toolbar buttons are shown or
' enabled, opens Filmaffinity pages, switches between named database folders, moves legacy data
' files, trims the process working set, and bulk-edits score and quality on selected grid rows.
' Creating and loading a database both go through GetNewBBDD, which rewrites the shared path
' fields (d_padre, d_datos, d_imagenes, d_sinopsis, f_bbdd). They then persist the choice with
' guardar_config and clear lista, lista_aux and lista_imagenes before saving or reloading. The
' bulk edits write into lista or lista_filtrado, depending on which grid is visible. Edits made in
' the filtered grid are copied back with actualizar_datos_tabla_original_de_tabla_filtrado. Long
' operations are wrapped between BAJO_CONSUMO(True, False) and BAJO_CONSUMO(False, False).
Imports System.IO
Imports System.Runtime.InteropServices
Imports VideOrganizerPC

Imports VideOrganizerTB.Acceso_PC
Imports VideOrganizerTB.Controles_PC

Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "VARIABLES GLOBALES"

#Region "CONFIGURACIONES"

#End Region


#Region "FAV-REC"

#End Region

#End Region


#Region "MEMORY"
    ''' <summary>
    ''' Win32 import used by LiberarMemoria; passing -1 for both minimum and maximum asks Windows to
    ''' trim the process working set as far as it can.
    ''' </summary>
    <DllImportAttribute("kernel32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
Private Shared Function SetProcessWorkingSetSize(procHandle As IntPtr, min As Integer, max As Integer) As Boolean
    End Function
#End Region


#Region "INICIO"


    ''' <summary>
    ''' Se comprueba la disponibilidad del toolbar() en base a ciertos parámetros dados
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CheckDisponibilidadToolbar()

        btn_favs.Enabled = True


        ' When vopediaSoloAdm is set, only administrators see the two videopedia buttons;
        ' otherwise they are always shown. Only btn_videopedia's state is tested, so
        ' btn_videopedia2 is expected to mirror it.
        If vopediaSoloAdm = True Then
            If CuentaAdministrador = True Then
                If btn_videopedia.Visible = False Then
                    btn_videopedia.Visible = True
                    btn_videopedia2.Visible = True
                End If
            Else
                If btn_videopedia.Visible = True Then
                    btn_videopedia.Visible = False
                    btn_videopedia2.Visible = False
                End If
            End If

        Else
            If btn_videopedia.Visible = False Then
                btn_videopedia.Visible = True
                btn_videopedia2.Visible = True
            End If

        End If


        btn_servicios.Enabled = True

        btn_recom.Enabled = True

        ' The rest of the toolbar state is only touched for a logged-in session; when LOGUEADO is
        ' False, ptoolbar and the buttons keep whatever state they had.
        If LOGUEADO = True Then
            ptoolbar.Visible = True

            ' pdown is shown only when three conditions hold: the synopsis toggle is checked, the
            ' grid on screen (lista if visible, else lista_filtrado) has rows, and the window is
            ' not minimized. cambiarOpacidadCuadros runs whenever that grid is non-empty, even
            ' while minimized.
            If btnPanelSinopsis.Checked = True Then

                If lista.Visible = True Then
                    If lista.Rows.Count = 0 Then
                        pdown.Visible = False
                    Else
                        If ventanaMinimizada = True Then
                            pdown.Visible = False
                        Else
                            pdown.Visible = True
                        End If
                        cambiarOpacidadCuadros()
                    End If
                Else
                    If lista_filtrado.Rows.Count = 0 Then
                        pdown.Visible = False
                    Else
                        If ventanaMinimizada = True Then
                            pdown.Visible = False
                        Else
                            pdown.Visible = True
                        End If
                        cambiarOpacidadCuadros()
                    End If

                End If

            Else
                pdown.Visible = False
            End If


            ' The branch is chosen by the row count of lista, not of the filtered grid. An empty
            ' catalogue disables every row-dependent action for admins and users alike.
            If lista.Rows.Count = 0 Then
                btn_videopedia.Enabled = True

                btn_videopedia2.Enabled = True

                btn_photo.Enabled = False

                bbusq1.Enabled = False
                bbusq2.Enabled = False

                mp_btn_03.Enabled = False
                mp_btn_07.Enabled = False
                mp_btn_09.Enabled = False
                mp_btn_10.Enabled = False
                mp_btn_11.Enabled = False
                mp_btn_14.Enabled = False
                mp_btn_15.Enabled = False

                ' mp_btn_16 depends on lista_aux instead, so it stays usable when lista is empty
                ' but lista_aux still holds rows.
                If lista_aux.Rows.Count = 0 Then
                    mp_btn_16.Enabled = False
                Else
                    mp_btn_16.Enabled = True
                End If

                btnSubGuardar.Enabled = False

                btn_autocomplete0.Enabled = False
                btn_autocomplete1.Enabled = False
                btn_autocomplete2.Enabled = False
                btn_RATE.Enabled = False

                btn_OtherOptions.Enabled = False

                btn_del.Enabled = False
                btn_copiar.Enabled = False
                ' Each of the three branches ends by passing the currently selected row to
                ' eval_reproduccion_borrado_copia. Here it runs after btn_del and btn_copiar have
                ' been disabled.
                eval_reproduccion_borrado_copia(ObtenerRowSelected)

                btn_changename.Enabled = False


                ' With an empty catalogue, the admin toolbar follows the account type directly.
                ptoolbar_adm.Visible = CuentaAdministrador

            Else
                ' Network availability is sampled once and drives all online buttons. Example: an
                ' admin with no network gets btn_photo, mp_btn_03/07/14/15/16, save, rate, delete
                ' and rename enabled, while bbusq1/2, mp_btn_09/10/11 and the three autocomplete
                ' buttons stay disabled.
                Dim net As Boolean = My.Computer.Network.IsAvailable

                If CuentaAdministrador = True Then 'ADMINISTRADOR

                    btn_photo.Enabled = True
                    bbusq1.Enabled = net
                    bbusq2.Enabled = net

                    mp_btn_03.Enabled = True
                    mp_btn_07.Enabled = True
                    mp_btn_09.Enabled = net
                    mp_btn_10.Enabled = net
                    mp_btn_11.Enabled = net
                    mp_btn_14.Enabled = True
                    mp_btn_15.Enabled = True
                    mp_btn_16.Enabled = True

                    btnSubGuardar.Enabled = True

                    btn_autocomplete0.Enabled = net 'BOTON MULTIFUNCION
                    btn_autocomplete1.Enabled = net
                    btn_autocomplete2.Enabled = net
                    btn_RATE.Enabled = True


                    btn_OtherOptions.Enabled = True


                    btn_del.Enabled = True


                    btn_changename.Enabled = True

                    ptoolbar_adm.Visible = True
                    eval_reproduccion_borrado_copia(ObtenerRowSelected)

                Else 'USUARIO

                    ' For non-admin users with rows, both videopedia buttons are hidden and
                    ' disabled regardless of vopediaSoloAdm, overriding the visibility set
                    ' earlier. The other action buttons are left in whatever state they already
                    ' had.
                    btn_videopedia.Visible = False
                    btn_videopedia.Enabled = False

                    btn_videopedia2.Visible = False
                    btn_videopedia2.Enabled = False

                    ptoolbar_adm.Visible = False
                    eval_reproduccion_borrado_copia(ObtenerRowSelected)


                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Runs only when HayRed(True) reports a connection. It loads the Filmaffinity home page
    ''' through CargarExtras between the low-consumption on/off calls.
    ''' </summary>
    Private Sub AccesoAFilmaffinitycomToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles _
        AccesoAFilmaffinitycomToolStripMenuItem.Click

        If HayRed(True) = True Then
            BAJO_CONSUMO(True, False)
            OcultarGlobales(True)
            CargarExtras("http://www.filmaffinity.com/", "Cargando Filmaffinity..")
            BAJO_CONSUMO(False, False)
        End If

    End Sub

    ''' <summary>
    ''' Opens a Filmaffinity search for the selected title in the default browser, or the home page
    ''' when no title is found.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(sender As System.Object, e As System.EventArgs) Handles _
        ToolStripMenuItem8.Click
        If HayRed(True) = True Then
            BAJO_CONSUMO(True, False)

            Dim tit_pe As String
            Dim rowSelected As Integer = ObtenerRowSelected()
            tit_pe = ObtenerTituloSeleccionado(rowSelected, True)
            OcultarGlobales(True)


            Dim ruta As String = ""
            If tit_pe <> "" Then
                ' EscapeDataString percent-encodes the title. Example: title "La vida es bella"
                ' with IDIOMA_BUSQUEDA "es" gives
                ' .../es/search.php?stext=La%20vida%20es%20bella&stype=all.
                ruta = "http://www.filmaffinity.com/" + IDIOMA_BUSQUEDA + "/search.php?stext=" + Uri.EscapeDataString(tit_pe) + "&stype=all"
            Else
                ruta = "http://www.filmaffinity.com/"
            End If

            System.Diagnostics.Process.Start(ruta)
            BAJO_CONSUMO(False, False)
        End If
    End Sub

    ''' <summary>
    ''' Moves a legacy data file from the program's own Datos folder into def_datos, always under
    ''' the name VideOrganizer.vdb and overwriting any existing copy.
    ''' </summary>
    Public Sub Actualizar_bbdd_a_version_1_5()

        'ACTUALIZAR LA ESTRUCTURA DE LO NUEVO A LO ANTIGUO (VERSION 1.4 NUEVA DE 1.0 ANTIGUA)
        Dim ant_mdb As String = d_programa + "Datos\VideOrganizer.mdb"
        ' Copy comes before delete, so a failed copy throws before the old folder is removed. If
        ' the .mdb exists, this block deletes the whole Datos folder, including any .vdb, and the
        ' second block then finds nothing to move.
        If My.Computer.FileSystem.FileExists(ant_mdb) = True Then
            Try
                Try
                    My.Computer.FileSystem.CreateDirectory(def_datos)
                    My.Computer.FileSystem.CopyFile(ant_mdb, def_datos + "VideOrganizer.vdb", True)
                    My.Computer.FileSystem.DeleteDirectory(d_programa + "Datos\", FileIO.DeleteDirectoryOption.DeleteAllContents)
                Catch ex As Exception
                End Try
            Catch ex As Exception
            End Try
        End If

        Dim ant_vdb As String = d_programa + "Datos\VideOrganizer.vdb"
        If My.Computer.FileSystem.FileExists(ant_vdb) = True Then
            Try
                Try
                    My.Computer.FileSystem.CreateDirectory(def_datos)
                    My.Computer.FileSystem.CopyFile(ant_vdb, def_datos + "VideOrganizer.vdb", True)
                    My.Computer.FileSystem.DeleteDirectory(d_programa + "Datos\", FileIO.DeleteDirectoryOption.DeleteAllContents)
                Catch ex As Exception
                End Try
            Catch ex As Exception
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Points every per-database path field at the folder named d and creates the folders. An empty
    ''' name selects the default database. Example: d = "Peliculas" gives d_padre = d_bbdd +
    ''' "Peliculas\" and f_bbdd = d_bbdd + "Peliculas\Datos\VideOrganizer.vdb".
    ''' </summary>
    Public Sub GetNewBBDD(ByVal d As String)


        ' A single Replace pass does not collapse runs of three or more backslashes ("a\\\b"
        ' becomes "a\\b"), so it repeats until none remain.
        While d.Contains("\\")
            d = d.Replace("\\", "\")
        End While


        If d = "" Then
            d_padre = d_def_bbdd
            d = d_padre
        Else
            d_padre = d_bbdd + d + "\"
            ' This leaves d ending in "\\". QuitarBarrasDobles below collapses it again in the
            ' three subfolder paths.
            d = d_padre + "\"
        End If


        My.Computer.FileSystem.CreateDirectory(d)


        d_datos = QuitarBarrasDobles(d + "Datos\")
        d_imagenes = QuitarBarrasDobles(d + "Imagenes\")
        d_sinopsis = QuitarBarrasDobles(d + "Sinopsis\")

        '*******************************************
        'FAV-REC

        goFavoritos.MiFavControl.d_imagenes = d_imagenes
        ' The favourites and recommendations controls receive the same image folder, so they
        ' resolve pictures from the newly selected database.
        goRecomendaciones.MiFavControl.d_imagenes = d_imagenes

        '*******************************************


        My.Computer.FileSystem.CreateDirectory(d_datos)
        ' My.Computer.FileSystem.CreateDirectory does not fail when the folder already exists, so
        ' loading an existing database reuses its folders.
        My.Computer.FileSystem.CreateDirectory(d_imagenes)
        My.Computer.FileSystem.CreateDirectory(d_sinopsis)

        f_bbdd = d_datos + "VideOrganizer.vdb"

    End Sub

    ''' <summary>
    ''' Asks for a new database name, validates it, optionally replaces an existing folder of that
    ''' name, then switches to it and saves an empty catalogue there.
    ''' </summary>
    Public Sub NuevaBBDD()

        ' When the licence lock is active, the registration check runs instead and nothing is
        ' created.
        If CerrojoLicencia(False) = True Then
            CheckVersionRegistrada()
            Exit Sub
        End If

        Dim GBBDD As New GestorBBDD
        GBBDD.bbdd_NUEVAS.Visible = True

        'INTENTO DE AUTOCOMPLETAR
        Try
            Dim directoryToSearch As String = d_bbdd
            Dim di As New DirectoryInfo(directoryToSearch)
            ' Suggestions come from the immediate subfolders of d_bbdd. Any failure, such as a
            ' missing d_bbdd, is ignored and leaves the suggestion list empty.
            Dim aryDi As DirectoryInfo() = di.GetDirectories("**", SearchOption.TopDirectoryOnly)
            GBBDD.bbdd_NUEVAS.AutoCompleteCustomSource.Clear()
            For Each dir1 As DirectoryInfo In aryDi
                Dim NombreCarpeta As String = Path.GetFileNameWithoutExtension(dir1.FullName)
                GBBDD.bbdd_NUEVAS.AutoCompleteCustomSource.Add(NombreCarpeta)
            Next
        Catch ex As Exception
        End Try

1:
        ' Every GoTo 1 reshows the same GestorBBDD instance, so the typed name is still there for
        ' correction.
        If GBBDD.ShowDialog = DialogResult.OK Then
            Dim encontrado As Boolean = False
            ' These checks reject the characters Windows forbids in folder names, since the text
            ' becomes a folder under d_bbdd.
            If GBBDD.bbdd_NUEVAS.Text.Contains("\") Or GBBDD.bbdd_NUEVAS.Text.Contains("/") Or GBBDD.bbdd_NUEVAS.Text.Contains(":") Then
                encontrado = True
            ElseIf GBBDD.bbdd_NUEVAS.Text.Contains("*") Or GBBDD.bbdd_NUEVAS.Text.Contains("?") Or GBBDD.bbdd_NUEVAS.Text.Contains("""") Then
                encontrado = True
            ElseIf GBBDD.bbdd_NUEVAS.Text.Contains("|") Or GBBDD.bbdd_NUEVAS.Text.Contains("<") Or GBBDD.bbdd_NUEVAS.Text.Contains(">") Then
                encontrado = True
            Else
                encontrado = False
            End If

            If encontrado Then
                Dim nota As New info_avanzada
                nota.aviso_extendido(TIPO_AVISO.CRITICAL, "La base de datos no puede contener los siguientes caracteres:" + vbCr + vbCr + "\ / : * ? | < > """)
                If nota.ShowDialog = Windows.Forms.DialogResult.Yes Then
                End If
                GoTo 1
            End If

            ' An empty name ends the operation silently without changing the current database.
            If GBBDD.bbdd_NUEVAS.Text = "" Then
                Exit Sub
            End If

            Dim sel_p As String = QuitarBarrasDobles(d_bbdd + "\" + GBBDD.bbdd_NUEVAS.Text + "\")


            ' For an existing folder, Yes deletes it with all its contents and continues, No
            ' returns to the dialog, and Cancel abandons the operation.
            If My.Computer.FileSystem.DirectoryExists(sel_p) Then
                Dim sust As DialogResult = MsgBox("Ya existe una base de datos con ese nombre, deseas sustituirla ??", MsgBoxStyle.YesNoCancel, "Confirmación")
                If sust = Windows.Forms.DialogResult.Yes Then
                    Try
                        My.Computer.FileSystem.DeleteDirectory(sel_p, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    Catch ex As Exception

                        Dim nota As New info_avanzada
                        nota.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al realizar la operación !!")
                        If nota.ShowDialog = Windows.Forms.DialogResult.Yes Then
                        End If

                        GoTo 1

                    End Try

                ElseIf sust = Windows.Forms.DialogResult.No Then
                    GoTo 1
                Else
                    Exit Sub
                End If
            End If

            Try

                ' n_bbdd is set before guardar_config so the saved configuration names the new
                ' database. The grids are cleared before guardar_datos(False) so the new file is
                ' written empty, not with the previous catalogue.
                n_bbdd = GBBDD.bbdd_NUEVAS.Text
                GetNewBBDD(n_bbdd)
                guardar_config()
                lista_aux.Rows.Clear()
                lista.Rows.Clear()
                lista_imagenes.Items.Clear()
                guardar_datos(False)

                Dim nota As New info_avanzada
                nota.aviso_extendido(TIPO_AVISO.INFORMATION, "Base de datos creada con éxito")
                If nota.ShowDialog = Windows.Forms.DialogResult.Yes Then
                End If

            Catch ex As Exception
                ' A failure here may come after GetNewBBDD and guardar_config, so the path fields
                ' can already point at the new folder.
                Dim nota As New info_avanzada
                nota.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al crear la nueva base de datos")
                If nota.ShowDialog = Windows.Forms.DialogResult.Yes Then
                End If
            End Try
        Else
        End If
    End Sub

    ''' <summary>
    ''' Switches to an existing database chosen from bbdd_DISPONIBLES and repopulates the grids with
    ''' actualizar_lista(True, True). Unlike NuevaBBDD, the name text is not checked for invalid
    ''' characters.
    ''' </summary>
    Public Sub LoadBBDD()

        If CerrojoLicencia(False) = True Then
            CheckVersionRegistrada()
            Exit Sub
        End If

        Dim GBBDD As New GestorBBDD
        GBBDD.bbdd_DISPONIBLES.Visible = True

        If GBBDD.ShowDialog = DialogResult.OK Then
            If GBBDD.bbdd_DISPONIBLES.Text = "" Then
                Exit Sub
            Else
                n_bbdd = GBBDD.bbdd_DISPONIBLES.Text
                GetNewBBDD(n_bbdd)
                guardar_config()

                lista_aux.Rows.Clear()
                lista.Rows.Clear()
                lista_imagenes.Items.Clear()

                actualizar_lista(True, True)

                Dim nota As New info_avanzada
                nota.aviso_extendido(TIPO_AVISO.INFORMATION, "Base de datos cargada con éxito")
                If nota.ShowDialog = Windows.Forms.DialogResult.Yes Then
                End If

            End If
        Else
        End If
    End Sub

#End Region


#Region "LIBERACION MEMORIA"

    ''' <summary>
    ''' Trims the working set only when the memory option is enabled and the OS is NT-based. The
    ''' argument is a threshold in MB: -1 trims unconditionally, and any other value trims only at
    ''' or above it.
    ''' </summary>
    Public Sub LiberarMemoria(Optional ByVal MayorQueEstaCantidad As Long = -1)
        If goCFG.OPC_memoria.Checked = False Then Exit Sub

        Dim isFinished As Boolean = False
        Try
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                If isFinished = False Then
                    Dim proc As System.Diagnostics.Process = System.Diagnostics.Process.GetCurrentProcess()
                    Dim cantid As Integer = proc.VirtualMemorySize
                    Dim MemActMB As Integer
                    ' Bytes are converted to MB with CInt rounding. Example: 734003200 bytes gives
                    ' 700, so a threshold of 500 trims and 800 does not.
                    MemActMB = CInt((((cantid / 1024) / 1024)))
                    If MayorQueEstaCantidad = -1 Then
                        proc = System.Diagnostics.Process.GetCurrentProcess()
                        SetProcessWorkingSetSize(proc.Handle, -1, -1)
                    Else
                        proc = System.Diagnostics.Process.GetCurrentProcess()
                        If MemActMB >= MayorQueEstaCantidad Then
                            SetProcessWorkingSetSize(proc.Handle, -1, -1)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region


#Region "BOTONES"

    Private Sub btn_OtherOptions_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles _
        btn_OtherOptions.MouseClick
        Try
            ' Only a left click opens CM_OtrasOpciones. The menu's offset comes from
            ' btn_servicios' location but is placed relative to btn_OtherOptions. Any exception is
            ' swallowed.
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Dim Xpos As Integer = btn_servicios.Location.Y
                Dim Ypos As Integer = btn_servicios.Location.Y
                Dim menuLocation As Point = New Point(Xpos, Ypos)
                CM_OtrasOpciones.Show(btn_OtherOptions, menuLocation, ToolStripDropDownDirection.Default)

            End If
        Catch : End Try
    End Sub


    Private Sub CambiarPuntuaciónToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles _
        CambiarPuntuaciónToolStripMenuItem.Click
        CambiarPuntuacion()
    End Sub

    Private Sub CambiarCalidadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles _
        CambiarCalidadToolStripMenuItem.Click
        CambiarCalidad()
    End Sub

    Private Sub CambiarGéneroToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles _
        CambiarGéneroToolStripMenuItem.Click
        CambiarGenero()
    End Sub

    Private Sub CambiarPaísToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles _
        CambiarPaísToolStripMenuItem.Click
        CambiarPais()
    End Sub

    ''' <summary>
    ''' Writes one score string to every selected row of the visible grid: cestado in lista, or c5
    ''' in lista_filtrado followed by a copy back to the full table.
    ''' </summary>
    Public Sub CambiarPuntuacion()

        BAJO_CONSUMO(True, False)
        Dim p As New ScoreBox
        Dim conta As Integer = 0
        Try
            If p.ShowDialog = DialogResult.OK Then
                Dim str As String = p.NewScore.Text
                ' Exit Try leaves the block without returning, so low-consumption mode is still
                ' switched off and the progress display hidden when the dialog is confirmed empty.
                If str = "" Then
                    Exit Try
                End If
                If lista.Visible = True Then
                    While conta < lista.Rows.Count
                        ' Progress is reported for every row scanned, not only selected ones.
                        ' Example: with 3 rows and rows 0 and 2 selected, PROGRESO is called for
                        ' rows 0, 1 and 2, and two cells change.
                        PROGRESO("3", lista.Rows.Count, conta, "Procesando..")

                        If lista.Rows(conta).Selected = True Then
                            lista(cestado.Index, conta).Value = str
                        End If

                        conta = conta + 1
                    End While

                Else
                    While conta < lista_filtrado.Rows.Count
                        PROGRESO("3", lista_filtrado.Rows.Count, conta, "Procesando..")

                        If lista_filtrado.Rows(conta).Selected = True Then
                            lista_filtrado(c5.Index, conta).Value = str
                        End If

                        conta = conta + 1
                    End While
                    ' Edits in the filtered grid reach the main table only through this copy, so
                    ' it has to follow the loop.
                    actualizar_datos_tabla_original_de_tabla_filtrado()

                End If

            End If
        Catch : End Try
        BAJO_CONSUMO(False, False)
        ocultar_progreso(True)
    End Sub

    ''' <summary>
    ''' Same flow as CambiarPuntuacion, but for the quality value, written to ccalidad in lista or
    ''' c11 in lista_filtrado.
    ''' </summary>
    Public Sub CambiarCalidad()
        BAJO_CONSUMO(True, False)
        Dim p As New CalidadSelector
        Dim conta As Integer = 0
        Try

            ' Both the autocomplete source and the picker list are refilled on every call with the
            ' same 24 labels, so a label added to one list should be added to the other too.
            p.calidad.AutoCompleteCustomSource.Clear()

            p.calidad.AutoCompleteCustomSource.Add("DVD")
            p.calidad.AutoCompleteCustomSource.Add("HDDvd")
            p.calidad.AutoCompleteCustomSource.Add("BluRay")
            p.calidad.AutoCompleteCustomSource.Add("DVDRip")
            p.calidad.AutoCompleteCustomSource.Add("HDRip")
            p.calidad.AutoCompleteCustomSource.Add("TS")
            p.calidad.AutoCompleteCustomSource.Add("TSHQ")
            p.calidad.AutoCompleteCustomSource.Add("Line")
            p.calidad.AutoCompleteCustomSource.Add("LineDubbed")
            p.calidad.AutoCompleteCustomSource.Add("Screener")
            p.calidad.AutoCompleteCustomSource.Add("TSScr")
            p.calidad.AutoCompleteCustomSource.Add("DVDScr")
            p.calidad.AutoCompleteCustomSource.Add("BDScr")
            p.calidad.AutoCompleteCustomSource.Add("BRScr")
            p.calidad.AutoCompleteCustomSource.Add("DVDR")
            p.calidad.AutoCompleteCustomSource.Add("DVDFull")
            p.calidad.AutoCompleteCustomSource.Add("HD")
            p.calidad.AutoCompleteCustomSource.Add("BR")
            p.calidad.AutoCompleteCustomSource.Add("BD")
            p.calidad.AutoCompleteCustomSource.Add("HD 1080p")
            p.calidad.AutoCompleteCustomSource.Add("HDTv")
            p.calidad.AutoCompleteCustomSource.Add("BDRip")
            p.calidad.AutoCompleteCustomSource.Add("BRRip")
            p.calidad.AutoCompleteCustomSource.Add("HDTv 1080p")


            p.disponibles.Items.Clear()

            p.disponibles.Items.Add("DVD")
            p.disponibles.Items.Add("HDDvd")
            p.disponibles.Items.Add("BluRay")
            p.disponibles.Items.Add("DVDRip")
            p.disponibles.Items.Add("HDRip")
            p.disponibles.Items.Add("TS")
            p.disponibles.Items.Add("TSHQ")
            p.disponibles.Items.Add("Line")
            p.disponibles.Items.Add("LineDubbed")
            p.disponibles.Items.Add("Screener")
            p.disponibles.Items.Add("TSScr")
            p.disponibles.Items.Add("DVDScr")
            p.disponibles.Items.Add("BDScr")
            p.disponibles.Items.Add("BRScr")
            p.disponibles.Items.Add("DVDR")
            p.disponibles.Items.Add("DVDFull")
            p.disponibles.Items.Add("HD")
            p.disponibles.Items.Add("BR")
            p.disponibles.Items.Add("BD")
            p.disponibles.Items.Add("HD 1080p")
            p.disponibles.Items.Add("HDTv")
            p.disponibles.Items.Add("BDRip")
            p.disponibles.Items.Add("BRRip")
            p.disponibles.Items.Add("HDTv 1080p")

            ' Any free-text quality is accepted, not only the listed labels; only an empty string
            ' is skipped.
            If p.ShowDialog = DialogResult.OK Then
                Dim str As String = p.calidad.Text
                If str = "" Then
                    Exit Try
                End If
                If lista.Visible = True Then
                    While conta < lista.Rows.Count
                        PROGRESO("3", lista.Rows.Count, conta, "Procesando..")

                        If lista.Rows(conta).Selected = True Then
                            lista(ccalidad.Index, conta).Value = str
                        End If

                        conta = conta + 1
                    End While

                Else
                    While conta < lista_filtrado.Rows.Count
                        PROGRESO("3", lista_filtrado.Rows.Count, conta, "Procesando..")

                        If lista_filtrado.Rows(conta).Selected = True Then
                            lista_filtrado(c11.Index, conta).Value = str
                        End If

                        conta = conta + 1
                    End While
                    ' Copies the edited filtered rows back to the original table, as in
                    ' CambiarPuntuacion.
                    actualizar_datos_tabla_original_de_tabla_filtrado()
                End If

            End If

        Catch : End Try
        BAJO_CONSUMO(False, False)
        ocultar_progreso(True)
    End Sub

#End Region


End Class
