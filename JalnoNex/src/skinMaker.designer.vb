<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class skinMaker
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(skinMaker))
        Me.G1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.password = New System.Windows.Forms.TextBox
        Me.loadPassword = New System.Windows.Forms.TextBox
        Me.G2 = New System.Windows.Forms.GroupBox
        Me.autor = New System.Windows.Forms.TextBox
        Me.ver = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.G7 = New System.Windows.Forms.GroupBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.opacidadCuadro = New System.Windows.Forms.ComboBox
        Me.pmuestra = New System.Windows.Forms.Panel
        Me.phide = New System.Windows.Forms.Panel
        Me.logoSkinDef = New System.Windows.Forms.PictureBox
        Me.skinDefault3 = New System.Windows.Forms.PictureBox
        Me.skinDefault1 = New System.Windows.Forms.PictureBox
        Me.imagenAUX = New System.Windows.Forms.PictureBox
        Me.skinDefault2 = New System.Windows.Forms.PictureBox
        Me.dir_img1 = New System.Windows.Forms.TextBox
        Me.dir_img2 = New System.Windows.Forms.TextBox
        Me.dir_img3 = New System.Windows.Forms.TextBox
        Me.dir_img4 = New System.Windows.Forms.TextBox
        Me.texto_top = New System.Windows.Forms.Label
        Me.skin_menu_seleccionado = New System.Windows.Forms.Label
        Me.skin_menu = New System.Windows.Forms.MenuStrip
        Me.MENU1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU4 = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU5 = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU6 = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU7 = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU8 = New System.Windows.Forms.ToolStripMenuItem
        Me.skin_superior = New System.Windows.Forms.PictureBox
        Me.skin_inferior = New System.Windows.Forms.Panel
        Me.skin_sinopsis = New VORTB.AlphaBlendTextBox
        Me.preview4a = New System.Windows.Forms.Button
        Me.skin_toolbar = New System.Windows.Forms.Panel
        Me.btn_autocomplete0 = New System.Windows.Forms.Button
        Me.btn_add = New System.Windows.Forms.Button
        Me.btn_OtherOptions = New System.Windows.Forms.Button
        Me.s3 = New System.Windows.Forms.Label
        Me.s2 = New System.Windows.Forms.Label
        Me.s1 = New System.Windows.Forms.Label
        Me.btn_autocomplete1 = New System.Windows.Forms.Button
        Me.btn_photo = New System.Windows.Forms.Button
        Me.btn_play = New System.Windows.Forms.Button
        Me.btn_RATE = New System.Windows.Forms.Button
        Me.btn_prestamos = New System.Windows.Forms.Button
        Me.bbusq2 = New System.Windows.Forms.Button
        Me.btn_autocomplete2 = New System.Windows.Forms.Button
        Me.bbusq1 = New System.Windows.Forms.Button
        Me.caratula = New System.Windows.Forms.Panel
        Me.tapa = New System.Windows.Forms.PictureBox
        Me.preview4b = New System.Windows.Forms.Button
        Me.pcenter = New System.Windows.Forms.Panel
        Me.G6 = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.opc2 = New System.Windows.Forms.ComboBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.G5 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.opc3 = New System.Windows.Forms.ComboBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.G3 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.opc1 = New System.Windows.Forms.ComboBox
        Me.G4 = New System.Windows.Forms.GroupBox
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.opc4 = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.skinSeleccionada = New System.Windows.Forms.ComboBox
        Me.btnDEL = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.btnSAVE = New System.Windows.Forms.Button
        Me.btnCANCEL = New System.Windows.Forms.Button
        Me.OFD = New System.Windows.Forms.OpenFileDialog
        Me.colorDialog = New System.Windows.Forms.ColorDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.coloresParaCuadro = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BlancoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NegroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button12 = New System.Windows.Forms.Button
        Me.listaMiniaturas1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.G1.SuspendLayout()
        Me.G2.SuspendLayout()
        Me.G7.SuspendLayout()
        Me.pmuestra.SuspendLayout()
        Me.phide.SuspendLayout()
        CType(Me.logoSkinDef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.skinDefault3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.skinDefault1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imagenAUX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.skinDefault2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.skin_menu.SuspendLayout()
        CType(Me.skin_superior, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.skin_inferior.SuspendLayout()
        Me.skin_toolbar.SuspendLayout()
        Me.caratula.SuspendLayout()
        CType(Me.tapa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.G6.SuspendLayout()
        Me.G5.SuspendLayout()
        Me.G3.SuspendLayout()
        Me.G4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.coloresParaCuadro.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'G1
        '
        Me.G1.BackColor = System.Drawing.Color.Transparent
        Me.G1.Controls.Add(Me.Label1)
        Me.G1.Controls.Add(Me.password)
        Me.G1.ForeColor = System.Drawing.Color.Blue
        Me.G1.Location = New System.Drawing.Point(12, 233)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(346, 46)
        Me.G1.TabIndex = 54
        Me.G1.TabStop = False
        Me.G1.Text = "Proteger edición"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(16, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 14)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Contraseña:"
        '
        'password
        '
        Me.password.BackColor = System.Drawing.Color.Lavender
        Me.password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.password.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.password.ForeColor = System.Drawing.Color.Black
        Me.password.Location = New System.Drawing.Point(118, 18)
        Me.password.MaxLength = 25
        Me.password.Name = "password"
        Me.password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.password.Size = New System.Drawing.Size(211, 21)
        Me.password.TabIndex = 49
        Me.password.TabStop = False
        Me.password.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'loadPassword
        '
        Me.loadPassword.BackColor = System.Drawing.Color.Green
        Me.loadPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.loadPassword.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loadPassword.ForeColor = System.Drawing.Color.White
        Me.loadPassword.Location = New System.Drawing.Point(143, 40)
        Me.loadPassword.MaxLength = 25
        Me.loadPassword.Name = "loadPassword"
        Me.loadPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.loadPassword.ReadOnly = True
        Me.loadPassword.Size = New System.Drawing.Size(40, 21)
        Me.loadPassword.TabIndex = 49
        Me.loadPassword.TabStop = False
        Me.loadPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.loadPassword.Visible = False
        '
        'G2
        '
        Me.G2.BackColor = System.Drawing.Color.Transparent
        Me.G2.Controls.Add(Me.autor)
        Me.G2.Controls.Add(Me.ver)
        Me.G2.Controls.Add(Me.Label10)
        Me.G2.Controls.Add(Me.Label11)
        Me.G2.ForeColor = System.Drawing.Color.Blue
        Me.G2.Location = New System.Drawing.Point(12, 286)
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(346, 84)
        Me.G2.TabIndex = 54
        Me.G2.TabStop = False
        Me.G2.Text = "Información del autor"
        '
        'autor
        '
        Me.autor.BackColor = System.Drawing.Color.Lavender
        Me.autor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.autor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.autor.ForeColor = System.Drawing.Color.Black
        Me.autor.Location = New System.Drawing.Point(118, 24)
        Me.autor.MaxLength = 25
        Me.autor.Name = "autor"
        Me.autor.Size = New System.Drawing.Size(211, 21)
        Me.autor.TabIndex = 1
        Me.autor.TabStop = False
        Me.autor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ver
        '
        Me.ver.BackColor = System.Drawing.Color.Lavender
        Me.ver.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ver.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ver.ForeColor = System.Drawing.Color.Black
        Me.ver.Location = New System.Drawing.Point(118, 49)
        Me.ver.MaxLength = 25
        Me.ver.Name = "ver"
        Me.ver.Size = New System.Drawing.Size(211, 21)
        Me.ver.TabIndex = 51
        Me.ver.TabStop = False
        Me.ver.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(25, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 14)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Nombre:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(25, 53)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 14)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "Versión:"
        '
        'G7
        '
        Me.G7.BackColor = System.Drawing.Color.Transparent
        Me.G7.Controls.Add(Me.Button8)
        Me.G7.Controls.Add(Me.opacidadCuadro)
        Me.G7.ForeColor = System.Drawing.Color.Blue
        Me.G7.Location = New System.Drawing.Point(666, 535)
        Me.G7.Name = "G7"
        Me.G7.Size = New System.Drawing.Size(262, 60)
        Me.G7.TabIndex = 54
        Me.G7.TabStop = False
        Me.G7.Text = "Cuadro de sinopsis / comentarios"
        '
        'Button8
        '
        Me.Button8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(16, 21)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(60, 23)
        Me.Button8.TabIndex = 2
        Me.Button8.TabStop = False
        Me.Button8.Text = "Fondo"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'opacidadCuadro
        '
        Me.opacidadCuadro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opacidadCuadro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.opacidadCuadro.FormattingEnabled = True
        Me.opacidadCuadro.Items.AddRange(New Object() {"Opacidad [0%]", "Opacidad [10%]", "Opacidad [20%]", "Opacidad [30%]", "Opacidad [40%]", "Opacidad [50%]", "Opacidad [60%]", "Opacidad [70%]", "Opacidad [80%]", "Opacidad [90%]", "Opacidad [100%]"})
        Me.opacidadCuadro.Location = New System.Drawing.Point(76, 22)
        Me.opacidadCuadro.Name = "opacidadCuadro"
        Me.opacidadCuadro.Size = New System.Drawing.Size(173, 22)
        Me.opacidadCuadro.TabIndex = 36
        Me.opacidadCuadro.TabStop = False
        '
        'pmuestra
        '
        Me.pmuestra.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pmuestra.BackgroundImage = CType(resources.GetObject("pmuestra.BackgroundImage"), System.Drawing.Image)
        Me.pmuestra.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pmuestra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pmuestra.Controls.Add(Me.phide)
        Me.pmuestra.Controls.Add(Me.texto_top)
        Me.pmuestra.Controls.Add(Me.skin_menu_seleccionado)
        Me.pmuestra.Controls.Add(Me.skin_menu)
        Me.pmuestra.Controls.Add(Me.skin_superior)
        Me.pmuestra.Controls.Add(Me.skin_inferior)
        Me.pmuestra.Controls.Add(Me.pcenter)
        Me.pmuestra.Location = New System.Drawing.Point(371, 18)
        Me.pmuestra.Name = "pmuestra"
        Me.pmuestra.Size = New System.Drawing.Size(555, 502)
        Me.pmuestra.TabIndex = 35
        '
        'phide
        '
        Me.phide.BackColor = System.Drawing.Color.Green
        Me.phide.Controls.Add(Me.logoSkinDef)
        Me.phide.Controls.Add(Me.skinDefault3)
        Me.phide.Controls.Add(Me.skinDefault1)
        Me.phide.Controls.Add(Me.loadPassword)
        Me.phide.Controls.Add(Me.imagenAUX)
        Me.phide.Controls.Add(Me.skinDefault2)
        Me.phide.Controls.Add(Me.dir_img1)
        Me.phide.Controls.Add(Me.dir_img2)
        Me.phide.Controls.Add(Me.dir_img3)
        Me.phide.Controls.Add(Me.dir_img4)
        Me.phide.Location = New System.Drawing.Point(5, 356)
        Me.phide.Name = "phide"
        Me.phide.Size = New System.Drawing.Size(208, 85)
        Me.phide.TabIndex = 43
        Me.phide.Visible = False
        '
        'logoSkinDef
        '
        Me.logoSkinDef.BackColor = System.Drawing.Color.Transparent
        Me.logoSkinDef.Image = CType(resources.GetObject("logoSkinDef.Image"), System.Drawing.Image)
        Me.logoSkinDef.Location = New System.Drawing.Point(13, 40)
        Me.logoSkinDef.Name = "logoSkinDef"
        Me.logoSkinDef.Size = New System.Drawing.Size(36, 35)
        Me.logoSkinDef.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.logoSkinDef.TabIndex = 50
        Me.logoSkinDef.TabStop = False
        '
        'skinDefault3
        '
        Me.skinDefault3.BackColor = System.Drawing.Color.Transparent
        Me.skinDefault3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.skinDefault3.Image = CType(resources.GetObject("skinDefault3.Image"), System.Drawing.Image)
        Me.skinDefault3.Location = New System.Drawing.Point(107, 22)
        Me.skinDefault3.Name = "skinDefault3"
        Me.skinDefault3.Size = New System.Drawing.Size(88, 12)
        Me.skinDefault3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.skinDefault3.TabIndex = 47
        Me.skinDefault3.TabStop = False
        Me.skinDefault3.Visible = False
        '
        'skinDefault1
        '
        Me.skinDefault1.BackColor = System.Drawing.Color.Transparent
        Me.skinDefault1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.skinDefault1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.skinDefault1.Image = CType(resources.GetObject("skinDefault1.Image"), System.Drawing.Image)
        Me.skinDefault1.Location = New System.Drawing.Point(107, 5)
        Me.skinDefault1.Name = "skinDefault1"
        Me.skinDefault1.Size = New System.Drawing.Size(41, 16)
        Me.skinDefault1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.skinDefault1.TabIndex = 42
        Me.skinDefault1.TabStop = False
        Me.skinDefault1.Visible = False
        '
        'imagenAUX
        '
        Me.imagenAUX.BackColor = System.Drawing.Color.Transparent
        Me.imagenAUX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imagenAUX.Location = New System.Drawing.Point(13, 8)
        Me.imagenAUX.Name = "imagenAUX"
        Me.imagenAUX.Size = New System.Drawing.Size(36, 25)
        Me.imagenAUX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagenAUX.TabIndex = 45
        Me.imagenAUX.TabStop = False
        Me.imagenAUX.Visible = False
        '
        'skinDefault2
        '
        Me.skinDefault2.BackColor = System.Drawing.Color.Transparent
        Me.skinDefault2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.skinDefault2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.skinDefault2.Image = CType(resources.GetObject("skinDefault2.Image"), System.Drawing.Image)
        Me.skinDefault2.Location = New System.Drawing.Point(154, 6)
        Me.skinDefault2.Name = "skinDefault2"
        Me.skinDefault2.Size = New System.Drawing.Size(41, 16)
        Me.skinDefault2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.skinDefault2.TabIndex = 43
        Me.skinDefault2.TabStop = False
        Me.skinDefault2.Visible = False
        '
        'dir_img1
        '
        Me.dir_img1.BackColor = System.Drawing.Color.Lavender
        Me.dir_img1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dir_img1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dir_img1.ForeColor = System.Drawing.Color.Black
        Me.dir_img1.Location = New System.Drawing.Point(68, 8)
        Me.dir_img1.Name = "dir_img1"
        Me.dir_img1.ReadOnly = True
        Me.dir_img1.Size = New System.Drawing.Size(14, 21)
        Me.dir_img1.TabIndex = 1
        Me.dir_img1.Visible = False
        '
        'dir_img2
        '
        Me.dir_img2.BackColor = System.Drawing.Color.Lavender
        Me.dir_img2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dir_img2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dir_img2.ForeColor = System.Drawing.Color.Black
        Me.dir_img2.Location = New System.Drawing.Point(68, 37)
        Me.dir_img2.Name = "dir_img2"
        Me.dir_img2.ReadOnly = True
        Me.dir_img2.Size = New System.Drawing.Size(14, 21)
        Me.dir_img2.TabIndex = 1
        Me.dir_img2.Visible = False
        '
        'dir_img3
        '
        Me.dir_img3.BackColor = System.Drawing.Color.Lavender
        Me.dir_img3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dir_img3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dir_img3.ForeColor = System.Drawing.Color.Black
        Me.dir_img3.Location = New System.Drawing.Point(88, 7)
        Me.dir_img3.Name = "dir_img3"
        Me.dir_img3.ReadOnly = True
        Me.dir_img3.Size = New System.Drawing.Size(14, 21)
        Me.dir_img3.TabIndex = 1
        Me.dir_img3.Visible = False
        '
        'dir_img4
        '
        Me.dir_img4.BackColor = System.Drawing.Color.Lavender
        Me.dir_img4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dir_img4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dir_img4.ForeColor = System.Drawing.Color.Black
        Me.dir_img4.Location = New System.Drawing.Point(88, 36)
        Me.dir_img4.Name = "dir_img4"
        Me.dir_img4.ReadOnly = True
        Me.dir_img4.Size = New System.Drawing.Size(14, 21)
        Me.dir_img4.TabIndex = 1
        Me.dir_img4.Visible = False
        '
        'texto_top
        '
        Me.texto_top.AutoSize = True
        Me.texto_top.BackColor = System.Drawing.Color.Black
        Me.texto_top.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texto_top.ForeColor = System.Drawing.Color.White
        Me.texto_top.Location = New System.Drawing.Point(279, 0)
        Me.texto_top.Name = "texto_top"
        Me.texto_top.Size = New System.Drawing.Size(156, 14)
        Me.texto_top.TabIndex = 51
        Me.texto_top.Text = "Color del texto superior"
        Me.texto_top.Visible = False
        '
        'skin_menu_seleccionado
        '
        Me.skin_menu_seleccionado.AutoSize = True
        Me.skin_menu_seleccionado.BackColor = System.Drawing.Color.Black
        Me.skin_menu_seleccionado.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.skin_menu_seleccionado.ForeColor = System.Drawing.Color.Silver
        Me.skin_menu_seleccionado.Location = New System.Drawing.Point(22, 0)
        Me.skin_menu_seleccionado.Name = "skin_menu_seleccionado"
        Me.skin_menu_seleccionado.Size = New System.Drawing.Size(239, 14)
        Me.skin_menu_seleccionado.TabIndex = 51
        Me.skin_menu_seleccionado.Text = "Color del menu al estar seleccionado"
        Me.skin_menu_seleccionado.Visible = False
        '
        'skin_menu
        '
        Me.skin_menu.BackColor = System.Drawing.Color.Silver
        Me.skin_menu.BackgroundImage = CType(resources.GetObject("skin_menu.BackgroundImage"), System.Drawing.Image)
        Me.skin_menu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.skin_menu.Dock = System.Windows.Forms.DockStyle.None
        Me.skin_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU1, Me.MENU2, Me.MENU3, Me.MENU4, Me.MENU5, Me.MENU6, Me.MENU7, Me.MENU8})
        Me.skin_menu.Location = New System.Drawing.Point(25, 101)
        Me.skin_menu.Name = "skin_menu"
        Me.skin_menu.Size = New System.Drawing.Size(564, 24)
        Me.skin_menu.TabIndex = 52
        '
        'MENU1
        '
        Me.MENU1.ForeColor = System.Drawing.Color.White
        Me.MENU1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.MENU1.Name = "MENU1"
        Me.MENU1.Size = New System.Drawing.Size(60, 20)
        Me.MENU1.Text = "Archivo"
        '
        'MENU2
        '
        Me.MENU2.ForeColor = System.Drawing.Color.White
        Me.MENU2.Name = "MENU2"
        Me.MENU2.Size = New System.Drawing.Size(36, 20)
        Me.MENU2.Text = "Ver"
        '
        'MENU3
        '
        Me.MENU3.ForeColor = System.Drawing.Color.White
        Me.MENU3.Name = "MENU3"
        Me.MENU3.Size = New System.Drawing.Size(79, 20)
        Me.MENU3.Text = "Estadísticas"
        '
        'MENU4
        '
        Me.MENU4.ForeColor = System.Drawing.Color.White
        Me.MENU4.Name = "MENU4"
        Me.MENU4.Size = New System.Drawing.Size(109, 20)
        Me.MENU4.Text = "Autocompletado"
        '
        'MENU5
        '
        Me.MENU5.ForeColor = System.Drawing.Color.White
        Me.MENU5.Name = "MENU5"
        Me.MENU5.Size = New System.Drawing.Size(65, 20)
        Me.MENU5.Text = "Importar"
        '
        'MENU6
        '
        Me.MENU6.ForeColor = System.Drawing.Color.White
        Me.MENU6.Name = "MENU6"
        Me.MENU6.Size = New System.Drawing.Size(62, 20)
        Me.MENU6.Text = "Exportar"
        '
        'MENU7
        '
        Me.MENU7.ForeColor = System.Drawing.Color.White
        Me.MENU7.Name = "MENU7"
        Me.MENU7.Size = New System.Drawing.Size(76, 20)
        Me.MENU7.Text = "Directorios"
        '
        'MENU8
        '
        Me.MENU8.ForeColor = System.Drawing.Color.White
        Me.MENU8.Name = "MENU8"
        Me.MENU8.Size = New System.Drawing.Size(69, 20)
        Me.MENU8.Text = "Opciones"
        '
        'skin_superior
        '
        Me.skin_superior.BackColor = System.Drawing.Color.White
        Me.skin_superior.BackgroundImage = CType(resources.GetObject("skin_superior.BackgroundImage"), System.Drawing.Image)
        Me.skin_superior.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.skin_superior.Image = CType(resources.GetObject("skin_superior.Image"), System.Drawing.Image)
        Me.skin_superior.Location = New System.Drawing.Point(25, 11)
        Me.skin_superior.MinimumSize = New System.Drawing.Size(1024, 90)
        Me.skin_superior.Name = "skin_superior"
        Me.skin_superior.Size = New System.Drawing.Size(1024, 90)
        Me.skin_superior.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.skin_superior.TabIndex = 30
        Me.skin_superior.TabStop = False
        '
        'skin_inferior
        '
        Me.skin_inferior.BackColor = System.Drawing.Color.Black
        Me.skin_inferior.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.skin_inferior.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.skin_inferior.Controls.Add(Me.skin_sinopsis)
        Me.skin_inferior.Controls.Add(Me.preview4a)
        Me.skin_inferior.Controls.Add(Me.skin_toolbar)
        Me.skin_inferior.Controls.Add(Me.caratula)
        Me.skin_inferior.Controls.Add(Me.preview4b)
        Me.skin_inferior.Location = New System.Drawing.Point(24, 212)
        Me.skin_inferior.MinimumSize = New System.Drawing.Size(1024, 314)
        Me.skin_inferior.Name = "skin_inferior"
        Me.skin_inferior.Size = New System.Drawing.Size(1024, 314)
        Me.skin_inferior.TabIndex = 33
        '
        'skin_sinopsis
        '
        Me.skin_sinopsis.BackAlpha = 50
        Me.skin_sinopsis.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.skin_sinopsis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.skin_sinopsis.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.skin_sinopsis.ForeColor = System.Drawing.Color.White
        Me.skin_sinopsis.Location = New System.Drawing.Point(183, 150)
        Me.skin_sinopsis.Multiline = True
        Me.skin_sinopsis.Name = "skin_sinopsis"
        Me.skin_sinopsis.ReadOnly = True
        Me.skin_sinopsis.Size = New System.Drawing.Size(825, 154)
        Me.skin_sinopsis.TabIndex = 51
        Me.skin_sinopsis.Text = resources.GetString("skin_sinopsis.Text")
        '
        'preview4a
        '
        Me.preview4a.BackgroundImage = My.Resources.Resources.patron
        Me.preview4a.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.preview4a.Cursor = System.Windows.Forms.Cursors.Hand
        Me.preview4a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.preview4a.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.preview4a.ForeColor = System.Drawing.Color.Black
        Me.preview4a.Image = CType(resources.GetObject("preview4a.Image"), System.Drawing.Image)
        Me.preview4a.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.preview4a.Location = New System.Drawing.Point(183, 112)
        Me.preview4a.Name = "preview4a"
        Me.preview4a.Size = New System.Drawing.Size(825, 36)
        Me.preview4a.TabIndex = 50
        Me.preview4a.TabStop = False
        Me.preview4a.Text = "        Sinopsis"
        Me.preview4a.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.preview4a.UseVisualStyleBackColor = True
        '
        'skin_toolbar
        '
        Me.skin_toolbar.BackColor = System.Drawing.Color.Black
        Me.skin_toolbar.BackgroundImage = CType(resources.GetObject("skin_toolbar.BackgroundImage"), System.Drawing.Image)
        Me.skin_toolbar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.skin_toolbar.Controls.Add(Me.btn_autocomplete0)
        Me.skin_toolbar.Controls.Add(Me.btn_add)
        Me.skin_toolbar.Controls.Add(Me.btn_OtherOptions)
        Me.skin_toolbar.Controls.Add(Me.s3)
        Me.skin_toolbar.Controls.Add(Me.s2)
        Me.skin_toolbar.Controls.Add(Me.s1)
        Me.skin_toolbar.Controls.Add(Me.btn_autocomplete1)
        Me.skin_toolbar.Controls.Add(Me.btn_photo)
        Me.skin_toolbar.Controls.Add(Me.btn_play)
        Me.skin_toolbar.Controls.Add(Me.btn_RATE)
        Me.skin_toolbar.Controls.Add(Me.btn_prestamos)
        Me.skin_toolbar.Controls.Add(Me.bbusq2)
        Me.skin_toolbar.Controls.Add(Me.btn_autocomplete2)
        Me.skin_toolbar.Controls.Add(Me.bbusq1)
        Me.skin_toolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.skin_toolbar.Location = New System.Drawing.Point(0, 0)
        Me.skin_toolbar.MinimumSize = New System.Drawing.Size(1022, 63)
        Me.skin_toolbar.Name = "skin_toolbar"
        Me.skin_toolbar.Size = New System.Drawing.Size(1022, 63)
        Me.skin_toolbar.TabIndex = 36
        '
        'btn_autocomplete0
        '
        Me.btn_autocomplete0.BackgroundImage = CType(resources.GetObject("btn_autocomplete0.BackgroundImage"), System.Drawing.Image)
        Me.btn_autocomplete0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_autocomplete0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_autocomplete0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_autocomplete0.ForeColor = System.Drawing.Color.Black
        Me.btn_autocomplete0.Image = CType(resources.GetObject("btn_autocomplete0.Image"), System.Drawing.Image)
        Me.btn_autocomplete0.Location = New System.Drawing.Point(336, 12)
        Me.btn_autocomplete0.Name = "btn_autocomplete0"
        Me.btn_autocomplete0.Size = New System.Drawing.Size(40, 40)
        Me.btn_autocomplete0.TabIndex = 50
        Me.btn_autocomplete0.TabStop = False
        Me.btn_autocomplete0.UseVisualStyleBackColor = True
        '
        'btn_add
        '
        Me.btn_add.BackgroundImage = CType(resources.GetObject("btn_add.BackgroundImage"), System.Drawing.Image)
        Me.btn_add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_add.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_add.ForeColor = System.Drawing.Color.Black
        Me.btn_add.Image = CType(resources.GetObject("btn_add.Image"), System.Drawing.Image)
        Me.btn_add.Location = New System.Drawing.Point(81, 12)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(40, 40)
        Me.btn_add.TabIndex = 26
        Me.btn_add.TabStop = False
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'btn_OtherOptions
        '
        Me.btn_OtherOptions.BackgroundImage = CType(resources.GetObject("btn_OtherOptions.BackgroundImage"), System.Drawing.Image)
        Me.btn_OtherOptions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_OtherOptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_OtherOptions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_OtherOptions.ForeColor = System.Drawing.Color.Black
        Me.btn_OtherOptions.Image = CType(resources.GetObject("btn_OtherOptions.Image"), System.Drawing.Image)
        Me.btn_OtherOptions.Location = New System.Drawing.Point(500, 12)
        Me.btn_OtherOptions.Name = "btn_OtherOptions"
        Me.btn_OtherOptions.Size = New System.Drawing.Size(40, 40)
        Me.btn_OtherOptions.TabIndex = 49
        Me.btn_OtherOptions.TabStop = False
        Me.btn_OtherOptions.UseVisualStyleBackColor = True
        '
        's3
        '
        Me.s3.AutoSize = True
        Me.s3.BackColor = System.Drawing.Color.Transparent
        Me.s3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.s3.ForeColor = System.Drawing.Color.Transparent
        Me.s3.Location = New System.Drawing.Point(318, 23)
        Me.s3.Name = "s3"
        Me.s3.Size = New System.Drawing.Size(15, 18)
        Me.s3.TabIndex = 41
        Me.s3.Text = "|"
        '
        's2
        '
        Me.s2.AutoSize = True
        Me.s2.BackColor = System.Drawing.Color.Transparent
        Me.s2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.s2.ForeColor = System.Drawing.Color.Transparent
        Me.s2.Location = New System.Drawing.Point(127, 23)
        Me.s2.Name = "s2"
        Me.s2.Size = New System.Drawing.Size(15, 18)
        Me.s2.TabIndex = 41
        Me.s2.Text = "|"
        '
        's1
        '
        Me.s1.AutoSize = True
        Me.s1.BackColor = System.Drawing.Color.Transparent
        Me.s1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.s1.ForeColor = System.Drawing.Color.Transparent
        Me.s1.Location = New System.Drawing.Point(60, 23)
        Me.s1.Name = "s1"
        Me.s1.Size = New System.Drawing.Size(15, 18)
        Me.s1.TabIndex = 41
        Me.s1.Text = "|"
        '
        'btn_autocomplete1
        '
        Me.btn_autocomplete1.BackgroundImage = CType(resources.GetObject("btn_autocomplete1.BackgroundImage"), System.Drawing.Image)
        Me.btn_autocomplete1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_autocomplete1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_autocomplete1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_autocomplete1.ForeColor = System.Drawing.Color.Black
        Me.btn_autocomplete1.Image = CType(resources.GetObject("btn_autocomplete1.Image"), System.Drawing.Image)
        Me.btn_autocomplete1.Location = New System.Drawing.Point(377, 12)
        Me.btn_autocomplete1.Name = "btn_autocomplete1"
        Me.btn_autocomplete1.Size = New System.Drawing.Size(40, 40)
        Me.btn_autocomplete1.TabIndex = 44
        Me.btn_autocomplete1.TabStop = False
        Me.btn_autocomplete1.UseVisualStyleBackColor = True
        '
        'btn_photo
        '
        Me.btn_photo.BackgroundImage = CType(resources.GetObject("btn_photo.BackgroundImage"), System.Drawing.Image)
        Me.btn_photo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_photo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_photo.Enabled = False
        Me.btn_photo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_photo.ForeColor = System.Drawing.Color.Black
        Me.btn_photo.Image = CType(resources.GetObject("btn_photo.Image"), System.Drawing.Image)
        Me.btn_photo.Location = New System.Drawing.Point(148, 12)
        Me.btn_photo.Name = "btn_photo"
        Me.btn_photo.Size = New System.Drawing.Size(40, 40)
        Me.btn_photo.TabIndex = 5
        Me.btn_photo.TabStop = False
        Me.btn_photo.UseVisualStyleBackColor = True
        '
        'btn_play
        '
        Me.btn_play.BackgroundImage = CType(resources.GetObject("btn_play.BackgroundImage"), System.Drawing.Image)
        Me.btn_play.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_play.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_play.Enabled = False
        Me.btn_play.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_play.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_play.ForeColor = System.Drawing.Color.Black
        Me.btn_play.Image = CType(resources.GetObject("btn_play.Image"), System.Drawing.Image)
        Me.btn_play.Location = New System.Drawing.Point(14, 12)
        Me.btn_play.Name = "btn_play"
        Me.btn_play.Size = New System.Drawing.Size(40, 40)
        Me.btn_play.TabIndex = 6
        Me.btn_play.TabStop = False
        Me.btn_play.UseVisualStyleBackColor = True
        '
        'btn_RATE
        '
        Me.btn_RATE.BackgroundImage = CType(resources.GetObject("btn_RATE.BackgroundImage"), System.Drawing.Image)
        Me.btn_RATE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_RATE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_RATE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_RATE.ForeColor = System.Drawing.Color.Black
        Me.btn_RATE.Image = CType(resources.GetObject("btn_RATE.Image"), System.Drawing.Image)
        Me.btn_RATE.Location = New System.Drawing.Point(459, 12)
        Me.btn_RATE.Name = "btn_RATE"
        Me.btn_RATE.Size = New System.Drawing.Size(40, 40)
        Me.btn_RATE.TabIndex = 46
        Me.btn_RATE.TabStop = False
        Me.btn_RATE.UseVisualStyleBackColor = True
        '
        'btn_prestamos
        '
        Me.btn_prestamos.BackgroundImage = CType(resources.GetObject("btn_prestamos.BackgroundImage"), System.Drawing.Image)
        Me.btn_prestamos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_prestamos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_prestamos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_prestamos.ForeColor = System.Drawing.Color.Black
        Me.btn_prestamos.Image = CType(resources.GetObject("btn_prestamos.Image"), System.Drawing.Image)
        Me.btn_prestamos.Location = New System.Drawing.Point(274, 12)
        Me.btn_prestamos.Name = "btn_prestamos"
        Me.btn_prestamos.Size = New System.Drawing.Size(40, 40)
        Me.btn_prestamos.TabIndex = 39
        Me.btn_prestamos.TabStop = False
        Me.btn_prestamos.UseVisualStyleBackColor = True
        '
        'bbusq2
        '
        Me.bbusq2.BackgroundImage = CType(resources.GetObject("bbusq2.BackgroundImage"), System.Drawing.Image)
        Me.bbusq2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bbusq2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bbusq2.Enabled = False
        Me.bbusq2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bbusq2.ForeColor = System.Drawing.Color.Black
        Me.bbusq2.Image = CType(resources.GetObject("bbusq2.Image"), System.Drawing.Image)
        Me.bbusq2.Location = New System.Drawing.Point(190, 12)
        Me.bbusq2.Name = "bbusq2"
        Me.bbusq2.Size = New System.Drawing.Size(40, 40)
        Me.bbusq2.TabIndex = 8
        Me.bbusq2.TabStop = False
        Me.bbusq2.UseVisualStyleBackColor = True
        '
        'btn_autocomplete2
        '
        Me.btn_autocomplete2.BackgroundImage = CType(resources.GetObject("btn_autocomplete2.BackgroundImage"), System.Drawing.Image)
        Me.btn_autocomplete2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_autocomplete2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_autocomplete2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_autocomplete2.ForeColor = System.Drawing.Color.Black
        Me.btn_autocomplete2.Image = CType(resources.GetObject("btn_autocomplete2.Image"), System.Drawing.Image)
        Me.btn_autocomplete2.Location = New System.Drawing.Point(418, 12)
        Me.btn_autocomplete2.Name = "btn_autocomplete2"
        Me.btn_autocomplete2.Size = New System.Drawing.Size(40, 40)
        Me.btn_autocomplete2.TabIndex = 45
        Me.btn_autocomplete2.TabStop = False
        Me.btn_autocomplete2.UseVisualStyleBackColor = True
        '
        'bbusq1
        '
        Me.bbusq1.BackgroundImage = CType(resources.GetObject("bbusq1.BackgroundImage"), System.Drawing.Image)
        Me.bbusq1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bbusq1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bbusq1.Enabled = False
        Me.bbusq1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bbusq1.ForeColor = System.Drawing.Color.Black
        Me.bbusq1.Image = CType(resources.GetObject("bbusq1.Image"), System.Drawing.Image)
        Me.bbusq1.Location = New System.Drawing.Point(232, 12)
        Me.bbusq1.Name = "bbusq1"
        Me.bbusq1.Size = New System.Drawing.Size(40, 40)
        Me.bbusq1.TabIndex = 9
        Me.bbusq1.TabStop = False
        Me.bbusq1.UseVisualStyleBackColor = True
        '
        'caratula
        '
        Me.caratula.BackColor = System.Drawing.Color.WhiteSmoke
        Me.caratula.BackgroundImage = CType(resources.GetObject("caratula.BackgroundImage"), System.Drawing.Image)
        Me.caratula.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.caratula.Controls.Add(Me.tapa)
        Me.caratula.Location = New System.Drawing.Point(14, 76)
        Me.caratula.Name = "caratula"
        Me.caratula.Size = New System.Drawing.Size(157, 226)
        Me.caratula.TabIndex = 48
        '
        'tapa
        '
        Me.tapa.BackColor = System.Drawing.Color.Transparent
        Me.tapa.Location = New System.Drawing.Point(0, 0)
        Me.tapa.Name = "tapa"
        Me.tapa.Size = New System.Drawing.Size(157, 226)
        Me.tapa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.tapa.TabIndex = 27
        Me.tapa.TabStop = False
        '
        'preview4b
        '
        Me.preview4b.BackgroundImage = My.Resources.Resources.patron
        Me.preview4b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.preview4b.Cursor = System.Windows.Forms.Cursors.Hand
        Me.preview4b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.preview4b.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.preview4b.ForeColor = System.Drawing.Color.Black
        Me.preview4b.Image = CType(resources.GetObject("preview4b.Image"), System.Drawing.Image)
        Me.preview4b.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.preview4b.Location = New System.Drawing.Point(183, 77)
        Me.preview4b.Name = "preview4b"
        Me.preview4b.Size = New System.Drawing.Size(825, 36)
        Me.preview4b.TabIndex = 49
        Me.preview4b.TabStop = False
        Me.preview4b.Text = "        Comentarios"
        Me.preview4b.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.preview4b.UseVisualStyleBackColor = True
        '
        'pcenter
        '
        Me.pcenter.BackColor = System.Drawing.Color.Transparent
        Me.pcenter.BackgroundImage = CType(resources.GetObject("pcenter.BackgroundImage"), System.Drawing.Image)
        Me.pcenter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pcenter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcenter.Location = New System.Drawing.Point(24, 124)
        Me.pcenter.Name = "pcenter"
        Me.pcenter.Size = New System.Drawing.Size(565, 95)
        Me.pcenter.TabIndex = 34
        '
        'G6
        '
        Me.G6.BackColor = System.Drawing.Color.Transparent
        Me.G6.Controls.Add(Me.Button2)
        Me.G6.Controls.Add(Me.opc2)
        Me.G6.Controls.Add(Me.Button6)
        Me.G6.ForeColor = System.Drawing.Color.Blue
        Me.G6.Location = New System.Drawing.Point(371, 535)
        Me.G6.Name = "G6"
        Me.G6.Size = New System.Drawing.Size(289, 60)
        Me.G6.TabIndex = 54
        Me.G6.TabStop = False
        Me.G6.Text = "Panel inferior"
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(20, 22)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(60, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.TabStop = False
        Me.Button2.Text = "Fondo"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'opc2
        '
        Me.opc2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.opc2.FormattingEnabled = True
        Me.opc2.Items.AddRange(New Object() {"Expandir", "Centrar"})
        Me.opc2.Location = New System.Drawing.Point(82, 23)
        Me.opc2.Name = "opc2"
        Me.opc2.Size = New System.Drawing.Size(132, 22)
        Me.opc2.TabIndex = 36
        Me.opc2.TabStop = False
        '
        'Button6
        '
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(216, 22)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(60, 23)
        Me.Button6.TabIndex = 53
        Me.Button6.TabStop = False
        Me.Button6.Text = "Texto"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'G5
        '
        Me.G5.BackColor = System.Drawing.Color.Transparent
        Me.G5.Controls.Add(Me.Button3)
        Me.G5.Controls.Add(Me.opc3)
        Me.G5.Controls.Add(Me.Button5)
        Me.G5.ForeColor = System.Drawing.Color.Blue
        Me.G5.Location = New System.Drawing.Point(12, 535)
        Me.G5.Name = "G5"
        Me.G5.Size = New System.Drawing.Size(346, 60)
        Me.G5.TabIndex = 54
        Me.G5.TabStop = False
        Me.G5.Text = "Barra de herramientas"
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(20, 22)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.TabStop = False
        Me.Button3.Text = "Fondo"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'opc3
        '
        Me.opc3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.opc3.FormattingEnabled = True
        Me.opc3.Items.AddRange(New Object() {"Expandir", "Centrar"})
        Me.opc3.Location = New System.Drawing.Point(82, 23)
        Me.opc3.Name = "opc3"
        Me.opc3.Size = New System.Drawing.Size(171, 22)
        Me.opc3.TabIndex = 36
        Me.opc3.TabStop = False
        '
        'Button5
        '
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(258, 22)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(60, 23)
        Me.Button5.TabIndex = 52
        Me.Button5.TabStop = False
        Me.Button5.Text = "Texto"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'G3
        '
        Me.G3.BackColor = System.Drawing.Color.Transparent
        Me.G3.Controls.Add(Me.Button1)
        Me.G3.Controls.Add(Me.Button9)
        Me.G3.Controls.Add(Me.opc1)
        Me.G3.ForeColor = System.Drawing.Color.Blue
        Me.G3.Location = New System.Drawing.Point(12, 375)
        Me.G3.Name = "G3"
        Me.G3.Size = New System.Drawing.Size(346, 60)
        Me.G3.TabIndex = 54
        Me.G3.TabStop = False
        Me.G3.Text = "Panel superior"
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(20, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 22)
        Me.Button1.TabIndex = 2
        Me.Button1.TabStop = False
        Me.Button1.Text = "Fondo"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Location = New System.Drawing.Point(269, 24)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(60, 23)
        Me.Button9.TabIndex = 53
        Me.Button9.TabStop = False
        Me.Button9.Text = "Texto"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'opc1
        '
        Me.opc1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.opc1.FormattingEnabled = True
        Me.opc1.Items.AddRange(New Object() {"Expandir", "Centrar"})
        Me.opc1.Location = New System.Drawing.Point(82, 24)
        Me.opc1.Name = "opc1"
        Me.opc1.Size = New System.Drawing.Size(182, 22)
        Me.opc1.TabIndex = 36
        Me.opc1.TabStop = False
        '
        'G4
        '
        Me.G4.BackColor = System.Drawing.Color.Transparent
        Me.G4.Controls.Add(Me.Button10)
        Me.G4.Controls.Add(Me.Button4)
        Me.G4.Controls.Add(Me.Button11)
        Me.G4.Controls.Add(Me.opc4)
        Me.G4.ForeColor = System.Drawing.Color.Blue
        Me.G4.Location = New System.Drawing.Point(12, 442)
        Me.G4.Name = "G4"
        Me.G4.Size = New System.Drawing.Size(346, 81)
        Me.G4.TabIndex = 54
        Me.G4.TabStop = False
        Me.G4.Text = "Menú principal"
        '
        'Button10
        '
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(213, 46)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(116, 23)
        Me.Button10.TabIndex = 37
        Me.Button10.TabStop = False
        Me.Button10.Text = "Texto selección"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(20, 22)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(60, 23)
        Me.Button4.TabIndex = 2
        Me.Button4.TabStop = False
        Me.Button4.Text = "Fondo"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(82, 46)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(111, 23)
        Me.Button11.TabIndex = 2
        Me.Button11.TabStop = False
        Me.Button11.Text = "Texto normal"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'opc4
        '
        Me.opc4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.opc4.FormattingEnabled = True
        Me.opc4.Items.AddRange(New Object() {"Expandir", "Centrar"})
        Me.opc4.Location = New System.Drawing.Point(82, 23)
        Me.opc4.Name = "opc4"
        Me.opc4.Size = New System.Drawing.Size(247, 22)
        Me.opc4.TabIndex = 36
        Me.opc4.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btnRefresh)
        Me.GroupBox1.Controls.Add(Me.skinSeleccionada)
        Me.GroupBox1.Controls.Add(Me.btnDEL)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(10, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(348, 115)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Skin actual"
        '
        'btnRefresh
        '
        Me.btnRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefresh.ForeColor = System.Drawing.Color.Black
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(299, 47)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(32, 30)
        Me.btnRefresh.TabIndex = 51
        Me.btnRefresh.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnRefresh, "Actualizar lista de skins")
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'skinSeleccionada
        '
        Me.skinSeleccionada.BackColor = System.Drawing.Color.White
        Me.skinSeleccionada.Cursor = System.Windows.Forms.Cursors.Hand
        Me.skinSeleccionada.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.skinSeleccionada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.skinSeleccionada.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.skinSeleccionada.ForeColor = System.Drawing.Color.Black
        Me.skinSeleccionada.FormattingEnabled = True
        Me.skinSeleccionada.IntegralHeight = False
        Me.skinSeleccionada.ItemHeight = 75
        Me.skinSeleccionada.Location = New System.Drawing.Point(18, 20)
        Me.skinSeleccionada.MaxDropDownItems = 4
        Me.skinSeleccionada.Name = "skinSeleccionada"
        Me.skinSeleccionada.Size = New System.Drawing.Size(277, 81)
        Me.skinSeleccionada.TabIndex = 42
        Me.skinSeleccionada.TabStop = False
        '
        'btnDEL
        '
        Me.btnDEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDEL.Enabled = False
        Me.btnDEL.ForeColor = System.Drawing.Color.Black
        Me.btnDEL.Image = CType(resources.GetObject("btnDEL.Image"), System.Drawing.Image)
        Me.btnDEL.Location = New System.Drawing.Point(299, 79)
        Me.btnDEL.Name = "btnDEL"
        Me.btnDEL.Size = New System.Drawing.Size(32, 30)
        Me.btnDEL.TabIndex = 50
        Me.btnDEL.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnDEL, "Borrar skin seleccionada..")
        Me.btnDEL.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(299, 16)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(32, 30)
        Me.Button7.TabIndex = 43
        Me.Button7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button7, "Explorar directorio de skins..")
        Me.Button7.UseVisualStyleBackColor = True
        '
        'btnSAVE
        '
        Me.btnSAVE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSAVE.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSAVE.ForeColor = System.Drawing.Color.Black
        Me.btnSAVE.Location = New System.Drawing.Point(201, 55)
        Me.btnSAVE.Name = "btnSAVE"
        Me.btnSAVE.Size = New System.Drawing.Size(130, 30)
        Me.btnSAVE.TabIndex = 31
        Me.btnSAVE.TabStop = False
        Me.btnSAVE.Text = "Guardar skin"
        Me.btnSAVE.UseVisualStyleBackColor = True
        '
        'btnCANCEL
        '
        Me.btnCANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCANCEL.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCANCEL.ForeColor = System.Drawing.Color.Black
        Me.btnCANCEL.Location = New System.Drawing.Point(14, 55)
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Size = New System.Drawing.Size(130, 30)
        Me.btnCANCEL.TabIndex = 31
        Me.btnCANCEL.TabStop = False
        Me.btnCANCEL.Text = "Cerrar editor"
        Me.btnCANCEL.UseVisualStyleBackColor = True
        '
        'coloresParaCuadro
        '
        Me.coloresParaCuadro.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BlancoToolStripMenuItem, Me.NegroToolStripMenuItem})
        Me.coloresParaCuadro.Name = "coloresParaCuadro"
        Me.coloresParaCuadro.Size = New System.Drawing.Size(127, 80)
        '
        'BlancoToolStripMenuItem
        '
        Me.BlancoToolStripMenuItem.Image = CType(resources.GetObject("BlancoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BlancoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BlancoToolStripMenuItem.Name = "BlancoToolStripMenuItem"
        Me.BlancoToolStripMenuItem.Size = New System.Drawing.Size(126, 38)
        Me.BlancoToolStripMenuItem.Text = "Blanco"
        '
        'NegroToolStripMenuItem
        '
        Me.NegroToolStripMenuItem.Image = CType(resources.GetObject("NegroToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NegroToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NegroToolStripMenuItem.Name = "NegroToolStripMenuItem"
        Me.NegroToolStripMenuItem.Size = New System.Drawing.Size(126, 38)
        Me.NegroToolStripMenuItem.Text = "Negro"
        '
        'Button12
        '
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button12.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Location = New System.Drawing.Point(14, 21)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(317, 30)
        Me.Button12.TabIndex = 44
        Me.Button12.TabStop = False
        Me.Button12.Text = "Descargar skins del servidor oficial.."
        Me.Button12.UseVisualStyleBackColor = True
        '
        'listaMiniaturas1
        '
        Me.listaMiniaturas1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.listaMiniaturas1.ImageSize = New System.Drawing.Size(75, 75)
        Me.listaMiniaturas1.TransparentColor = System.Drawing.Color.Transparent
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Button12)
        Me.GroupBox3.Controls.Add(Me.btnCANCEL)
        Me.GroupBox3.Controls.Add(Me.btnSAVE)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(10, 127)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(348, 97)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Opciones"
        '
        'skinMaker
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.patron
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(948, 616)
        Me.Controls.Add(Me.G1)
        Me.Controls.Add(Me.pmuestra)
        Me.Controls.Add(Me.G2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.G7)
        Me.Controls.Add(Me.G3)
        Me.Controls.Add(Me.G6)
        Me.Controls.Add(Me.G5)
        Me.Controls.Add(Me.G4)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(954, 642)
        Me.MinimumSize = New System.Drawing.Size(954, 642)
        Me.Name = "skinMaker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Editor de Skins"
        Me.G1.ResumeLayout(False)
        Me.G1.PerformLayout()
        Me.G2.ResumeLayout(False)
        Me.G2.PerformLayout()
        Me.G7.ResumeLayout(False)
        Me.pmuestra.ResumeLayout(False)
        Me.pmuestra.PerformLayout()
        Me.phide.ResumeLayout(False)
        Me.phide.PerformLayout()
        CType(Me.logoSkinDef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.skinDefault3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.skinDefault1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imagenAUX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.skinDefault2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.skin_menu.ResumeLayout(False)
        Me.skin_menu.PerformLayout()
        CType(Me.skin_superior, System.ComponentModel.ISupportInitialize).EndInit()
        Me.skin_inferior.ResumeLayout(False)
        Me.skin_inferior.PerformLayout()
        Me.skin_toolbar.ResumeLayout(False)
        Me.skin_toolbar.PerformLayout()
        Me.caratula.ResumeLayout(False)
        Me.caratula.PerformLayout()
        CType(Me.tapa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.G6.ResumeLayout(False)
        Me.G5.ResumeLayout(False)
        Me.G3.ResumeLayout(False)
        Me.G4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.coloresParaCuadro.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dir_img1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents pmuestra As System.Windows.Forms.Panel
    Friend WithEvents skin_inferior As System.Windows.Forms.Panel
    Friend WithEvents caratula As System.Windows.Forms.Panel
    Friend WithEvents tapa As System.Windows.Forms.PictureBox
    Friend WithEvents skin_superior As System.Windows.Forms.PictureBox
    Friend WithEvents pcenter As System.Windows.Forms.Panel
    Friend WithEvents skin_toolbar As System.Windows.Forms.Panel
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents s3 As System.Windows.Forms.Label
    Friend WithEvents s2 As System.Windows.Forms.Label
    Friend WithEvents s1 As System.Windows.Forms.Label
    Friend WithEvents btn_photo As System.Windows.Forms.Button
    Friend WithEvents btn_play As System.Windows.Forms.Button
    Friend WithEvents btn_prestamos As System.Windows.Forms.Button
    Friend WithEvents bbusq2 As System.Windows.Forms.Button
    Friend WithEvents bbusq1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents dir_img4 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents dir_img3 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents dir_img2 As System.Windows.Forms.TextBox
    Friend WithEvents opc1 As System.Windows.Forms.ComboBox
    Friend WithEvents preview4b As System.Windows.Forms.Button
    Friend WithEvents preview4a As System.Windows.Forms.Button
    Friend WithEvents opacidadCuadro As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSAVE As System.Windows.Forms.Button
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents skinSeleccionada As System.Windows.Forms.ComboBox
    Friend WithEvents phide As System.Windows.Forms.Panel
    Friend WithEvents skinDefault1 As System.Windows.Forms.PictureBox
    Friend WithEvents imagenAUX As System.Windows.Forms.PictureBox
    Friend WithEvents skinDefault2 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_autocomplete0 As System.Windows.Forms.Button
    Friend WithEvents btn_OtherOptions As System.Windows.Forms.Button
    Friend WithEvents btn_autocomplete1 As System.Windows.Forms.Button
    Friend WithEvents btn_RATE As System.Windows.Forms.Button
    Friend WithEvents btn_autocomplete2 As System.Windows.Forms.Button
    Friend WithEvents skinDefault3 As System.Windows.Forms.PictureBox
    Friend WithEvents opc4 As System.Windows.Forms.ComboBox
    Friend WithEvents opc3 As System.Windows.Forms.ComboBox
    Friend WithEvents opc2 As System.Windows.Forms.ComboBox
    Friend WithEvents skin_menu As System.Windows.Forms.MenuStrip
    Friend WithEvents MENU1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MENU8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents colorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents autor As System.Windows.Forms.TextBox
    Friend WithEvents password As System.Windows.Forms.TextBox
    Friend WithEvents ver As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents loadPassword As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents G3 As System.Windows.Forms.GroupBox
    Friend WithEvents G2 As System.Windows.Forms.GroupBox
    Friend WithEvents G7 As System.Windows.Forms.GroupBox
    Friend WithEvents G6 As System.Windows.Forms.GroupBox
    Friend WithEvents G5 As System.Windows.Forms.GroupBox
    Friend WithEvents G4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents G1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDEL As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents skin_menu_seleccionado As System.Windows.Forms.Label
    Friend WithEvents texto_top As System.Windows.Forms.Label
    Friend WithEvents coloresParaCuadro As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BlancoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NegroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents skin_sinopsis As VORTB.AlphaBlendTextBox
    Friend WithEvents listaMiniaturas1 As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents logoSkinDef As System.Windows.Forms.PictureBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
End Class
