Partial Class main
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        '   
        'im08
        '   
        Me.im08.Name = "im08"
        Me.im08.Size = New System.Drawing.Size(25, 25)
        Me.im08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im08.TabIndex = 0
        Me.im08.TabStop = False
        Me.im08.Visible = False
        '   
        'im10
        '   
        Me.im10.Image = CType(resources.GetObject("im10.Image"), System.Drawing.Image)
        Me.im10.Location = New System.Drawing.Point(261, 7)
        Me.im10.Name = "im10"
        Me.im10.Size = New System.Drawing.Size(25, 25)
        Me.im10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im10.TabIndex = 0
        Me.im10.TabStop = False
        Me.im10.Visible = False
        '   
        'im12
        '   
        Me.im12.Image = CType(resources.GetObject("im12.Image"), System.Drawing.Image)
        Me.im12.Location = New System.Drawing.Point(311, 7)
        Me.im12.Name = "im12"
        Me.im12.Size = New System.Drawing.Size(25, 25)
        Me.im12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im12.TabIndex = 0
        Me.im12.TabStop = False
        Me.im12.Visible = False
        '   
        'im14
        '   
        Me.im14.Image = CType(resources.GetObject("im14.Image"), System.Drawing.Image)
        Me.im14.Location = New System.Drawing.Point(361, 7)
        Me.im14.Name = "im14"
        Me.im14.Size = New System.Drawing.Size(25, 25)
        Me.im14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im14.TabIndex = 0
        Me.im14.TabStop = False
        Me.im14.Visible = False
        '   
        'im13
        '   
        Me.im13.Image = CType(resources.GetObject("im13.Image"), System.Drawing.Image)
        Me.im13.Location = New System.Drawing.Point(336, 7)
        Me.im13.Name = "im13"
        Me.im13.Size = New System.Drawing.Size(25, 25)
        Me.im13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im13.TabIndex = 0
        Me.im13.TabStop = False
        Me.im13.Visible = False
        '   
        'im11
        '   
        Me.im11.Image = CType(resources.GetObject("im11.Image"), System.Drawing.Image)
        Me.im11.Location = New System.Drawing.Point(286, 7)
        Me.im11.Name = "im11"
        Me.im11.Size = New System.Drawing.Size(25, 25)
        Me.im11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im11.TabIndex = 0
        Me.im11.TabStop = False
        Me.im11.Visible = False
        '   
        'im09
        '   
        Me.im09.Image = CType(resources.GetObject("im09.Image"), System.Drawing.Image)
        Me.im09.Location = New System.Drawing.Point(236, 7)
        Me.im09.Name = "im09"
        Me.im09.Size = New System.Drawing.Size(25, 25)
        Me.im09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im09.TabIndex = 0
        Me.im09.TabStop = False
        Me.im09.Visible = False
        '   
        'im07
        '   
        Me.im07.Image = CType(resources.GetObject("im07.Image"), System.Drawing.Image)
        Me.im07.Location = New System.Drawing.Point(186, 7)
        Me.im07.Name = "im07"
        Me.im07.Size = New System.Drawing.Size(25, 25)
        Me.im07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im07.TabIndex = 0
        Me.im07.TabStop = False
        Me.im07.Visible = False
        '   
        'im05
        '   
        Me.im05.Image = CType(resources.GetObject("im05.Image"), System.Drawing.Image)
        Me.im05.Location = New System.Drawing.Point(136, 7)
        Me.im05.Name = "im05"
        Me.im05.Size = New System.Drawing.Size(25, 25)
        Me.im05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im05.TabIndex = 0
        Me.im05.TabStop = False
        Me.im05.Visible = False
        '   
        'im04
        '   
        Me.im04.Image = CType(resources.GetObject("im04.Image"), System.Drawing.Image)
        Me.im04.Location = New System.Drawing.Point(111, 7)
        Me.im04.Name = "im04"
        Me.im04.Size = New System.Drawing.Size(25, 25)
        Me.im04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im04.TabIndex = 0
        Me.im04.TabStop = False
        Me.im04.Visible = False
        '   
        'im03
        '   
        Me.im03.Image = CType(resources.GetObject("im03.Image"), System.Drawing.Image)
        Me.im03.Location = New System.Drawing.Point(86, 7)
        Me.im03.Name = "im03"
        Me.im03.Size = New System.Drawing.Size(25, 25)
        Me.im03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im03.TabIndex = 0
        Me.im03.TabStop = False
        Me.im03.Visible = False
        '   
        'im02
        '   
        Me.im02.Image = CType(resources.GetObject("im02.Image"), System.Drawing.Image)
        Me.im02.Location = New System.Drawing.Point(61, 7)
        Me.im02.Name = "im02"
        Me.im02.Size = New System.Drawing.Size(25, 25)
        Me.im02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im02.TabIndex = 0
        Me.im02.TabStop = False
        Me.im02.Visible = False
        '   
        'im01
        '   
        Me.im01.Image = CType(resources.GetObject("im01.Image"), System.Drawing.Image)
        Me.im01.Location = New System.Drawing.Point(36, 7)
        Me.im01.Name = "im01"
        Me.im01.Size = New System.Drawing.Size(25, 25)
        Me.im01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im01.TabIndex = 0
        Me.im01.TabStop = False
        Me.im01.Visible = False
        '   
        'im00
        '   
        Me.im00.Image = CType(resources.GetObject("im00.Image"), System.Drawing.Image)
        Me.im00.Location = New System.Drawing.Point(11, 7)
        Me.im00.Name = "im00"
        Me.im00.Size = New System.Drawing.Size(25, 25)
        Me.im00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im00.TabIndex = 0
        Me.im00.TabStop = False
        Me.im00.Visible = False
        '   
        'im29
        '   
        Me.im29.Image = CType(resources.GetObject("im29.Image"), System.Drawing.Image)
        Me.im29.Location = New System.Drawing.Point(361, 33)
        Me.im29.Name = "im29"
        Me.im29.Size = New System.Drawing.Size(25, 25)
        Me.im29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im29.TabIndex = 0
        Me.im29.TabStop = False
        Me.im29.Visible = False
        '   
        'im28
        '   
        Me.im28.Image = CType(resources.GetObject("im28.Image"), System.Drawing.Image)
        Me.im28.Location = New System.Drawing.Point(336, 33)
        Me.im28.Name = "im28"
        Me.im28.Size = New System.Drawing.Size(25, 25)
        Me.im28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im28.TabIndex = 0
        Me.im28.TabStop = False
        Me.im28.Visible = False
        '   
        'im26
        '   
        Me.im26.Image = CType(resources.GetObject("im26.Image"), System.Drawing.Image)
        Me.im26.Location = New System.Drawing.Point(286, 33)
        Me.im26.Name = "im26"
        Me.im26.Size = New System.Drawing.Size(25, 25)
        Me.im26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im26.TabIndex = 0
        Me.im26.TabStop = False
        Me.im26.Visible = False
        '   
        'im27
        '   
        Me.im27.Image = CType(resources.GetObject("im27.Image"), System.Drawing.Image)
        Me.im27.Location = New System.Drawing.Point(311, 33)
        Me.im27.Name = "im27"
        Me.im27.Size = New System.Drawing.Size(25, 25)
        Me.im27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im27.TabIndex = 0
        Me.im27.TabStop = False
        Me.im27.Visible = False
        '   
        'im25
        '   
        Me.im25.Image = CType(resources.GetObject("im25.Image"), System.Drawing.Image)
        Me.im25.Location = New System.Drawing.Point(261, 33)
        Me.im25.Name = "im25"
        Me.im25.Size = New System.Drawing.Size(25, 25)
        Me.im25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im25.TabIndex = 0
        Me.im25.TabStop = False
        Me.im25.Visible = False
        '   
        'im16
        '   
        Me.im16.Image = CType(resources.GetObject("im16.Image"), System.Drawing.Image)
        Me.im16.Location = New System.Drawing.Point(36, 33)
        Me.im16.Name = "im16"
        Me.im16.Size = New System.Drawing.Size(25, 25)
        Me.im16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im16.TabIndex = 0
        Me.im16.TabStop = False
        Me.im16.Visible = False
        '   
        'im18
        '   
        Me.im18.Image = CType(resources.GetObject("im18.Image"), System.Drawing.Image)
        Me.im18.Location = New System.Drawing.Point(86, 33)
        Me.im18.Name = "im18"
        Me.im18.Size = New System.Drawing.Size(25, 25)
        Me.im18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im18.TabIndex = 0
        Me.im18.TabStop = False
        Me.im18.Visible = False
        '   
        'im20
        '   
        Me.im20.Image = CType(resources.GetObject("im20.Image"), System.Drawing.Image)
        Me.im20.Location = New System.Drawing.Point(136, 33)
        Me.im20.Name = "im20"
        Me.im20.Size = New System.Drawing.Size(25, 25)
        Me.im20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im20.TabIndex = 0
        Me.im20.TabStop = False
        Me.im20.Visible = False
        '   
        'im23
        '   
        Me.im23.Image = CType(resources.GetObject("im23.Image"), System.Drawing.Image)
        Me.im23.Location = New System.Drawing.Point(211, 33)
        Me.im23.Name = "im23"
        Me.im23.Size = New System.Drawing.Size(25, 25)
        Me.im23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im23.TabIndex = 0
        Me.im23.TabStop = False
        Me.im23.Visible = False
        '   
        'im24
        '   
        Me.im24.Image = CType(resources.GetObject("im24.Image"), System.Drawing.Image)
        Me.im24.Location = New System.Drawing.Point(236, 33)
        Me.im24.Name = "im24"
        Me.im24.Size = New System.Drawing.Size(25, 25)
        Me.im24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im24.TabIndex = 0
        Me.im24.TabStop = False
        Me.im24.Visible = False
        '   
        'im22
        '   
        Me.im22.Image = CType(resources.GetObject("im22.Image"), System.Drawing.Image)
        Me.im22.Location = New System.Drawing.Point(186, 33)
        Me.im22.Name = "im22"
        Me.im22.Size = New System.Drawing.Size(25, 25)
        Me.im22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im22.TabIndex = 0
        Me.im22.TabStop = False
        Me.im22.Visible = False
        '   
        'im21
        '   
        Me.im21.Image = CType(resources.GetObject("im21.Image"), System.Drawing.Image)
        Me.im21.Location = New System.Drawing.Point(161, 33)
        Me.im21.Name = "im21"
        Me.im21.Size = New System.Drawing.Size(25, 25)
        Me.im21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im21.TabIndex = 0
        Me.im21.TabStop = False
        Me.im21.Visible = False
        '   
        'im19
        '   
        Me.im19.Image = CType(resources.GetObject("im19.Image"), System.Drawing.Image)
        Me.im19.Location = New System.Drawing.Point(111, 33)
        Me.im19.Name = "im19"
        Me.im19.Size = New System.Drawing.Size(25, 25)
        Me.im19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im19.TabIndex = 0
        Me.im19.TabStop = False
        Me.im19.Visible = False
        '   
        'im17
        '   
        Me.im17.Image = CType(resources.GetObject("im17.Image"), System.Drawing.Image)
        Me.im17.Location = New System.Drawing.Point(61, 33)
        Me.im17.Name = "im17"
        Me.im17.Size = New System.Drawing.Size(25, 25)
        Me.im17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im17.TabIndex = 0
        Me.im17.TabStop = False
        Me.im17.Visible = False
        '   
        'im15
        '   
        Me.im15.Image = CType(resources.GetObject("im15.Image"), System.Drawing.Image)
        Me.im15.Location = New System.Drawing.Point(11, 33)
        Me.im15.Name = "im15"
        Me.im15.Size = New System.Drawing.Size(25, 25)
        Me.im15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im15.TabIndex = 0
        Me.im15.TabStop = False
        Me.im15.Visible = False
        '   
        'ptop2
        '   
        Me.ptop2.BackColor = System.Drawing.Color.Black
        Me.ptop2.BackgroundImage = CType(resources.GetObject("ptop2.BackgroundImage"), System.Drawing.Image)
        Me.ptop2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ptop2.Controls.Add(Me.logo_phoenix)
        Me.ptop2.Controls.Add(Me.logo2)
        Me.ptop2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ptop2.Location = New System.Drawing.Point(0, 0)
        Me.ptop2.Name = "ptop2"
        Me.ptop2.Size = New System.Drawing.Size(1018, 40)
        Me.ptop2.TabIndex = 18
        Me.ptop2.Visible = False
        '   
        'logo_phoenix
        '   
        Me.logo_phoenix.BackColor = System.Drawing.Color.Transparent
        Me.logo_phoenix.Cursor = System.Windows.Forms.Cursors.Hand
        Me.logo_phoenix.Dock = System.Windows.Forms.DockStyle.Right
        Me.logo_phoenix.Image = CType(resources.GetObject("logo_phoenix.Image"), System.Drawing.Image)
        Me.logo_phoenix.Location = New System.Drawing.Point(748, 0)
        Me.logo_phoenix.Name = "logo_phoenix"
        Me.logo_phoenix.Size = New System.Drawing.Size(270, 40)
        Me.logo_phoenix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo_phoenix.TabIndex = 1
        Me.logo_phoenix.TabStop = False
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
        'DataGridViewImageColumn1
        '   
        Me.DataGridViewImageColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewImageColumn1.HeaderText = "Lock"
        Me.DataGridViewImageColumn1.Image = CType(resources.GetObject("DataGridViewImageColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '   
        'DataGridViewImageColumn2
        '   
        Me.DataGridViewImageColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewImageColumn2.HeaderText = "Estado"
        Me.DataGridViewImageColumn2.Image = CType(resources.GetObject("DataGridViewImageColumn2.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '   
        'DataGridViewImageColumn4
        '   
        Me.DataGridViewImageColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewImageColumn4.HeaderText = "Estado"
        Me.DataGridViewImageColumn4.Image = CType(resources.GetObject("DataGridViewImageColumn4.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn4.Name = "DataGridViewImageColumn4"
        Me.DataGridViewImageColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '   
        'menu_principal
        '   
        Me.menu_principal.AutoSize = False
        Me.menu_principal.BackColor = System.Drawing.Color.Transparent
        Me.menu_principal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.menu_principal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Italic)
        Me.menu_principal.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.menu_principal.ImageScalingSize = New System.Drawing.Size(64, 64)
        Me.menu_principal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mp_btn_00, Me.ToolStripSeparator12, Me.mp_btn_01, Me.mp_btn_02, Me.mp_btn_03, Me.mp_btn_04, Me.mp_btn_05, Me.mp_btn_06, Me.mp_btn_07, Me.mp_btn_08, Me.mp_btn_09, Me.mp_btn_10, Me.mp_btn_11, Me.mp_btn_12, Me.mp_btn_13, Me.mp_btn_14, Me.mp_btn_15, Me.mp_btn_16, Me.mp_btn_17, Me.mp_btn_18, Me.mp_btn_19, _
            Me.mp_btn_21, Me.OPC_ShowComentarios1, Me.mp_btn_22, Me.mp_btn_23, Me.mp_btn_24, Me.mp_btn_27, Me.mp_btn_25, Me.mp_btn_26, Me.mp_btn_28, Me.mp_btn_29})
        Me.menu_principal.Location = New System.Drawing.Point(0, 24)
        Me.menu_principal.Name = "menu_principal"
        Me.menu_principal.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.menu_principal.Size = New System.Drawing.Size(1018, 89)
        Me.menu_principal.TabIndex = 15
        Me.menu_principal.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        '   
        'mp_btn_00
        '   
        Me.mp_btn_00.ForeColor = System.Drawing.Color.White
        Me.mp_btn_00.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_00.Name = "mp_btn_00"
        Me.mp_btn_00.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_00.Text = "00"
        Me.mp_btn_00.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '   
        'ToolStripSeparator12
        '   
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 89)
        Me.ToolStripSeparator12.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        '   
        'mp_btn_01
        '   
        Me.mp_btn_01.ForeColor = System.Drawing.Color.White
        Me.mp_btn_01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_01.Name = "mp_btn_01"
        Me.mp_btn_01.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_01.Text = "01"
        Me.mp_btn_01.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_01.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_01.Visible = False
        '   
        'mp_btn_02
        '   
        Me.mp_btn_02.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btn_N_bbdd, Me.btn_L_bbdd})
        Me.mp_btn_02.ForeColor = System.Drawing.Color.White
        Me.mp_btn_02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_02.Name = "mp_btn_02"
        Me.mp_btn_02.Size = New System.Drawing.Size(21, 86)
        Me.mp_btn_02.Text = "02"
        Me.mp_btn_02.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_02.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_02.Visible = False
        '   
        'btn_N_bbdd
        '   
        Me.btn_N_bbdd.Image = CType(resources.GetObject("btn_N_bbdd.Image"), System.Drawing.Image)
        Me.btn_N_bbdd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btn_N_bbdd.Name = "btn_N_bbdd"
        Me.btn_N_bbdd.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.btn_N_bbdd.Size = New System.Drawing.Size(260, 38)
        Me.btn_N_bbdd.Text = "Nueva base de datos.."
        '   
        'btn_L_bbdd
        '   
        Me.btn_L_bbdd.Image = CType(resources.GetObject("btn_L_bbdd.Image"), System.Drawing.Image)
        Me.btn_L_bbdd.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btn_L_bbdd.Name = "btn_L_bbdd"
        Me.btn_L_bbdd.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.btn_L_bbdd.Size = New System.Drawing.Size(260, 38)
        Me.btn_L_bbdd.Text = "Cargar base de datos.."
        '   
        'mp_btn_03
        '   
        Me.mp_btn_03.ForeColor = System.Drawing.Color.White
        Me.mp_btn_03.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_03.Name = "mp_btn_03"
        Me.mp_btn_03.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_03.Text = "03"
        Me.mp_btn_03.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_03.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_03.Visible = False
        '   
        'mp_btn_04
        '   
        Me.mp_btn_04.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem14, Me.ToolStripMenuItem15})
        Me.mp_btn_04.ForeColor = System.Drawing.Color.White
        Me.mp_btn_04.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_04.Name = "mp_btn_04"
        Me.mp_btn_04.Size = New System.Drawing.Size(21, 86)
        Me.mp_btn_04.Text = "04"
        Me.mp_btn_04.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_04.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_04.Visible = False
        '   
        'ToolStripMenuItem14
        '   
        Me.ToolStripMenuItem14.Image = CType(resources.GetObject("ToolStripMenuItem14.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem14.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(281, 38)
        Me.ToolStripMenuItem14.Text = "Registro de información buscada.."
        '   
        'ToolStripMenuItem15
        '   
        Me.ToolStripMenuItem15.Image = CType(resources.GetObject("ToolStripMenuItem15.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem15.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(281, 38)
        Me.ToolStripMenuItem15.Text = "Registro de carga de imagenes.."
        '   
        'mp_btn_05
        '   
        Me.mp_btn_05.ForeColor = System.Drawing.Color.White
        Me.mp_btn_05.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_05.Name = "mp_btn_05"
        Me.mp_btn_05.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_05.Text = "05"
        Me.mp_btn_05.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_05.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_05.Visible = False
        '   
        'mp_btn_06
        '   
        Me.mp_btn_06.ForeColor = System.Drawing.Color.White
        Me.mp_btn_06.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_06.Name = "mp_btn_06"
        Me.mp_btn_06.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_06.Text = "06"
        Me.mp_btn_06.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_06.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_06.Visible = False
        '   
        'mp_btn_07
        '   
        Me.mp_btn_07.ForeColor = System.Drawing.Color.White
        Me.mp_btn_07.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_07.Name = "mp_btn_07"
        Me.mp_btn_07.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_07.Text = "07"
        Me.mp_btn_07.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_07.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_07.Visible = False
        '   
        'mp_btn_08
        '   
        Me.mp_btn_08.ForeColor = System.Drawing.Color.White
        Me.mp_btn_08.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_08.Name = "mp_btn_08"
        Me.mp_btn_08.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_08.Text = "08"
        Me.mp_btn_08.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_08.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_08.Visible = False
        '   
        'mp_btn_09
        '   
        Me.mp_btn_09.ForeColor = System.Drawing.Color.White
        Me.mp_btn_09.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_09.Name = "mp_btn_09"
        Me.mp_btn_09.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_09.Text = "09"
        Me.mp_btn_09.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_09.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_09.Visible = False
        '   
        'mp_btn_10
        '   
        Me.mp_btn_10.ForeColor = System.Drawing.Color.White
        Me.mp_btn_10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_10.Name = "mp_btn_10"
        Me.mp_btn_10.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_10.Text = "10"
        Me.mp_btn_10.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_10.Visible = False
        '   
        'mp_btn_11
        '   
        Me.mp_btn_11.ForeColor = System.Drawing.Color.White
        Me.mp_btn_11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_11.Name = "mp_btn_11"
        Me.mp_btn_11.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_11.Text = "11"
        Me.mp_btn_11.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_11.Visible = False
        '   
        'mp_btn_12
        '   
        Me.mp_btn_12.ForeColor = System.Drawing.Color.White
        Me.mp_btn_12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_12.Name = "mp_btn_12"
        Me.mp_btn_12.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_12.Text = "12"
        Me.mp_btn_12.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_12.Visible = False
        '   
        'mp_btn_13
        '   
        Me.mp_btn_13.ForeColor = System.Drawing.Color.White
        Me.mp_btn_13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_13.Name = "mp_btn_13"
        Me.mp_btn_13.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_13.Text = "13"
        Me.mp_btn_13.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_13.Visible = False
        '   
        'mp_btn_14
        '   
        Me.mp_btn_14.ForeColor = System.Drawing.Color.White
        Me.mp_btn_14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_14.Name = "mp_btn_14"
        Me.mp_btn_14.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_14.Text = "14"
        Me.mp_btn_14.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_14.Visible = False
        '   
        'mp_btn_15
        '   
        Me.mp_btn_15.ForeColor = System.Drawing.Color.White
        Me.mp_btn_15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_15.Name = "mp_btn_15"
        Me.mp_btn_15.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_15.Text = "15"
        Me.mp_btn_15.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_15.Visible = False
        '   
        'mp_btn_16
        '   
        Me.mp_btn_16.ForeColor = System.Drawing.Color.White
        Me.mp_btn_16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_16.Name = "mp_btn_16"
        Me.mp_btn_16.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_16.Text = "16"
        Me.mp_btn_16.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_16.Visible = False
        '   
        'mp_btn_17
        '   
        Me.mp_btn_17.ForeColor = System.Drawing.Color.White
        Me.mp_btn_17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_17.Name = "mp_btn_17"
        Me.mp_btn_17.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_17.Text = "17"
        Me.mp_btn_17.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_17.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_17.Visible = False
        '   
        'mp_btn_18
        '   
        Me.mp_btn_18.ForeColor = System.Drawing.Color.White
        Me.mp_btn_18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_18.Name = "mp_btn_18"
        Me.mp_btn_18.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_18.Text = "18"
        Me.mp_btn_18.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_18.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_18.Visible = False
        '   
        'mp_btn_19
        '   
        Me.mp_btn_19.ForeColor = System.Drawing.Color.White
        Me.mp_btn_19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_19.Name = "mp_btn_19"
        Me.mp_btn_19.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_19.Text = "19"
        Me.mp_btn_19.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_19.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_19.Visible = False
        '   
        'mp_btn_21
        '   
        Me.mp_btn_21.ForeColor = System.Drawing.Color.White
        Me.mp_btn_21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_21.Name = "mp_btn_21"
        Me.mp_btn_21.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_21.Text = "21"
        Me.mp_btn_21.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_21.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_21.Visible = False
        '   
        'OPC_ShowComentarios1
        '   
        Me.OPC_ShowComentarios1.ForeColor = System.Drawing.Color.White
        Me.OPC_ShowComentarios1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OPC_ShowComentarios1.Name = "OPC_ShowComentarios1"
        Me.OPC_ShowComentarios1.Size = New System.Drawing.Size(23, 86)
        Me.OPC_ShowComentarios1.Text = "20"
        Me.OPC_ShowComentarios1.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.OPC_ShowComentarios1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.OPC_ShowComentarios1.Visible = False
        '   
        'mp_btn_22
        '   
        Me.mp_btn_22.ForeColor = System.Drawing.Color.White
        Me.mp_btn_22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_22.Name = "mp_btn_22"
        Me.mp_btn_22.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_22.Text = "22"
        Me.mp_btn_22.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_22.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_22.Visible = False
        '   
        'mp_btn_23
        '   
        Me.mp_btn_23.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilizaMayúsculasF4ParaRotarElDiseñoToolStripMenuItem, Me.ToolStripSeparator37, Me.cobertura1, Me.cobertura2, Me.cobertura3, Me.cobertura4, Me.cobertura5, Me.cobertura6, Me.cobertura7, Me.cobertura8, _
            Me.cobertura9, Me.ToolStripSeparator35, Me.cobertura0})
        Me.mp_btn_23.ForeColor = System.Drawing.Color.White
        Me.mp_btn_23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_23.Name = "mp_btn_23"
        Me.mp_btn_23.Size = New System.Drawing.Size(21, 86)
        Me.mp_btn_23.Text = "23"
        Me.mp_btn_23.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_23.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_23.Visible = False
        '   
        'UtilizaMayúsculasF4ParaRotarElDiseñoToolStripMenuItem
        '   
        Me.UtilizaMayúsculasF4ParaRotarElDiseñoToolStripMenuItem.Enabled = False
        Me.UtilizaMayúsculasF4ParaRotarElDiseñoToolStripMenuItem.Image = My.Resources.Resources.Info2
        Me.UtilizaMayúsculasF4ParaRotarElDiseñoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilizaMayúsculasF4ParaRotarElDiseñoToolStripMenuItem.Name = "UtilizaMayúsculasF4ParaRotarElDiseñoToolStripMenuItem"
        Me.UtilizaMayúsculasF4ParaRotarElDiseñoToolStripMenuItem.Size = New System.Drawing.Size(323, 22)
        Me.UtilizaMayúsculasF4ParaRotarElDiseñoToolStripMenuItem.Text = "Utiliza [Mayúsculas+F4] para rotar el diseño"
        '   
        'ToolStripSeparator37
        '   
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(320, 6)
        '   
        'cobertura1
        '   
        Me.cobertura1.Checked = True
        Me.cobertura1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cobertura1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cobertura1.Name = "cobertura1"
        Me.cobertura1.Size = New System.Drawing.Size(323, 22)
        Me.cobertura1.Text = "Diseño 1"
        '   
        'cobertura2
        '   
        Me.cobertura2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cobertura2.Name = "cobertura2"
        Me.cobertura2.Size = New System.Drawing.Size(323, 22)
        Me.cobertura2.Text = "Diseño 2"
        '   
        'cobertura3
        '   
        Me.cobertura3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cobertura3.Name = "cobertura3"
        Me.cobertura3.Size = New System.Drawing.Size(323, 22)
        Me.cobertura3.Text = "Diseño 3"
        '   
        'cobertura4
        '   
        Me.cobertura4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cobertura4.Name = "cobertura4"
        Me.cobertura4.Size = New System.Drawing.Size(323, 22)
        Me.cobertura4.Text = "Diseño 4"
        '   
        'cobertura5
        '   
        Me.cobertura5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cobertura5.Name = "cobertura5"
        Me.cobertura5.Size = New System.Drawing.Size(323, 22)
        Me.cobertura5.Text = "Diseño 5"
        '   
        'cobertura6
        '   
        Me.cobertura6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cobertura6.Name = "cobertura6"
        Me.cobertura6.Size = New System.Drawing.Size(323, 22)
        Me.cobertura6.Text = "Diseño 6"
        '   
        'cobertura7
        '   
        Me.cobertura7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cobertura7.Name = "cobertura7"
        Me.cobertura7.Size = New System.Drawing.Size(323, 22)
        Me.cobertura7.Text = "Diseño 7"
        '   
        'cobertura8
        '   
        Me.cobertura8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cobertura8.Name = "cobertura8"
        Me.cobertura8.Size = New System.Drawing.Size(323, 22)
        Me.cobertura8.Text = "Diseño 8"
        '   
        'cobertura9
        '   
        Me.cobertura9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cobertura9.Name = "cobertura9"
        Me.cobertura9.Size = New System.Drawing.Size(323, 22)
        Me.cobertura9.Text = "Diseño 9"
        '   
        'ToolStripSeparator35
        '   
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(320, 6)
        '   
        'cobertura0
        '   
        Me.cobertura0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cobertura0.Name = "cobertura0"
        Me.cobertura0.Size = New System.Drawing.Size(323, 22)
        Me.cobertura0.Text = "Desactivar diseño cubierta"
        '   
        'mp_btn_24
        '   
        Me.mp_btn_24.ForeColor = System.Drawing.Color.White
        Me.mp_btn_24.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_24.Name = "mp_btn_24"
        Me.mp_btn_24.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_24.Text = "24"
        Me.mp_btn_24.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_24.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_24.Visible = False
        '   
        'mp_btn_27
        '   
        Me.mp_btn_27.ForeColor = System.Drawing.Color.White
        Me.mp_btn_27.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_27.Name = "mp_btn_27"
        Me.mp_btn_27.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_27.Text = "27"
        Me.mp_btn_27.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_27.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_27.Visible = False
        '   
        'mp_btn_25
        '   
        Me.mp_btn_25.ForeColor = System.Drawing.Color.White
        Me.mp_btn_25.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_25.Name = "mp_btn_25"
        Me.mp_btn_25.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_25.Text = "25"
        Me.mp_btn_25.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_25.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_25.Visible = False
        '   
        'mp_btn_26
        '   
        Me.mp_btn_26.ForeColor = System.Drawing.Color.White
        Me.mp_btn_26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_26.Name = "mp_btn_26"
        Me.mp_btn_26.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_26.Text = "26"
        Me.mp_btn_26.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_26.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_26.Visible = False
        '   
        'mp_btn_28
        '   
        Me.mp_btn_28.ForeColor = System.Drawing.Color.White
        Me.mp_btn_28.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_28.Name = "mp_btn_28"
        Me.mp_btn_28.Size = New System.Drawing.Size(23, 86)
        Me.mp_btn_28.Text = "28"
        Me.mp_btn_28.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_28.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_28.Visible = False
        '   
        'mp_btn_29
        '   
        Me.mp_btn_29.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem16, Me.NoticiasDelDesarrolladorToolStripMenuItem, Me.LogDeActualizacionesToolStripMenuItem1, Me.ToolStripSeparator42, Me.WebOficialToolStripMenuItem1, Me.BlogOficialToolStripMenuItem1, Me.ComunidadDeDesarrolloToolStripMenuItem1})
        Me.mp_btn_29.ForeColor = System.Drawing.Color.White
        Me.mp_btn_29.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mp_btn_29.Name = "mp_btn_29"
        Me.mp_btn_29.Size = New System.Drawing.Size(21, 86)
        Me.mp_btn_29.Text = "29"
        Me.mp_btn_29.TextDirection = System.Windows.Forms.ToolStripTextDirection.Vertical270
        Me.mp_btn_29.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.mp_btn_29.Visible = False
        '   
        'ToolStripMenuItem16
        '   
        Me.ToolStripMenuItem16.Image = CType(resources.GetObject("ToolStripMenuItem16.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem16.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(241, 38)
        Me.ToolStripMenuItem16.Text = "Buscar actualizaciones.."
        '   
        'NoticiasDelDesarrolladorToolStripMenuItem
        '   
        Me.NoticiasDelDesarrolladorToolStripMenuItem.Image = CType(resources.GetObject("NoticiasDelDesarrolladorToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NoticiasDelDesarrolladorToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NoticiasDelDesarrolladorToolStripMenuItem.Name = "NoticiasDelDesarrolladorToolStripMenuItem"
        Me.NoticiasDelDesarrolladorToolStripMenuItem.Size = New System.Drawing.Size(241, 38)
        Me.NoticiasDelDesarrolladorToolStripMenuItem.Text = "Noticias del desarrollador.."
        '   
        'LogDeActualizacionesToolStripMenuItem1
        '   
        Me.LogDeActualizacionesToolStripMenuItem1.Image = CType(resources.GetObject("LogDeActualizacionesToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.LogDeActualizacionesToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LogDeActualizacionesToolStripMenuItem1.Name = "LogDeActualizacionesToolStripMenuItem1"
        Me.LogDeActualizacionesToolStripMenuItem1.Size = New System.Drawing.Size(241, 38)
        Me.LogDeActualizacionesToolStripMenuItem1.Text = "Log de actualizaciones.."
        '   
        'ToolStripSeparator42
        '   
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        Me.ToolStripSeparator42.Size = New System.Drawing.Size(238, 6)
        '   
        'WebOficialToolStripMenuItem1
        '   
        Me.WebOficialToolStripMenuItem1.Image = CType(resources.GetObject("WebOficialToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.WebOficialToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WebOficialToolStripMenuItem1.Name = "WebOficialToolStripMenuItem1"
        Me.WebOficialToolStripMenuItem1.Size = New System.Drawing.Size(241, 38)
        Me.WebOficialToolStripMenuItem1.Text = "Web oficial"
        '   
        'BlogOficialToolStripMenuItem1
        '   
        Me.BlogOficialToolStripMenuItem1.Image = CType(resources.GetObject("BlogOficialToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.BlogOficialToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BlogOficialToolStripMenuItem1.Name = "BlogOficialToolStripMenuItem1"
        Me.BlogOficialToolStripMenuItem1.Size = New System.Drawing.Size(241, 38)
        Me.BlogOficialToolStripMenuItem1.Text = "Blog oficial"
        '   
        'ComunidadDeDesarrolloToolStripMenuItem1
        '   
        Me.ComunidadDeDesarrolloToolStripMenuItem1.Image = CType(resources.GetObject("ComunidadDeDesarrolloToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ComunidadDeDesarrolloToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ComunidadDeDesarrolloToolStripMenuItem1.Name = "ComunidadDeDesarrolloToolStripMenuItem1"
        Me.ComunidadDeDesarrolloToolStripMenuItem1.Size = New System.Drawing.Size(241, 38)
        Me.ComunidadDeDesarrolloToolStripMenuItem1.Text = "Comunidad de desarrollo"
        '   
        'MainMenu
        '   
        Me.MainMenu.BackColor = System.Drawing.Color.Transparent
        Me.MainMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU_archivo, Me.MENU_ver, Me.MENU_estadisticas, Me.MENU_autocompletado, Me.MENU_importar, Me.MENU_exportar, Me.MENU_directorios, Me.MENU_opciones, Me.MENU_diseño, Me.MENU_ayuda, _
            Me.ToolStripMenuItem4, Me.OcionesOcultasToolStripMenuItem, Me.DeveloperToolStripMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(1018, 24)
        Me.MainMenu.TabIndex = 1
        Me.MainMenu.Text = "MenuStrip1"
        '   
        'MENU_archivo
        '   
        Me.MENU_archivo.ForeColor = System.Drawing.Color.White
        Me.MENU_archivo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MENU_archivo.Name = "MENU_archivo"
        Me.MENU_archivo.Size = New System.Drawing.Size(60, 20)
        Me.MENU_archivo.Text = "Archivo"
        '   
        'MENU_ver
        '   
        Me.MENU_ver.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OPC_VER5, Me.OPC_VER6, Me.OPC_VER7, Me.OPC_VER1, Me.OPC_VER2, Me.OPC_VER3, Me.OPC_VER4, Me.ToolStripSeparator11, Me.MarcarTodasToolStripMenuItem, Me.DesmarcarTodasToolStripMenuItem})
        Me.MENU_ver.ForeColor = System.Drawing.Color.White
        Me.MENU_ver.Name = "MENU_ver"
        Me.MENU_ver.Size = New System.Drawing.Size(36, 20)
        Me.MENU_ver.Text = "Ver"
        '   
        'OPC_VER5
        '   
        Me.OPC_VER5.Checked = True
        Me.OPC_VER5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OPC_VER5.Name = "OPC_VER5"
        Me.OPC_VER5.Size = New System.Drawing.Size(162, 22)
        Me.OPC_VER5.Text = "I/S"
        '   
        'OPC_VER6
        '   
        Me.OPC_VER6.Checked = True
        Me.OPC_VER6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OPC_VER6.Name = "OPC_VER6"
        Me.OPC_VER6.Size = New System.Drawing.Size(162, 22)
        Me.OPC_VER6.Text = "Prestado"
        '   
        'OPC_VER7
        '   
        Me.OPC_VER7.Checked = True
        Me.OPC_VER7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OPC_VER7.Name = "OPC_VER7"
        Me.OPC_VER7.Size = New System.Drawing.Size(162, 22)
        Me.OPC_VER7.Text = "Rate"
        '   
        'OPC_VER1
        '   
        Me.OPC_VER1.Checked = True
        Me.OPC_VER1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OPC_VER1.Name = "OPC_VER1"
        Me.OPC_VER1.Size = New System.Drawing.Size(162, 22)
        Me.OPC_VER1.Text = "Puntuación"
        '   
        'OPC_VER2
        '   
        Me.OPC_VER2.Checked = True
        Me.OPC_VER2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OPC_VER2.Name = "OPC_VER2"
        Me.OPC_VER2.Size = New System.Drawing.Size(162, 22)
        Me.OPC_VER2.Text = "Calidad"
        '   
        'OPC_VER3
        '   
        Me.OPC_VER3.Checked = True
        Me.OPC_VER3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OPC_VER3.Name = "OPC_VER3"
        Me.OPC_VER3.Size = New System.Drawing.Size(162, 22)
        Me.OPC_VER3.Text = "Formato"
        '   
        'OPC_VER4
        '   
        Me.OPC_VER4.Checked = True
        Me.OPC_VER4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OPC_VER4.Name = "OPC_VER4"
        Me.OPC_VER4.Size = New System.Drawing.Size(162, 22)
        Me.OPC_VER4.Text = "Fecha"
        '   
        'ToolStripSeparator11
        '   
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(159, 6)
        '   
        'MarcarTodasToolStripMenuItem
        '   
        Me.MarcarTodasToolStripMenuItem.Name = "MarcarTodasToolStripMenuItem"
        Me.MarcarTodasToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.MarcarTodasToolStripMenuItem.Text = "Marcar todas"
        '   
        'DesmarcarTodasToolStripMenuItem
        '   
        Me.DesmarcarTodasToolStripMenuItem.Name = "DesmarcarTodasToolStripMenuItem"
        Me.DesmarcarTodasToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.DesmarcarTodasToolStripMenuItem.Text = "Desmarcar todas"
        '   
        'MENU_estadisticas
        '   
        Me.MENU_estadisticas.ForeColor = System.Drawing.Color.White
        Me.MENU_estadisticas.Name = "MENU_estadisticas"
        Me.MENU_estadisticas.Size = New System.Drawing.Size(79, 20)
        Me.MENU_estadisticas.Text = "Estadísticas"
        '   
        'MENU_autocompletado
        '   
        Me.MENU_autocompletado.ForeColor = System.Drawing.Color.White
        Me.MENU_autocompletado.Name = "MENU_autocompletado"
        Me.MENU_autocompletado.Size = New System.Drawing.Size(109, 20)
        Me.MENU_autocompletado.Text = "Autocompletado"
        '   
        'MENU_importar
        '   
        Me.MENU_importar.ForeColor = System.Drawing.Color.White
        Me.MENU_importar.Name = "MENU_importar"
        Me.MENU_importar.Size = New System.Drawing.Size(65, 20)
        Me.MENU_importar.Text = "Importar"
        '   
        'MENU_exportar
        '   
        Me.MENU_exportar.ForeColor = System.Drawing.Color.White
        Me.MENU_exportar.Name = "MENU_exportar"
        Me.MENU_exportar.Size = New System.Drawing.Size(62, 20)
        Me.MENU_exportar.Text = "Exportar"
        '   
        'MENU_directorios
        '   
        Me.MENU_directorios.ForeColor = System.Drawing.Color.White
        Me.MENU_directorios.Name = "MENU_directorios"
        Me.MENU_directorios.Size = New System.Drawing.Size(76, 20)
        Me.MENU_directorios.Text = "Directorios"
        '   
        'MENU_opciones
        '   
        Me.MENU_opciones.ForeColor = System.Drawing.Color.White
        Me.MENU_opciones.Name = "MENU_opciones"
        Me.MENU_opciones.Size = New System.Drawing.Size(69, 20)
        Me.MENU_opciones.Text = "Opciones"
        '   
        'MENU_diseño
        '   
        Me.MENU_diseño.ForeColor = System.Drawing.Color.White
        Me.MENU_diseño.Name = "MENU_diseño"
        Me.MENU_diseño.Size = New System.Drawing.Size(55, 20)
        Me.MENU_diseño.Text = "Diseño"
        '   
        'MENU_ayuda
        '   
        Me.MENU_ayuda.ForeColor = System.Drawing.Color.White
        Me.MENU_ayuda.Name = "MENU_ayuda"
        Me.MENU_ayuda.Size = New System.Drawing.Size(53, 20)
        Me.MENU_ayuda.Text = "Ayuda"
        '   
        'ToolStripMenuItem4
        '   
        Me.ToolStripMenuItem4.ForeColor = System.Drawing.Color.White
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(34, 20)
        Me.ToolStripMenuItem4.Text = "| | |"
        Me.ToolStripMenuItem4.Visible = False
        '   
        'OcionesOcultasToolStripMenuItem
        '   
        Me.OcionesOcultasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TeclaRapidaPlay, Me.ImprimirToolStripMenuItem, Me.ToolStripSeparator33, Me.TeclaRapidaFavs, Me.ToolStripSeparator36, Me.TeclaRapida_next_cobertura, Me.ToolStripSeparator3, Me.AsistenteToolStripMenuItem, Me.VentanaInicioToolStripMenuItem, Me.ActualizarListaToolStripMenuItem, _
            Me.OpcionesToolStripMenuItem, Me.ToolStripSeparator4, Me.ToolStripMenuItem6, Me.OrdenarXCalificacionToolStripMenuItem, Me.ToolStripSeparator1, Me.MenuarchivoToolStripMenuItem, Me.MenuestadisticasToolStripMenuItem, Me.MenuautocompletadoToolStripMenuItem, Me.MenuimportarToolStripMenuItem, Me.MenuexportarToolStripMenuItem, _
            Me.MenudirectoriosToolStripMenuItem, Me.MenuopcionesToolStripMenuItem, Me.MenudiseñoToolStripMenuItem, Me.MenuayudaToolStripMenuItem})
        Me.OcionesOcultasToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.OcionesOcultasToolStripMenuItem.Name = "OcionesOcultasToolStripMenuItem"
        Me.OcionesOcultasToolStripMenuItem.Size = New System.Drawing.Size(109, 20)
        Me.OcionesOcultasToolStripMenuItem.Text = "OpcionesOcultas"
        Me.OcionesOcultasToolStripMenuItem.Visible = False
        '   
        'TeclaRapidaPlay
        '   
        Me.TeclaRapidaPlay.Name = "TeclaRapidaPlay"
        Me.TeclaRapidaPlay.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.TeclaRapidaPlay.Size = New System.Drawing.Size(242, 22)
        Me.TeclaRapidaPlay.Text = "Reproducir"
        '   
        'ImprimirToolStripMenuItem
        '   
        Me.ImprimirToolStripMenuItem.Name = "ImprimirToolStripMenuItem"
        Me.ImprimirToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ImprimirToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.ImprimirToolStripMenuItem.Text = "Imprimir"
        '   
        'ToolStripSeparator33
        '   
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(239, 6)
        '   
        'TeclaRapidaFavs
        '   
        Me.TeclaRapidaFavs.Name = "TeclaRapidaFavs"
        Me.TeclaRapidaFavs.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.TeclaRapidaFavs.Size = New System.Drawing.Size(242, 22)
        Me.TeclaRapidaFavs.Text = "Favs"
        '   
        'ToolStripSeparator36
        '   
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(239, 6)
        '   
        'TeclaRapida_next_cobertura
        '   
        Me.TeclaRapida_next_cobertura.Name = "TeclaRapida_next_cobertura"

    End Sub

End Class
