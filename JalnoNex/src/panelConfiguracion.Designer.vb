<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelConfiguracion
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panelConfiguracion))
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog()
        Me.TIP = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.OPC_descargarImagenes = New System.Windows.Forms.CheckBox()
        Me.OPC_redimensionar = New System.Windows.Forms.CheckBox()
        Me.OPC_MOSTRAR_IMG_VIRTUALES = New System.Windows.Forms.CheckBox()
        Me.OPC_navegadorInterno = New System.Windows.Forms.CheckBox()
        Me.OPC_memoria = New System.Windows.Forms.CheckBox()
        Me.OPC_barrera = New System.Windows.Forms.CheckBox()
        Me.OPC_Contextual6 = New System.Windows.Forms.CheckBox()
        Me.OPC_Contextual5 = New System.Windows.Forms.CheckBox()
        Me.OPC_Contextual4 = New System.Windows.Forms.CheckBox()
        Me.OPC_Contextual3 = New System.Windows.Forms.CheckBox()
        Me.OPC_Contextual2 = New System.Windows.Forms.CheckBox()
        Me.OPC_Contextual1 = New System.Windows.Forms.CheckBox()
        Me.OPC_vopediaDescarga = New System.Windows.Forms.CheckBox()
        Me.OPC_vopediaMostrar = New System.Windows.Forms.CheckBox()
        Me.OPC_vopediaImgFilmo = New System.Windows.Forms.CheckBox()
        Me.OPC_vopediaSoloAdm = New System.Windows.Forms.CheckBox()
        Me.OPC_vopediaDobleSeleccion = New System.Windows.Forms.CheckBox()
        Me.OPC_Shortcut2 = New System.Windows.Forms.CheckBox()
        Me.d_peliculas = New System.Windows.Forms.TextBox()
        Me.OPC_incluirSubdirs = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btn_servicios = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.buscador_directores_auto = New System.Windows.Forms.CheckBox()
        Me.buscador_actores_auto = New System.Windows.Forms.CheckBox()
        Me.buscador_titulos_auto = New System.Windows.Forms.CheckBox()
        Me.cant_actores0 = New System.Windows.Forms.RadioButton()
        Me.cant_actores8 = New System.Windows.Forms.RadioButton()
        Me.cant_actores7 = New System.Windows.Forms.RadioButton()
        Me.cant_actores6 = New System.Windows.Forms.RadioButton()
        Me.cant_actores5 = New System.Windows.Forms.RadioButton()
        Me.cant_actores4 = New System.Windows.Forms.RadioButton()
        Me.cant_actores3 = New System.Windows.Forms.RadioButton()
        Me.cant_actores2 = New System.Windows.Forms.RadioButton()
        Me.cant_actores1 = New System.Windows.Forms.RadioButton()
        Me.Recom_año = New System.Windows.Forms.RadioButton()
        Me.Recom_pais = New System.Windows.Forms.RadioButton()
        Me.Recom_genero = New System.Windows.Forms.RadioButton()
        Me.Recom_director = New System.Windows.Forms.RadioButton()
        Me.Recom_actores = New System.Windows.Forms.RadioButton()
        Me.Recom_titulo = New System.Windows.Forms.RadioButton()
        Me.OPC_size_caratula2 = New System.Windows.Forms.RadioButton()
        Me.OPC_size_caratula3 = New System.Windows.Forms.RadioButton()
        Me.OPC_size_caratula1 = New System.Windows.Forms.RadioButton()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.OPC_Shortcut1 = New System.Windows.Forms.CheckBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.OPC_animaciones = New System.Windows.Forms.CheckBox()
        Me.OPC_sonidos = New System.Windows.Forms.CheckBox()
        Me.OPC_GuardarSiempre = New System.Windows.Forms.CheckBox()
        Me.OPC_preguntarActualizar = New System.Windows.Forms.CheckBox()
        Me.BTN_restore = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.g2 = New System.Windows.Forms.GroupBox()
        Me.OPC_panelRepr = New System.Windows.Forms.CheckBox()
        Me.OPC_ocultarRepr = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.g1 = New System.Windows.Forms.GroupBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ptop = New System.Windows.Forms.Panel()
        Me.logo_phoenix = New System.Windows.Forms.PictureBox()
        Me.logo2 = New System.Windows.Forms.PictureBox()
        Me.Panel2.SuspendLayout()
        Me.g2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.g1.SuspendLayout()
        Me.ptop.SuspendLayout()
        CType(Me.logo_phoenix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TIP
        '
        Me.TIP.AutoPopDelay = 10000
        Me.TIP.InitialDelay = 500
        Me.TIP.ReshowDelay = 100
        Me.TIP.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TIP.ToolTipTitle = "Ayuda adicional"
        '
        'Button4
        '
        Me.Button4.BackgroundImage = CType(resources.GetObject("Button4.BackgroundImage"), System.Drawing.Image)
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(20, 210)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(331, 27)
        Me.Button4.TabIndex = 19
        Me.Button4.TabStop = False
        Me.Button4.Text = "Crear directorios (A-Z)"
        Me.TIP.SetToolTip(Me.Button4, "-El programa creará una estructura de directorios en orden alfabético de la A a l" & _
        "a Z.")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(20, 181)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(331, 27)
        Me.Button3.TabIndex = 19
        Me.Button3.TabStop = False
        Me.Button3.Text = "Ordenar archivos en directorios alfabéticos.."
        Me.TIP.SetToolTip(Me.Button3, "-El programa creará una estructura de directorios en orden alfabético de la A a l" & _
        "a Z." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-A" & _
        " continuación mueve los archivos a su carpeta correspondiente.")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(20, 152)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(331, 27)
        Me.Button2.TabIndex = 19
        Me.Button2.TabStop = False
        Me.Button2.Text = "Herramienta de renombrado de archivos.."
        Me.TIP.SetToolTip(Me.Button2, "-El programa emplea los corchetes para delimitar las cadenas de detalles de los a" & _
        "rchivos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Con esta" & _
        " herramienta puedes modificar los nombres de dichos archivos para poder adecua" & _
        "rlos al programa.")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'OPC_descargarImagenes
        '
        Me.OPC_descargarImagenes.AutoSize = True
        Me.OPC_descargarImagenes.BackColor = System.Drawing.Color.Transparent
        Me.OPC_descargarImagenes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_descargarImagenes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_descargarImagenes.ForeColor = System.Drawing.Color.Black
        Me.OPC_descargarImagenes.Location = New System.Drawing.Point(267, 284)
        Me.OPC_descargarImagenes.Name = "OPC_descargarImagenes"
        Me.OPC_descargarImagenes.Size = New System.Drawing.Size(232, 17)
        Me.OPC_descargarImagenes.TabIndex = 22
        Me.OPC_descargarImagenes.TabStop = False
        Me.OPC_descargarImagenes.Text = "Descargar imágenes desde Internet"
        Me.TIP.SetToolTip(Me.OPC_descargarImagenes, "El programa intentará descargar desde Internet la carátula de las películas junto" & _
        " a la información.")
        Me.OPC_descargarImagenes.UseVisualStyleBackColor = False
        '
        'OPC_redimensionar
        '
        Me.OPC_redimensionar.AutoSize = True
        Me.OPC_redimensionar.BackColor = System.Drawing.Color.Transparent
        Me.OPC_redimensionar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_redimensionar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_redimensionar.ForeColor = System.Drawing.Color.Black
        Me.OPC_redimensionar.Location = New System.Drawing.Point(267, 301)
        Me.OPC_redimensionar.Name = "OPC_redimensionar"
        Me.OPC_redimensionar.Size = New System.Drawing.Size(218, 17)
        Me.OPC_redimensionar.TabIndex = 22
        Me.OPC_redimensionar.TabStop = False
        Me.OPC_redimensionar.Text = "Redimensionar automáticamente."
        Me.TIP.SetToolTip(Me.OPC_redimensionar, resources.GetString("OPC_redimensionar.ToolTip"))
        Me.OPC_redimensionar.UseVisualStyleBackColor = False
        '
        'OPC_MOSTRAR_IMG_VIRTUALES
        '
        Me.OPC_MOSTRAR_IMG_VIRTUALES.AutoSize = True
        Me.OPC_MOSTRAR_IMG_VIRTUALES.BackColor = System.Drawing.Color.Transparent
        Me.OPC_MOSTRAR_IMG_VIRTUALES.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_MOSTRAR_IMG_VIRTUALES.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_MOSTRAR_IMG_VIRTUALES.ForeColor = System.Drawing.Color.Black
        Me.OPC_MOSTRAR_IMG_VIRTUALES.Location = New System.Drawing.Point(210, 103)
        Me.OPC_MOSTRAR_IMG_VIRTUALES.Name = "OPC_MOSTRAR_IMG_VIRTUALES"
        Me.OPC_MOSTRAR_IMG_VIRTUALES.Size = New System.Drawing.Size(145, 17)
        Me.OPC_MOSTRAR_IMG_VIRTUALES.TabIndex = 26
        Me.OPC_MOSTRAR_IMG_VIRTUALES.TabStop = False
        Me.OPC_MOSTRAR_IMG_VIRTUALES.Text = "Cargar toda la bbdd."
        Me.TIP.SetToolTip(Me.OPC_MOSTRAR_IMG_VIRTUALES, "-Si activas esta opción se mostrarán todas las entradas de la base de datos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "aún cuando los" & _
        " archivos no esten disponibles.")
        Me.OPC_MOSTRAR_IMG_VIRTUALES.UseVisualStyleBackColor = False
        '
        'OPC_navegadorInterno
        '
        Me.OPC_navegadorInterno.AutoSize = True
        Me.OPC_navegadorInterno.BackColor = System.Drawing.Color.Transparent
        Me.OPC_navegadorInterno.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_navegadorInterno.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_navegadorInterno.ForeColor = System.Drawing.Color.Black
        Me.OPC_navegadorInterno.Location = New System.Drawing.Point(41, 515)
        Me.OPC_navegadorInterno.Name = "OPC_navegadorInterno"
        Me.OPC_navegadorInterno.Size = New System.Drawing.Size(295, 17)
        Me.OPC_navegadorInterno.TabIndex = 21
        Me.OPC_navegadorInterno.TabStop = False
        Me.OPC_navegadorInterno.Text = "Cargar enlaces en el navegador del programa."
        Me.TIP.SetToolTip(Me.OPC_navegadorInterno, "Si activas esta opción los enlaces externos se cargarán en el navegador del progr" & _
        "ama." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-En" & _
        " caso contrario se cargarán en el navegador por defecto.")
        Me.OPC_navegadorInterno.UseVisualStyleBackColor = False
        '
        'OPC_memoria
        '
        Me.OPC_memoria.AutoSize = True
        Me.OPC_memoria.BackColor = System.Drawing.Color.Transparent
        Me.OPC_memoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_memoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_memoria.ForeColor = System.Drawing.Color.Black
        Me.OPC_memoria.Location = New System.Drawing.Point(41, 481)
        Me.OPC_memoria.Name = "OPC_memoria"
        Me.OPC_memoria.Size = New System.Drawing.Size(259, 17)
        Me.OPC_memoria.TabIndex = 21
        Me.OPC_memoria.TabStop = False
        Me.OPC_memoria.Text = "Liberar memoria en caso de sobrecarga."
        Me.TIP.SetToolTip(Me.OPC_memoria, "Si el programa gasta demasiada memoria se liberará automáticamente.")
        Me.OPC_memoria.UseVisualStyleBackColor = False
        '
        'OPC_barrera
        '
        Me.OPC_barrera.AutoSize = True
        Me.OPC_barrera.BackColor = System.Drawing.Color.Transparent
        Me.OPC_barrera.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_barrera.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_barrera.ForeColor = System.Drawing.Color.Black
        Me.OPC_barrera.Location = New System.Drawing.Point(41, 498)
        Me.OPC_barrera.Name = "OPC_barrera"
        Me.OPC_barrera.Size = New System.Drawing.Size(268, 17)
        Me.OPC_barrera.TabIndex = 20
        Me.OPC_barrera.TabStop = False
        Me.OPC_barrera.Text = "Ocultar la lista al realizar ciertas acciones."
        Me.TIP.SetToolTip(Me.OPC_barrera, "Si activas esta opción se aumenta la velocidad de carga en lista muy grandes.")
        Me.OPC_barrera.UseVisualStyleBackColor = False
        '
        'OPC_Contextual6
        '
        Me.OPC_Contextual6.AutoSize = True
        Me.OPC_Contextual6.BackColor = System.Drawing.Color.Transparent
        Me.OPC_Contextual6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_Contextual6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_Contextual6.ForeColor = System.Drawing.Color.Black
        Me.OPC_Contextual6.Location = New System.Drawing.Point(231, 396)
        Me.OPC_Contextual6.Name = "OPC_Contextual6"
        Me.OPC_Contextual6.Size = New System.Drawing.Size(138, 17)
        Me.OPC_Contextual6.TabIndex = 21
        Me.OPC_Contextual6.TabStop = False
        Me.OPC_Contextual6.Text = "Opcs. de prestamo."
        Me.TIP.SetToolTip(Me.OPC_Contextual6, "Mostrar y ocultar opciones del menu contextual.")
        Me.OPC_Contextual6.UseVisualStyleBackColor = False
        '
        'OPC_Contextual5
        '
        Me.OPC_Contextual5.AutoSize = True
        Me.OPC_Contextual5.BackColor = System.Drawing.Color.Transparent
        Me.OPC_Contextual5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_Contextual5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_Contextual5.ForeColor = System.Drawing.Color.Black
        Me.OPC_Contextual5.Location = New System.Drawing.Point(231, 379)
        Me.OPC_Contextual5.Name = "OPC_Contextual5"
        Me.OPC_Contextual5.Size = New System.Drawing.Size(171, 17)
        Me.OPC_Contextual5.TabIndex = 21
        Me.OPC_Contextual5.TabStop = False
        Me.OPC_Contextual5.Text = "Opcs. de recomendación."
        Me.TIP.SetToolTip(Me.OPC_Contextual5, "Mostrar y ocultar opciones del menu contextual.")
        Me.OPC_Contextual5.UseVisualStyleBackColor = False
        '
        'OPC_Contextual4
        '
        Me.OPC_Contextual4.AutoSize = True
        Me.OPC_Contextual4.BackColor = System.Drawing.Color.Transparent
        Me.OPC_Contextual4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_Contextual4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_Contextual4.ForeColor = System.Drawing.Color.Black
        Me.OPC_Contextual4.Location = New System.Drawing.Point(231, 362)
        Me.OPC_Contextual4.Name = "OPC_Contextual4"
        Me.OPC_Contextual4.Size = New System.Drawing.Size(187, 17)
        Me.OPC_Contextual4.TabIndex = 21
        Me.OPC_Contextual4.TabStop = False
        Me.OPC_Contextual4.Text = "Opcs. de búsqueda externa."
        Me.TIP.SetToolTip(Me.OPC_Contextual4, "Mostrar y ocultar opciones del menu contextual.")
        Me.OPC_Contextual4.UseVisualStyleBackColor = False
        '
        'OPC_Contextual3
        '
        Me.OPC_Contextual3.AutoSize = True
        Me.OPC_Contextual3.BackColor = System.Drawing.Color.Transparent
        Me.OPC_Contextual3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_Contextual3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_Contextual3.ForeColor = System.Drawing.Color.Black
        Me.OPC_Contextual3.Location = New System.Drawing.Point(41, 396)
        Me.OPC_Contextual3.Name = "OPC_Contextual3"
        Me.OPC_Contextual3.Size = New System.Drawing.Size(183, 17)
        Me.OPC_Contextual3.TabIndex = 21
        Me.OPC_Contextual3.TabStop = False
        Me.OPC_Contextual3.Text = "Opcs. de búsqueda interna."
        Me.TIP.SetToolTip(Me.OPC_Contextual3, "Mostrar y ocultar opciones del menu contextual.")
        Me.OPC_Contextual3.UseVisualStyleBackColor = False
        '
        'OPC_Contextual2
        '
        Me.OPC_Contextual2.AutoSize = True
        Me.OPC_Contextual2.BackColor = System.Drawing.Color.Transparent
        Me.OPC_Contextual2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_Contextual2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_Contextual2.ForeColor = System.Drawing.Color.Black
        Me.OPC_Contextual2.Location = New System.Drawing.Point(41, 379)
        Me.OPC_Contextual2.Name = "OPC_Contextual2"
        Me.OPC_Contextual2.Size = New System.Drawing.Size(175, 17)
        Me.OPC_Contextual2.TabIndex = 21
        Me.OPC_Contextual2.TabStop = False
        Me.OPC_Contextual2.Text = "Opcs. de autocompletado."
        Me.TIP.SetToolTip(Me.OPC_Contextual2, "Mostrar y ocultar opciones del menu contextual.")
        Me.OPC_Contextual2.UseVisualStyleBackColor = False
        '
        'OPC_Contextual1
        '
        Me.OPC_Contextual1.AutoSize = True
        Me.OPC_Contextual1.BackColor = System.Drawing.Color.Transparent
        Me.OPC_Contextual1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_Contextual1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_Contextual1.ForeColor = System.Drawing.Color.Black
        Me.OPC_Contextual1.Location = New System.Drawing.Point(41, 362)
        Me.OPC_Contextual1.Name = "OPC_Contextual1"
        Me.OPC_Contextual1.Size = New System.Drawing.Size(132, 17)
        Me.OPC_Contextual1.TabIndex = 21
        Me.OPC_Contextual1.TabStop = False
        Me.OPC_Contextual1.Text = "Opcs. de archivos."
        Me.TIP.SetToolTip(Me.OPC_Contextual1, "Mostrar y ocultar opciones del menu contextual.")
        Me.OPC_Contextual1.UseVisualStyleBackColor = False
        '
        'OPC_vopediaDescarga
        '
        Me.OPC_vopediaDescarga.AutoSize = True
        Me.OPC_vopediaDescarga.BackColor = System.Drawing.Color.Transparent
        Me.OPC_vopediaDescarga.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_vopediaDescarga.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_vopediaDescarga.ForeColor = System.Drawing.Color.Black
        Me.OPC_vopediaDescarga.Location = New System.Drawing.Point(41, 188)
        Me.OPC_vopediaDescarga.Name = "OPC_vopediaDescarga"
        Me.OPC_vopediaDescarga.Size = New System.Drawing.Size(421, 17)
        Me.OPC_vopediaDescarga.TabIndex = 24
        Me.OPC_vopediaDescarga.TabStop = False
        Me.OPC_vopediaDescarga.Text = "Descargar información automáticamente desde el visor de carátulas."
        Me.TIP.SetToolTip(Me.OPC_vopediaDescarga, "Con esta opción activada, al cargar el visor de carátulas, automáticamente" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "se descargarán l" & _
        "as imagenes del reparto existentes en la VideOpedia.")
        Me.OPC_vopediaDescarga.UseVisualStyleBackColor = False
        '
        'OPC_vopediaMostrar
        '
        Me.OPC_vopediaMostrar.AutoSize = True
        Me.OPC_vopediaMostrar.BackColor = System.Drawing.Color.Transparent
        Me.OPC_vopediaMostrar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_vopediaMostrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_vopediaMostrar.ForeColor = System.Drawing.Color.Black
        Me.OPC_vopediaMostrar.Location = New System.Drawing.Point(41, 222)
        Me.OPC_vopediaMostrar.Name = "OPC_vopediaMostrar"
        Me.OPC_vopediaMostrar.Size = New System.Drawing.Size(451, 17)
        Me.OPC_vopediaMostrar.TabIndex = 24
        Me.OPC_vopediaMostrar.TabStop = False
        Me.OPC_vopediaMostrar.Text = "Mostrar reparto gráfico en el visor de carátulas  (para todos los usuarios)."
        Me.TIP.SetToolTip(Me.OPC_vopediaMostrar, "Con esta opción activada, se mostrará el reparto de forma gráfica en el visor de " & _
        "carátulas.")
        Me.OPC_vopediaMostrar.UseVisualStyleBackColor = False
        '
        'OPC_vopediaImgFilmo
        '
        Me.OPC_vopediaImgFilmo.AutoSize = True
        Me.OPC_vopediaImgFilmo.BackColor = System.Drawing.Color.Transparent
        Me.OPC_vopediaImgFilmo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_vopediaImgFilmo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_vopediaImgFilmo.ForeColor = System.Drawing.Color.Black
        Me.OPC_vopediaImgFilmo.Location = New System.Drawing.Point(41, 205)
        Me.OPC_vopediaImgFilmo.Name = "OPC_vopediaImgFilmo"
        Me.OPC_vopediaImgFilmo.Size = New System.Drawing.Size(257, 17)
        Me.OPC_vopediaImgFilmo.TabIndex = 38
        Me.OPC_vopediaImgFilmo.TabStop = False
        Me.OPC_vopediaImgFilmo.Text = "Descargar imagenes de las filmografías."
        Me.TIP.SetToolTip(Me.OPC_vopediaImgFilmo, "Si seleccionas esta opción se descargarán las imagenes de las filmografías" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "en caso cotrar" & _
        "io las imagenes se cargará desde Internet.")
        Me.OPC_vopediaImgFilmo.UseVisualStyleBackColor = False
        '
        'OPC_vopediaSoloAdm
        '
        Me.OPC_vopediaSoloAdm.AutoSize = True
        Me.OPC_vopediaSoloAdm.BackColor = System.Drawing.Color.Transparent
        Me.OPC_vopediaSoloAdm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_vopediaSoloAdm.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_vopediaSoloAdm.ForeColor = System.Drawing.Color.Black
        Me.OPC_vopediaSoloAdm.Location = New System.Drawing.Point(41, 171)
        Me.OPC_vopediaSoloAdm.Name = "OPC_vopediaSoloAdm"
        Me.OPC_vopediaSoloAdm.Size = New System.Drawing.Size(334, 17)
        Me.OPC_vopediaSoloAdm.TabIndex = 37
        Me.OPC_vopediaSoloAdm.TabStop = False
        Me.OPC_vopediaSoloAdm.Text = "Solo el administrador puede acceder a la VideOpedia."
        Me.TIP.SetToolTip(Me.OPC_vopediaSoloAdm, "Con esta opción activada solo el administrador podrá acceder al panel de la VideOp" & _
        "edia.")
        Me.OPC_vopediaSoloAdm.UseVisualStyleBackColor = False
        '
        'OPC_vopediaDobleSeleccion
        '
        Me.OPC_vopediaDobleSeleccion.AutoSize = True
        Me.OPC_vopediaDobleSeleccion.BackColor = System.Drawing.Color.Transparent
        Me.OPC_vopediaDobleSeleccion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_vopediaDobleSeleccion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_vopediaDobleSeleccion.ForeColor = System.Drawing.Color.Black
        Me.OPC_vopediaDobleSeleccion.Location = New System.Drawing.Point(41, 239)
        Me.OPC_vopediaDobleSeleccion.Name = "OPC_vopediaDobleSeleccion"
        Me.OPC_vopediaDobleSeleccion.Size = New System.Drawing.Size(457, 17)
        Me.OPC_vopediaDobleSeleccion.TabIndex = 36
        Me.OPC_vopediaDobleSeleccion.TabStop = False
        Me.OPC_vopediaDobleSeleccion.Text = "Doble clic para cargar una nueva ficha desde el navegador de filmografías."
        Me.TIP.SetToolTip(Me.OPC_vopediaDobleSeleccion, "Con esta opción activada, es necesario usar una doble selección para navegar a ot" & _
        "ra ficha en la VideOpedia.")
        Me.OPC_vopediaDobleSeleccion.UseVisualStyleBackColor = False
        '
        'OPC_Shortcut2
        '
        Me.OPC_Shortcut2.AutoSize = True
        Me.OPC_Shortcut2.BackColor = System.Drawing.Color.Transparent
        Me.OPC_Shortcut2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_Shortcut2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_Shortcut2.ForeColor = System.Drawing.Color.Black
        Me.OPC_Shortcut2.Location = New System.Drawing.Point(33, 516)
        Me.OPC_Shortcut2.Name = "OPC_Shortcut2"
        Me.OPC_Shortcut2.Size = New System.Drawing.Size(217, 17)
        Me.OPC_Shortcut2.TabIndex = 27
        Me.OPC_Shortcut2.TabStop = False
        Me.OPC_Shortcut2.Text = "Mostrar acceso en el inicio rápido"
        Me.OPC_Shortcut2.UseVisualStyleBackColor = False
        '
        'd_peliculas
        '
        Me.d_peliculas.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.d_peliculas.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystemDirectories
        Me.d_peliculas.BackColor = System.Drawing.Color.Lavender
        Me.d_peliculas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.d_peliculas.ForeColor = System.Drawing.Color.Black
        Me.d_peliculas.Location = New System.Drawing.Point(20, 42)
        Me.d_peliculas.Name = "d_peliculas"
        Me.d_peliculas.Size = New System.Drawing.Size(331, 26)
        Me.d_peliculas.TabIndex = 21
        Me.d_peliculas.TabStop = False
        '
        'OPC_incluirSubdirs
        '
        Me.OPC_incluirSubdirs.AutoSize = True
        Me.OPC_incluirSubdirs.BackColor = System.Drawing.Color.Transparent
        Me.OPC_incluirSubdirs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_incluirSubdirs.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_incluirSubdirs.ForeColor = System.Drawing.Color.Black
        Me.OPC_incluirSubdirs.Location = New System.Drawing.Point(20, 103)
        Me.OPC_incluirSubdirs.Name = "OPC_incluirSubdirs"
        Me.OPC_incluirSubdirs.Size = New System.Drawing.Size(150, 17)
        Me.OPC_incluirSubdirs.TabIndex = 20
        Me.OPC_incluirSubdirs.TabStop = False
        Me.OPC_incluirSubdirs.Text = "Incluir subdirectorios."
        Me.OPC_incluirSubdirs.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(200, 71)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(151, 27)
        Me.Button1.TabIndex = 19
        Me.Button1.TabStop = False
        Me.Button1.Text = "Restablecer"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btn_servicios
        '
        Me.btn_servicios.BackgroundImage = CType(resources.GetObject("btn_servicios.BackgroundImage"), System.Drawing.Image)
        Me.btn_servicios.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_servicios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_servicios.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_servicios.ForeColor = System.Drawing.Color.Black
        Me.btn_servicios.Image = CType(resources.GetObject("btn_servicios.Image"), System.Drawing.Image)
        Me.btn_servicios.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_servicios.Location = New System.Drawing.Point(20, 71)
        Me.btn_servicios.Name = "btn_servicios"
        Me.btn_servicios.Size = New System.Drawing.Size(151, 27)
        Me.btn_servicios.TabIndex = 18
        Me.btn_servicios.TabStop = False
        Me.btn_servicios.Text = "    Seleccionar.."
        Me.btn_servicios.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackgroundImage = CType(resources.GetObject("Button5.BackgroundImage"), System.Drawing.Image)
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(20, 265)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(331, 27)
        Me.Button5.TabIndex = 19
        Me.Button5.TabStop = False
        Me.Button5.Text = "Administrador de formatos compatibles"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'buscador_directores_auto
        '
        Me.buscador_directores_auto.AutoSize = True
        Me.buscador_directores_auto.BackColor = System.Drawing.Color.Transparent
        Me.buscador_directores_auto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.buscador_directores_auto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buscador_directores_auto.ForeColor = System.Drawing.Color.Black
        Me.buscador_directores_auto.Location = New System.Drawing.Point(41, 317)
        Me.buscador_directores_auto.Name = "buscador_directores_auto"
        Me.buscador_directores_auto.Size = New System.Drawing.Size(199, 17)
        Me.buscador_directores_auto.TabIndex = 25
        Me.buscador_directores_auto.TabStop = False
        Me.buscador_directores_auto.Text = "Agregar directores existentes."
        Me.buscador_directores_auto.UseVisualStyleBackColor = False
        '
        'buscador_actores_auto
        '
        Me.buscador_actores_auto.AutoSize = True
        Me.buscador_actores_auto.BackColor = System.Drawing.Color.Transparent
        Me.buscador_actores_auto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.buscador_actores_auto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buscador_actores_auto.ForeColor = System.Drawing.Color.Black
        Me.buscador_actores_auto.Location = New System.Drawing.Point(41, 300)
        Me.buscador_actores_auto.Name = "buscador_actores_auto"
        Me.buscador_actores_auto.Size = New System.Drawing.Size(184, 17)
        Me.buscador_actores_auto.TabIndex = 24
        Me.buscador_actores_auto.TabStop = False
        Me.buscador_actores_auto.Text = "Agregar actores existentes."
        Me.buscador_actores_auto.UseVisualStyleBackColor = False
        '
        'buscador_titulos_auto
        '
        Me.buscador_titulos_auto.AutoSize = True
        Me.buscador_titulos_auto.BackColor = System.Drawing.Color.Transparent
        Me.buscador_titulos_auto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.buscador_titulos_auto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buscador_titulos_auto.ForeColor = System.Drawing.Color.Black
        Me.buscador_titulos_auto.Location = New System.Drawing.Point(41, 283)
        Me.buscador_titulos_auto.Name = "buscador_titulos_auto"
        Me.buscador_titulos_auto.Size = New System.Drawing.Size(176, 17)
        Me.buscador_titulos_auto.TabIndex = 23
        Me.buscador_titulos_auto.TabStop = False
        Me.buscador_titulos_auto.Text = "Agregar titulos existentes."
        Me.buscador_titulos_auto.UseVisualStyleBackColor = False
        '
        'cant_actores0
        '
        Me.cant_actores0.AutoSize = True
        Me.cant_actores0.BackColor = System.Drawing.Color.Transparent
        Me.cant_actores0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cant_actores0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cant_actores0.ForeColor = System.Drawing.Color.Black
        Me.cant_actores0.Location = New System.Drawing.Point(112, 58)
        Me.cant_actores0.Name = "cant_actores0"
        Me.cant_actores0.Size = New System.Drawing.Size(59, 17)
        Me.cant_actores0.TabIndex = 1
        Me.cant_actores0.Text = "Todos"
        Me.cant_actores0.UseVisualStyleBackColor = False
        '
        'cant_actores8
        '
        Me.cant_actores8.AutoSize = True
        Me.cant_actores8.BackColor = System.Drawing.Color.Transparent
        Me.cant_actores8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cant_actores8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cant_actores8.ForeColor = System.Drawing.Color.Black
        Me.cant_actores8.Location = New System.Drawing.Point(70, 58)
        Me.cant_actores8.Name = "cant_actores8"
        Me.cant_actores8.Size = New System.Drawing.Size(32, 17)
        Me.cant_actores8.TabIndex = 1
        Me.cant_actores8.Text = "8"
        Me.cant_actores8.UseVisualStyleBackColor = False
        '
        'cant_actores7
        '
        Me.cant_actores7.AutoSize = True
        Me.cant_actores7.BackColor = System.Drawing.Color.Transparent
        Me.cant_actores7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cant_actores7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cant_actores7.ForeColor = System.Drawing.Color.Black
        Me.cant_actores7.Location = New System.Drawing.Point(28, 58)
        Me.cant_actores7.Name = "cant_actores7"
        Me.cant_actores7.Size = New System.Drawing.Size(32, 17)
        Me.cant_actores7.TabIndex = 1
        Me.cant_actores7.Text = "7"
        Me.cant_actores7.UseVisualStyleBackColor = False
        '
        'cant_actores6
        '
        Me.cant_actores6.AutoSize = True
        Me.cant_actores6.BackColor = System.Drawing.Color.Transparent
        Me.cant_actores6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cant_actores6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cant_actores6.ForeColor = System.Drawing.Color.Black
        Me.cant_actores6.Location = New System.Drawing.Point(112, 41)
        Me.cant_actores6.Name = "cant_actores6"
        Me.cant_actores6.Size = New System.Drawing.Size(32, 17)
        Me.cant_actores6.TabIndex = 1
        Me.cant_actores6.Text = "6"
        Me.cant_actores6.UseVisualStyleBackColor = False
        '
        'cant_actores5
        '
        Me.cant_actores5.AutoSize = True
        Me.cant_actores5.BackColor = System.Drawing.Color.Transparent
        Me.cant_actores5.Checked = True
        Me.cant_actores5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cant_actores5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cant_actores5.ForeColor = System.Drawing.Color.Black
        Me.cant_actores5.Location = New System.Drawing.Point(70, 41)
        Me.cant_actores5.Name = "cant_actores5"
        Me.cant_actores5.Size = New System.Drawing.Size(32, 17)
        Me.cant_actores5.TabIndex = 1
        Me.cant_actores5.TabStop = True
        Me.cant_actores5.Text = "5"
        Me.cant_actores5.UseVisualStyleBackColor = False
        '
        'cant_actores4
        '
        Me.cant_actores4.AutoSize = True
        Me.cant_actores4.BackColor = System.Drawing.Color.Transparent
        Me.cant_actores4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cant_actores4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cant_actores4.ForeColor = System.Drawing.Color.Black
        Me.cant_actores4.Location = New System.Drawing.Point(28, 41)
        Me.cant_actores4.Name = "cant_actores4"
        Me.cant_actores4.Size = New System.Drawing.Size(32, 17)
        Me.cant_actores4.TabIndex = 1
        Me.cant_actores4.Text = "4"
        Me.cant_actores4.UseVisualStyleBackColor = False
        '
        'cant_actores3
        '
        Me.cant_actores3.AutoSize = True
        Me.cant_actores3.BackColor = System.Drawing.Color.Transparent
        Me.cant_actores3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cant_actores3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cant_actores3.ForeColor = System.Drawing.Color.Black
        Me.cant_actores3.Location = New System.Drawing.Point(112, 24)
        Me.cant_actores3.Name = "cant_actores3"
        Me.cant_actores3.Size = New System.Drawing.Size(32, 17)
        Me.cant_actores3.TabIndex = 1
        Me.cant_actores3.Text = "3"
        Me.cant_actores3.UseVisualStyleBackColor = False
        '
        'cant_actores2
        '
        Me.cant_actores2.AutoSize = True
        Me.cant_actores2.BackColor = System.Drawing.Color.Transparent
        Me.cant_actores2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cant_actores2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cant_actores2.ForeColor = System.Drawing.Color.Black
        Me.cant_actores2.Location = New System.Drawing.Point(70, 24)
        Me.cant_actores2.Name = "cant_actores2"
        Me.cant_actores2.Size = New System.Drawing.Size(32, 17)
        Me.cant_actores2.TabIndex = 1
        Me.cant_actores2.Text = "2"
        Me.cant_actores2.UseVisualStyleBackColor = False
        '
        'cant_actores1
        '
        Me.cant_actores1.AutoSize = True
        Me.cant_actores1.BackColor = System.Drawing.Color.Transparent
        Me.cant_actores1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cant_actores1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cant_actores1.ForeColor = System.Drawing.Color.Black
        Me.cant_actores1.Location = New System.Drawing.Point(28, 24)
        Me.cant_actores1.Name = "cant_actores1"
        Me.cant_actores1.Size = New System.Drawing.Size(32, 17)
        Me.cant_actores1.TabIndex = 1
        Me.cant_actores1.Text = "1"
        Me.cant_actores1.UseVisualStyleBackColor = False
        '
        'Recom_año
        '
        Me.Recom_año.AutoSize = True
        Me.Recom_año.BackColor = System.Drawing.Color.Transparent
        Me.Recom_año.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Recom_año.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recom_año.ForeColor = System.Drawing.Color.Black
        Me.Recom_año.Location = New System.Drawing.Point(103, 58)
        Me.Recom_año.Name = "Recom_año"
        Me.Recom_año.Size = New System.Drawing.Size(47, 17)
        Me.Recom_año.TabIndex = 1
        Me.Recom_año.Text = "Año"
        Me.Recom_año.UseVisualStyleBackColor = False
        '
        'Recom_pais
        '
        Me.Recom_pais.AutoSize = True
        Me.Recom_pais.BackColor = System.Drawing.Color.Transparent
        Me.Recom_pais.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Recom_pais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recom_pais.ForeColor = System.Drawing.Color.Black
        Me.Recom_pais.Location = New System.Drawing.Point(103, 41)
        Me.Recom_pais.Name = "Recom_pais"
        Me.Recom_pais.Size = New System.Drawing.Size(48, 17)
        Me.Recom_pais.TabIndex = 1
        Me.Recom_pais.Text = "País"
        Me.Recom_pais.UseVisualStyleBackColor = False
        '
        'Recom_genero
        '
        Me.Recom_genero.AutoSize = True
        Me.Recom_genero.BackColor = System.Drawing.Color.Transparent
        Me.Recom_genero.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Recom_genero.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recom_genero.ForeColor = System.Drawing.Color.Black
        Me.Recom_genero.Location = New System.Drawing.Point(103, 24)
        Me.Recom_genero.Name = "Recom_genero"
        Me.Recom_genero.Size = New System.Drawing.Size(67, 17)
        Me.Recom_genero.TabIndex = 1
        Me.Recom_genero.Text = "Género"
        Me.Recom_genero.UseVisualStyleBackColor = False
        '
        'Recom_director
        '
        Me.Recom_director.AutoSize = True
        Me.Recom_director.BackColor = System.Drawing.Color.Transparent
        Me.Recom_director.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Recom_director.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recom_director.ForeColor = System.Drawing.Color.Black
        Me.Recom_director.Location = New System.Drawing.Point(19, 58)
        Me.Recom_director.Name = "Recom_director"
        Me.Recom_director.Size = New System.Drawing.Size(71, 17)
        Me.Recom_director.TabIndex = 1
        Me.Recom_director.Text = "Director"
        Me.Recom_director.UseVisualStyleBackColor = False
        '
        'Recom_actores
        '
        Me.Recom_actores.AutoSize = True
        Me.Recom_actores.BackColor = System.Drawing.Color.Transparent
        Me.Recom_actores.Checked = True
        Me.Recom_actores.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Recom_actores.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recom_actores.ForeColor = System.Drawing.Color.Black
        Me.Recom_actores.Location = New System.Drawing.Point(19, 41)
        Me.Recom_actores.Name = "Recom_actores"
        Me.Recom_actores.Size = New System.Drawing.Size(70, 17)
        Me.Recom_actores.TabIndex = 1
        Me.Recom_actores.TabStop = True
        Me.Recom_actores.Text = "Reparto"
        Me.Recom_actores.UseVisualStyleBackColor = False
        '
        'Recom_titulo
        '
        Me.Recom_titulo.AutoSize = True
        Me.Recom_titulo.BackColor = System.Drawing.Color.Transparent
        Me.Recom_titulo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Recom_titulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recom_titulo.ForeColor = System.Drawing.Color.Black
        Me.Recom_titulo.Location = New System.Drawing.Point(19, 24)
        Me.Recom_titulo.Name = "Recom_titulo"
        Me.Recom_titulo.Size = New System.Drawing.Size(56, 17)
        Me.Recom_titulo.TabIndex = 1
        Me.Recom_titulo.Text = "Título"
        Me.Recom_titulo.UseVisualStyleBackColor = False
        '
        'OPC_size_caratula2
        '
        Me.OPC_size_caratula2.AutoSize = True
        Me.OPC_size_caratula2.BackColor = System.Drawing.Color.Transparent
        Me.OPC_size_caratula2.Checked = True
        Me.OPC_size_caratula2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_size_caratula2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_size_caratula2.ForeColor = System.Drawing.Color.Black
        Me.OPC_size_caratula2.Location = New System.Drawing.Point(20, 41)
        Me.OPC_size_caratula2.Name = "OPC_size_caratula2"
        Me.OPC_size_caratula2.Size = New System.Drawing.Size(72, 17)
        Me.OPC_size_caratula2.TabIndex = 0
        Me.OPC_size_caratula2.TabStop = True
        Me.OPC_size_caratula2.Text = "Mediano"
        Me.OPC_size_caratula2.UseVisualStyleBackColor = False
        '
        'OPC_size_caratula3
        '
        Me.OPC_size_caratula3.AutoSize = True
        Me.OPC_size_caratula3.BackColor = System.Drawing.Color.Transparent
        Me.OPC_size_caratula3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_size_caratula3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_size_caratula3.ForeColor = System.Drawing.Color.Black
        Me.OPC_size_caratula3.Location = New System.Drawing.Point(20, 58)
        Me.OPC_size_caratula3.Name = "OPC_size_caratula3"
        Me.OPC_size_caratula3.Size = New System.Drawing.Size(67, 17)
        Me.OPC_size_caratula3.TabIndex = 2
        Me.OPC_size_caratula3.Text = "Grande"
        Me.OPC_size_caratula3.UseVisualStyleBackColor = False
        '
        'OPC_size_caratula1
        '
        Me.OPC_size_caratula1.AutoSize = True
        Me.OPC_size_caratula1.BackColor = System.Drawing.Color.Transparent
        Me.OPC_size_caratula1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_size_caratula1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_size_caratula1.ForeColor = System.Drawing.Color.Black
        Me.OPC_size_caratula1.Location = New System.Drawing.Point(20, 24)
        Me.OPC_size_caratula1.Name = "OPC_size_caratula1"
        Me.OPC_size_caratula1.Size = New System.Drawing.Size(74, 17)
        Me.OPC_size_caratula1.TabIndex = 1
        Me.OPC_size_caratula1.Text = "Pequeño"
        Me.OPC_size_caratula1.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackgroundImage = CType(resources.GetObject("Button10.BackgroundImage"), System.Drawing.Image)
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(20, 437)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(331, 27)
        Me.Button10.TabIndex = 23
        Me.Button10.TabStop = False
        Me.Button10.Text = "Borrar información"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.BackgroundImage = CType(resources.GetObject("Button9.BackgroundImage"), System.Drawing.Image)
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(20, 408)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(331, 27)
        Me.Button9.TabIndex = 22
        Me.Button9.TabStop = False
        Me.Button9.Text = "Borrar contenido que no este en el listado.."
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.BackgroundImage = CType(resources.GetObject("Button8.BackgroundImage"), System.Drawing.Image)
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(20, 379)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(331, 27)
        Me.Button8.TabIndex = 21
        Me.Button8.TabStop = False
        Me.Button8.Text = "Revisar base de datos.."
        Me.Button8.UseVisualStyleBackColor = True
        '
        'OPC_Shortcut1
        '
        Me.OPC_Shortcut1.AutoSize = True
        Me.OPC_Shortcut1.BackColor = System.Drawing.Color.Transparent
        Me.OPC_Shortcut1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_Shortcut1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_Shortcut1.ForeColor = System.Drawing.Color.Black
        Me.OPC_Shortcut1.Location = New System.Drawing.Point(33, 498)
        Me.OPC_Shortcut1.Name = "OPC_Shortcut1"
        Me.OPC_Shortcut1.Size = New System.Drawing.Size(201, 17)
        Me.OPC_Shortcut1.TabIndex = 27
        Me.OPC_Shortcut1.TabStop = False
        Me.OPC_Shortcut1.Text = "Mostrar acceso en el escritorio"
        Me.OPC_Shortcut1.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackgroundImage = CType(resources.GetObject("Button7.BackgroundImage"), System.Drawing.Image)
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(20, 350)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(331, 27)
        Me.Button7.TabIndex = 21
        Me.Button7.TabStop = False
        Me.Button7.Text = "Restaurar copia de seguridad.."
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.BackgroundImage = CType(resources.GetObject("Button6.BackgroundImage"), System.Drawing.Image)
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(20, 321)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(331, 27)
        Me.Button6.TabIndex = 20
        Me.Button6.TabStop = False
        Me.Button6.Text = "Realizar copia de seguridad.."
        Me.Button6.UseVisualStyleBackColor = True
        '
        'OPC_animaciones
        '
        Me.OPC_animaciones.AutoSize = True
        Me.OPC_animaciones.BackColor = System.Drawing.Color.Transparent
        Me.OPC_animaciones.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_animaciones.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_animaciones.ForeColor = System.Drawing.Color.Black
        Me.OPC_animaciones.Location = New System.Drawing.Point(41, 583)
        Me.OPC_animaciones.Name = "OPC_animaciones"
        Me.OPC_animaciones.Size = New System.Drawing.Size(148, 17)
        Me.OPC_animaciones.TabIndex = 24
        Me.OPC_animaciones.TabStop = False
        Me.OPC_animaciones.Text = "Mostrar animaciones."
        Me.OPC_animaciones.UseVisualStyleBackColor = False
        '
        'OPC_sonidos
        '
        Me.OPC_sonidos.AutoSize = True
        Me.OPC_sonidos.BackColor = System.Drawing.Color.Transparent
        Me.OPC_sonidos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_sonidos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_sonidos.ForeColor = System.Drawing.Color.Black
        Me.OPC_sonidos.Location = New System.Drawing.Point(41, 566)
        Me.OPC_sonidos.Name = "OPC_sonidos"
        Me.OPC_sonidos.Size = New System.Drawing.Size(198, 17)
        Me.OPC_sonidos.TabIndex = 22
        Me.OPC_sonidos.TabStop = False
        Me.OPC_sonidos.Text = "Activar sonidos del programa."
        Me.OPC_sonidos.UseVisualStyleBackColor = False
        '
        'OPC_GuardarSiempre
        '
        Me.OPC_GuardarSiempre.AutoSize = True
        Me.OPC_GuardarSiempre.BackColor = System.Drawing.Color.Transparent
        Me.OPC_GuardarSiempre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_GuardarSiempre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_GuardarSiempre.ForeColor = System.Drawing.Color.Black
        Me.OPC_GuardarSiempre.Location = New System.Drawing.Point(41, 464)
        Me.OPC_GuardarSiempre.Name = "OPC_GuardarSiempre"
        Me.OPC_GuardarSiempre.Size = New System.Drawing.Size(314, 17)
        Me.OPC_GuardarSiempre.TabIndex = 21
        Me.OPC_GuardarSiempre.TabStop = False
        Me.OPC_GuardarSiempre.Text = "Guardar los datos despues de buscar información."
        Me.OPC_GuardarSiempre.UseVisualStyleBackColor = False
        '
        'OPC_preguntarActualizar
        '
        Me.OPC_preguntarActualizar.AutoSize = True
        Me.OPC_preguntarActualizar.BackColor = System.Drawing.Color.Transparent
        Me.OPC_preguntarActualizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_preguntarActualizar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_preguntarActualizar.ForeColor = System.Drawing.Color.Black
        Me.OPC_preguntarActualizar.Location = New System.Drawing.Point(41, 447)
        Me.OPC_preguntarActualizar.Name = "OPC_preguntarActualizar"
        Me.OPC_preguntarActualizar.Size = New System.Drawing.Size(239, 17)
        Me.OPC_preguntarActualizar.TabIndex = 21
        Me.OPC_preguntarActualizar.TabStop = False
        Me.OPC_preguntarActualizar.Text = "Preguntar antes de actualizar la lista."
        Me.OPC_preguntarActualizar.UseVisualStyleBackColor = False
        '
        'BTN_restore
        '
        Me.BTN_restore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BTN_restore.BackgroundImage = CType(resources.GetObject("BTN_restore.BackgroundImage"), System.Drawing.Image)
        Me.BTN_restore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTN_restore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BTN_restore.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTN_restore.ForeColor = System.Drawing.Color.Black
        Me.BTN_restore.Image = CType(resources.GetObject("BTN_restore.Image"), System.Drawing.Image)
        Me.BTN_restore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTN_restore.Location = New System.Drawing.Point(764, 16)
        Me.BTN_restore.Name = "BTN_restore"
        Me.BTN_restore.Size = New System.Drawing.Size(174, 28)
        Me.BTN_restore.TabIndex = 25
        Me.BTN_restore.TabStop = False
        Me.BTN_restore.Text = "     Restaurar configuración"
        Me.BTN_restore.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.BackgroundImage = CType(resources.GetObject("Button11.BackgroundImage"), System.Drawing.Image)
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(29, 16)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(152, 28)
        Me.Button11.TabIndex = 24
        Me.Button11.TabStop = False
        Me.Button11.Text = "    Guardar cambios"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.BTN_restore)
        Me.Panel2.Controls.Add(Me.Button11)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 679)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(966, 63)
        Me.Panel2.TabIndex = 25
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(17, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(194, 18)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Directorio de las películas"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Location = New System.Drawing.Point(17, 130)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(198, 18)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Herramientas de archivos"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label3.Location = New System.Drawing.Point(17, 244)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 18)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Formatos"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label4.Location = New System.Drawing.Point(248, 260)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(195, 18)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Imágenes de las películas"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label5.Location = New System.Drawing.Point(22, 260)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(155, 18)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Buscador avanzado"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label8.Location = New System.Drawing.Point(22, 148)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 18)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "VideOpedia"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label9.Location = New System.Drawing.Point(17, 300)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(133, 18)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Control de datos"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label10.Location = New System.Drawing.Point(22, 419)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 18)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Programa"
        '
        'g2
        '
        Me.g2.BackColor = System.Drawing.Color.Transparent
        Me.g2.Controls.Add(Me.OPC_panelRepr)
        Me.g2.Controls.Add(Me.OPC_ocultarRepr)
        Me.g2.Controls.Add(Me.OPC_vopediaImgFilmo)
        Me.g2.Controls.Add(Me.OPC_vopediaSoloAdm)
        Me.g2.Controls.Add(Me.OPC_vopediaDobleSeleccion)
        Me.g2.Controls.Add(Me.OPC_vopediaMostrar)
        Me.g2.Controls.Add(Me.OPC_animaciones)
        Me.g2.Controls.Add(Me.OPC_Contextual6)
        Me.g2.Controls.Add(Me.OPC_vopediaDescarga)
        Me.g2.Controls.Add(Me.OPC_Contextual5)
        Me.g2.Controls.Add(Me.OPC_sonidos)
        Me.g2.Controls.Add(Me.OPC_Contextual4)
        Me.g2.Controls.Add(Me.GroupBox5)
        Me.g2.Controls.Add(Me.OPC_Contextual3)
        Me.g2.Controls.Add(Me.GroupBox4)
        Me.g2.Controls.Add(Me.OPC_Contextual2)
        Me.g2.Controls.Add(Me.GroupBox3)
        Me.g2.Controls.Add(Me.OPC_Contextual1)
        Me.g2.Controls.Add(Me.Label7)
        Me.g2.Controls.Add(Me.OPC_GuardarSiempre)
        Me.g2.Controls.Add(Me.OPC_navegadorInterno)
        Me.g2.Controls.Add(Me.Label8)
        Me.g2.Controls.Add(Me.Label5)
        Me.g2.Controls.Add(Me.buscador_titulos_auto)
        Me.g2.Controls.Add(Me.OPC_memoria)
        Me.g2.Controls.Add(Me.OPC_barrera)
        Me.g2.Controls.Add(Me.buscador_actores_auto)
        Me.g2.Controls.Add(Me.OPC_preguntarActualizar)
        Me.g2.Controls.Add(Me.buscador_directores_auto)
        Me.g2.Controls.Add(Me.OPC_descargarImagenes)
        Me.g2.Controls.Add(Me.Label11)
        Me.g2.Controls.Add(Me.Label10)
        Me.g2.Controls.Add(Me.Label4)
        Me.g2.Controls.Add(Me.OPC_redimensionar)
        Me.g2.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.g2.ForeColor = System.Drawing.Color.Black
        Me.g2.Location = New System.Drawing.Point(392, 47)
        Me.g2.Name = "g2"
        Me.g2.Size = New System.Drawing.Size(560, 617)
        Me.g2.TabIndex = 34
        Me.g2.TabStop = False
        Me.g2.Visible = False
        '
        'OPC_panelRepr
        '
        Me.OPC_panelRepr.AutoSize = True
        Me.OPC_panelRepr.BackColor = System.Drawing.Color.Transparent
        Me.OPC_panelRepr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_panelRepr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_panelRepr.ForeColor = System.Drawing.Color.Black
        Me.OPC_panelRepr.Location = New System.Drawing.Point(41, 532)
        Me.OPC_panelRepr.Name = "OPC_panelRepr"
        Me.OPC_panelRepr.Size = New System.Drawing.Size(323, 17)
        Me.OPC_panelRepr.TabIndex = 39
        Me.OPC_panelRepr.TabStop = False
        Me.OPC_panelRepr.Text = "Mostrar el panel de reproducción al cargar un título."
        Me.OPC_panelRepr.UseVisualStyleBackColor = False
        '
        'OPC_ocultarRepr
        '
        Me.OPC_ocultarRepr.AutoSize = True
        Me.OPC_ocultarRepr.BackColor = System.Drawing.Color.Transparent
        Me.OPC_ocultarRepr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_ocultarRepr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPC_ocultarRepr.ForeColor = System.Drawing.Color.Black
        Me.OPC_ocultarRepr.Location = New System.Drawing.Point(41, 549)
        Me.OPC_ocultarRepr.Name = "OPC_ocultarRepr"
        Me.OPC_ocultarRepr.Size = New System.Drawing.Size(272, 17)
        Me.OPC_ocultarRepr.TabIndex = 39
        Me.OPC_ocultarRepr.TabStop = False
        Me.OPC_ocultarRepr.Text = "Ocultar el programa al reproducir un título."
        Me.OPC_ocultarRepr.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.cant_actores0)
        Me.GroupBox5.Controls.Add(Me.cant_actores1)
        Me.GroupBox5.Controls.Add(Me.cant_actores2)
        Me.GroupBox5.Controls.Add(Me.cant_actores8)
        Me.GroupBox5.Controls.Add(Me.cant_actores3)
        Me.GroupBox5.Controls.Add(Me.cant_actores7)
        Me.GroupBox5.Controls.Add(Me.cant_actores4)
        Me.GroupBox5.Controls.Add(Me.cant_actores6)
        Me.GroupBox5.Controls.Add(Me.cant_actores5)
        Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Green
        Me.GroupBox5.Location = New System.Drawing.Point(359, 46)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(181, 90)
        Me.GroupBox5.TabIndex = 35
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Máximo de actores"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.OPC_size_caratula1)
        Me.GroupBox4.Controls.Add(Me.OPC_size_caratula3)
        Me.GroupBox4.Controls.Add(Me.OPC_size_caratula2)
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Green
        Me.GroupBox4.Location = New System.Drawing.Point(231, 46)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(122, 90)
        Me.GroupBox4.TabIndex = 35
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Tam. carátulas"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Recom_titulo)
        Me.GroupBox3.Controls.Add(Me.Recom_año)
        Me.GroupBox3.Controls.Add(Me.Recom_genero)
        Me.GroupBox3.Controls.Add(Me.Recom_actores)
        Me.GroupBox3.Controls.Add(Me.Recom_director)
        Me.GroupBox3.Controls.Add(Me.Recom_pais)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Green
        Me.GroupBox3.Location = New System.Drawing.Point(22, 46)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(203, 90)
        Me.GroupBox3.TabIndex = 35
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tipo de recomendación"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label7.Location = New System.Drawing.Point(22, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(285, 18)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Recomendaciones y títulos en espera"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label11.Location = New System.Drawing.Point(22, 339)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(316, 18)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Menú contextual de la tabla del programa"
        '
        'g1
        '
        Me.g1.BackColor = System.Drawing.Color.Transparent
        Me.g1.Controls.Add(Me.Button12)
        Me.g1.Controls.Add(Me.OPC_Shortcut1)
        Me.g1.Controls.Add(Me.OPC_Shortcut2)
        Me.g1.Controls.Add(Me.Label1)
        Me.g1.Controls.Add(Me.Label2)
        Me.g1.Controls.Add(Me.Label3)
        Me.g1.Controls.Add(Me.Label9)
        Me.g1.Controls.Add(Me.btn_servicios)
        Me.g1.Controls.Add(Me.Button1)
        Me.g1.Controls.Add(Me.d_peliculas)
        Me.g1.Controls.Add(Me.OPC_MOSTRAR_IMG_VIRTUALES)
        Me.g1.Controls.Add(Me.Button2)
        Me.g1.Controls.Add(Me.OPC_incluirSubdirs)
        Me.g1.Controls.Add(Me.Button3)
        Me.g1.Controls.Add(Me.Button4)
        Me.g1.Controls.Add(Me.Button5)
        Me.g1.Controls.Add(Me.Button6)
        Me.g1.Controls.Add(Me.Button7)
        Me.g1.Controls.Add(Me.Button8)
        Me.g1.Controls.Add(Me.Button9)
        Me.g1.Controls.Add(Me.Button10)
        Me.g1.Controls.Add(Me.Label13)
        Me.g1.Controls.Add(Me.Label12)
        Me.g1.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.g1.ForeColor = System.Drawing.Color.Black
        Me.g1.Location = New System.Drawing.Point(10, 47)
        Me.g1.Name = "g1"
        Me.g1.Size = New System.Drawing.Size(368, 617)
        Me.g1.TabIndex = 34
        Me.g1.TabStop = False
        '
        'Button12
        '
        Me.Button12.BackgroundImage = CType(resources.GetObject("Button12.BackgroundImage"), System.Drawing.Image)
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button12.Location = New System.Drawing.Point(20, 566)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(331, 28)
        Me.Button12.TabIndex = 33
        Me.Button12.TabStop = False
        Me.Button12.Text = "Mostrar / Ocultar configuración avanzada"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label13.Location = New System.Drawing.Point(17, 543)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(186, 18)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "Configuración avanzada"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label12.Location = New System.Drawing.Point(17, 474)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(133, 18)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "Accesos directos"
        '
        'ptop
        '
        Me.ptop.BackColor = System.Drawing.Color.Black
        Me.ptop.BackgroundImage = CType(resources.GetObject("ptop.BackgroundImage"), System.Drawing.Image)
        Me.ptop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ptop.Controls.Add(Me.logo_phoenix)
        Me.ptop.Controls.Add(Me.logo2)
        Me.ptop.Dock = System.Windows.Forms.DockStyle.Top
        Me.ptop.Location = New System.Drawing.Point(0, 0)
        Me.ptop.Name = "ptop"
        Me.ptop.Size = New System.Drawing.Size(966, 40)
        Me.ptop.TabIndex = 35
        '
        'logo_phoenix
        '
        Me.logo_phoenix.BackColor = System.Drawing.Color.Transparent
        Me.logo_phoenix.Cursor = System.Windows.Forms.Cursors.Default
        Me.logo_phoenix.Dock = System.Windows.Forms.DockStyle.Right
        Me.logo_phoenix.Image = CType(resources.GetObject("logo_phoenix.Image"), System.Drawing.Image)
        Me.logo_phoenix.Location = New System.Drawing.Point(696, 0)
        Me.logo_phoenix.Name = "logo_phoenix"
        Me.logo_phoenix.Size = New System.Drawing.Size(270, 40)
        Me.logo_phoenix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo_phoenix.TabIndex = 1
        Me.logo_phoenix.TabStop = False
        Me.logo_phoenix.Visible = False
        '
        'logo2
        '
        Me.logo2.BackColor = System.Drawing.Color.Transparent
        Me.logo2.Dock = System.Windows.Forms.DockStyle.Left
        Me.logo2.Image = CType(resources.GetObject("logo2.Image"), System.Drawing.Image)
        Me.logo2.Location = New System.Drawing.Point(0, 0)
        Me.logo2.Name = "logo2"
        Me.logo2.Size = New System.Drawing.Size(270, 40)
        Me.logo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo2.TabIndex = 0
        Me.logo2.TabStop = False
        '
        'panelConfiguracion
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.JalnoNex.My.Resources.Resources.patron
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(966, 742)
        Me.Controls.Add(Me.ptop)
        Me.Controls.Add(Me.g1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.g2)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(972, 768)
        Me.MinimumSize = New System.Drawing.Size(394, 768)
        Me.Name = "panelConfiguracion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Opciones"
        Me.Panel2.ResumeLayout(False)
        Me.g2.ResumeLayout(False)
        Me.g2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.g1.ResumeLayout(False)
        Me.g1.PerformLayout()
        Me.ptop.ResumeLayout(False)
        Me.ptop.PerformLayout()
        CType(Me.logo_phoenix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logo2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OPC_incluirSubdirs As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btn_servicios As System.Windows.Forms.Button
    Friend WithEvents OPC_descargarImagenes As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_redimensionar As System.Windows.Forms.CheckBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents OPC_MOSTRAR_IMG_VIRTUALES As System.Windows.Forms.CheckBox
    Friend WithEvents buscador_directores_auto As System.Windows.Forms.CheckBox
    Friend WithEvents buscador_actores_auto As System.Windows.Forms.CheckBox
    Friend WithEvents buscador_titulos_auto As System.Windows.Forms.CheckBox
    Friend WithEvents Recom_año As System.Windows.Forms.RadioButton
    Friend WithEvents Recom_pais As System.Windows.Forms.RadioButton
    Friend WithEvents Recom_genero As System.Windows.Forms.RadioButton
    Friend WithEvents Recom_director As System.Windows.Forms.RadioButton
    Friend WithEvents Recom_actores As System.Windows.Forms.RadioButton
    Friend WithEvents Recom_titulo As System.Windows.Forms.RadioButton
    Friend WithEvents OPC_size_caratula2 As System.Windows.Forms.RadioButton
    Friend WithEvents OPC_size_caratula3 As System.Windows.Forms.RadioButton
    Friend WithEvents OPC_size_caratula1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents BTN_restore As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents cant_actores0 As System.Windows.Forms.RadioButton
    Friend WithEvents cant_actores8 As System.Windows.Forms.RadioButton
    Friend WithEvents cant_actores7 As System.Windows.Forms.RadioButton
    Friend WithEvents cant_actores6 As System.Windows.Forms.RadioButton
    Friend WithEvents cant_actores5 As System.Windows.Forms.RadioButton
    Friend WithEvents cant_actores4 As System.Windows.Forms.RadioButton
    Friend WithEvents cant_actores3 As System.Windows.Forms.RadioButton
    Friend WithEvents cant_actores2 As System.Windows.Forms.RadioButton
    Friend WithEvents cant_actores1 As System.Windows.Forms.RadioButton
    Friend WithEvents d_peliculas As System.Windows.Forms.TextBox
    Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TIP As System.Windows.Forms.ToolTip
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents OPC_Contextual1 As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_Contextual5 As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_Contextual4 As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_Contextual3 As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_Contextual2 As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_GuardarSiempre As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_navegadorInterno As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_preguntarActualizar As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_memoria As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_barrera As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_Contextual6 As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_sonidos As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_animaciones As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_vopediaMostrar As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_vopediaDescarga As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_Shortcut1 As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_Shortcut2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents g2 As System.Windows.Forms.GroupBox
    Friend WithEvents g1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ptop As System.Windows.Forms.Panel
    Friend WithEvents logo_phoenix As System.Windows.Forms.PictureBox
    Friend WithEvents logo2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents OPC_vopediaDobleSeleccion As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_vopediaSoloAdm As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_vopediaImgFilmo As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_ocultarRepr As System.Windows.Forms.CheckBox
    Friend WithEvents OPC_panelRepr As System.Windows.Forms.CheckBox
End Class
