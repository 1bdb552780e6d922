''' <summary>
''' Holds program-wide state as shared members: compile-time switches, service addresses, folder and
''' file paths under the application directory, display settings and runtime flags. Shared field
''' initializers run once in the order they appear, so a path field sees only values set above it,
''' and the main window is created last. A few shared methods act on that state. They check and
''' update shortcuts through ShellLinks.LINK, with a shared flag that pauses the updates, and they
''' play sounds in the background. Others build numbered temporary file names, remove temporary
''' files, and collapse backslashes in paths. ComboItem pairs a label with an image index.
''' </summary>
Public Class ModoEdicion
    ''' <summary>
    ''' Const values are fixed at compile time and copied into every place that reads them, so
    ''' changing one means rebuilding whatever uses it.
    ''' </summary>
    Public Const EdicionActivada As Boolean = False
End Class
Public Class Sistema

    Public Const USAR_SEGURIDAD_DATOS As Boolean = False 'PARA USAR SEGURIDAD ELEGIR TRUE

    Public Shared version_actual_s As String = "v.1.5.6 (Update 5)"
    Public Shared VERSION_REGISTRADA As Boolean = False
    Public Shared CuentaAdministrador As Boolean
    Public Shared CuentaRate As String
    Public Shared s_videopedia As String = "http://www.videopedia-files.example/videopedia/imagenes/"
    ''' <summary>
    ''' These are built from DirectoryPath directly, because d_programa is declared further down and
    ''' is still unset when these initializers run.
    ''' </summary>
    Public Shared d_videopedia As String = My.Application.Info.DirectoryPath + "\videOpedia\"
    Public Shared di_videopedia As String = My.Application.Info.DirectoryPath + "\videOpedia\imagenes\"
    Public Shared df_videopedia As String = My.Application.Info.DirectoryPath + "\videOpedia\fichas\"
    Public Shared dfi_videopedia As String = My.Application.Info.DirectoryPath + "\videOpedia\fichas\imagenes\"
    Public Shared dc_videopedia As String = My.Application.Info.DirectoryPath + "\videOpedia\capturas\"
    Public Shared direccion As String = "http://www.vo-site.example/conexion/"
    Public Shared web_oficial As String = "http://www.vo-site.example/"
    Public Shared blog_oficial As String = "http://www.vo-site.example/blog/"
    Public Shared comunidad As String = "http://www.vo-site.example/projects/"
    Public Shared URL_DONACION As String = "http://www.vo-site.example/colaborar/"
    Public Shared web_revision1 As String = "http://videorganizer.softonic.com/"
    Public Shared IDIOMA_BUSQUEDA As String = "es"
    Public Shared nombre_usuario As String = ""
    Public Shared ventanaMinimizada As Boolean = False

    'OPCIONES GENERAL
    Public Shared ocultarAlReproducir As Boolean = False
    Public Shared panelAlReproducir As Boolean = False

    'UTILIDADES VIDEOPEDIA
    Public Shared vopediaDobleSeleccion As Boolean = True
    Public Shared vopediaSoloAdm As Boolean = True
    Public Shared vopediaImgFilmo As Boolean = True

    'SONIDOS
    Public Shared sonidosActivados As Boolean = True

    'SEGURIDAD PASS_DEF ES SOLO UNA AUXILIAR, yo en lugar de PASS_DEF pongo el pass de mi video organizer...
    Public Shared PASS_DEF As String = "CHANGE_ME" 'Password alternativa para desbloquear
    Public Shared BLOQUEO_OCULTAR As Boolean = False
    Public Shared password_proteccion As String = ""

    'ID
    Public Shared ID_PROGRAMA As String = My.Application.Info.AssemblyName

    'MAS GRANULAR
    Public Shared shortcuts_pausarVerificacion As Boolean = False
    ''' <summary>
    ''' Sets the pause flag while checking, so the three shortcut setters return without acting;
    ''' Finally clears it on every path. Returns False if any check throws. In that case, ByRef
    ''' outputs set before the failure keep their new values and the rest keep the caller's.
    ''' </summary>
    Public Shared Function shortcuts_Verificar(ByRef desktop As Boolean, ByRef fast As Boolean, ByRef windows As Boolean) As Boolean
        Try

            'variables
            shortcuts_pausarVerificacion = True
            Dim home As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
            ' Built the same way as in shortcuts_InicioRapido; both strings must match for the
            ' check and the update to refer to the same folder.
            Dim final As String = home + "\Microsoft\Internet Explorer\Quick Launch"

            'controles
            windows = ShellLinks.LINK.Exists(System.Environment.SpecialFolder.Startup, Sistema.ID_PROGRAMA)
            fast = ShellLinks.LINK.Exists(final, Sistema.ID_PROGRAMA)
            desktop = ShellLinks.LINK.Exists(System.Environment.SpecialFolder.DesktopDirectory, Sistema.ID_PROGRAMA)

            Return True
        Catch ex As Exception
            Return False
        Finally
            'reset
            shortcuts_pausarVerificacion = False
        End Try
    End Function
    Public Shared Sub shortcuts_InicioWin(ByVal estado As Boolean)
        Try

            'Controles
            If shortcuts_pausarVerificacion = True Then Exit Sub

            'Accion
            ShellLinks.LINK.Update(System.Environment.SpecialFolder.Startup, Application.ExecutablePath, ID_PROGRAMA, estado, "-win")
        Catch ex As Exception

        End Try
    End Sub
    Public Shared Sub shortcuts_InicioRapido(ByVal estado As Boolean)
        Try

            'Controles
            If shortcuts_pausarVerificacion = True Then Exit Sub

            'Accion
            Dim home As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
            Dim final As String = home + "\Microsoft\Internet Explorer\Quick Launch"
            ShellLinks.LINK.Update(final, Application.ExecutablePath, ID_PROGRAMA, estado, "")
        Catch ex As Exception

        End Try
    End Sub
    Public Shared Sub shortcuts_Escritorio(ByVal estado As Boolean)
        Try

            'Controles
            If shortcuts_pausarVerificacion = True Then Exit Sub

            'Accion
            ShellLinks.LINK.Update(System.Environment.SpecialFolder.DesktopDirectory, Application.ExecutablePath, ID_PROGRAMA, estado, "")
        Catch ex As Exception

        End Try
    End Sub

    'SONIDOS
    Public Shared Sub sonido(ByVal nombre As String, Optional ByVal duracionEspera As Integer = -1)
        Try
            Dim contador As Integer = 0
            If sonidosActivados = True Then
                ' Playback is asynchronous, so the wait below does not follow the sound's length.
                ' duracionEspera counts DoEvents passes, not milliseconds: 200 means 200
                ' message-pump passes. The default -1 returns at once, and a missing file's
                ' exception is swallowed.
                My.Computer.Audio.Play(My.Application.Info.DirectoryPath + "\sound\" + nombre + ".wav", AudioPlayMode.Background)
                If duracionEspera <> -1 Then
                    While contador < duracionEspera
                        Application.DoEvents()
                        contador += 1
                    End While
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    'CONTROL TEMPORALES
    Public Shared Function getTemporal() As String
        Dim aux2 As String
        Dim nombre As String = ""
        ' Counts every file under Temporal, subfolders included, and names the next one count + 1,
        ' zero-padded to four digits. With 0 files the name is vo0001.jpg, with 41 it is
        ' vo0042.jpg, and with 9999 it is vo10000.jpg, unpadded. The file is not created here, so
        ' two calls with no file written between them return the same name.
        Dim ini As String = d_programa + "Temporal\"
        ' Does nothing if the folder exists, and recreates it after borrarTemporales has removed
        ' it.
        My.Computer.FileSystem.CreateDirectory(ini)
        Dim di As New IO.DirectoryInfo(ini)
        Dim aryFi As IO.FileInfo() = di.GetFiles("*.*", IO.SearchOption.AllDirectories)
        Dim size As Integer = aryFi.Length + 1
        aux2 = size.ToString
        If aux2.Length = 1 Then
            nombre = ini & "vo000" & aryFi.Length + 1 & ".jpg"
        ElseIf aux2.Length = 2 Then
            nombre = ini & "vo00" & aryFi.Length + 1 & ".jpg"
        ElseIf aux2.Length = 3 Then
            nombre = ini & "vo0" & aryFi.Length + 1 & ".jpg"
        Else
            nombre = ini & "vo" & aryFi.Length + 1 & ".jpg"
        End If
        Return nombre
    End Function
    Public Shared Sub borrarTemporales()
        Dim ini As String = d_programa + "Temporal\"
        Try
            ' Removes the Temporal folder with everything in it, so the next getTemporal recreates
            ' the folder and numbering restarts at vo0001.jpg. An exception from a missing folder
            ' or a locked file is swallowed.
            My.Computer.FileSystem.DeleteDirectory(ini, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes each temporary file on its own, so one that is missing or locked does not keep the
    ''' others.
    ''' </summary>
    Public Shared Sub BorrarArchivosTemporales(ByVal ParamArray rutas() As String)
        For Each ruta As String In rutas
            Try
                My.Computer.FileSystem.DeleteFile(ruta)
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Collapses every run of backslashes to one, so "C:\\datos\" becomes "C:\datos\", but keeps
    ''' the leading "\\" of a network path (\\servidor\carpeta\), where the program may be run
    ''' from.
    ''' </summary>
    Public Shared Function QuitarBarrasDobles(ByVal ruta As String) As String
        Dim prefijo_red As String = If(ruta.StartsWith("\\"), "\", "")
        ' One Replace pass can leave a pair: three backslashes become two, so the loop repeats
        ' until none remain. Each pass shortens the string, so the loop ends. A Nothing ruta fails
        ' earlier, at StartsWith.
        While ruta.Contains("\\")
            ruta = ruta.Replace("\\", "\")
        End While
        Return prefijo_red + ruta
    End Function

    'CARPETAS DE MI ORDENADOR
    Public Shared d_programa As String = My.Application.Info.DirectoryPath + "\"
    Public Shared d_bbdd As String = Sistema.d_programa + "bbdd\"
    Public Shared d_def_bbdd As String = Sistema.d_bbdd + "defecto\"
    Public Shared def_datos As String = Sistema.d_def_bbdd + "Datos\"
    Public Shared def_imagenes As String = Sistema.d_def_bbdd + "Imagenes\"
    Public Shared def_sinopsis As String = Sistema.d_def_bbdd + "Sinopsis\"
    ''' <summary>
    ''' The active database folders start empty and are assigned at runtime; any field initialized
    ''' from them here takes the empty value.
    ''' </summary>
    Public Shared d_padre As String = ""
    Public Shared d_datos As String = ""
    Public Shared d_imagenes As String = ""
    Public Shared d_sinopsis As String = ""
    Public Shared d_backup As String = Sistema.d_programa + "backup\"
    Public Shared d_peliculas As String = Sistema.d_programa + "Películas\"
    Public Shared d_recomendaciones As String = Sistema.d_programa + "recomendaciones\"
    Public Shared d_export As String = Sistema.d_programa + "catalogos\"
    Public Shared d_graphs As String = Sistema.d_programa + "gráficos\"
    Public Shared d_cnt As String = Sistema.d_programa + "contenedores\"
    Public Shared d_prestamos As String = Sistema.d_programa + "prestamos\"
    Public Shared d_scripts As String = Sistema.d_programa + "scripts\"
    Public Shared d_config As String = Sistema.d_programa + "configuración\"
    Public Shared d_licencias As String = Sistema.d_programa + "Licencias\"
    Public Shared d_errores As String = Sistema.d_config + "errores sistema\"
    Public Shared d_plantillas As String = Sistema.d_config + "plantillas\"

    'CARPETAS ESPECIALES
    Public Shared d_importar_actual As String = ""
    Public Shared NewDirCopias As String = ""

    'SKINS
    Public Shared d_skins_main As String = Sistema.d_programa + "skins\"
    Public Shared d_skins_patrones As String = Sistema.d_skins_main + "patrones\"
    ''' <summary>
    ''' Both start as the skins root itself.
    ''' </summary>
    Public Shared d_skins1 As String = Sistema.d_skins_main
    Public Shared d_skins2 As String = Sistema.d_skins_main
    Public Shared d_schemes As String = Sistema.d_skins_main + "schemes\"
    Public Shared d_info As String = Sistema.d_programa + "ayuda\"
    Public Shared d_users As String = My.Application.Info.DirectoryPath + "\usuarios\"

    'SKIN ACTUAL
    Public Shared SkinFile As String = ""

    'FICHEROS DEL PROGRAMA
    Public Shared f_licenciaAceptada As String = My.Application.Info.DirectoryPath + "\LicenciaUsuarioV156.ini"
    Public Shared f_videos As String = Sistema.d_config + "DirVideos.ini"
    Public Shared f_config As String = Sistema.d_config + "Configuracion.ini"
    Public Shared f_prestamos As String = Sistema.d_prestamos + "ListaPrestamos.ini"
    Public Shared f_scripts As String = Sistema.d_scripts + "VideorganizerScripts.dll"
    Public Shared f_topics As String = Sistema.d_config + "GenerosSecundarios.ini"

    'ESTADO BBDD
    Public Shared f_bbdd_old As String = Sistema.d_datos + "VideOrganizer.mdb"
    Public Shared f_bbdd As String = ""
    Public Shared n_bbdd As String = ""

    'ACTUALIZADOR AUTOMATICO
    Public Shared d_updatesLocalVersions As String = d_programa + "updater\"
    Public Shared f_updatesInfo As String = Sistema.d_updatesLocalVersions + "updatesInfo.ini"
    Public Shared f_updatesScripts As String = Sistema.d_updatesLocalVersions + "updatesScripts.ini"
    Public Shared f_updatesOthers As String = Sistema.d_updatesLocalVersions + "updatesOthers.ini"

    'OTROS ROLLOS
    Public Shared f_bienvenida As String = Sistema.d_config + "MostrarBienvenida.ini"
    Public Shared f_asistente As String = Sistema.d_programa + "ayuda\index.html"
    Public Shared f_youtube As String = Sistema.d_programa + "player.html"

    'DIRECTORIO ACTUAL
    Public Shared LASTDIRECTORY As String = Sistema.d_imagenes

    'IMAGEN AUXILIAR
    Public Shared imagen_auxiliar As String = Sistema.d_programa + "last.jpg"

    'FICHERO DE RECOMENDACIONES
    Public Shared f_recomendaciones As String = ""

    'ORIENTACION DE LA PORTADA O IMAGEN
    Public Shared RS1 As Integer = 0
    Public Shared RS2 As Integer = 0

    'COLORES DE LISTAS
    Public Shared LISTAS_COLOR1 As System.Drawing.Color
    Public Shared LISTAS_COLOR2 As System.Drawing.Color
    Public Shared LISTAS_COLOR3 As System.Drawing.Color
    Public Shared LISTAS_COLOR4 As System.Drawing.Color
    Public Shared LISTAS_COLOR5 As System.Drawing.Color

    Public Shared COLOR_TOP As System.Drawing.Color
    Public Shared COLOR_MENU_NORMAL As System.Drawing.Color
    Public Shared COLOR_MENU_SELECC As System.Drawing.Color
    Public Shared COLOR_TOOLS As System.Drawing.Color
    Public Shared COLOR_DOWN As System.Drawing.Color

    'OTRAS VARIABLES

    Public Shared VENTANA_ACTIVA As Boolean = False
    Public Shared CERROJO_TIMER As Boolean = False
    Public Shared IMAGEN_CARGADA As Boolean = False
    Public Shared CAMBIO As Boolean = False
    Public Shared OPC_MINIATURAS As Boolean = False

    Public Shared DIVISOR As Integer = 20
    Public Shared INICIADO As Boolean = False

    Public Shared LOGUEADO As Boolean = False
    Public Shared CARGAR_SUBCATEGORIA_ACTIVA As Boolean = False
    Public Shared EXTENSION_IMAGEN As String = "ENTRADA BBDD"

    Public Shared CODECURRENTPC As String = ""
    Public Shared GLOBAL_HACER_BUSQ As Boolean = True

    Public Shared pos_al_escribir_sinopsis As Integer = 0
    Public Shared mensaje_al_escribir_sinopsis As String = ""
    Public Shared pos_al_escribir_comentarios As Integer = 0
    Public Shared mensaje_al_escribir_comentarios As String = ""

    'CONTROL DE MENU
    Public Shared MENU_SELECCIONADO As Integer = 0

    'VENTANA PRINCIPAL: la última, su constructor ya usa las carpetas de arriba
    Public Shared voMain As New main

End Class

''' <summary>
''' ToString returns the label, so controls that display items through ToString show Etiqueta.
''' ImageIndex is stored as given, with no range check.
''' </summary>
Class ComboItem
    Private _etiqueta As String
    Private _imageIndex As Integer

    Public Sub New(ByVal etiqueta As String, ByVal imageIndex As Integer)
        Me.Etiqueta = etiqueta
        Me.ImageIndex = imageIndex
    End Sub

    Public Property Etiqueta() As String
        Get
            Return _etiqueta
        End Get
        Set(ByVal Value As String)
            _etiqueta = Value
        End Set
    End Property

    Public Property ImageIndex() As Integer
        Get
            Return _imageIndex
        End Get
        Set(ByVal Value As Integer)
            _imageIndex = Value
        End Set
    End Property
    Public Overrides Function ToString() As String
        Return Etiqueta
    End Function

End Class
