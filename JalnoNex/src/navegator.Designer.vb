<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class navegator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(navegator))
        Me.popcs = New System.Windows.Forms.Panel()
        Me.opcsAvz = New System.Windows.Forms.CheckBox()
        Me.pfuentesBusqueda = New System.Windows.Forms.Panel()
        Me.fuentes = New System.Windows.Forms.ComboBox()
        Me.rotulo = New System.Windows.Forms.Label()
        Me.btnREBUSCAR = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.imagenes_para_guardar = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.logo = New System.Windows.Forms.PictureBox()
        Me.pmain = New System.Windows.Forms.Panel()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.CM_ImportFromFilmaffinity = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ImportarDatosDesdeFilmaffinityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportarTítulosActualesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportarTítulosMostradosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AyudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportarListaPersonalizadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportarListaActualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MisListasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AyudaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pcaratulaActual = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tituloACTUAL = New System.Windows.Forms.Label()
        Me.caratulaACTUAL = New System.Windows.Forms.PictureBox()
        Me.pAddress = New System.Windows.Forms.Panel()
        Me.addressBAR = New System.Windows.Forms.TextBox()
        Me.btnRELOAD = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pCapturaTitulos = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.TitulosCapturados = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tcontrol = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.estado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pdown = New System.Windows.Forms.Panel()
        Me.DropBox = New System.Windows.Forms.Label()
        Me.aviso = New System.Windows.Forms.Label()
        Me.pauxiliar = New System.Windows.Forms.Panel()
        Me.popcs.SuspendLayout()
        Me.pfuentesBusqueda.SuspendLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pmain.SuspendLayout()
        Me.CM_ImportFromFilmaffinity.SuspendLayout()
        Me.pcaratulaActual.SuspendLayout()
        CType(Me.caratulaACTUAL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pAddress.SuspendLayout()
        Me.pCapturaTitulos.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.pdown.SuspendLayout()
        Me.SuspendLayout()
        '
        'popcs
        '
        Me.popcs.BackColor = System.Drawing.Color.Black
        Me.popcs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.popcs.Controls.Add(Me.opcsAvz)
        Me.popcs.Controls.Add(Me.pfuentesBusqueda)
        Me.popcs.Controls.Add(Me.Button5)
        Me.popcs.Controls.Add(Me.Button3)
        Me.popcs.Controls.Add(Me.Button2)
        Me.popcs.Controls.Add(Me.imagenes_para_guardar)
        Me.popcs.Controls.Add(Me.Button4)
        Me.popcs.Controls.Add(Me.logo)
        Me.popcs.Dock = System.Windows.Forms.DockStyle.Top
        Me.popcs.Location = New System.Drawing.Point(0, 0)
        Me.popcs.Name = "popcs"
        Me.popcs.Size = New System.Drawing.Size(1018, 90)
        Me.popcs.TabIndex = 0
        '
        'opcsAvz
        '
        Me.opcsAvz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.opcsAvz.AutoSize = True
        Me.opcsAvz.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opcsAvz.Location = New System.Drawing.Point(848, 38)
        Me.opcsAvz.Name = "opcsAvz"
        Me.opcsAvz.Size = New System.Drawing.Size(15, 14)
        Me.opcsAvz.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.opcsAvz, "Mostrar barra de dirección")
        Me.opcsAvz.UseVisualStyleBackColor = True
        '
        'pfuentesBusqueda
        '
        Me.pfuentesBusqueda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pfuentesBusqueda.BackColor = System.Drawing.Color.Transparent
        Me.pfuentesBusqueda.Controls.Add(Me.fuentes)
        Me.pfuentesBusqueda.Controls.Add(Me.rotulo)
        Me.pfuentesBusqueda.Controls.Add(Me.btnREBUSCAR)
        Me.pfuentesBusqueda.ForeColor = System.Drawing.Color.Black
        Me.pfuentesBusqueda.Location = New System.Drawing.Point(539, 12)
        Me.pfuentesBusqueda.Name = "pfuentesBusqueda"
        Me.pfuentesBusqueda.Size = New System.Drawing.Size(296, 67)
        Me.pfuentesBusqueda.TabIndex = 28
        Me.pfuentesBusqueda.Visible = False
        '
        'fuentes
        '
        Me.fuentes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fuentes.BackColor = System.Drawing.Color.White
        Me.fuentes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fuentes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fuentes.ForeColor = System.Drawing.Color.Black
        Me.fuentes.FormattingEnabled = True
        Me.fuentes.Items.AddRange(New Object() {"Google", "Index-DVD", "Cartelesdecine", "Caratulasdecine", "Estoescine", "ImpAwards (títulos en inglés)", "Movieposter (títulos en inglés)"})
        Me.fuentes.Location = New System.Drawing.Point(14, 29)
        Me.fuentes.Name = "fuentes"
        Me.fuentes.Size = New System.Drawing.Size(205, 24)
        Me.fuentes.TabIndex = 28
        Me.fuentes.TabStop = False
        '
        'rotulo
        '
        Me.rotulo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rotulo.AutoSize = True
        Me.rotulo.BackColor = System.Drawing.Color.Transparent
        Me.rotulo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rotulo.ForeColor = System.Drawing.Color.White
        Me.rotulo.Location = New System.Drawing.Point(11, 6)
        Me.rotulo.Name = "rotulo"
        Me.rotulo.Size = New System.Drawing.Size(271, 14)
        Me.rotulo.TabIndex = 27
        Me.rotulo.Text = "Otras fuentes de búsqueda de imagenes"
        '
        'btnREBUSCAR
        '
        Me.btnREBUSCAR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnREBUSCAR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnREBUSCAR.Location = New System.Drawing.Point(225, 27)
        Me.btnREBUSCAR.Name = "btnREBUSCAR"
        Me.btnREBUSCAR.Size = New System.Drawing.Size(57, 27)
        Me.btnREBUSCAR.TabIndex = 14
        Me.btnREBUSCAR.TabStop = False
        Me.btnREBUSCAR.Text = "Cargar"
        Me.btnREBUSCAR.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(901, 28)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(32, 32)
        Me.Button5.TabIndex = 12
        Me.Button5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button5, "Detener")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(933, 28)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 9
        Me.Button3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button3, "Anterior")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(965, 28)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 32)
        Me.Button2.TabIndex = 8
        Me.Button2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button2, "Siguiente")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'imagenes_para_guardar
        '
        Me.imagenes_para_guardar.FormattingEnabled = True
        Me.imagenes_para_guardar.Location = New System.Drawing.Point(885, 63)
        Me.imagenes_para_guardar.Name = "imagenes_para_guardar"
        Me.imagenes_para_guardar.Size = New System.Drawing.Size(121, 24)
        Me.imagenes_para_guardar.TabIndex = 0
        Me.imagenes_para_guardar.Visible = False
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(869, 28)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 32)
        Me.Button4.TabIndex = 10
        Me.Button4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button4, "Actualizar")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'logo
        '
        Me.logo.BackColor = System.Drawing.Color.Transparent
        Me.logo.Dock = System.Windows.Forms.DockStyle.Left
        Me.logo.Image = CType(resources.GetObject("logo.Image"), System.Drawing.Image)
        Me.logo.Location = New System.Drawing.Point(0, 0)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(750, 90)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo.TabIndex = 13
        Me.logo.TabStop = False
        '
        'pmain
        '
        Me.pmain.Controls.Add(Me.wb)
        Me.pmain.Controls.Add(Me.pcaratulaActual)
        Me.pmain.Controls.Add(Me.pAddress)
        Me.pmain.Controls.Add(Me.pCapturaTitulos)
        Me.pmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pmain.Location = New System.Drawing.Point(0, 90)
        Me.pmain.Name = "pmain"
        Me.pmain.Size = New System.Drawing.Size(869, 469)
        Me.pmain.TabIndex = 1
        '
        'wb
        '
        Me.wb.ContextMenuStrip = Me.CM_ImportFromFilmaffinity
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.IsWebBrowserContextMenuEnabled = False
        Me.wb.Location = New System.Drawing.Point(242, 43)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = True
        Me.wb.Size = New System.Drawing.Size(627, 383)
        Me.wb.TabIndex = 0
        Me.wb.WebBrowserShortcutsEnabled = False
        '
        'CM_ImportFromFilmaffinity
        '
        Me.CM_ImportFromFilmaffinity.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportarDatosDesdeFilmaffinityToolStripMenuItem, Me.ToolStripSeparator1, Me.ImportarTítulosActualesToolStripMenuItem, Me.ImportarListaPersonalizadaToolStripMenuItem})
        Me.CM_ImportFromFilmaffinity.Name = "CM_ImportFromFilmaffinity"
        Me.CM_ImportFromFilmaffinity.Size = New System.Drawing.Size(250, 76)
        '
        'ImportarDatosDesdeFilmaffinityToolStripMenuItem
        '
        Me.ImportarDatosDesdeFilmaffinityToolStripMenuItem.Enabled = False
        Me.ImportarDatosDesdeFilmaffinityToolStripMenuItem.Image = Global.JalnoNex.My.Resources.Resources.Info2
        Me.ImportarDatosDesdeFilmaffinityToolStripMenuItem.Name = "ImportarDatosDesdeFilmaffinityToolStripMenuItem"
        Me.ImportarDatosDesdeFilmaffinityToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ImportarDatosDesdeFilmaffinityToolStripMenuItem.Text = "Importar datos desde Filmaffinity"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(246, 6)
        '
        'ImportarTítulosActualesToolStripMenuItem
        '
        Me.ImportarTítulosActualesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportarTítulosMostradosToolStripMenuItem, Me.ToolStripSeparator3, Me.AyudaToolStripMenuItem})
        Me.ImportarTítulosActualesToolStripMenuItem.Image = CType(resources.GetObject("ImportarTítulosActualesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImportarTítulosActualesToolStripMenuItem.Name = "ImportarTítulosActualesToolStripMenuItem"
        Me.ImportarTítulosActualesToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ImportarTítulosActualesToolStripMenuItem.Text = "Títulos mostrados"
        '
        'ImportarTítulosMostradosToolStripMenuItem
        '
        Me.ImportarTítulosMostradosToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImportarTítulosMostradosToolStripMenuItem.Name = "ImportarTítulosMostradosToolStripMenuItem"
        Me.ImportarTítulosMostradosToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.ImportarTítulosMostradosToolStripMenuItem.Text = "Capturar títulos mostrados"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(218, 6)
        '
        'AyudaToolStripMenuItem
        '
        Me.AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        Me.AyudaToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.AyudaToolStripMenuItem.Text = "Ayuda.."
        '
        'ImportarListaPersonalizadaToolStripMenuItem
        '
        Me.ImportarListaPersonalizadaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportarListaActualToolStripMenuItem, Me.MisListasToolStripMenuItem, Me.ToolStripSeparator2, Me.AyudaToolStripMenuItem1})
        Me.ImportarListaPersonalizadaToolStripMenuItem.Image = CType(resources.GetObject("ImportarListaPersonalizadaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImportarListaPersonalizadaToolStripMenuItem.Name = "ImportarListaPersonalizadaToolStripMenuItem"
        Me.ImportarListaPersonalizadaToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ImportarListaPersonalizadaToolStripMenuItem.Text = "Listas personalizadas"
        '
        'ImportarListaActualToolStripMenuItem
        '
        Me.ImportarListaActualToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImportarListaActualToolStripMenuItem.Name = "ImportarListaActualToolStripMenuItem"
        Me.ImportarListaActualToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ImportarListaActualToolStripMenuItem.Text = "Capturar lista actual.."
        '
        'MisListasToolStripMenuItem
        '
        Me.MisListasToolStripMenuItem.Name = "MisListasToolStripMenuItem"
        Me.MisListasToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.MisListasToolStripMenuItem.Text = "Acceder a 'Mis Listas'.."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(189, 6)
        '
        'AyudaToolStripMenuItem1
        '
        Me.AyudaToolStripMenuItem1.Name = "AyudaToolStripMenuItem1"
        Me.AyudaToolStripMenuItem1.Size = New System.Drawing.Size(192, 22)
        Me.AyudaToolStripMenuItem1.Text = "Ayuda.."
        '
        'pcaratulaActual
        '
        Me.pcaratulaActual.AutoScroll = True
        Me.pcaratulaActual.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pcaratulaActual.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pcaratulaActual.Controls.Add(Me.Label4)
        Me.pcaratulaActual.Controls.Add(Me.tituloACTUAL)
        Me.pcaratulaActual.Controls.Add(Me.caratulaACTUAL)
        Me.pcaratulaActual.Dock = System.Windows.Forms.DockStyle.Left
        Me.pcaratulaActual.Location = New System.Drawing.Point(0, 43)
        Me.pcaratulaActual.Name = "pcaratulaActual"
        Me.pcaratulaActual.Size = New System.Drawing.Size(242, 383)
        Me.pcaratulaActual.TabIndex = 7
        Me.pcaratulaActual.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(139, 326)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 16)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Carátula actual"
        '
        'tituloACTUAL
        '
        Me.tituloACTUAL.BackColor = System.Drawing.Color.Transparent
        Me.tituloACTUAL.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tituloACTUAL.ForeColor = System.Drawing.Color.GreenYellow
        Me.tituloACTUAL.Location = New System.Drawing.Point(21, 6)
        Me.tituloACTUAL.Name = "tituloACTUAL"
        Me.tituloACTUAL.Size = New System.Drawing.Size(203, 52)
        Me.tituloACTUAL.TabIndex = 30
        Me.tituloACTUAL.Text = "-------"
        Me.tituloACTUAL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'caratulaACTUAL
        '
        Me.caratulaACTUAL.BackColor = System.Drawing.Color.Transparent
        Me.caratulaACTUAL.Location = New System.Drawing.Point(21, 61)
        Me.caratulaACTUAL.Name = "caratulaACTUAL"
        Me.caratulaACTUAL.Size = New System.Drawing.Size(200, 262)
        Me.caratulaACTUAL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.caratulaACTUAL.TabIndex = 29
        Me.caratulaACTUAL.TabStop = False
        Me.ToolTip1.SetToolTip(Me.caratulaACTUAL, "Haz clic aquí para ver las carátulas disponibles.")
        '
        'pAddress
        '
        Me.pAddress.AutoScroll = True
        Me.pAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pAddress.BackgroundImage = CType(resources.GetObject("pAddress.BackgroundImage"), System.Drawing.Image)
        Me.pAddress.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pAddress.Controls.Add(Me.addressBAR)
        Me.pAddress.Controls.Add(Me.btnRELOAD)
        Me.pAddress.Controls.Add(Me.Label1)
        Me.pAddress.Dock = System.Windows.Forms.DockStyle.Top
        Me.pAddress.ForeColor = System.Drawing.Color.White
        Me.pAddress.Location = New System.Drawing.Point(0, 0)
        Me.pAddress.Name = "pAddress"
        Me.pAddress.Size = New System.Drawing.Size(869, 43)
        Me.pAddress.TabIndex = 6
        Me.pAddress.Visible = False
        '
        'addressBAR
        '
        Me.addressBAR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.addressBAR.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.addressBAR.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.AllUrl
        Me.addressBAR.BackColor = System.Drawing.Color.Lavender
        Me.addressBAR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.addressBAR.Font = New System.Drawing.Font("Trebuchet MS", 9.75!)
        Me.addressBAR.ForeColor = System.Drawing.Color.Black
        Me.addressBAR.Location = New System.Drawing.Point(81, 10)
        Me.addressBAR.Name = "addressBAR"
        Me.addressBAR.Size = New System.Drawing.Size(742, 23)
        Me.addressBAR.TabIndex = 47
        '
        'btnRELOAD
        '
        Me.btnRELOAD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRELOAD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRELOAD.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRELOAD.ForeColor = System.Drawing.Color.Black
        Me.btnRELOAD.Image = CType(resources.GetObject("btnRELOAD.Image"), System.Drawing.Image)
        Me.btnRELOAD.Location = New System.Drawing.Point(829, 5)
        Me.btnRELOAD.Name = "btnRELOAD"
        Me.btnRELOAD.Size = New System.Drawing.Size(34, 32)
        Me.btnRELOAD.TabIndex = 46
        Me.btnRELOAD.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnRELOAD, "Navegar..")
        Me.btnRELOAD.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(6, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Dirección:"
        '
        'pCapturaTitulos
        '
        Me.pCapturaTitulos.AutoScroll = True
        Me.pCapturaTitulos.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pCapturaTitulos.BackgroundImage = CType(resources.GetObject("pCapturaTitulos.BackgroundImage"), System.Drawing.Image)
        Me.pCapturaTitulos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pCapturaTitulos.Controls.Add(Me.btnCancel)
        Me.pCapturaTitulos.Controls.Add(Me.btnOK)
        Me.pCapturaTitulos.Controls.Add(Me.TitulosCapturados)
        Me.pCapturaTitulos.Controls.Add(Me.Label3)
        Me.pCapturaTitulos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pCapturaTitulos.Location = New System.Drawing.Point(0, 426)
        Me.pCapturaTitulos.Name = "pCapturaTitulos"
        Me.pCapturaTitulos.Size = New System.Drawing.Size(869, 43)
        Me.pCapturaTitulos.TabIndex = 5
        Me.pCapturaTitulos.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Image = Global.JalnoNex.My.Resources.Resources.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(792, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(34, 32)
        Me.btnCancel.TabIndex = 47
        Me.btnCancel.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnCancel, "Borrar la lista actual de títulos capturados.")
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(829, 5)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(34, 32)
        Me.btnOK.TabIndex = 46
        Me.btnOK.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnOK, "Agregar los títulos capturados.")
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'TitulosCapturados
        '
        Me.TitulosCapturados.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TitulosCapturados.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TitulosCapturados.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TitulosCapturados.FormattingEnabled = True
        Me.TitulosCapturados.Location = New System.Drawing.Point(135, 10)
        Me.TitulosCapturados.Name = "TitulosCapturados"
        Me.TitulosCapturados.Size = New System.Drawing.Size(651, 24)
        Me.TitulosCapturados.TabIndex = 4
        Me.TitulosCapturados.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(6, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 18)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Títulos capturados:"
        '
        'tcontrol
        '
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Transparent
        Me.StatusStrip1.BackgroundImage = Global.JalnoNex.My.Resources.Resources.patron
        Me.StatusStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.estado})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 630)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1018, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'estado
        '
        Me.estado.BackColor = System.Drawing.Color.Transparent
        Me.estado.Name = "estado"
        Me.estado.Size = New System.Drawing.Size(32, 17)
        Me.estado.Text = "Listo"
        '
        'pdown
        '
        Me.pdown.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pdown.BackgroundImage = CType(resources.GetObject("pdown.BackgroundImage"), System.Drawing.Image)
        Me.pdown.Controls.Add(Me.DropBox)
        Me.pdown.Controls.Add(Me.aviso)
        Me.pdown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pdown.Location = New System.Drawing.Point(0, 559)
        Me.pdown.Name = "pdown"
        Me.pdown.Size = New System.Drawing.Size(1018, 71)
        Me.pdown.TabIndex = 3
        '
        'DropBox
        '
        Me.DropBox.AllowDrop = True
        Me.DropBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DropBox.BackColor = System.Drawing.Color.Transparent
        Me.DropBox.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DropBox.ForeColor = System.Drawing.Color.GreenYellow
        Me.DropBox.Location = New System.Drawing.Point(0, 0)
        Me.DropBox.Name = "DropBox"
        Me.DropBox.Size = New System.Drawing.Size(698, 71)
        Me.DropBox.TabIndex = 7
        Me.DropBox.Text = "Arrastra hasta aqui la imagen que deseas usar como carátula de los videos selecci" & _
            "onados."
        Me.DropBox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'aviso
        '
        Me.aviso.AllowDrop = True
        Me.aviso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.aviso.BackColor = System.Drawing.Color.Maroon
        Me.aviso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aviso.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso.ForeColor = System.Drawing.Color.White
        Me.aviso.Location = New System.Drawing.Point(718, 15)
        Me.aviso.Name = "aviso"
        Me.aviso.Size = New System.Drawing.Size(283, 41)
        Me.aviso.TabIndex = 8
        Me.aviso.Text = "[Tamaño mínimo recomendado: 390x550]"
        Me.aviso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pauxiliar
        '
        Me.pauxiliar.AutoScroll = True
        Me.pauxiliar.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.pauxiliar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pauxiliar.Dock = System.Windows.Forms.DockStyle.Right
        Me.pauxiliar.Location = New System.Drawing.Point(869, 90)
        Me.pauxiliar.Name = "pauxiliar"
        Me.pauxiliar.Size = New System.Drawing.Size(149, 469)
        Me.pauxiliar.TabIndex = 4
        Me.pauxiliar.Visible = False
        '
        'navegator
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1018, 652)
        Me.Controls.Add(Me.pmain)
        Me.Controls.Add(Me.pauxiliar)
        Me.Controls.Add(Me.popcs)
        Me.Controls.Add(Me.pdown)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1024, 678)
        Me.Name = "navegator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Navegador"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.popcs.ResumeLayout(False)
        Me.popcs.PerformLayout()
        Me.pfuentesBusqueda.ResumeLayout(False)
        Me.pfuentesBusqueda.PerformLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pmain.ResumeLayout(False)
        Me.CM_ImportFromFilmaffinity.ResumeLayout(False)
        Me.pcaratulaActual.ResumeLayout(False)
        Me.pcaratulaActual.PerformLayout()
        CType(Me.caratulaACTUAL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pAddress.ResumeLayout(False)
        Me.pAddress.PerformLayout()
        Me.pCapturaTitulos.ResumeLayout(False)
        Me.pCapturaTitulos.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.pdown.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents popcs As System.Windows.Forms.Panel
    Friend WithEvents pmain As System.Windows.Forms.Panel
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents tcontrol As System.Windows.Forms.Timer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents estado As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents logo As System.Windows.Forms.PictureBox
    Friend WithEvents rotulo As System.Windows.Forms.Label
    Friend WithEvents pdown As System.Windows.Forms.Panel
    Friend WithEvents DropBox As System.Windows.Forms.Label
    Friend WithEvents aviso As System.Windows.Forms.Label
    Friend WithEvents pauxiliar As System.Windows.Forms.Panel
    Friend WithEvents imagenes_para_guardar As System.Windows.Forms.ComboBox
    Friend WithEvents CM_ImportFromFilmaffinity As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ImportarTítulosActualesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportarListaPersonalizadaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportarDatosDesdeFilmaffinityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportarListaActualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MisListasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportarTítulosMostradosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AyudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AyudaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pCapturaTitulos As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TitulosCapturados As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents pfuentesBusqueda As System.Windows.Forms.Panel
    Friend WithEvents fuentes As System.Windows.Forms.ComboBox
    Friend WithEvents btnREBUSCAR As System.Windows.Forms.Button
    Friend WithEvents pAddress As System.Windows.Forms.Panel
    Friend WithEvents btnRELOAD As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents addressBAR As System.Windows.Forms.TextBox
    Friend WithEvents opcsAvz As System.Windows.Forms.CheckBox
    Friend WithEvents pcaratulaActual As System.Windows.Forms.Panel
    Friend WithEvents caratulaACTUAL As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tituloACTUAL As System.Windows.Forms.Label
End Class
