Partial Class VisorCaratulas
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VisorCaratulas))
        Me.ldirector = New System.Windows.Forms.Label()
        Me.ldescripcion = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_apply = New System.Windows.Forms.Button()
        Me.btn_del = New System.Windows.Forms.Button()
        Me.btn_prev = New System.Windows.Forms.Button()
        Me.btn_next = New System.Windows.Forms.Button()
        Me.logoVideOpedia = New System.Windows.Forms.PictureBox()
        Me.lreparto = New System.Windows.Forms.TextBox()
        Me.contador_total = New System.Windows.Forms.NumericUpDown()
        Me.contador_actual = New System.Windows.Forms.NumericUpDown()
        Me.dir_actual = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.foot = New System.Windows.Forms.RichTextBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.head = New System.Windows.Forms.RichTextBox()
        Me.fondoWood = New System.Windows.Forms.PictureBox()
        Me.iSCORE10 = New System.Windows.Forms.PictureBox()
        Me.iSCORE09 = New System.Windows.Forms.PictureBox()
        Me.iSCORE04 = New System.Windows.Forms.PictureBox()
        Me.iiraq = New System.Windows.Forms.PictureBox()
        Me.ihongkong = New System.Windows.Forms.PictureBox()
        Me.iaustria = New System.Windows.Forms.PictureBox()
        Me.ibulgaria = New System.Windows.Forms.PictureBox()
        Me.ijpn = New System.Windows.Forms.PictureBox()
        Me.iholanda = New System.Windows.Forms.PictureBox()
        Me.ifrn = New System.Windows.Forms.PictureBox()
        Me.iND = New System.Windows.Forms.PictureBox()
        Me.ibrs = New System.Windows.Forms.PictureBox()
        Me.e_full = New System.Windows.Forms.PictureBox()
        Me.itailandia = New System.Windows.Forms.PictureBox()
        Me.iSCORE08 = New System.Windows.Forms.PictureBox()
        Me.iSCORE03 = New System.Windows.Forms.PictureBox()
        Me.ifinlandia = New System.Windows.Forms.PictureBox()
        Me.format5 = New System.Windows.Forms.PictureBox()
        Me.isuecia = New System.Windows.Forms.PictureBox()
        Me.iusa = New System.Windows.Forms.PictureBox()
        Me.irumania = New System.Windows.Forms.PictureBox()
        Me.iita = New System.Windows.Forms.PictureBox()
        Me.ipolonia = New System.Windows.Forms.PictureBox()
        Me.iesp = New System.Windows.Forms.PictureBox()
        Me.inoruega = New System.Windows.Forms.PictureBox()
        Me.ibel = New System.Windows.Forms.PictureBox()
        Me.e_rip = New System.Windows.Forms.PictureBox()
        Me.iSCORE07 = New System.Windows.Forms.PictureBox()
        Me.iSCORE02 = New System.Windows.Forms.PictureBox()
        Me.iestonia = New System.Windows.Forms.PictureBox()
        Me.f_hd = New System.Windows.Forms.PictureBox()
        Me.iuk = New System.Windows.Forms.PictureBox()
        Me.iisr = New System.Windows.Forms.PictureBox()
        Me.iegp = New System.Windows.Forms.PictureBox()
        Me.iaus = New System.Windows.Forms.PictureBox()
        Me.e_line = New System.Windows.Forms.PictureBox()
        Me.iSCORE06 = New System.Windows.Forms.PictureBox()
        Me.iSCORE01 = New System.Windows.Forms.PictureBox()
        Me.iescocia = New System.Windows.Forms.PictureBox()
        Me.f_hddvd = New System.Windows.Forms.PictureBox()
        Me.irus = New System.Windows.Forms.PictureBox()
        Me.iire = New System.Windows.Forms.PictureBox()
        Me.ichn = New System.Windows.Forms.PictureBox()
        Me.iarg = New System.Windows.Forms.PictureBox()
        Me.e_scr = New System.Windows.Forms.PictureBox()
        Me.iSCORE05 = New System.Windows.Forms.PictureBox()
        Me.iSCORE00 = New System.Windows.Forms.PictureBox()
        Me.idinamarca = New System.Windows.Forms.PictureBox()
        Me.f_dvd = New System.Windows.Forms.PictureBox()
        Me.inzl = New System.Windows.Forms.PictureBox()
        Me.igre = New System.Windows.Forms.PictureBox()
        Me.ican = New System.Windows.Forms.PictureBox()
        Me.iale = New System.Windows.Forms.PictureBox()
        Me.e_cam = New System.Windows.Forms.PictureBox()
        Me.f_br = New System.Windows.Forms.PictureBox()
        Me.iNULL = New System.Windows.Forms.PictureBox()
        Me.iAUX = New System.Windows.Forms.PictureBox()
        Me.aux12 = New System.Windows.Forms.PictureBox()
        Me.aux07 = New System.Windows.Forms.PictureBox()
        Me.aux99 = New System.Windows.Forms.PictureBox()
        Me.auxTP = New System.Windows.Forms.PictureBox()
        Me.aux18 = New System.Windows.Forms.PictureBox()
        Me.aux16 = New System.Windows.Forms.PictureBox()
        Me.parrilla = New System.Windows.Forms.WebBrowser()
        Me.iDOWN = New System.Windows.Forms.PictureBox()
        Me.iRIGHT = New System.Windows.Forms.PictureBox()
        Me.iLEFT = New System.Windows.Forms.PictureBox()
        Me.iTOP = New System.Windows.Forms.PictureBox()
        Me.caratula = New System.Windows.Forms.PictureBox()
        Me.PEGI1 = New System.Windows.Forms.PictureBox()
        Me.iDETALLES = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.iconoFORMATO1 = New System.Windows.Forms.PictureBox()
        Me.iconoFORMATO2 = New System.Windows.Forms.PictureBox()
        Me.iconoPAIS = New System.Windows.Forms.PictureBox()
        Me.iconoPUNTUACION = New System.Windows.Forms.PictureBox()
        Me.pVideOpedia = New System.Windows.Forms.Panel()
        Me.tcontrolBuscador = New System.Windows.Forms.Timer(Me.components)
        CType(Me.logoVideOpedia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.contador_total, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.contador_actual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fondoWood, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iSCORE10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iSCORE09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iSCORE04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iiraq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ihongkong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iaustria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ibulgaria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ijpn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iholanda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ifrn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iND, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ibrs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.e_full, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.itailandia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iSCORE08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iSCORE03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ifinlandia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.format5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.isuecia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iusa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.irumania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ipolonia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iesp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inoruega, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ibel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.e_rip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iSCORE07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iSCORE02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iestonia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.f_hd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iuk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iisr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iegp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iaus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.e_line, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iSCORE06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iSCORE01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iescocia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.f_hddvd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.irus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ichn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iarg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.e_scr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iSCORE05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iSCORE00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.idinamarca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.f_dvd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inzl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.igre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ican, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.e_cam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.f_br, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iNULL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iAUX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.aux12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.aux07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.aux99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.auxTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.aux18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.aux16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iDOWN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iRIGHT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iLEFT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iTOP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.caratula, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PEGI1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iDETALLES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconoFORMATO1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconoFORMATO2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconoPAIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iconoPUNTUACION, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pVideOpedia.SuspendLayout()
        Me.SuspendLayout()
        '
        'ldirector
        '
        Me.ldirector.BackColor = System.Drawing.Color.Black
        Me.ldirector.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ldirector.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ldirector.ForeColor = System.Drawing.Color.White
        Me.ldirector.Location = New System.Drawing.Point(487, 136)
        Me.ldirector.Name = "ldirector"
        Me.ldirector.Size = New System.Drawing.Size(426, 46)
        Me.ldirector.TabIndex = 3
        Me.ldirector.Text = "xxx"
        Me.ToolTip1.SetToolTip(Me.ldirector, "Buscar más de este director..")
        Me.ldirector.Visible = False
        '
        'ldescripcion
        '
        Me.ldescripcion.BackColor = System.Drawing.Color.Black
        Me.ldescripcion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ldescripcion.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ldescripcion.ForeColor = System.Drawing.Color.White
        Me.ldescripcion.Location = New System.Drawing.Point(490, 325)
        Me.ldescripcion.Multiline = True
        Me.ldescripcion.Name = "ldescripcion"
        Me.ldescripcion.ReadOnly = True
        Me.ldescripcion.Size = New System.Drawing.Size(423, 230)
        Me.ldescripcion.TabIndex = 4
        Me.ldescripcion.TabStop = False
        Me.ldescripcion.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ldescripcion.Visible = False
        '
        'btn_apply
        '
        Me.btn_apply.BackColor = System.Drawing.Color.Transparent
        Me.btn_apply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_apply.Image = CType(resources.GetObject("btn_apply.Image"), System.Drawing.Image)
        Me.btn_apply.Location = New System.Drawing.Point(917, 10)
        Me.btn_apply.Name = "btn_apply"
        Me.btn_apply.Size = New System.Drawing.Size(32, 32)
        Me.btn_apply.TabIndex = 35
        Me.btn_apply.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_apply, "Establecer la carátula actual como imagen predeterminada.")
        Me.btn_apply.UseVisualStyleBackColor = False
        '
        'btn_del
        '
        Me.btn_del.BackColor = System.Drawing.Color.Transparent
        Me.btn_del.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_del.Image = CType(resources.GetObject("btn_del.Image"), System.Drawing.Image)
        Me.btn_del.Location = New System.Drawing.Point(885, 10)
        Me.btn_del.Name = "btn_del"
        Me.btn_del.Size = New System.Drawing.Size(32, 32)
        Me.btn_del.TabIndex = 34
        Me.btn_del.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_del, "[Clic] Borrar la carátula actual." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[Ctrl+Clic] Borrar todas las carátulas.")
        Me.btn_del.UseVisualStyleBackColor = False
        '
        'btn_prev
        '
        Me.btn_prev.BackColor = System.Drawing.Color.Transparent
        Me.btn_prev.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_prev.Enabled = False
        Me.btn_prev.Image = CType(resources.GetObject("btn_prev.Image"), System.Drawing.Image)
        Me.btn_prev.Location = New System.Drawing.Point(821, 10)
        Me.btn_prev.Name = "btn_prev"
        Me.btn_prev.Size = New System.Drawing.Size(32, 32)
        Me.btn_prev.TabIndex = 30
        Me.btn_prev.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_prev, "Carátula anterior")
        Me.btn_prev.UseVisualStyleBackColor = False
        '
        'btn_next
        '
        Me.btn_next.BackColor = System.Drawing.Color.Transparent
        Me.btn_next.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_next.Enabled = False
        Me.btn_next.Image = CType(resources.GetObject("btn_next.Image"), System.Drawing.Image)
        Me.btn_next.Location = New System.Drawing.Point(853, 10)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(32, 32)
        Me.btn_next.TabIndex = 29
        Me.btn_next.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_next, "Carátula siguiente")
        Me.btn_next.UseVisualStyleBackColor = False
        '
        'logoVideOpedia
        '
        Me.logoVideOpedia.BackColor = System.Drawing.Color.Transparent
        Me.logoVideOpedia.BackgroundImage = CType(resources.GetObject("logoVideOpedia.BackgroundImage"), System.Drawing.Image)
        Me.logoVideOpedia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.logoVideOpedia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.logoVideOpedia.Dock = System.Windows.Forms.DockStyle.Top
        Me.logoVideOpedia.Image = CType(resources.GetObject("logoVideOpedia.Image"), System.Drawing.Image)
        Me.logoVideOpedia.Location = New System.Drawing.Point(0, 0)
        Me.logoVideOpedia.Name = "logoVideOpedia"
        Me.logoVideOpedia.Size = New System.Drawing.Size(160, 50)
        Me.logoVideOpedia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.logoVideOpedia.TabIndex = 2
        Me.logoVideOpedia.TabStop = False
        Me.ToolTip1.SetToolTip(Me.logoVideOpedia, "Mostrar VideOpedia..")
        '
        'lreparto
        '
        Me.lreparto.BackColor = System.Drawing.Color.Black
        Me.lreparto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lreparto.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lreparto.ForeColor = System.Drawing.Color.White
        Me.lreparto.Location = New System.Drawing.Point(490, 224)
        Me.lreparto.Multiline = True
        Me.lreparto.Name = "lreparto"
        Me.lreparto.ReadOnly = True
        Me.lreparto.Size = New System.Drawing.Size(423, 59)
        Me.lreparto.TabIndex = 21
        Me.lreparto.TabStop = False
        Me.lreparto.Text = "xxx"
        Me.lreparto.Visible = False
        '
        'contador_total
        '
        Me.contador_total.BackColor = System.Drawing.Color.Maroon
        Me.contador_total.ForeColor = System.Drawing.Color.White
        Me.contador_total.Location = New System.Drawing.Point(20, 13)
        Me.contador_total.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.contador_total.Name = "contador_total"
        Me.contador_total.Size = New System.Drawing.Size(54, 20)
        Me.contador_total.TabIndex = 31
        Me.contador_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.contador_total.Visible = False
        '
        'contador_actual
        '
        Me.contador_actual.BackColor = System.Drawing.Color.Navy
        Me.contador_actual.ForeColor = System.Drawing.Color.White
        Me.contador_actual.Location = New System.Drawing.Point(77, 13)
        Me.contador_actual.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.contador_actual.Name = "contador_actual"
        Me.contador_actual.Size = New System.Drawing.Size(54, 20)
        Me.contador_actual.TabIndex = 32
        Me.contador_actual.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.contador_actual.Visible = False
        '
        'dir_actual
        '
        Me.dir_actual.BackColor = System.Drawing.Color.Purple
        Me.dir_actual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dir_actual.ForeColor = System.Drawing.Color.White
        Me.dir_actual.Location = New System.Drawing.Point(20, 34)
        Me.dir_actual.Name = "dir_actual"
        Me.dir_actual.ReadOnly = True
        Me.dir_actual.Size = New System.Drawing.Size(111, 20)
        Me.dir_actual.TabIndex = 33
        Me.dir_actual.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Maroon
        Me.Panel1.Controls.Add(Me.foot)
        Me.Panel1.Controls.Add(Me.PictureBox10)
        Me.Panel1.Controls.Add(Me.head)
        Me.Panel1.Controls.Add(Me.fondoWood)
        Me.Panel1.Controls.Add(Me.iSCORE10)
        Me.Panel1.Controls.Add(Me.iSCORE09)
        Me.Panel1.Controls.Add(Me.iSCORE04)
        Me.Panel1.Controls.Add(Me.iiraq)
        Me.Panel1.Controls.Add(Me.ihongkong)
        Me.Panel1.Controls.Add(Me.iaustria)
        Me.Panel1.Controls.Add(Me.ibulgaria)
        Me.Panel1.Controls.Add(Me.ijpn)
        Me.Panel1.Controls.Add(Me.iholanda)
        Me.Panel1.Controls.Add(Me.ifrn)
        Me.Panel1.Controls.Add(Me.iND)
        Me.Panel1.Controls.Add(Me.ibrs)
        Me.Panel1.Controls.Add(Me.e_full)
        Me.Panel1.Controls.Add(Me.itailandia)
        Me.Panel1.Controls.Add(Me.iSCORE08)
        Me.Panel1.Controls.Add(Me.iSCORE03)
        Me.Panel1.Controls.Add(Me.ifinlandia)
        Me.Panel1.Controls.Add(Me.format5)
        Me.Panel1.Controls.Add(Me.isuecia)
        Me.Panel1.Controls.Add(Me.iusa)
        Me.Panel1.Controls.Add(Me.irumania)
        Me.Panel1.Controls.Add(Me.iita)
        Me.Panel1.Controls.Add(Me.ipolonia)
        Me.Panel1.Controls.Add(Me.iesp)
        Me.Panel1.Controls.Add(Me.inoruega)
        Me.Panel1.Controls.Add(Me.ibel)
        Me.Panel1.Controls.Add(Me.e_rip)
        Me.Panel1.Controls.Add(Me.iSCORE07)
        Me.Panel1.Controls.Add(Me.iSCORE02)
        Me.Panel1.Controls.Add(Me.iestonia)
        Me.Panel1.Controls.Add(Me.f_hd)
        Me.Panel1.Controls.Add(Me.iuk)
        Me.Panel1.Controls.Add(Me.iisr)
        Me.Panel1.Controls.Add(Me.iegp)
        Me.Panel1.Controls.Add(Me.iaus)
        Me.Panel1.Controls.Add(Me.e_line)
        Me.Panel1.Controls.Add(Me.iSCORE06)
        Me.Panel1.Controls.Add(Me.iSCORE01)
        Me.Panel1.Controls.Add(Me.iescocia)
        Me.Panel1.Controls.Add(Me.f_hddvd)
        Me.Panel1.Controls.Add(Me.irus)
        Me.Panel1.Controls.Add(Me.iire)
        Me.Panel1.Controls.Add(Me.ichn)
        Me.Panel1.Controls.Add(Me.iarg)
        Me.Panel1.Controls.Add(Me.e_scr)
        Me.Panel1.Controls.Add(Me.iSCORE05)
        Me.Panel1.Controls.Add(Me.iSCORE00)
        Me.Panel1.Controls.Add(Me.idinamarca)
        Me.Panel1.Controls.Add(Me.f_dvd)
        Me.Panel1.Controls.Add(Me.inzl)
        Me.Panel1.Controls.Add(Me.igre)
        Me.Panel1.Controls.Add(Me.ican)
        Me.Panel1.Controls.Add(Me.iale)
        Me.Panel1.Controls.Add(Me.e_cam)
        Me.Panel1.Controls.Add(Me.f_br)
        Me.Panel1.Controls.Add(Me.iNULL)
        Me.Panel1.Controls.Add(Me.iAUX)
        Me.Panel1.Controls.Add(Me.contador_actual)
        Me.Panel1.Controls.Add(Me.contador_total)
        Me.Panel1.Controls.Add(Me.dir_actual)
        Me.Panel1.Controls.Add(Me.aux12)
        Me.Panel1.Controls.Add(Me.aux07)
        Me.Panel1.Controls.Add(Me.aux99)
        Me.Panel1.Controls.Add(Me.auxTP)
        Me.Panel1.Controls.Add(Me.aux18)
        Me.Panel1.Controls.Add(Me.aux16)
        Me.Panel1.Location = New System.Drawing.Point(71, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(316, 527)
        Me.Panel1.TabIndex = 38
        Me.Panel1.Visible = False
        '
        'foot
        '
        Me.foot.BackColor = System.Drawing.Color.Beige
        Me.foot.ForeColor = System.Drawing.Color.Black
        Me.foot.Location = New System.Drawing.Point(271, 73)
        Me.foot.Name = "foot"
        Me.foot.ReadOnly = True
        Me.foot.Size = New System.Drawing.Size(42, 55)
        Me.foot.TabIndex = 0
        Me.foot.Text = "" & Global.Microsoft.VisualBasic.ChrW(10) & "</body>" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "</html>"
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox10.Location = New System.Drawing.Point(263, 377)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 35
        Me.PictureBox10.TabStop = False
        Me.PictureBox10.Visible = False
        '
        'head
        '
        Me.head.BackColor = System.Drawing.Color.Beige
        Me.head.ForeColor = System.Drawing.Color.Black
        Me.head.Location = New System.Drawing.Point(271, 12)
        Me.head.Name = "head"
        Me.head.ReadOnly = True
        Me.head.Size = New System.Drawing.Size(42, 55)
        Me.head.TabIndex = 0
        Me.head.Text = "<html>" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "<head>" & Global.Microsoft.VisualBasic.ChrW(10) & "<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-12" & _
            "52"">" & Global.Microsoft.VisualBasic.ChrW(10) & "<title>VideOrganizer</title>" & Global.Microsoft.VisualBasic.ChrW(10) & "</head>"
        '
        'fondoWood
        '
        Me.fondoWood.BackColor = System.Drawing.Color.Transparent
        Me.fondoWood.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fondoWood.Image = CType(resources.GetObject("fondoWood.Image"), System.Drawing.Image)
        Me.fondoWood.Location = New System.Drawing.Point(227, 427)
        Me.fondoWood.Name = "fondoWood"
        Me.fondoWood.Size = New System.Drawing.Size(40, 40)
        Me.fondoWood.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fondoWood.TabIndex = 35
        Me.fondoWood.TabStop = False
        Me.fondoWood.Visible = False
        '
        'iSCORE10
        '
        Me.iSCORE10.BackColor = System.Drawing.Color.Transparent
        Me.iSCORE10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iSCORE10.Image = CType(resources.GetObject("iSCORE10.Image"), System.Drawing.Image)
        Me.iSCORE10.Location = New System.Drawing.Point(219, 473)
        Me.iSCORE10.Name = "iSCORE10"
        Me.iSCORE10.Size = New System.Drawing.Size(40, 40)
        Me.iSCORE10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iSCORE10.TabIndex = 35
        Me.iSCORE10.TabStop = False
        Me.iSCORE10.Visible = False
        '
        'iSCORE09
        '
        Me.iSCORE09.BackColor = System.Drawing.Color.Transparent
        Me.iSCORE09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iSCORE09.Image = CType(resources.GetObject("iSCORE09.Image"), System.Drawing.Image)
        Me.iSCORE09.Location = New System.Drawing.Point(181, 473)
        Me.iSCORE09.Name = "iSCORE09"
        Me.iSCORE09.Size = New System.Drawing.Size(40, 40)
        Me.iSCORE09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iSCORE09.TabIndex = 35
        Me.iSCORE09.TabStop = False
        Me.iSCORE09.Visible = False
        '
        'iSCORE04
        '
        Me.iSCORE04.BackColor = System.Drawing.Color.Transparent
        Me.iSCORE04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iSCORE04.Image = CType(resources.GetObject("iSCORE04.Image"), System.Drawing.Image)
        Me.iSCORE04.Location = New System.Drawing.Point(181, 435)
        Me.iSCORE04.Name = "iSCORE04"
        Me.iSCORE04.Size = New System.Drawing.Size(40, 40)
        Me.iSCORE04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iSCORE04.TabIndex = 35
        Me.iSCORE04.TabStop = False
        Me.iSCORE04.Visible = False
        '
        'iiraq
        '
        Me.iiraq.BackColor = System.Drawing.Color.Transparent
        Me.iiraq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iiraq.Image = CType(resources.GetObject("iiraq.Image"), System.Drawing.Image)
        Me.iiraq.Location = New System.Drawing.Point(183, 377)
        Me.iiraq.Name = "iiraq"
        Me.iiraq.Size = New System.Drawing.Size(40, 40)
        Me.iiraq.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iiraq.TabIndex = 35
        Me.iiraq.TabStop = False
        Me.iiraq.Visible = False
        '
        'ihongkong
        '
        Me.ihongkong.BackColor = System.Drawing.Color.Transparent
        Me.ihongkong.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ihongkong.Image = CType(resources.GetObject("ihongkong.Image"), System.Drawing.Image)
        Me.ihongkong.Location = New System.Drawing.Point(263, 335)
        Me.ihongkong.Name = "ihongkong"
        Me.ihongkong.Size = New System.Drawing.Size(40, 40)
        Me.ihongkong.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ihongkong.TabIndex = 35
        Me.ihongkong.TabStop = False
        Me.ihongkong.Visible = False
        '
        'iaustria
        '
        Me.iaustria.BackColor = System.Drawing.Color.Transparent
        Me.iaustria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iaustria.Image = CType(resources.GetObject("iaustria.Image"), System.Drawing.Image)
        Me.iaustria.Location = New System.Drawing.Point(183, 335)
        Me.iaustria.Name = "iaustria"
        Me.iaustria.Size = New System.Drawing.Size(40, 40)
        Me.iaustria.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iaustria.TabIndex = 35
        Me.iaustria.TabStop = False
        Me.iaustria.Visible = False
        '
        'ibulgaria
        '
        Me.ibulgaria.BackColor = System.Drawing.Color.Transparent
        Me.ibulgaria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ibulgaria.Image = CType(resources.GetObject("ibulgaria.Image"), System.Drawing.Image)
        Me.ibulgaria.Location = New System.Drawing.Point(263, 293)
        Me.ibulgaria.Name = "ibulgaria"
        Me.ibulgaria.Size = New System.Drawing.Size(40, 40)
        Me.ibulgaria.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ibulgaria.TabIndex = 35
        Me.ibulgaria.TabStop = False
        Me.ibulgaria.Visible = False
        '
        'ijpn
        '
        Me.ijpn.BackColor = System.Drawing.Color.Transparent
        Me.ijpn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ijpn.Image = CType(resources.GetObject("ijpn.Image"), System.Drawing.Image)
        Me.ijpn.Location = New System.Drawing.Point(183, 293)
        Me.ijpn.Name = "ijpn"
        Me.ijpn.Size = New System.Drawing.Size(40, 40)
        Me.ijpn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ijpn.TabIndex = 35
        Me.ijpn.TabStop = False
        Me.ijpn.Visible = False
        '
        'iholanda
        '
        Me.iholanda.BackColor = System.Drawing.Color.Transparent
        Me.iholanda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iholanda.Image = CType(resources.GetObject("iholanda.Image"), System.Drawing.Image)
        Me.iholanda.Location = New System.Drawing.Point(263, 251)
        Me.iholanda.Name = "iholanda"
        Me.iholanda.Size = New System.Drawing.Size(40, 40)
        Me.iholanda.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iholanda.TabIndex = 35
        Me.iholanda.TabStop = False
        Me.iholanda.Visible = False
        '
        'ifrn
        '
        Me.ifrn.BackColor = System.Drawing.Color.Transparent
        Me.ifrn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ifrn.Image = CType(resources.GetObject("ifrn.Image"), System.Drawing.Image)
        Me.ifrn.Location = New System.Drawing.Point(183, 251)
        Me.ifrn.Name = "ifrn"
        Me.ifrn.Size = New System.Drawing.Size(40, 40)
        Me.ifrn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ifrn.TabIndex = 35
        Me.ifrn.TabStop = False
        Me.ifrn.Visible = False
        '
        'iND
        '
        Me.iND.BackColor = System.Drawing.Color.Transparent
        Me.iND.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iND.Image = CType(resources.GetObject("iND.Image"), System.Drawing.Image)
        Me.iND.Location = New System.Drawing.Point(263, 209)
        Me.iND.Name = "iND"
        Me.iND.Size = New System.Drawing.Size(40, 40)
        Me.iND.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iND.TabIndex = 35
        Me.iND.TabStop = False
        Me.iND.Visible = False
        '
        'ibrs
        '
        Me.ibrs.BackColor = System.Drawing.Color.Transparent
        Me.ibrs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ibrs.Image = CType(resources.GetObject("ibrs.Image"), System.Drawing.Image)
        Me.ibrs.Location = New System.Drawing.Point(183, 209)
        Me.ibrs.Name = "ibrs"
        Me.ibrs.Size = New System.Drawing.Size(40, 40)
        Me.ibrs.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ibrs.TabIndex = 35
        Me.ibrs.TabStop = False
        Me.ibrs.Visible = False
        '
        'e_full
        '
        Me.e_full.BackColor = System.Drawing.Color.Transparent
        Me.e_full.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e_full.Image = CType(resources.GetObject("e_full.Image"), System.Drawing.Image)
        Me.e_full.Location = New System.Drawing.Point(219, 154)
        Me.e_full.Name = "e_full"
        Me.e_full.Size = New System.Drawing.Size(40, 40)
        Me.e_full.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.e_full.TabIndex = 35
        Me.e_full.TabStop = False
        Me.e_full.Visible = False
        '
        'itailandia
        '
        Me.itailandia.BackColor = System.Drawing.Color.Transparent
        Me.itailandia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.itailandia.Image = CType(resources.GetObject("itailandia.Image"), System.Drawing.Image)
        Me.itailandia.Location = New System.Drawing.Point(223, 377)
        Me.itailandia.Name = "itailandia"
        Me.itailandia.Size = New System.Drawing.Size(40, 40)
        Me.itailandia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.itailandia.TabIndex = 35
        Me.itailandia.TabStop = False
        Me.itailandia.Visible = False
        '
        'iSCORE08
        '
        Me.iSCORE08.BackColor = System.Drawing.Color.Transparent
        Me.iSCORE08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iSCORE08.Image = CType(resources.GetObject("iSCORE08.Image"), System.Drawing.Image)
        Me.iSCORE08.Location = New System.Drawing.Point(141, 473)
        Me.iSCORE08.Name = "iSCORE08"
        Me.iSCORE08.Size = New System.Drawing.Size(40, 40)
        Me.iSCORE08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iSCORE08.TabIndex = 35
        Me.iSCORE08.TabStop = False
        Me.iSCORE08.Visible = False
        '
        'iSCORE03
        '
        Me.iSCORE03.BackColor = System.Drawing.Color.Transparent
        Me.iSCORE03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iSCORE03.Image = CType(resources.GetObject("iSCORE03.Image"), System.Drawing.Image)
        Me.iSCORE03.Location = New System.Drawing.Point(141, 435)
        Me.iSCORE03.Name = "iSCORE03"
        Me.iSCORE03.Size = New System.Drawing.Size(40, 40)
        Me.iSCORE03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iSCORE03.TabIndex = 35
        Me.iSCORE03.TabStop = False
        Me.iSCORE03.Visible = False
        '
        'ifinlandia
        '
        Me.ifinlandia.BackColor = System.Drawing.Color.Transparent
        Me.ifinlandia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ifinlandia.Image = CType(resources.GetObject("ifinlandia.Image"), System.Drawing.Image)
        Me.ifinlandia.Location = New System.Drawing.Point(143, 377)
        Me.ifinlandia.Name = "ifinlandia"
        Me.ifinlandia.Size = New System.Drawing.Size(40, 40)
        Me.ifinlandia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ifinlandia.TabIndex = 35
        Me.ifinlandia.TabStop = False
        Me.ifinlandia.Visible = False
        '
        'format5
        '
        Me.format5.BackColor = System.Drawing.Color.Transparent
        Me.format5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.format5.Location = New System.Drawing.Point(219, 112)
        Me.format5.Name = "format5"
        Me.format5.Size = New System.Drawing.Size(40, 40)
        Me.format5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.format5.TabIndex = 35
        Me.format5.TabStop = False
        Me.format5.Visible = False
        '
        'isuecia
        '
        Me.isuecia.BackColor = System.Drawing.Color.Transparent
        Me.isuecia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.isuecia.Image = CType(resources.GetObject("isuecia.Image"), System.Drawing.Image)
        Me.isuecia.Location = New System.Drawing.Point(223, 335)
        Me.isuecia.Name = "isuecia"
        Me.isuecia.Size = New System.Drawing.Size(40, 40)
        Me.isuecia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.isuecia.TabIndex = 35
        Me.isuecia.TabStop = False
        Me.isuecia.Visible = False
        '
        'iusa
        '
        Me.iusa.BackColor = System.Drawing.Color.Transparent
        Me.iusa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iusa.Image = CType(resources.GetObject("iusa.Image"), System.Drawing.Image)
        Me.iusa.Location = New System.Drawing.Point(143, 335)
        Me.iusa.Name = "iusa"
        Me.iusa.Size = New System.Drawing.Size(40, 40)
        Me.iusa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iusa.TabIndex = 35
        Me.iusa.TabStop = False
        Me.iusa.Visible = False
        '
        'irumania
        '
        Me.irumania.BackColor = System.Drawing.Color.Transparent
        Me.irumania.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.irumania.Image = CType(resources.GetObject("irumania.Image"), System.Drawing.Image)
        Me.irumania.Location = New System.Drawing.Point(223, 293)
        Me.irumania.Name = "irumania"
        Me.irumania.Size = New System.Drawing.Size(40, 40)
        Me.irumania.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.irumania.TabIndex = 35
        Me.irumania.TabStop = False
        Me.irumania.Visible = False
        '
        'iita
        '
        Me.iita.BackColor = System.Drawing.Color.Transparent
        Me.iita.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iita.Image = CType(resources.GetObject("iita.Image"), System.Drawing.Image)
        Me.iita.Location = New System.Drawing.Point(143, 293)
        Me.iita.Name = "iita"
        Me.iita.Size = New System.Drawing.Size(40, 40)
        Me.iita.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iita.TabIndex = 35
        Me.iita.TabStop = False
        Me.iita.Visible = False
        '
        'ipolonia
        '
        Me.ipolonia.BackColor = System.Drawing.Color.Transparent
        Me.ipolonia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ipolonia.Image = CType(resources.GetObject("ipolonia.Image"), System.Drawing.Image)
        Me.ipolonia.Location = New System.Drawing.Point(223, 251)
        Me.ipolonia.Name = "ipolonia"
        Me.ipolonia.Size = New System.Drawing.Size(40, 40)
        Me.ipolonia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ipolonia.TabIndex = 35
        Me.ipolonia.TabStop = False
        Me.ipolonia.Visible = False
        '
        'iesp
        '
        Me.iesp.BackColor = System.Drawing.Color.Transparent
        Me.iesp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iesp.Image = CType(resources.GetObject("iesp.Image"), System.Drawing.Image)
        Me.iesp.Location = New System.Drawing.Point(143, 251)
        Me.iesp.Name = "iesp"
        Me.iesp.Size = New System.Drawing.Size(40, 40)
        Me.iesp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iesp.TabIndex = 35
        Me.iesp.TabStop = False
        Me.iesp.Visible = False
        '
        'inoruega
        '
        Me.inoruega.BackColor = System.Drawing.Color.Transparent
        Me.inoruega.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.inoruega.Image = CType(resources.GetObject("inoruega.Image"), System.Drawing.Image)
        Me.inoruega.Location = New System.Drawing.Point(223, 209)
        Me.inoruega.Name = "inoruega"
        Me.inoruega.Size = New System.Drawing.Size(40, 40)
        Me.inoruega.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.inoruega.TabIndex = 35
        Me.inoruega.TabStop = False
        Me.inoruega.Visible = False
        '
        'ibel
        '
        Me.ibel.BackColor = System.Drawing.Color.Transparent
        Me.ibel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ibel.Image = CType(resources.GetObject("ibel.Image"), System.Drawing.Image)
        Me.ibel.Location = New System.Drawing.Point(143, 209)
        Me.ibel.Name = "ibel"
        Me.ibel.Size = New System.Drawing.Size(40, 40)
        Me.ibel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ibel.TabIndex = 35
        Me.ibel.TabStop = False
        Me.ibel.Visible = False
        '
        'e_rip
        '
        Me.e_rip.BackColor = System.Drawing.Color.Transparent
        Me.e_rip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e_rip.Image = CType(resources.GetObject("e_rip.Image"), System.Drawing.Image)
        Me.e_rip.Location = New System.Drawing.Point(170, 154)
        Me.e_rip.Name = "e_rip"
        Me.e_rip.Size = New System.Drawing.Size(40, 40)
        Me.e_rip.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.e_rip.TabIndex = 35
        Me.e_rip.TabStop = False
        Me.e_rip.Visible = False
        '
        'iSCORE07
        '
        Me.iSCORE07.BackColor = System.Drawing.Color.Transparent
        Me.iSCORE07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iSCORE07.Image = CType(resources.GetObject("iSCORE07.Image"), System.Drawing.Image)
        Me.iSCORE07.Location = New System.Drawing.Point(101, 473)
        Me.iSCORE07.Name = "iSCORE07"
        Me.iSCORE07.Size = New System.Drawing.Size(40, 40)
        Me.iSCORE07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iSCORE07.TabIndex = 35
        Me.iSCORE07.TabStop = False
        Me.iSCORE07.Visible = False
        '
        'iSCORE02
        '
        Me.iSCORE02.BackColor = System.Drawing.Color.Transparent
        Me.iSCORE02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iSCORE02.Image = CType(resources.GetObject("iSCORE02.Image"), System.Drawing.Image)
        Me.iSCORE02.Location = New System.Drawing.Point(101, 435)
        Me.iSCORE02.Name = "iSCORE02"
        Me.iSCORE02.Size = New System.Drawing.Size(40, 40)
        Me.iSCORE02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iSCORE02.TabIndex = 35
        Me.iSCORE02.TabStop = False
        Me.iSCORE02.Visible = False
        '
        'iestonia
        '
        Me.iestonia.BackColor = System.Drawing.Color.Transparent
        Me.iestonia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iestonia.Image = CType(resources.GetObject("iestonia.Image"), System.Drawing.Image)
        Me.iestonia.Location = New System.Drawing.Point(103, 377)
        Me.iestonia.Name = "iestonia"
        Me.iestonia.Size = New System.Drawing.Size(40, 40)
        Me.iestonia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iestonia.TabIndex = 35
        Me.iestonia.TabStop = False
        Me.iestonia.Visible = False
        '
        'f_hd
        '
        Me.f_hd.BackColor = System.Drawing.Color.Transparent
        Me.f_hd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.f_hd.Image = CType(resources.GetObject("f_hd.Image"), System.Drawing.Image)
        Me.f_hd.Location = New System.Drawing.Point(170, 112)
        Me.f_hd.Name = "f_hd"
        Me.f_hd.Size = New System.Drawing.Size(40, 40)
        Me.f_hd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.f_hd.TabIndex = 35
        Me.f_hd.TabStop = False
        Me.f_hd.Visible = False
        '
        'iuk
        '
        Me.iuk.BackColor = System.Drawing.Color.Transparent
        Me.iuk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iuk.Image = CType(resources.GetObject("iuk.Image"), System.Drawing.Image)
        Me.iuk.Location = New System.Drawing.Point(103, 335)
        Me.iuk.Name = "iuk"
        Me.iuk.Size = New System.Drawing.Size(40, 40)
        Me.iuk.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iuk.TabIndex = 35
        Me.iuk.TabStop = False
        Me.iuk.Visible = False
        '
        'iisr
        '
        Me.iisr.BackColor = System.Drawing.Color.Transparent
        Me.iisr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iisr.Image = CType(resources.GetObject("iisr.Image"), System.Drawing.Image)
        Me.iisr.Location = New System.Drawing.Point(103, 293)
        Me.iisr.Name = "iisr"
        Me.iisr.Size = New System.Drawing.Size(40, 40)
        Me.iisr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iisr.TabIndex = 35
        Me.iisr.TabStop = False
        Me.iisr.Visible = False
        '
        'iegp
        '
        Me.iegp.BackColor = System.Drawing.Color.Transparent
        Me.iegp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iegp.Image = CType(resources.GetObject("iegp.Image"), System.Drawing.Image)
        Me.iegp.Location = New System.Drawing.Point(103, 251)
        Me.iegp.Name = "iegp"
        Me.iegp.Size = New System.Drawing.Size(40, 40)
        Me.iegp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iegp.TabIndex = 35
        Me.iegp.TabStop = False
        Me.iegp.Visible = False
        '
        'iaus
        '
        Me.iaus.BackColor = System.Drawing.Color.Transparent
        Me.iaus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iaus.Image = CType(resources.GetObject("iaus.Image"), System.Drawing.Image)
        Me.iaus.Location = New System.Drawing.Point(103, 209)
        Me.iaus.Name = "iaus"
        Me.iaus.Size = New System.Drawing.Size(40, 40)
        Me.iaus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iaus.TabIndex = 35
        Me.iaus.TabStop = False
        Me.iaus.Visible = False
        '
        'e_line
        '
        Me.e_line.BackColor = System.Drawing.Color.Transparent
        Me.e_line.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e_line.Image = CType(resources.GetObject("e_line.Image"), System.Drawing.Image)
        Me.e_line.Location = New System.Drawing.Point(121, 154)
        Me.e_line.Name = "e_line"
        Me.e_line.Size = New System.Drawing.Size(40, 40)
        Me.e_line.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.e_line.TabIndex = 35
        Me.e_line.TabStop = False
        Me.e_line.Visible = False
        '
        'iSCORE06
        '
        Me.iSCORE06.BackColor = System.Drawing.Color.Transparent
        Me.iSCORE06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iSCORE06.Image = CType(resources.GetObject("iSCORE06.Image"), System.Drawing.Image)
        Me.iSCORE06.Location = New System.Drawing.Point(61, 473)
        Me.iSCORE06.Name = "iSCORE06"
        Me.iSCORE06.Size = New System.Drawing.Size(40, 40)
        Me.iSCORE06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iSCORE06.TabIndex = 35
        Me.iSCORE06.TabStop = False
        Me.iSCORE06.Visible = False
        '
        'iSCORE01
        '
        Me.iSCORE01.BackColor = System.Drawing.Color.Transparent
        Me.iSCORE01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iSCORE01.Image = CType(resources.GetObject("iSCORE01.Image"), System.Drawing.Image)
        Me.iSCORE01.Location = New System.Drawing.Point(61, 435)
        Me.iSCORE01.Name = "iSCORE01"
        Me.iSCORE01.Size = New System.Drawing.Size(40, 40)
        Me.iSCORE01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iSCORE01.TabIndex = 35
        Me.iSCORE01.TabStop = False
        Me.iSCORE01.Visible = False
        '
        'iescocia
        '
        Me.iescocia.BackColor = System.Drawing.Color.Transparent
        Me.iescocia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iescocia.Image = CType(resources.GetObject("iescocia.Image"), System.Drawing.Image)
        Me.iescocia.Location = New System.Drawing.Point(63, 377)
        Me.iescocia.Name = "iescocia"
        Me.iescocia.Size = New System.Drawing.Size(40, 40)
        Me.iescocia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iescocia.TabIndex = 35
        Me.iescocia.TabStop = False
        Me.iescocia.Visible = False
        '
        'f_hddvd
        '
        Me.f_hddvd.BackColor = System.Drawing.Color.Transparent
        Me.f_hddvd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.f_hddvd.Image = CType(resources.GetObject("f_hddvd.Image"), System.Drawing.Image)
        Me.f_hddvd.Location = New System.Drawing.Point(121, 112)
        Me.f_hddvd.Name = "f_hddvd"
        Me.f_hddvd.Size = New System.Drawing.Size(40, 40)
        Me.f_hddvd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.f_hddvd.TabIndex = 35
        Me.f_hddvd.TabStop = False
        Me.f_hddvd.Visible = False
        '
        'irus
        '
        Me.irus.BackColor = System.Drawing.Color.Transparent
        Me.irus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.irus.Image = CType(resources.GetObject("irus.Image"), System.Drawing.Image)
        Me.irus.Location = New System.Drawing.Point(63, 335)
        Me.irus.Name = "irus"
        Me.irus.Size = New System.Drawing.Size(40, 40)
        Me.irus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.irus.TabIndex = 35
        Me.irus.TabStop = False
        Me.irus.Visible = False
        '
        'iire
        '
        Me.iire.BackColor = System.Drawing.Color.Transparent
        Me.iire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iire.Image = CType(resources.GetObject("iire.Image"), System.Drawing.Image)
        Me.iire.Location = New System.Drawing.Point(63, 293)
        Me.iire.Name = "iire"
        Me.iire.Size = New System.Drawing.Size(40, 40)
        Me.iire.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iire.TabIndex = 35
        Me.iire.TabStop = False
        Me.iire.Visible = False
        '
        'ichn
        '
        Me.ichn.BackColor = System.Drawing.Color.Transparent
        Me.ichn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ichn.Image = CType(resources.GetObject("ichn.Image"), System.Drawing.Image)
        Me.ichn.Location = New System.Drawing.Point(63, 251)
        Me.ichn.Name = "ichn"
        Me.ichn.Size = New System.Drawing.Size(40, 40)
        Me.ichn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ichn.TabIndex = 35
        Me.ichn.TabStop = False
        Me.ichn.Visible = False
        '
        'iarg
        '
        Me.iarg.BackColor = System.Drawing.Color.Transparent
        Me.iarg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iarg.Image = CType(resources.GetObject("iarg.Image"), System.Drawing.Image)
        Me.iarg.Location = New System.Drawing.Point(63, 209)
        Me.iarg.Name = "iarg"
        Me.iarg.Size = New System.Drawing.Size(40, 40)
        Me.iarg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iarg.TabIndex = 35
        Me.iarg.TabStop = False
        Me.iarg.Visible = False
        '
        'e_scr
        '
        Me.e_scr.BackColor = System.Drawing.Color.Transparent
        Me.e_scr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e_scr.Image = CType(resources.GetObject("e_scr.Image"), System.Drawing.Image)
        Me.e_scr.Location = New System.Drawing.Point(72, 154)
        Me.e_scr.Name = "e_scr"
        Me.e_scr.Size = New System.Drawing.Size(40, 40)
        Me.e_scr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.e_scr.TabIndex = 35
        Me.e_scr.TabStop = False
        Me.e_scr.Visible = False
        '
        'iSCORE05
        '
        Me.iSCORE05.BackColor = System.Drawing.Color.Transparent
        Me.iSCORE05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iSCORE05.Image = CType(resources.GetObject("iSCORE05.Image"), System.Drawing.Image)
        Me.iSCORE05.Location = New System.Drawing.Point(21, 473)
        Me.iSCORE05.Name = "iSCORE05"
        Me.iSCORE05.Size = New System.Drawing.Size(40, 40)
        Me.iSCORE05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iSCORE05.TabIndex = 35
        Me.iSCORE05.TabStop = False
        Me.iSCORE05.Visible = False
        '
        'iSCORE00
        '
        Me.iSCORE00.BackColor = System.Drawing.Color.Transparent
        Me.iSCORE00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iSCORE00.Image = CType(resources.GetObject("iSCORE00.Image"), System.Drawing.Image)
        Me.iSCORE00.Location = New System.Drawing.Point(21, 435)
        Me.iSCORE00.Name = "iSCORE00"
        Me.iSCORE00.Size = New System.Drawing.Size(40, 40)
        Me.iSCORE00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iSCORE00.TabIndex = 35
        Me.iSCORE00.TabStop = False
        Me.iSCORE00.Visible = False
        '
        'idinamarca
        '
        Me.idinamarca.BackColor = System.Drawing.Color.Transparent
        Me.idinamarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.idinamarca.Image = CType(resources.GetObject("idinamarca.Image"), System.Drawing.Image)
        Me.idinamarca.Location = New System.Drawing.Point(23, 377)
        Me.idinamarca.Name = "idinamarca"
        Me.idinamarca.Size = New System.Drawing.Size(40, 40)
        Me.idinamarca.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.idinamarca.TabIndex = 35
        Me.idinamarca.TabStop = False
        Me.idinamarca.Visible = False
        '
        'f_dvd
        '
        Me.f_dvd.BackColor = System.Drawing.Color.Transparent
        Me.f_dvd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.f_dvd.Image = CType(resources.GetObject("f_dvd.Image"), System.Drawing.Image)
        Me.f_dvd.Location = New System.Drawing.Point(72, 112)
        Me.f_dvd.Name = "f_dvd"
        Me.f_dvd.Size = New System.Drawing.Size(40, 40)
        Me.f_dvd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.f_dvd.TabIndex = 35
        Me.f_dvd.TabStop = False
        Me.f_dvd.Visible = False
        '
        'inzl
        '
        Me.inzl.BackColor = System.Drawing.Color.Transparent
        Me.inzl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.inzl.Image = CType(resources.GetObject("inzl.Image"), System.Drawing.Image)
        Me.inzl.Location = New System.Drawing.Point(23, 335)
        Me.inzl.Name = "inzl"
        Me.inzl.Size = New System.Drawing.Size(40, 40)
        Me.inzl.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.inzl.TabIndex = 35
        Me.inzl.TabStop = False
        Me.inzl.Visible = False
        '
        'igre
        '
        Me.igre.BackColor = System.Drawing.Color.Transparent
        Me.igre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.igre.Image = CType(resources.GetObject("igre.Image"), System.Drawing.Image)
        Me.igre.Location = New System.Drawing.Point(23, 293)
        Me.igre.Name = "igre"
        Me.igre.Size = New System.Drawing.Size(40, 40)
        Me.igre.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.igre.TabIndex = 35
        Me.igre.TabStop = False
        Me.igre.Visible = False
        '
        'ican
        '
        Me.ican.BackColor = System.Drawing.Color.Transparent
        Me.ican.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ican.Image = CType(resources.GetObject("ican.Image"), System.Drawing.Image)
        Me.ican.Location = New System.Drawing.Point(23, 251)
        Me.ican.Name = "ican"
        Me.ican.Size = New System.Drawing.Size(40, 40)
        Me.ican.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ican.TabIndex = 35
        Me.ican.TabStop = False
        Me.ican.Visible = False
        '
        'iale
        '
        Me.iale.BackColor = System.Drawing.Color.Transparent
        Me.iale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iale.Image = CType(resources.GetObject("iale.Image"), System.Drawing.Image)
        Me.iale.Location = New System.Drawing.Point(23, 209)
        Me.iale.Name = "iale"
        Me.iale.Size = New System.Drawing.Size(40, 40)
        Me.iale.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iale.TabIndex = 35
        Me.iale.TabStop = False
        Me.iale.Visible = False
        '
        'e_cam
        '
        Me.e_cam.BackColor = System.Drawing.Color.Transparent
        Me.e_cam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e_cam.Image = CType(resources.GetObject("e_cam.Image"), System.Drawing.Image)
        Me.e_cam.Location = New System.Drawing.Point(23, 154)
        Me.e_cam.Name = "e_cam"
        Me.e_cam.Size = New System.Drawing.Size(40, 40)
        Me.e_cam.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.e_cam.TabIndex = 35
        Me.e_cam.TabStop = False
        Me.e_cam.Visible = False
        '
        'f_br
        '
        Me.f_br.BackColor = System.Drawing.Color.Transparent
        Me.f_br.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.f_br.Image = CType(resources.GetObject("f_br.Image"), System.Drawing.Image)
        Me.f_br.Location = New System.Drawing.Point(23, 112)
        Me.f_br.Name = "f_br"
        Me.f_br.Size = New System.Drawing.Size(40, 40)
        Me.f_br.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.f_br.TabIndex = 35
        Me.f_br.TabStop = False
        Me.f_br.Visible = False
        '
        'iNULL
        '
        Me.iNULL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iNULL.Location = New System.Drawing.Point(198, 13)
        Me.iNULL.Name = "iNULL"
        Me.iNULL.Size = New System.Drawing.Size(43, 41)
        Me.iNULL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iNULL.TabIndex = 34
        Me.iNULL.TabStop = False
        '
        'iAUX
        '
        Me.iAUX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.iAUX.Location = New System.Drawing.Point(149, 13)
        Me.iAUX.Name = "iAUX"
        Me.iAUX.Size = New System.Drawing.Size(43, 41)
        Me.iAUX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iAUX.TabIndex = 34
        Me.iAUX.TabStop = False
        '
        'aux12
        '
        Me.aux12.BackColor = System.Drawing.Color.Transparent
        Me.aux12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aux12.Image = CType(resources.GetObject("aux12.Image"), System.Drawing.Image)
        Me.aux12.Location = New System.Drawing.Point(133, 58)
        Me.aux12.Name = "aux12"
        Me.aux12.Size = New System.Drawing.Size(40, 40)
        Me.aux12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.aux12.TabIndex = 24
        Me.aux12.TabStop = False
        Me.aux12.Visible = False
        '
        'aux07
        '
        Me.aux07.BackColor = System.Drawing.Color.Transparent
        Me.aux07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aux07.Image = CType(resources.GetObject("aux07.Image"), System.Drawing.Image)
        Me.aux07.Location = New System.Drawing.Point(173, 58)
        Me.aux07.Name = "aux07"
        Me.aux07.Size = New System.Drawing.Size(40, 40)
        Me.aux07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.aux07.TabIndex = 23
        Me.aux07.TabStop = False
        Me.aux07.Visible = False
        '
        'aux99
        '
        Me.aux99.BackColor = System.Drawing.Color.Transparent
        Me.aux99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aux99.Image = CType(resources.GetObject("aux99.Image"), System.Drawing.Image)
        Me.aux99.Location = New System.Drawing.Point(13, 58)
        Me.aux99.Name = "aux99"
        Me.aux99.Size = New System.Drawing.Size(40, 40)
        Me.aux99.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.aux99.TabIndex = 25
        Me.aux99.TabStop = False
        Me.aux99.Visible = False
        '
        'auxTP
        '
        Me.auxTP.BackColor = System.Drawing.Color.Transparent
        Me.auxTP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.auxTP.Image = CType(resources.GetObject("auxTP.Image"), System.Drawing.Image)
        Me.auxTP.Location = New System.Drawing.Point(213, 58)
        Me.auxTP.Name = "auxTP"
        Me.auxTP.Size = New System.Drawing.Size(40, 40)
        Me.auxTP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.auxTP.TabIndex = 25
        Me.auxTP.TabStop = False
        Me.auxTP.Visible = False
        '
        'aux18
        '
        Me.aux18.BackColor = System.Drawing.Color.Transparent
        Me.aux18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aux18.Image = CType(resources.GetObject("aux18.Image"), System.Drawing.Image)
        Me.aux18.Location = New System.Drawing.Point(53, 58)
        Me.aux18.Name = "aux18"
        Me.aux18.Size = New System.Drawing.Size(40, 40)
        Me.aux18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.aux18.TabIndex = 26
        Me.aux18.TabStop = False
        Me.aux18.Visible = False
        '
        'aux16
        '
        Me.aux16.BackColor = System.Drawing.Color.Transparent
        Me.aux16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aux16.Image = CType(resources.GetObject("aux16.Image"), System.Drawing.Image)
        Me.aux16.Location = New System.Drawing.Point(93, 58)
        Me.aux16.Name = "aux16"
        Me.aux16.Size = New System.Drawing.Size(40, 40)
        Me.aux16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.aux16.TabIndex = 27
        Me.aux16.TabStop = False
        Me.aux16.Visible = False
        '
        'parrilla
        '
        Me.parrilla.AllowWebBrowserDrop = False
        Me.parrilla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.parrilla.IsWebBrowserContextMenuEnabled = False
        Me.parrilla.Location = New System.Drawing.Point(0, 50)
        Me.parrilla.MinimumSize = New System.Drawing.Size(20, 20)
        Me.parrilla.Name = "parrilla"
        Me.parrilla.ScriptErrorsSuppressed = True
        Me.parrilla.Size = New System.Drawing.Size(160, 542)
        Me.parrilla.TabIndex = 43
        '
        'iDOWN
        '
        Me.iDOWN.BackColor = System.Drawing.Color.Transparent
        Me.iDOWN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.iDOWN.Image = CType(resources.GetObject("iDOWN.Image"), System.Drawing.Image)
        Me.iDOWN.Location = New System.Drawing.Point(15, 558)
        Me.iDOWN.Name = "iDOWN"
        Me.iDOWN.Size = New System.Drawing.Size(410, 24)
        Me.iDOWN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iDOWN.TabIndex = 37
        Me.iDOWN.TabStop = False
        '
        'iRIGHT
        '
        Me.iRIGHT.BackColor = System.Drawing.Color.Transparent
        Me.iRIGHT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.iRIGHT.Image = CType(resources.GetObject("iRIGHT.Image"), System.Drawing.Image)
        Me.iRIGHT.Location = New System.Drawing.Point(404, 25)
        Me.iRIGHT.Name = "iRIGHT"
        Me.iRIGHT.Size = New System.Drawing.Size(21, 533)
        Me.iRIGHT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iRIGHT.TabIndex = 36
        Me.iRIGHT.TabStop = False
        '
        'iLEFT
        '
        Me.iLEFT.BackColor = System.Drawing.Color.Transparent
        Me.iLEFT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.iLEFT.Image = CType(resources.GetObject("iLEFT.Image"), System.Drawing.Image)
        Me.iLEFT.Location = New System.Drawing.Point(15, 25)
        Me.iLEFT.Name = "iLEFT"
        Me.iLEFT.Size = New System.Drawing.Size(50, 533)
        Me.iLEFT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iLEFT.TabIndex = 36
        Me.iLEFT.TabStop = False
        '
        'iTOP
        '
        Me.iTOP.BackColor = System.Drawing.Color.Transparent
        Me.iTOP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.iTOP.Image = CType(resources.GetObject("iTOP.Image"), System.Drawing.Image)
        Me.iTOP.Location = New System.Drawing.Point(15, 10)
        Me.iTOP.Name = "iTOP"
        Me.iTOP.Size = New System.Drawing.Size(410, 15)
        Me.iTOP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iTOP.TabIndex = 36
        Me.iTOP.TabStop = False
        '
        'caratula
        '
        Me.caratula.BackColor = System.Drawing.Color.Transparent
        Me.caratula.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.caratula.Image = CType(resources.GetObject("caratula.Image"), System.Drawing.Image)
        Me.caratula.Location = New System.Drawing.Point(65, 25)
        Me.caratula.Name = "caratula"
        Me.caratula.Size = New System.Drawing.Size(340, 533)
        Me.caratula.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.caratula.TabIndex = 36
        Me.caratula.TabStop = False
        '
        'PEGI1
        '
        Me.PEGI1.BackColor = System.Drawing.Color.Transparent
        Me.PEGI1.Location = New System.Drawing.Point(444, 10)
        Me.PEGI1.Name = "PEGI1"
        Me.PEGI1.Size = New System.Drawing.Size(64, 64)
        Me.PEGI1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PEGI1.TabIndex = 28
        Me.PEGI1.TabStop = False
        '
        'iDETALLES
        '
        Me.iDETALLES.BackColor = System.Drawing.Color.Transparent
        Me.iDETALLES.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.iDETALLES.Image = CType(resources.GetObject("iDETALLES.Image"), System.Drawing.Image)
        Me.iDETALLES.Location = New System.Drawing.Point(444, 78)
        Me.iDETALLES.Name = "iDETALLES"
        Me.iDETALLES.Size = New System.Drawing.Size(505, 503)
        Me.iDETALLES.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iDETALLES.TabIndex = 36
        Me.iDETALLES.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gold
        Me.Label1.Location = New System.Drawing.Point(473, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 18)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Director"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gold
        Me.Label2.Location = New System.Drawing.Point(473, 194)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 18)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Reparto"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gold
        Me.Label3.Location = New System.Drawing.Point(473, 295)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 18)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Descripción"
        '
        'iconoFORMATO1
        '
        Me.iconoFORMATO1.BackColor = System.Drawing.Color.Transparent
        Me.iconoFORMATO1.Location = New System.Drawing.Point(636, 10)
        Me.iconoFORMATO1.Name = "iconoFORMATO1"
        Me.iconoFORMATO1.Size = New System.Drawing.Size(64, 64)
        Me.iconoFORMATO1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iconoFORMATO1.TabIndex = 40
        Me.iconoFORMATO1.TabStop = False
        '
        'iconoFORMATO2
        '
        Me.iconoFORMATO2.BackColor = System.Drawing.Color.Transparent
        Me.iconoFORMATO2.Location = New System.Drawing.Point(700, 10)
        Me.iconoFORMATO2.Name = "iconoFORMATO2"
        Me.iconoFORMATO2.Size = New System.Drawing.Size(64, 64)
        Me.iconoFORMATO2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iconoFORMATO2.TabIndex = 40
        Me.iconoFORMATO2.TabStop = False
        '
        'iconoPAIS
        '
        Me.iconoPAIS.BackColor = System.Drawing.Color.Transparent
        Me.iconoPAIS.Location = New System.Drawing.Point(508, 10)
        Me.iconoPAIS.Name = "iconoPAIS"
        Me.iconoPAIS.Size = New System.Drawing.Size(64, 64)
        Me.iconoPAIS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iconoPAIS.TabIndex = 41
        Me.iconoPAIS.TabStop = False
        '
        'iconoPUNTUACION
        '
        Me.iconoPUNTUACION.BackColor = System.Drawing.Color.Transparent
        Me.iconoPUNTUACION.Location = New System.Drawing.Point(572, 10)
        Me.iconoPUNTUACION.Name = "iconoPUNTUACION"
        Me.iconoPUNTUACION.Size = New System.Drawing.Size(64, 64)
        Me.iconoPUNTUACION.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.iconoPUNTUACION.TabIndex = 40
        Me.iconoPUNTUACION.TabStop = False
        '
        'pVideOpedia
        '
        Me.pVideOpedia.Controls.Add(Me.parrilla)
        Me.pVideOpedia.Controls.Add(Me.logoVideOpedia)
        Me.pVideOpedia.Dock = System.Windows.Forms.DockStyle.Right
        Me.pVideOpedia.Location = New System.Drawing.Point(814, 0)
        Me.pVideOpedia.Name = "pVideOpedia"
        Me.pVideOpedia.Size = New System.Drawing.Size(160, 592)
        Me.pVideOpedia.TabIndex = 44
        Me.pVideOpedia.Visible = False
        '
        'VisorCaratulas
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.SlateGray
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(974, 592)
        Me.Controls.Add(Me.iconoPAIS)
        Me.Controls.Add(Me.iconoFORMATO2)
        Me.Controls.Add(Me.iconoPUNTUACION)
        Me.Controls.Add(Me.iconoFORMATO1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PEGI1)
        Me.Controls.Add(Me.iDOWN)
        Me.Controls.Add(Me.iRIGHT)
        Me.Controls.Add(Me.iLEFT)
        Me.Controls.Add(Me.iTOP)
        Me.Controls.Add(Me.caratula)
        Me.Controls.Add(Me.btn_apply)
        Me.Controls.Add(Me.btn_del)
        Me.Controls.Add(Me.btn_prev)
        Me.Controls.Add(Me.btn_next)
        Me.Controls.Add(Me.lreparto)
        Me.Controls.Add(Me.ldescripcion)
        Me.Controls.Add(Me.ldirector)
        Me.Controls.Add(Me.iDETALLES)
        Me.Controls.Add(Me.pVideOpedia)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1135, 620)
        Me.MinimumSize = New System.Drawing.Size(980, 620)
        Me.Name = "VisorCaratulas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer"
        Me.TopMost = True
        CType(Me.logoVideOpedia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.contador_total, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.contador_actual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fondoWood, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iSCORE10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iSCORE09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iSCORE04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iiraq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ihongkong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iaustria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ibulgaria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ijpn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iholanda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ifrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iND, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ibrs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.e_full, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.itailandia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iSCORE08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iSCORE03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ifinlandia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.format5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.isuecia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iusa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.irumania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ipolonia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iesp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inoruega, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ibel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.e_rip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iSCORE07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iSCORE02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iestonia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.f_hd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iuk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iisr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iegp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iaus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.e_line, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iSCORE06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iSCORE01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iescocia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.f_hddvd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.irus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ichn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iarg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.e_scr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iSCORE05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iSCORE00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.idinamarca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.f_dvd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inzl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.igre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ican, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.e_cam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.f_br, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iNULL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iAUX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.aux12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.aux07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.aux99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.auxTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.aux18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.aux16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iDOWN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iRIGHT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iLEFT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iTOP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.caratula, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PEGI1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iDETALLES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconoFORMATO1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconoFORMATO2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconoPAIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iconoPUNTUACION, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pVideOpedia.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
