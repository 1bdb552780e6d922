Partial Class main
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.lista = New System.Windows.Forms.DataGridView
        Me.cis_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cimagen = New System.Windows.Forms.DataGridViewImageColumn
        Me.cp_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cprestada = New System.Windows.Forms.DataGridViewImageColumn
        Me.clock_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clock = New System.Windows.Forms.DataGridViewImageColumn
        Me.cdir = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctitulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cestado = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.cactores = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cdirector = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cpais = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cgenero = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.caño = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctamaño = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ccalidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cformato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cfecha_mod = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.csinopsis = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CM_TABLA = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btn_gestor_archivos = New System.Windows.Forms.ToolStripMenuItem
        Me.CargarUbicacionArchivo = New System.Windows.Forms.ToolStripMenuItem
        Me.sp1 = New System.Windows.Forms.ToolStripSeparator
        Me.sp2 = New System.Windows.Forms.ToolStripMenuItem
        Me.sp3 = New System.Windows.Forms.ToolStripSeparator
        Me.Rellenar4 = New System.Windows.Forms.ToolStripMenuItem
        Me.Rellenar5 = New System.Windows.Forms.ToolStripMenuItem
        Me.Rellenar6 = New System.Windows.Forms.ToolStripMenuItem
        Me.sp4 = New System.Windows.Forms.ToolStripSeparator
        Me.sp5 = New System.Windows.Forms.ToolStripMenuItem
        Me.sp6 = New System.Windows.Forms.ToolStripSeparator
        Me.BuscarVideos1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OrdenDeRepartoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cm_actores_no_sort = New System.Windows.Forms.ToolStripComboBox
        Me.OrdenAlfabeticoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cm_actores = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.BuscarPor0 = New System.Windows.Forms.ToolStripMenuItem
        Me.BuscarPor10 = New System.Windows.Forms.ToolStripMenuItem
        Me.BuscarPor11 = New System.Windows.Forms.ToolStripMenuItem
        Me.BuscarPor1 = New System.Windows.Forms.ToolStripMenuItem
        Me.BuscarPor2 = New System.Windows.Forms.ToolStripMenuItem
        Me.BuscarPor3 = New System.Windows.Forms.ToolStripMenuItem
        Me.BuscarPor4 = New System.Windows.Forms.ToolStripMenuItem
        Me.BuscarPor5 = New System.Windows.Forms.ToolStripMenuItem
        Me.BuscarPor6 = New System.Windows.Forms.ToolStripMenuItem
        Me.BuscarPor7 = New System.Windows.Forms.ToolStripMenuItem
        Me.sp7 = New System.Windows.Forms.ToolStripSeparator
        Me.sp8 = New System.Windows.Forms.ToolStripMenuItem
        Me.sp9 = New System.Windows.Forms.ToolStripSeparator
        Me.BuscarVideos2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.cm_act_web1 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.cm_act_web2 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.BuscarPor8 = New System.Windows.Forms.ToolStripMenuItem
        Me.BuscarPor9 = New System.Windows.Forms.ToolStripMenuItem
        Me.sp10 = New System.Windows.Forms.ToolStripSeparator
        Me.sp11 = New System.Windows.Forms.ToolStripMenuItem
        Me.sp12 = New System.Windows.Forms.ToolStripSeparator
        Me.btn_recom1 = New System.Windows.Forms.ToolStripMenuItem
        Me.btn_recom2 = New System.Windows.Forms.ToolStripMenuItem
        Me.sp13 = New System.Windows.Forms.ToolStripSeparator
        Me.btn_recom3 = New System.Windows.Forms.ToolStripMenuItem
        Me.btn_recom4 = New System.Windows.Forms.ToolStripMenuItem
        Me.sp14 = New System.Windows.Forms.ToolStripSeparator
        Me.btn_prestar = New System.Windows.Forms.ToolStripMenuItem
        Me.btn_devolver = New System.Windows.Forms.ToolStripMenuItem
        Me.pdown = New System.Windows.Forms.Panel
        Me.pComentariosSinopsis = New System.Windows.Forms.Panel
        Me.tbSinopsis = New VORTB.AlphaBlendTextBox
        Me.CM_SINOPSIS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpcionesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator
        Me.SeleccionarTodoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopiarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.BuscarSelecciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BúsquedaInternaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator
        Me.EnSinopsisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.TítuloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RepartoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DirectorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PaísToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GéneroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AñoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator
        Me.EnInternetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tbComentarios = New VORTB.AlphaBlendTextBox
        Me.btn_show_comentarios = New System.Windows.Forms.Button
        Me.btn_show_sinopsis = New System.Windows.Forms.Button
        Me.caratula = New System.Windows.Forms.Panel
        Me.tapa = New System.Windows.Forms.PictureBox
        Me.lista_aux = New System.Windows.Forms.DataGridView
        Me.DataGridViewImageColumn3 = New System.Windows.Forms.DataGridViewImageColumn
        Me.a1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a2 = New System.Windows.Forms.DataGridViewImageColumn
        Me.a3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a5 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.a6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.wbhide1 = New System.Windows.Forms.WebBrowser
        Me.tcontrol_eventos = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SoloLectura = New System.Windows.Forms.CheckBox
        Me.Contiene = New System.Windows.Forms.CheckBox
        Me.t_condicionante = New System.Windows.Forms.ComboBox
        Me.btn_OtherOptions = New System.Windows.Forms.Button
        Me.btn_add = New System.Windows.Forms.Button
        Me.btn_photo = New System.Windows.Forms.Button
        Me.btn_autocomplete1 = New System.Windows.Forms.Button
        Me.btn_changename = New System.Windows.Forms.Button
        Me.btn_prestamos = New System.Windows.Forms.Button
        Me.btn_del = New System.Windows.Forms.Button
        Me.btn_copiar = New System.Windows.Forms.Button
        Me.btn_RATE = New System.Windows.Forms.Button
        Me.bbusq1 = New System.Windows.Forms.Button
        Me.btn_autocomplete2 = New System.Windows.Forms.Button
        Me.bbusq2 = New System.Windows.Forms.Button
        Me.btn_servicios = New System.Windows.Forms.Button
        Me.btn_play = New System.Windows.Forms.Button
        Me.btn_recom = New System.Windows.Forms.Button
        Me.btn_favs = New System.Windows.Forms.Button
        Me.btn_imprimir = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.extend_imagen = New System.Windows.Forms.PictureBox
        Me.btn_autocomplete0 = New System.Windows.Forms.Button
        Me.btn_videopedia = New System.Windows.Forms.Button
        Me.OFD = New System.Windows.Forms.OpenFileDialog
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog
        Me.ptop1 = New System.Windows.Forms.Panel
        Me.buscador_estandar = New System.Windows.Forms.Panel
        Me.busqueda = New System.Windows.Forms.ComboBox
        Me.t_busq = New System.Windows.Forms.ComboBox
        Me.lab1 = New System.Windows.Forms.Label
        Me.logo1 = New System.Windows.Forms.PictureBox
        Me.b_titulos = New System.Windows.Forms.ComboBox
        Me.b_actores = New System.Windows.Forms.ComboBox
        Me.b_directores = New System.Windows.Forms.ComboBox
        Me.nicon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.CM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cm_restaurar = New System.Windows.Forms.ToolStripMenuItem
        Me.cm_ocultar = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.btn_cm_recom = New System.Windows.Forms.ToolStripMenuItem
        Me.btn_cm_favs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.SalirDelProgramaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.lista_filtrado = New System.Windows.Forms.DataGridView
        Me.c17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c14 = New System.Windows.Forms.DataGridViewImageColumn
        Me.c18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c16 = New System.Windows.Forms.DataGridViewImageColumn
        Me.c1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c2 = New System.Windows.Forms.DataGridViewImageColumn
        Me.c3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c5 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.c6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pbarrera = New System.Windows.Forms.Panel
        Me.phide = New System.Windows.Forms.Panel
        Me.logo_prestado = New System.Windows.Forms.PictureBox
        Me.ExportHeader2 = New System.Windows.Forms.RichTextBox
        Me.ExportFoot = New System.Windows.Forms.RichTextBox
        Me.ExportMovie = New System.Windows.Forms.RichTextBox
        Me.rate99 = New System.Windows.Forms.PictureBox
        Me.ExportHeader1 = New System.Windows.Forms.RichTextBox
        Me.rateTP = New System.Windows.Forms.PictureBox
        Me.YouTubeScript = New System.Windows.Forms.RichTextBox
        Me.rate07 = New System.Windows.Forms.PictureBox
        Me.rate12 = New System.Windows.Forms.PictureBox
        Me.tapa_off = New System.Windows.Forms.PictureBox
        Me.rate16 = New System.Windows.Forms.PictureBox
        Me.tapa6 = New System.Windows.Forms.PictureBox
        Me.rate18 = New System.Windows.Forms.PictureBox
        Me.lista_imagenes = New System.Windows.Forms.ListBox
        Me.tapa9 = New System.Windows.Forms.PictureBox
        Me.tapa1 = New System.Windows.Forms.PictureBox
        Me.tapa3 = New System.Windows.Forms.PictureBox
        Me.tapa7 = New System.Windows.Forms.PictureBox
        Me.tapa5 = New System.Windows.Forms.PictureBox
        Me.tapa8 = New System.Windows.Forms.PictureBox
        Me.img_NULL = New System.Windows.Forms.PictureBox
        Me.tapa4 = New System.Windows.Forms.PictureBox
        Me.logo_3_on = New System.Windows.Forms.PictureBox
        Me.logo_2_on = New System.Windows.Forms.PictureBox
        Me.tapa2 = New System.Windows.Forms.PictureBox
        Me.logo_1_on = New System.Windows.Forms.PictureBox
        Me.caratula_vacia = New System.Windows.Forms.PictureBox
        Me.caratula_restringida = New System.Windows.Forms.PictureBox
        Me.caratula_aux = New System.Windows.Forms.PictureBox
        Me.SFD = New System.Windows.Forms.SaveFileDialog
        Me.AdvancedToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CM_Servicios = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ServiciosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator51 = New System.Windows.Forms.ToolStripSeparator
        Me.AccesoAFilmaffinitycomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator55 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator52 = New System.Windows.Forms.ToolStripSeparator
        Me.AccesoAZonaDvdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BuscarTítuloActualEnZonaDvdcomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator54 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.CarteleraEspañaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerPróximosEstrenosEnEspañaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.YaALaVentaEnDVDBluRayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PróximamenteALaVentaEnDVDBluRayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.YaEnAlquilerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PróximamenteEnAlquilerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.TOPFilmaffinityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.PelículasPorTemasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TrailersDisponiblesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ÚltimasCríticasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.VerTaquillaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.p_modo_lista = New System.Windows.Forms.Panel
        Me.p_info_extendido = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.extend_titulo = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.extend_rate = New System.Windows.Forms.PictureBox
        Me.extend_prestada = New System.Windows.Forms.PictureBox
        Me.extend_reparto = New System.Windows.Forms.Label
        Me.extend_año = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.extend_genero = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.extend_pais = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.extend_director = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.CM_Rate = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SeleccionaLaCalificaciónParaLosTítulosSeleccionadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.Set18 = New System.Windows.Forms.ToolStripMenuItem
        Me.Set16 = New System.Windows.Forms.ToolStripMenuItem
        Me.Set12 = New System.Windows.Forms.ToolStripMenuItem
        Me.Set07 = New System.Windows.Forms.ToolStripMenuItem
        Me.SetTP = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator
        Me.Set99 = New System.Windows.Forms.ToolStripMenuItem
        Me.tcontrol_timers = New System.Windows.Forms.Timer(Me.components)
        Me.CM_OtrasOpciones = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.CambiarPuntuaciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CambiarPaísToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CambiarGéneroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CambiarCalidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.phide2 = New System.Windows.Forms.Panel
        Me.Export_int_foot = New System.Windows.Forms.RichTextBox
        Me.Export_int_movie = New System.Windows.Forms.RichTextBox
        Me.Export_int_header = New System.Windows.Forms.RichTextBox
        Me.wbhide2 = New System.Windows.Forms.WebBrowser
        Me.phide3 = New System.Windows.Forms.Panel
        Me.im06 = New System.Windows.Forms.PictureBox
        Me.im08 = New System.Windows.Forms.PictureBox
        Me.im10 = New System.Windows.Forms.PictureBox
        Me.im12 = New System.Windows.Forms.PictureBox
        Me.im14 = New System.Windows.Forms.PictureBox
        Me.im13 = New System.Windows.Forms.PictureBox
        Me.im11 = New System.Windows.Forms.PictureBox
        Me.im09 = New System.Windows.Forms.PictureBox
        Me.im07 = New System.Windows.Forms.PictureBox
        Me.im05 = New System.Windows.Forms.PictureBox
        Me.im04 = New System.Windows.Forms.PictureBox
        Me.im03 = New System.Windows.Forms.PictureBox
        Me.im02 = New System.Windows.Forms.PictureBox
        Me.im01 = New System.Windows.Forms.PictureBox
        Me.im00 = New System.Windows.Forms.PictureBox
        Me.im29 = New System.Windows.Forms.PictureBox
        Me.im28 = New System.Windows.Forms.PictureBox
        Me.im26 = New System.Windows.Forms.PictureBox
        Me.im27 = New System.Windows.Forms.PictureBox
        Me.im25 = New System.Windows.Forms.PictureBox
        Me.im16 = New System.Windows.Forms.PictureBox
        Me.im18 = New System.Windows.Forms.PictureBox
        Me.im20 = New System.Windows.Forms.PictureBox
        Me.im23 = New System.Windows.Forms.PictureBox
        Me.im24 = New System.Windows.Forms.PictureBox
        Me.im22 = New System.Windows.Forms.PictureBox
        Me.im21 = New System.Windows.Forms.PictureBox
        Me.im19 = New System.Windows.Forms.PictureBox
        Me.im17 = New System.Windows.Forms.PictureBox
        Me.im15 = New System.Windows.Forms.PictureBox
        Me.ptop2 = New System.Windows.Forms.Panel
        Me.logo_phoenix = New System.Windows.Forms.PictureBox
        Me.logo2 = New System.Windows.Forms.PictureBox
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewImageColumn2 = New System.Windows.Forms.DataGridViewImageColumn
        Me.DataGridViewImageColumn4 = New System.Windows.Forms.DataGridViewImageColumn
        Me.menu_principal = New System.Windows.Forms.ToolStrip
        Me.mp_btn_00 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.mp_btn_01 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_02 = New System.Windows.Forms.ToolStripDropDownButton
        Me.btn_N_bbdd = New System.Windows.Forms.ToolStripMenuItem
        Me.btn_L_bbdd = New System.Windows.Forms.ToolStripMenuItem
        Me.mp_btn_03 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_04 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.mp_btn_05 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_06 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_07 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_08 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_09 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_10 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_11 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_12 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_13 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_14 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_15 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_16 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_17 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_18 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_19 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_21 = New System.Windows.Forms.ToolStripButton
        Me.OPC_ShowComentarios1 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_22 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_23 = New System.Windows.Forms.ToolStripDropDownButton
        Me.UtilizaMayúsculasF4ParaRotarElDiseñoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.cobertura1 = New System.Windows.Forms.ToolStripMenuItem
        Me.cobertura2 = New System.Windows.Forms.ToolStripMenuItem
        Me.cobertura3 = New System.Windows.Forms.ToolStripMenuItem
        Me.cobertura4 = New System.Windows.Forms.ToolStripMenuItem
        Me.cobertura5 = New System.Windows.Forms.ToolStripMenuItem
        Me.cobertura6 = New System.Windows.Forms.ToolStripMenuItem
        Me.cobertura7 = New System.Windows.Forms.ToolStripMenuItem
        Me.cobertura8 = New System.Windows.Forms.ToolStripMenuItem
        Me.cobertura9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.cobertura0 = New System.Windows.Forms.ToolStripMenuItem
        Me.mp_btn_24 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_27 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_25 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_26 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_28 = New System.Windows.Forms.ToolStripButton
        Me.mp_btn_29 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.NoticiasDelDesarrolladorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LogDeActualizacionesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator
        Me.WebOficialToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.BlogOficialToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ComunidadDeDesarrolloToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.MENU_archivo = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_ver = New System.Windows.Forms.ToolStripMenuItem
        Me.OPC_VER5 = New System.Windows.Forms.ToolStripMenuItem
        Me.OPC_VER6 = New System.Windows.Forms.ToolStripMenuItem
        Me.OPC_VER7 = New System.Windows.Forms.ToolStripMenuItem
        Me.OPC_VER1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OPC_VER2 = New System.Windows.Forms.ToolStripMenuItem
        Me.OPC_VER3 = New System.Windows.Forms.ToolStripMenuItem
        Me.OPC_VER4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MarcarTodasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DesmarcarTodasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_estadisticas = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_autocompletado = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_importar = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_exportar = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_directorios = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_opciones = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_diseño = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_ayuda = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.OcionesOcultasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TeclaRapidaPlay = New System.Windows.Forms.ToolStripMenuItem
        Me.ImprimirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.TeclaRapidaFavs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.TeclaRapida_next_cobertura = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.AsistenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VentanaInicioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ActualizarListaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpcionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.OrdenarXCalificacionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuarchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuestadisticasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuautocompletadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuimportarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuexportarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenudirectoriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuopcionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenudiseñoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuayudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeveloperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RedimensionarTodasLasImagenesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.VErColumnasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ptoolbar = New System.Windows.Forms.Panel
        Me.ptoolbar_adm = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnSubPaneles = New System.Windows.Forms.ToolStripDropDownButton
        Me.ComplementosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.btnPanelSinopsis = New System.Windows.Forms.ToolStripMenuItem
        Me.btnPanelAuxiliar = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.btnShowAllPanels = New System.Windows.Forms.ToolStripMenuItem
        Me.btnHideAllPanels = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.btnFullscreen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.OPC_ShowComentarios2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSubComplementos = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.btn_videopedia2 = New System.Windows.Forms.ToolStripMenuItem
        Me.btnSubBuscador = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSubOpciones = New System.Windows.Forms.ToolStripDropDownButton
        Me.ConfiguraciónDelProgramaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfiguraciónDeUsuariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.AsistenteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSubOpciones_sep = New System.Windows.Forms.ToolStripSeparator
        Me.btnSubGuardar = New System.Windows.Forms.ToolStripButton
        Me.btnSubGuardar_sep = New System.Windows.Forms.ToolStripSeparator
        Me.btnSubCaratula = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.indicador_cuenta = New System.Windows.Forms.ToolStripStatusLabel
        Me.estado = New System.Windows.Forms.ToolStripStatusLabel
        Me.num_actores = New System.Windows.Forms.ToolStripStatusLabel
        Me.num_directores = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.led_imagenes = New System.Windows.Forms.ToolStripStatusLabel
        Me.panel_menu = New System.Windows.Forms.Panel
        Me.tfade = New System.Windows.Forms.Timer(Me.components)
        Me.pregistrar = New System.Windows.Forms.Panel
        Me.aviso_registro = New System.Windows.Forms.Label
        CType(Me.lista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CM_TABLA.SuspendLayout()
        Me.pdown.SuspendLayout()
        Me.pComentariosSinopsis.SuspendLayout()
        Me.CM_SINOPSIS.SuspendLayout()
        Me.caratula.SuspendLayout()
        CType(Me.tapa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lista_aux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.extend_imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ptop1.SuspendLayout()
        Me.buscador_estandar.SuspendLayout()
        CType(Me.logo1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CM.SuspendLayout()
        CType(Me.lista_filtrado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.phide.SuspendLayout()
        CType(Me.logo_prestado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rate99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rateTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rate07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rate12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tapa_off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rate16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tapa6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rate18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tapa9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tapa1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tapa3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tapa7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tapa5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tapa8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_NULL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tapa4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logo_3_on, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logo_2_on, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tapa2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logo_1_on, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.caratula_vacia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.caratula_restringida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.caratula_aux, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CM_Servicios.SuspendLayout()
        Me.p_modo_lista.SuspendLayout()
        Me.p_info_extendido.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.extend_rate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.extend_prestada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CM_Rate.SuspendLayout()
        Me.CM_OtrasOpciones.SuspendLayout()
        Me.phide2.SuspendLayout()
        Me.phide3.SuspendLayout()
        CType(Me.im06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.im15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ptop2.SuspendLayout()
        CType(Me.logo_phoenix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menu_principal.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        Me.ptoolbar.SuspendLayout()
        Me.ptoolbar_adm.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.panel_menu.SuspendLayout()
        Me.pregistrar.SuspendLayout()
        Me.SuspendLayout()
        '
        'lista
        '
        Me.lista.AllowUserToAddRows = False
        Me.lista.AllowUserToDeleteRows = False
        Me.lista.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lista.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.lista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cis_index, Me.cimagen, Me.cp_index, Me.cprestada, Me.clock_index, Me.clock, Me.cdir, Me.ctitulo, Me.cestado, Me.cactores, Me.cdirector, Me.cpais, Me.cgenero, Me.caño, Me.ctamaño, Me.ccalidad, Me.cformato, Me.cfecha_mod, Me.csinopsis})
        Me.lista.ContextMenuStrip = Me.CM_TABLA
        Me.lista.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lista.Location = New System.Drawing.Point(0, 0)
        Me.lista.Name = "lista"
        Me.lista.RowHeadersVisible = False
        Me.lista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.lista.Size = New System.Drawing.Size(156, 40)
        Me.lista.TabIndex = 2
        Me.lista.TabStop = False
        '
        'cis_index
        '
        Me.cis_index.HeaderText = "is_index"
        Me.cis_index.Name = "cis_index"
        Me.cis_index.ReadOnly = True
        Me.cis_index.Visible = False
        '
        'cimagen
        '
        Me.cimagen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cimagen.HeaderText = "I/S"
        Me.cimagen.Name = "cimagen"
        Me.cimagen.ReadOnly = True
        Me.cimagen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cimagen.Width = 48
        '
        'cp_index
        '
        Me.cp_index.HeaderText = "p_index"
        Me.cp_index.Name = "cp_index"
        Me.cp_index.ReadOnly = True
        Me.cp_index.Visible = False
        '
        'cprestada
        '
        Me.cprestada.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cprestada.HeaderText = "P"
        Me.cprestada.Name = "cprestada"
        Me.cprestada.ReadOnly = True
        Me.cprestada.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cprestada.Width = 39
        '
        'clock_index
        '
        Me.clock_index.HeaderText = "control_lock"
        Me.clock_index.Name = "clock_index"
        Me.clock_index.ReadOnly = True
        Me.clock_index.Visible = False
        '
        'clock
        '
        Me.clock.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.clock.HeaderText = "Rate"
        Me.clock.Image = CType(resources.GetObject("clock.Image"), System.Drawing.Image)
        Me.clock.Name = "clock"
        Me.clock.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.clock.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.clock.Width = 56
        '
        'cdir
        '
        Me.cdir.HeaderText = "Directorio"
        Me.cdir.Name = "cdir"
        Me.cdir.ReadOnly = True
        Me.cdir.Visible = False
        '
        'ctitulo
        '
        Me.ctitulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ctitulo.HeaderText = "Título"
        Me.ctitulo.Name = "ctitulo"
        Me.ctitulo.ReadOnly = True
        Me.ctitulo.Width = 61
        '
        'cestado
        '
        Me.cestado.HeaderText = "Puntuación"
        Me.cestado.Items.AddRange(New Object() {"No vista", "10 - Excelente", "09 - Muy buena", "08 - Notable", "07 - Buena", "06 - Interesante", "05 - Pasable", "04 - Regular", "03 - Floja", "02 - Mala", "01 - Muy mala"})
        Me.cestado.Name = "cestado"
        Me.cestado.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cestado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'cactores
        '
        Me.cactores.HeaderText = "Reparto"
        Me.cactores.Name = "cactores"
        '
        'cdirector
        '
        Me.cdirector.HeaderText = "Director"
        Me.cdirector.Name = "cdirector"
        '
        'cpais
        '
        Me.cpais.HeaderText = "País"
        Me.cpais.Name = "cpais"
        Me.cpais.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'cgenero
        '
        Me.cgenero.HeaderText = "Género"
        Me.cgenero.Name = "cgenero"
        '
        'caño
        '
        Me.caño.HeaderText = "Año"
        Me.caño.Name = "caño"
        '
        'ctamaño
        '
        Me.ctamaño.HeaderText = "Tamaño"
        Me.ctamaño.Name = "ctamaño"
        Me.ctamaño.ReadOnly = True
        Me.ctamaño.Visible = False
        '
        'ccalidad
        '
        Me.ccalidad.HeaderText = "Calidad"
        Me.ccalidad.Name = "ccalidad"
        Me.ccalidad.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'cformato
        '
        Me.cformato.HeaderText = "Formato"
        Me.cformato.Name = "cformato"
        Me.cformato.ReadOnly = True
        '
        'cfecha_mod
        '
        Me.cfecha_mod.HeaderText = "Fecha"
        Me.cfecha_mod.Name = "cfecha_mod"
        Me.cfecha_mod.ReadOnly = True
        '
        'csinopsis
        '
        Me.csinopsis.HeaderText = "Sinopsis"
        Me.csinopsis.Name = "csinopsis"
        Me.csinopsis.ReadOnly = True
        Me.csinopsis.Visible = False
        '
        'CM_TABLA
        '
        Me.CM_TABLA.BackgroundImage = CType(resources.GetObject("CM_TABLA.BackgroundImage"), System.Drawing.Image)
        Me.CM_TABLA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CM_TABLA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btn_gestor_archivos, Me.CargarUbicacionArchivo, Me.sp1, Me.sp2, Me.sp3, Me.Rellenar4, Me.Rellenar5, Me.Rellenar6, Me.sp4, Me.sp5, Me.sp6, Me.BuscarVideos1, Me.BuscarPor0, Me.BuscarPor10, Me.BuscarPor11, Me.BuscarPor1, Me.BuscarPor2, Me.BuscarPor3, Me.BuscarPor4, Me.BuscarPor5, Me.BuscarPor6, Me.BuscarPor7, Me.sp7, Me.sp8, Me.sp9, Me.BuscarVideos2, Me.BuscarPor8, Me.BuscarPor9, Me.sp10, Me.sp11, Me.sp12, Me.btn_recom1, Me.btn_recom2, Me.sp13, Me.btn_recom3, Me.btn_recom4, Me.sp14, Me.btn_prestar, Me.btn_devolver})
        Me.CM_TABLA.Name = "CM"
        Me.CM_TABLA.Size = New System.Drawing.Size(252, 702)
        '
        'btn_gestor_archivos
        '
        Me.btn_gestor_archivos.Image = CType(resources.GetObject("btn_gestor_archivos.Image"), System.Drawing.Image)
        Me.btn_gestor_archivos.Name = "btn_gestor_archivos"
        Me.btn_gestor_archivos.Size = New System.Drawing.Size(251, 22)
        Me.btn_gestor_archivos.Text = "Cargar gestor de archivos.."
        '
        'CargarUbicacionArchivo
        '
        Me.CargarUbicacionArchivo.Image = CType(resources.GetObject("CargarUbicacionArchivo.Image"), System.Drawing.Image)
        Me.CargarUbicacionArchivo.Name = "CargarUbicacionArchivo"
        Me.CargarUbicacionArchivo.Size = New System.Drawing.Size(251, 22)
        Me.CargarUbicacionArchivo.Text = "Cargar ubicación de la película.."
        '
        'sp1
        '
        Me.sp1.Name = "sp1"
        Me.sp1.Size = New System.Drawing.Size(248, 6)
        '
        'sp2
        '
        Me.sp2.Enabled = False
        Me.sp2.Image = CType(resources.GetObject("sp2.Image"), System.Drawing.Image)
        Me.sp2.Name = "sp2"
        Me.sp2.Size = New System.Drawing.Size(251, 22)
        Me.sp2.Text = "Autocompletado"
        '
        'sp3
        '
        Me.sp3.Name = "sp3"
        Me.sp3.Size = New System.Drawing.Size(248, 6)
        '
        'Rellenar4
        '
        Me.Rellenar4.Image = CType(resources.GetObject("Rellenar4.Image"), System.Drawing.Image)
        Me.Rellenar4.Name = "Rellenar4"
        Me.Rellenar4.Size = New System.Drawing.Size(251, 22)
        Me.Rellenar4.Text = "Rellenar toda la tabla.."
        '
        'Rellenar5
        '
        Me.Rellenar5.Image = CType(resources.GetObject("Rellenar5.Image"), System.Drawing.Image)
        Me.Rellenar5.Name = "Rellenar5"
        Me.Rellenar5.Size = New System.Drawing.Size(251, 22)
        Me.Rellenar5.Text = "Rellenar con datos distintos.."
        '
        'Rellenar6
        '
        Me.Rellenar6.Image = CType(resources.GetObject("Rellenar6.Image"), System.Drawing.Image)
        Me.Rellenar6.Name = "Rellenar6"
        Me.Rellenar6.Size = New System.Drawing.Size(251, 22)
        Me.Rellenar6.Text = "Rellenar con los mismos datos.."
        '
        'sp4
        '
        Me.sp4.Name = "sp4"
        Me.sp4.Size = New System.Drawing.Size(248, 6)
        '
        'sp5
        '
        Me.sp5.Enabled = False
        Me.sp5.Image = CType(resources.GetObject("sp5.Image"), System.Drawing.Image)
        Me.sp5.Name = "sp5"
        Me.sp5.Size = New System.Drawing.Size(251, 22)
        Me.sp5.Text = "Búsqueda interna"
        '
        'sp6
        '
        Me.sp6.Name = "sp6"
        Me.sp6.Size = New System.Drawing.Size(248, 6)
        '
        'BuscarVideos1
        '
        Me.BuscarVideos1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OrdenDeRepartoToolStripMenuItem, Me.cm_actores_no_sort, Me.OrdenAlfabeticoToolStripMenuItem, Me.cm_actores, Me.ToolStripSeparator23})
        Me.BuscarVideos1.Name = "BuscarVideos1"
        Me.BuscarVideos1.Size = New System.Drawing.Size(251, 22)
        Me.BuscarVideos1.Text = "Buscar uno de estos actores.."
        '
        'OrdenDeRepartoToolStripMenuItem
        '
        Me.OrdenDeRepartoToolStripMenuItem.Enabled = False
        Me.OrdenDeRepartoToolStripMenuItem.Image = CType(resources.GetObject("OrdenDeRepartoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OrdenDeRepartoToolStripMenuItem.Name = "OrdenDeRepartoToolStripMenuItem"
        Me.OrdenDeRepartoToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.OrdenDeRepartoToolStripMenuItem.Text = "Orden de reparto"
        '
        'cm_actores_no_sort
        '
        Me.cm_actores_no_sort.BackColor = System.Drawing.Color.Lavender
        Me.cm_actores_no_sort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cm_actores_no_sort.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cm_actores_no_sort.Name = "cm_actores_no_sort"
        Me.cm_actores_no_sort.Size = New System.Drawing.Size(150, 23)
        '
        'OrdenAlfabeticoToolStripMenuItem
        '
        Me.OrdenAlfabeticoToolStripMenuItem.Enabled = False
        Me.OrdenAlfabeticoToolStripMenuItem.Image = CType(resources.GetObject("OrdenAlfabeticoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OrdenAlfabeticoToolStripMenuItem.Name = "OrdenAlfabeticoToolStripMenuItem"
        Me.OrdenAlfabeticoToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.OrdenAlfabeticoToolStripMenuItem.Text = "Orden alfabético"
        '
        'cm_actores
        '
        Me.cm_actores.BackColor = System.Drawing.Color.Lavender
        Me.cm_actores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cm_actores.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cm_actores.Name = "cm_actores"
        Me.cm_actores.Size = New System.Drawing.Size(150, 23)
        Me.cm_actores.Sorted = True
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(207, 6)
        '
        'BuscarPor0
        '
        Me.BuscarPor0.Name = "BuscarPor0"
        Me.BuscarPor0.Size = New System.Drawing.Size(251, 22)
        Me.BuscarPor0.Text = "Buscar una de estas palabras.."
        '
        'BuscarPor10
        '
        Me.BuscarPor10.Name = "BuscarPor10"
        Me.BuscarPor10.Size = New System.Drawing.Size(251, 22)
        Me.BuscarPor10.Text = "Buscar más con esta calificación.."
        '
        'BuscarPor11
        '
        Me.BuscarPor11.Name = "BuscarPor11"
        Me.BuscarPor11.Size = New System.Drawing.Size(251, 22)
        Me.BuscarPor11.Text = "Buscar más con esta puntuación.."
        '
        'BuscarPor1
        '
        Me.BuscarPor1.Name = "BuscarPor1"
        Me.BuscarPor1.Size = New System.Drawing.Size(251, 22)
        Me.BuscarPor1.Text = "Buscar más de este director.."
        '
        'BuscarPor2
        '
        Me.BuscarPor2.BackColor = System.Drawing.Color.Transparent
        Me.BuscarPor2.Name = "BuscarPor2"
        Me.BuscarPor2.Size = New System.Drawing.Size(251, 22)
        Me.BuscarPor2.Text = "Buscar más por este género.."
        '
        'BuscarPor3
        '
        Me.BuscarPor3.Name = "BuscarPor3"
        Me.BuscarPor3.Size = New System.Drawing.Size(251, 22)
        Me.BuscarPor3.Text = "Buscar más por este país.."
        '
        'BuscarPor4
        '
        Me.BuscarPor4.Name = "BuscarPor4"
        Me.BuscarPor4.Size = New System.Drawing.Size(251, 22)
        Me.BuscarPor4.Text = "Buscar más de este año.."
        '
        'BuscarPor5
        '
        Me.BuscarPor5.Name = "BuscarPor5"
        Me.BuscarPor5.Size = New System.Drawing.Size(251, 22)
        Me.BuscarPor5.Text = "Buscar más de esta calidad.."
        '
        'BuscarPor6
        '
        Me.BuscarPor6.Name = "BuscarPor6"
        Me.BuscarPor6.Size = New System.Drawing.Size(251, 22)
        Me.BuscarPor6.Text = "Buscar más en este formato.."
        '
        'BuscarPor7
        '
        Me.BuscarPor7.Name = "BuscarPor7"
        Me.BuscarPor7.Size = New System.Drawing.Size(251, 22)
        Me.BuscarPor7.Text = "Buscar más de esta fecha.."
        '
        'sp7
        '
        Me.sp7.Name = "sp7"
        Me.sp7.Size = New System.Drawing.Size(248, 6)
        '
        'sp8
        '
        Me.sp8.Enabled = False
        Me.sp8.Image = CType(resources.GetObject("sp8.Image"), System.Drawing.Image)
        Me.sp8.Name = "sp8"
        Me.sp8.Size = New System.Drawing.Size(251, 22)
        Me.sp8.Text = "Búsqueda externa"
        '
        'sp9
        '
        Me.sp9.Name = "sp9"
        Me.sp9.Size = New System.Drawing.Size(248, 6)
        '
        'BuscarVideos2
        '
        Me.BuscarVideos2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.cm_act_web1, Me.ToolStripMenuItem3, Me.cm_act_web2, Me.ToolStripSeparator22})
        Me.BuscarVideos2.Name = "BuscarVideos2"
        Me.BuscarVideos2.Size = New System.Drawing.Size(251, 22)
        Me.BuscarVideos2.Text = "Buscar uno de estos actores.."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Enabled = False
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItem2.Text = "Orden de reparto"
        '
        'cm_act_web1
        '
        Me.cm_act_web1.BackColor = System.Drawing.Color.Lavender
        Me.cm_act_web1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cm_act_web1.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cm_act_web1.Name = "cm_act_web1"
        Me.cm_act_web1.Size = New System.Drawing.Size(150, 23)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Enabled = False
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(210, 22)
        Me.ToolStripMenuItem3.Text = "Orden alfabético"
        '
        'cm_act_web2
        '
        Me.cm_act_web2.BackColor = System.Drawing.Color.Lavender
        Me.cm_act_web2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cm_act_web2.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.cm_act_web2.Name = "cm_act_web2"
        Me.cm_act_web2.Size = New System.Drawing.Size(150, 23)
        Me.cm_act_web2.Sorted = True
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(207, 6)
        '
        'BuscarPor8
        '
        Me.BuscarPor8.Name = "BuscarPor8"
        Me.BuscarPor8.Size = New System.Drawing.Size(251, 22)
        Me.BuscarPor8.Text = "Buscar título en la web.."
        '
        'BuscarPor9
        '
        Me.BuscarPor9.Name = "BuscarPor9"
        Me.BuscarPor9.Size = New System.Drawing.Size(251, 22)
        Me.BuscarPor9.Text = "Buscar director en la web.."
        '
        'sp10
        '
        Me.sp10.Name = "sp10"
        Me.sp10.Size = New System.Drawing.Size(248, 6)
        '
        'sp11
        '
        Me.sp11.Enabled = False
        Me.sp11.Image = CType(resources.GetObject("sp11.Image"), System.Drawing.Image)
        Me.sp11.Name = "sp11"
        Me.sp11.Size = New System.Drawing.Size(251, 22)
        Me.sp11.Text = "Otras opciones"
        '
        'sp12
        '
        Me.sp12.Name = "sp12"
        Me.sp12.Size = New System.Drawing.Size(248, 6)
        '
        'btn_recom1
        '
        Me.btn_recom1.Image = CType(resources.GetObject("btn_recom1.Image"), System.Drawing.Image)
        Me.btn_recom1.Name = "btn_recom1"
        Me.btn_recom1.Size = New System.Drawing.Size(251, 22)
        Me.btn_recom1.Text = "Ver recomendaciones.."
        '
        'btn_recom2
        '
        Me.btn_recom2.Image = CType(resources.GetObject("btn_recom2.Image"), System.Drawing.Image)
        Me.btn_recom2.Name = "btn_recom2"
        Me.btn_recom2.Size = New System.Drawing.Size(251, 22)
        Me.btn_recom2.Text = "Agregar a la lista de espera.."
        '
        'sp13
        '
        Me.sp13.Name = "sp13"
        Me.sp13.Size = New System.Drawing.Size(248, 6)
        '
        'btn_recom3
        '
        Me.btn_recom3.Image = CType(resources.GetObject("btn_recom3.Image"), System.Drawing.Image)
        Me.btn_recom3.Name = "btn_recom3"
        Me.btn_recom3.Size = New System.Drawing.Size(251, 22)
        Me.btn_recom3.Text = "Lista de recomendaciones.."
        '
        'btn_recom4
        '
        Me.btn_recom4.Image = CType(resources.GetObject("btn_recom4.Image"), System.Drawing.Image)
        Me.btn_recom4.Name = "btn_recom4"
        Me.btn_recom4.Size = New System.Drawing.Size(251, 22)
        Me.btn_recom4.Text = "Lista de titulos en espera.."
        '
        'sp14
        '
        Me.sp14.Name = "sp14"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()

    End Sub
End Class
