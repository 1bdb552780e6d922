Partial Class main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.sp14.Size = New System.Drawing.Size(248, 6)
        Me.btn_prestar.Image = CType(resources.GetObject("btn_prestar.Image"), System.Drawing.Image)
        Me.btn_prestar.Name = "btn_prestar"
        Me.btn_prestar.Size = New System.Drawing.Size(251, 22)
        Me.btn_prestar.Text = "Prestar película.."
        Me.btn_devolver.Image = CType(resources.GetObject("btn_devolver.Image"), System.Drawing.Image)
        Me.btn_devolver.Name = "btn_devolver"
        Me.btn_devolver.Size = New System.Drawing.Size(251, 22)
        Me.btn_devolver.Text = "Administrador de prestamos.."
        Me.pdown.BackColor = System.Drawing.Color.Black
        Me.pdown.BackgroundImage = CType(resources.GetObject("pdown.BackgroundImage"), System.Drawing.Image)
        Me.pdown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pdown.Controls.Add(Me.pComentariosSinopsis)
        Me.pdown.Controls.Add(Me.caratula)
        Me.pdown.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pdown.Location = New System.Drawing.Point(0, 439)
        Me.pdown.Name = "pdown"
        Me.pdown.Size = New System.Drawing.Size(1018, 251)
        Me.pdown.TabIndex = 3
        Me.pdown.Visible = False
        '
        'pComentariosSinopsis
        '
        Me.pComentariosSinopsis.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pComentariosSinopsis.BackColor = System.Drawing.Color.Transparent
        Me.pComentariosSinopsis.Controls.Add(Me.tbSinopsis)
        Me.pComentariosSinopsis.Controls.Add(Me.tbComentarios)
        Me.pComentariosSinopsis.Controls.Add(Me.btn_show_comentarios)
        Me.pComentariosSinopsis.Controls.Add(Me.btn_show_sinopsis)
        Me.pComentariosSinopsis.Location = New System.Drawing.Point(181, 13)
        Me.pComentariosSinopsis.Name = "pComentariosSinopsis"
        Me.pComentariosSinopsis.Size = New System.Drawing.Size(825, 226)
        Me.pComentariosSinopsis.TabIndex = 30
        '
        'tbSinopsis
        '
        Me.tbSinopsis.BackAlpha = 10
        Me.tbSinopsis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbSinopsis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSinopsis.ContextMenuStrip = Me.CM_SINOPSIS
        Me.tbSinopsis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbSinopsis.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbSinopsis.ForeColor = System.Drawing.Color.Black
        Me.tbSinopsis.Location = New System.Drawing.Point(0, 72)
        Me.tbSinopsis.Multiline = True
        Me.tbSinopsis.Name = "tbSinopsis"
        Me.tbSinopsis.Size = New System.Drawing.Size(825, 154)
        Me.tbSinopsis.TabIndex = 27
        '
        'CM_SINOPSIS
        '
        Me.CM_SINOPSIS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpcionesToolStripMenuItem1, Me.ToolStripSeparator47, Me.SeleccionarTodoToolStripMenuItem, Me.CopiarToolStripMenuItem, Me.ToolStripSeparator10, Me.BuscarSelecciónToolStripMenuItem})
        Me.CM_SINOPSIS.Name = "CM_SINOPSIS"
        Me.CM_SINOPSIS.Size = New System.Drawing.Size(210, 104)
        '
        'OpcionesToolStripMenuItem1
        '
        Me.OpcionesToolStripMenuItem1.Enabled = False
        Me.OpcionesToolStripMenuItem1.Image = CType(resources.GetObject("OpcionesToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.OpcionesToolStripMenuItem1.Name = "OpcionesToolStripMenuItem1"
        Me.OpcionesToolStripMenuItem1.Size = New System.Drawing.Size(209, 22)
        Me.OpcionesToolStripMenuItem1.Text = "Opciones"
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        Me.ToolStripSeparator47.Size = New System.Drawing.Size(206, 6)
        '
        'SeleccionarTodoToolStripMenuItem
        '
        Me.SeleccionarTodoToolStripMenuItem.Name = "SeleccionarTodoToolStripMenuItem"
        Me.SeleccionarTodoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SeleccionarTodoToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.SeleccionarTodoToolStripMenuItem.Text = "Seleccionar todo"
        '
        'CopiarToolStripMenuItem
        '
        Me.CopiarToolStripMenuItem.Name = "CopiarToolStripMenuItem"
        Me.CopiarToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopiarToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.CopiarToolStripMenuItem.Text = "Copiar selección.."
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(206, 6)
        '
        'BuscarSelecciónToolStripMenuItem
        '
        Me.BuscarSelecciónToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BúsquedaInternaToolStripMenuItem1, Me.ToolStripSeparator45, Me.EnSinopsisToolStripMenuItem, Me.ToolStripSeparator26, Me.TítuloToolStripMenuItem, Me.RepartoToolStripMenuItem, Me.DirectorToolStripMenuItem, Me.PaísToolStripMenuItem, Me.GéneroToolStripMenuItem, Me.AñoToolStripMenuItem, Me.ToolStripSeparator44, Me.ToolStripMenuItem5, Me.ToolStripSeparator46, Me.EnInternetToolStripMenuItem})
        Me.BuscarSelecciónToolStripMenuItem.Name = "BuscarSelecciónToolStripMenuItem"
        Me.BuscarSelecciónToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.BuscarSelecciónToolStripMenuItem.Text = "Buscar selección en.."
        '
        'BúsquedaInternaToolStripMenuItem1
        '
        Me.BúsquedaInternaToolStripMenuItem1.Enabled = False
        Me.BúsquedaInternaToolStripMenuItem1.Image = CType(resources.GetObject("BúsquedaInternaToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.BúsquedaInternaToolStripMenuItem1.Name = "BúsquedaInternaToolStripMenuItem1"
        Me.BúsquedaInternaToolStripMenuItem1.Size = New System.Drawing.Size(167, 22)
        Me.BúsquedaInternaToolStripMenuItem1.Text = "Búsqueda interna"
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        Me.ToolStripSeparator45.Size = New System.Drawing.Size(164, 6)
        '
        'EnSinopsisToolStripMenuItem
        '
        Me.EnSinopsisToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnSinopsisToolStripMenuItem.Name = "EnSinopsisToolStripMenuItem"
        Me.EnSinopsisToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.EnSinopsisToolStripMenuItem.Text = "Sinopsis"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(164, 6)
        '
        'TítuloToolStripMenuItem
        '
        Me.TítuloToolStripMenuItem.Name = "TítuloToolStripMenuItem"
        Me.TítuloToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.TítuloToolStripMenuItem.Text = "Título"
        '
        'RepartoToolStripMenuItem
        '
        Me.RepartoToolStripMenuItem.Name = "RepartoToolStripMenuItem"
        Me.RepartoToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.RepartoToolStripMenuItem.Text = "Reparto"
        '
        'DirectorToolStripMenuItem
        '
        Me.DirectorToolStripMenuItem.Name = "DirectorToolStripMenuItem"
        Me.DirectorToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.DirectorToolStripMenuItem.Text = "Director"
        '
        'PaísToolStripMenuItem
        '
        Me.PaísToolStripMenuItem.Name = "PaísToolStripMenuItem"
        Me.PaísToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.PaísToolStripMenuItem.Text = "País"
        '
        'GéneroToolStripMenuItem
        '
        Me.GéneroToolStripMenuItem.Name = "GéneroToolStripMenuItem"
        Me.GéneroToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.GéneroToolStripMenuItem.Text = "Género"
        '
        'AñoToolStripMenuItem
        '
        Me.AñoToolStripMenuItem.Name = "AñoToolStripMenuItem"
        Me.AñoToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.AñoToolStripMenuItem.Text = "Año"
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(164, 6)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Enabled = False
        Me.ToolStripMenuItem5.Image = CType(resources.GetObject("ToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(167, 22)
        Me.ToolStripMenuItem5.Text = "Búsqueda externa"
        '
        'ToolStripSeparator46
        '
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        Me.ToolStripSeparator46.Size = New System.Drawing.Size(164, 6)
        '
        'EnInternetToolStripMenuItem
        '
        Me.EnInternetToolStripMenuItem.Name = "EnInternetToolStripMenuItem"
        Me.EnInternetToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.EnInternetToolStripMenuItem.Text = "Internet"
        '
        'tbComentarios
        '
        Me.tbComentarios.BackAlpha = 10
        Me.tbComentarios.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbComentarios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbComentarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbComentarios.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.tbComentarios.ForeColor = System.Drawing.Color.Black
        Me.tbComentarios.Location = New System.Drawing.Point(0, 72)
        Me.tbComentarios.Multiline = True
        Me.tbComentarios.Name = "tbComentarios"
        Me.tbComentarios.Size = New System.Drawing.Size(825, 154)
        Me.tbComentarios.TabIndex = 27
        '
        'btn_show_comentarios
        '
        Me.btn_show_comentarios.BackgroundImage = CType(resources.GetObject("btn_show_comentarios.BackgroundImage"), System.Drawing.Image)
        Me.btn_show_comentarios.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_show_comentarios.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_show_comentarios.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_show_comentarios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_show_comentarios.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_show_comentarios.ForeColor = System.Drawing.Color.Black
        Me.btn_show_comentarios.Image = CType(resources.GetObject("btn_show_comentarios.Image"), System.Drawing.Image)
        Me.btn_show_comentarios.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_show_comentarios.Location = New System.Drawing.Point(0, 36)
        Me.btn_show_comentarios.Name = "btn_show_comentarios"
        Me.btn_show_comentarios.Size = New System.Drawing.Size(825, 36)
        Me.btn_show_comentarios.TabIndex = 25
        Me.btn_show_comentarios.TabStop = False
        Me.btn_show_comentarios.Text = "        Comentarios"
        Me.btn_show_comentarios.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_show_comentarios.UseVisualStyleBackColor = True
        '
        'btn_show_sinopsis
        '
        Me.btn_show_sinopsis.BackgroundImage = CType(resources.GetObject("btn_show_sinopsis.BackgroundImage"), System.Drawing.Image)
        Me.btn_show_sinopsis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_show_sinopsis.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_show_sinopsis.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_show_sinopsis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_show_sinopsis.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_show_sinopsis.ForeColor = System.Drawing.Color.Black
        Me.btn_show_sinopsis.Image = CType(resources.GetObject("btn_show_sinopsis.Image"), System.Drawing.Image)
        Me.btn_show_sinopsis.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_show_sinopsis.Location = New System.Drawing.Point(0, 0)
        Me.btn_show_sinopsis.Name = "btn_show_sinopsis"
        Me.btn_show_sinopsis.Size = New System.Drawing.Size(825, 36)
        Me.btn_show_sinopsis.TabIndex = 26
        Me.btn_show_sinopsis.TabStop = False
        Me.btn_show_sinopsis.Text = "        Sinopsis"
        Me.btn_show_sinopsis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_show_sinopsis.UseVisualStyleBackColor = True
        '
        'caratula
        '
        Me.caratula.BackColor = System.Drawing.Color.WhiteSmoke
        Me.caratula.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.caratula.Controls.Add(Me.tapa)
        Me.caratula.Cursor = System.Windows.Forms.Cursors.Hand
        Me.caratula.Location = New System.Drawing.Point(13, 13)
        Me.caratula.Name = "caratula"
        Me.caratula.Size = New System.Drawing.Size(157, 226)
        Me.caratula.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.caratula, "Haz clic aquí para ver la carátula ampliada.")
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
        Me.ToolTip1.SetToolTip(Me.tapa, "Haz clic aquí para ver las carátulas disponibles [F5].")
        '
        'lista_aux
        '
        Me.lista_aux.AllowUserToAddRows = False
        Me.lista_aux.AllowUserToDeleteRows = False
        Me.lista_aux.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lista_aux.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.lista_aux.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lista_aux.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lista_aux.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewImageColumn3, Me.a1, Me.a2, Me.a3, Me.a4, Me.a5, Me.a6, Me.a7, Me.a8, Me.a9, Me.a10, Me.a13, Me.a11, Me.a12})
        Me.lista_aux.ContextMenuStrip = Me.CM_TABLA
        Me.lista_aux.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista_aux.Location = New System.Drawing.Point(17, 126)
        Me.lista_aux.Name = "lista_aux"
        Me.lista_aux.RowHeadersVisible = False
        Me.lista_aux.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.lista_aux.Size = New System.Drawing.Size(256, 37)
        Me.lista_aux.TabIndex = 23
        Me.lista_aux.TabStop = False
        Me.lista_aux.Visible = False
        '
        'DataGridViewImageColumn3
        '
        Me.DataGridViewImageColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewImageColumn3.HeaderText = "I/S"
        Me.DataGridViewImageColumn3.Name = "DataGridViewImageColumn3"
        Me.DataGridViewImageColumn3.ReadOnly = True
        Me.DataGridViewImageColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewImageColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewImageColumn3.Width = 48
        '
        'a1
        '
        Me.a1.HeaderText = "control_lock"
        Me.a1.Name = "a1"
        Me.a1.ReadOnly = True
        Me.a1.Visible = False
        '
        'a2
        '
        Me.a2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.a2.HeaderText = "Estado"
        Me.a2.Image = CType(resources.GetObject("a2.Image"), System.Drawing.Image)
        Me.a2.Name = "a2"
        Me.a2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.a2.Width = 67
        '
        'a3
        '
        Me.a3.HeaderText = "Directorio"
        Me.a3.Name = "a3"
        Me.a3.ReadOnly = True
        Me.a3.Visible = False
        '
        'a4
        '
        Me.a4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.a4.HeaderText = "Título"
        Me.a4.Name = "a4"
        Me.a4.ReadOnly = True
        Me.a4.Width = 61
        '
        'a5
        '
        Me.a5.HeaderText = "Puntuación"
        Me.a5.Items.AddRange(New Object() {"No vista", "10 - Excelente", "09 - Muy buena", "08 - Notable", "07 - Buena", "06 - Interesante", "05 - Pasable", "04 - Regular", "03 - Floja", "02 - Mala", "01 - Muy mala"})
        Me.a5.Name = "a5"
        Me.a5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.a5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'a6
        '
        Me.a6.HeaderText = "Reparto"
        Me.a6.Name = "a6"
        '
        'a7
        '
        Me.a7.HeaderText = "Director"
        Me.a7.Name = "a7"
        '
        'a8
        '
        Me.a8.HeaderText = "País"
        Me.a8.Name = "a8"
        Me.a8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'a9
        '
        Me.a9.HeaderText = "Género"
        Me.a9.Name = "a9"
        '
        'a10
        '
        Me.a10.HeaderText = "Año"
        Me.a10.Name = "a10"
        '
        'a13
        '
        Me.a13.HeaderText = "Tamaño"
        Me.a13.Name = "a13"
        Me.a13.ReadOnly = True
        Me.a13.Visible = False
        '
        'a11
        '
        Me.a11.HeaderText = "Calidad"
        Me.a11.Name = "a11"
        Me.a11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'a12
        '
        Me.a12.HeaderText = "Formato"
        Me.a12.Name = "a12"
        Me.a12.ReadOnly = True
        '
        'wbhide1
        '
        Me.wbhide1.AllowWebBrowserDrop = False
        Me.wbhide1.IsWebBrowserContextMenuEnabled = False
        Me.wbhide1.Location = New System.Drawing.Point(154, 85)
        Me.wbhide1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbhide1.Name = "wbhide1"
        Me.wbhide1.ScriptErrorsSuppressed = True
        Me.wbhide1.ScrollBarsEnabled = False
        Me.wbhide1.Size = New System.Drawing.Size(87, 24)
        Me.wbhide1.TabIndex = 5
        Me.wbhide1.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Ayuda adicional"
        '
        'SoloLectura
        '
        Me.SoloLectura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SoloLectura.AutoSize = True
        Me.SoloLectura.BackColor = System.Drawing.Color.Transparent
        Me.SoloLectura.Checked = True
        Me.SoloLectura.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SoloLectura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SoloLectura.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoloLectura.ForeColor = System.Drawing.Color.Transparent
        Me.SoloLectura.Location = New System.Drawing.Point(344, 53)
        Me.SoloLectura.Name = "SoloLectura"
        Me.SoloLectura.Size = New System.Drawing.Size(100, 22)
        Me.SoloLectura.TabIndex = 13
        Me.SoloLectura.TabStop = False
        Me.SoloLectura.Text = "Solo lectura"
        Me.ToolTip1.SetToolTip(Me.SoloLectura, "Si esta activada, las propiedades de los videos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "así como el cuadro de sinopsis e" & _
                "starán inactivos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "y no podrán modificarse.")
        Me.SoloLectura.UseVisualStyleBackColor = False
        '
        'Contiene
        '
        Me.Contiene.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Contiene.AutoSize = True
        Me.Contiene.BackColor = System.Drawing.Color.Transparent
        Me.Contiene.Checked = True
        Me.Contiene.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Contiene.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Contiene.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contiene.ForeColor = System.Drawing.Color.Transparent
        Me.Contiene.Location = New System.Drawing.Point(257, 53)
        Me.Contiene.Name = "Contiene"
        Me.Contiene.Size = New System.Drawing.Size(81, 22)
        Me.Contiene.TabIndex = 17
        Me.Contiene.TabStop = False
        Me.Contiene.Text = "Contiene"
        Me.ToolTip1.SetToolTip(Me.Contiene, "Si esta activada, se buscará dicho criterio en la columna" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "seleccionada, en caso contrario " & _
                "se realizará una búsqueda" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "excluyente.")
        Me.Contiene.UseVisualStyleBackColor = False
        '
        't_condicionante
        '
        Me.t_condicionante.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_condicionante.Cursor = System.Windows.Forms.Cursors.Hand
        Me.t_condicionante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.t_condicionante.FormattingEnabled = True
        Me.t_condicionante.Items.AddRange(New Object() {">", "<", ">=", "<=", "[a - b]", "=="})
        Me.t_condicionante.Location = New System.Drawing.Point(171, 18)
        Me.t_condicionante.Name = "t_condicionante"
        Me.t_condicionante.Size = New System.Drawing.Size(69, 24)
        Me.t_condicionante.TabIndex = 16
        Me.t_condicionante.TabStop = False
        Me.ToolTip1.SetToolTip(Me.t_condicionante, "Condicionante." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Permite aplicar una restricción adicional a la bús" & _
                "queda por año.")
        '
        'btn_OtherOptions
        '
        Me.btn_OtherOptions.BackgroundImage = CType(resources.GetObject("btn_OtherOptions.BackgroundImage"), System.Drawing.Image)
        Me.btn_OtherOptions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_OtherOptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_OtherOptions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_OtherOptions.Image = CType(resources.GetObject("btn_OtherOptions.Image"), System.Drawing.Image)
        Me.btn_OtherOptions.Location = New System.Drawing.Point(420, 11)
        Me.btn_OtherOptions.Name = "btn_OtherOptions"
        Me.btn_OtherOptions.Size = New System.Drawing.Size(40, 40)
        Me.btn_OtherOptions.TabIndex = 42
        Me.btn_OtherOptions.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_OtherOptions, "Opciones adicionales")
        Me.btn_OtherOptions.UseVisualStyleBackColor = True
        '
        'btn_add
        '
        Me.btn_add.BackgroundImage = CType(resources.GetObject("btn_add.BackgroundImage"), System.Drawing.Image)
        Me.btn_add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_add.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_add.Image = CType(resources.GetObject("btn_add.Image"), System.Drawing.Image)
        Me.btn_add.Location = New System.Drawing.Point(1, 12)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(40, 40)
        Me.btn_add.TabIndex = 26
        Me.btn_add.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_add, "Agregar título a la base de datos. [Ctrl+N]")
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'btn_photo
        '
        Me.btn_photo.BackgroundImage = CType(resources.GetObject("btn_photo.BackgroundImage"), System.Drawing.Image)
        Me.btn_photo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_photo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_photo.Enabled = False
        Me.btn_photo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_photo.Image = CType(resources.GetObject("btn_photo.Image"), System.Drawing.Image)
        Me.btn_photo.Location = New System.Drawing.Point(68, 11)
        Me.btn_photo.Name = "btn_photo"
        Me.btn_photo.Size = New System.Drawing.Size(40, 40)
        Me.btn_photo.TabIndex = 5
        Me.btn_photo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_photo, "Seleccionar imágen en el disco..")
        Me.btn_photo.UseVisualStyleBackColor = True
        '
        'btn_autocomplete1
        '
        Me.btn_autocomplete1.BackgroundImage = CType(resources.GetObject("btn_autocomplete1.BackgroundImage"), System.Drawing.Image)
        Me.btn_autocomplete1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_autocomplete1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_autocomplete1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_autocomplete1.Image = CType(resources.GetObject("btn_autocomplete1.Image"), System.Drawing.Image)
        Me.btn_autocomplete1.Location = New System.Drawing.Point(297, 11)
        Me.btn_autocomplete1.Name = "btn_autocomplete1"
        Me.btn_autocomplete1.Size = New System.Drawing.Size(40, 40)
        Me.btn_autocomplete1.TabIndex = 23
        Me.btn_autocomplete1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_autocomplete1, "Rellenar la/s fila/s seleccionada/s" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con datos diferentes.")
        Me.btn_autocomplete1.UseVisualStyleBackColor = True
        '
        'btn_changename
        '
        Me.btn_changename.BackgroundImage = CType(resources.GetObject("btn_changename.BackgroundImage"), System.Drawing.Image)
        Me.btn_changename.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_changename.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_changename.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_changename.Image = CType(resources.GetObject("btn_changename.Image"), System.Drawing.Image)
        Me.btn_changename.Location = New System.Drawing.Point(566, 11)
        Me.btn_changename.Name = "btn_changename"
        Me.btn_changename.Size = New System.Drawing.Size(40, 40)
        Me.btn_changename.TabIndex = 20
        Me.btn_changename.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_changename, "Modificar el nombre de la fila seleccionada")
        Me.btn_changename.UseVisualStyleBackColor = True
        '
        'btn_prestamos
        '
        Me.btn_prestamos.BackgroundImage = CType(resources.GetObject("btn_prestamos.BackgroundImage"), System.Drawing.Image)
        Me.btn_prestamos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_prestamos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_prestamos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_prestamos.Image = CType(resources.GetObject("btn_prestamos.Image"), System.Drawing.Image)
        Me.btn_prestamos.Location = New System.Drawing.Point(194, 11)
        Me.btn_prestamos.Name = "btn_prestamos"
        Me.btn_prestamos.Size = New System.Drawing.Size(40, 40)
        Me.btn_prestamos.TabIndex = 39
        Me.btn_prestamos.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_prestamos, "Consultar prestamos..")
        Me.btn_prestamos.UseVisualStyleBackColor = True
        '
        'btn_del
        '
        Me.btn_del.BackgroundImage = CType(resources.GetObject("btn_del.BackgroundImage"), System.Drawing.Image)
        Me.btn_del.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_del.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_del.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_del.Image = CType(resources.GetObject("btn_del.Image"), System.Drawing.Image)
        Me.btn_del.Location = New System.Drawing.Point(482, 11)
        Me.btn_del.Name = "btn_del"
        Me.btn_del.Size = New System.Drawing.Size(40, 40)
        Me.btn_del.TabIndex = 12
        Me.btn_del.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_del, "Borrar las filas seleccionadas.")
        Me.btn_del.UseVisualStyleBackColor = True
        '
        'btn_copiar
        '
        Me.btn_copiar.BackgroundImage = CType(resources.GetObject("btn_copiar.BackgroundImage"), System.Drawing.Image)
        Me.btn_copiar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_copiar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_copiar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_copiar.Image = CType(resources.GetObject("btn_copiar.Image"), System.Drawing.Image)
        Me.btn_copiar.Location = New System.Drawing.Point(524, 11)
        Me.btn_copiar.Name = "btn_copiar"
        Me.btn_copiar.Size = New System.Drawing.Size(40, 40)
        Me.btn_copiar.TabIndex = 11
        Me.btn_copiar.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_copiar, "Copiar el archivo seleccionado en otra ubicación.")
        Me.btn_copiar.UseVisualStyleBackColor = True
        '
        'btn_RATE
        '
        Me.btn_RATE.BackgroundImage = CType(resources.GetObject("btn_RATE.BackgroundImage"), System.Drawing.Image)
        Me.btn_RATE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_RATE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_RATE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_RATE.Image = CType(resources.GetObject("btn_RATE.Image"), System.Drawing.Image)
        Me.btn_RATE.Location = New System.Drawing.Point(379, 11)
        Me.btn_RATE.Name = "btn_RATE"
        Me.btn_RATE.Size = New System.Drawing.Size(40, 40)
        Me.btn_RATE.TabIndex = 40
        Me.btn_RATE.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_RATE, "Modificar la calificación (RATE) de las filas seleccionadas")
        Me.btn_RATE.UseVisualStyleBackColor = True
        '
        'bbusq1
        '
        Me.bbusq1.BackgroundImage = CType(resources.GetObject("bbusq1.BackgroundImage"), System.Drawing.Image)
        Me.bbusq1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bbusq1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bbusq1.Enabled = False
        Me.bbusq1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bbusq1.Image = CType(resources.GetObject("bbusq1.Image"), System.Drawing.Image)
        Me.bbusq1.Location = New System.Drawing.Point(152, 11)
        Me.bbusq1.Name = "bbusq1"
        Me.bbusq1.Size = New System.Drawing.Size(40, 40)
        Me.bbusq1.TabIndex = 9
        Me.bbusq1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.bbusq1, "Buscar información en la web..")
        Me.bbusq1.UseVisualStyleBackColor = True
        '
        'btn_autocomplete2
        '
        Me.btn_autocomplete2.BackgroundImage = CType(resources.GetObject("btn_autocomplete2.BackgroundImage"), System.Drawing.Image)
        Me.btn_autocomplete2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_autocomplete2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_autocomplete2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_autocomplete2.Image = CType(resources.GetObject("btn_autocomplete2.Image"), System.Drawing.Image)
        Me.btn_autocomplete2.Location = New System.Drawing.Point(338, 11)
        Me.btn_autocomplete2.Name = "btn_autocomplete2"
        Me.btn_autocomplete2.Size = New System.Drawing.Size(40, 40)
        Me.btn_autocomplete2.TabIndex = 36
        Me.btn_autocomplete2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_autocomplete2, "Rellenar la/s fila/s seleccionada/s" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con datos iguales.")
        Me.btn_autocomplete2.UseVisualStyleBackColor = True
        '
        'bbusq2
        '
        Me.bbusq2.BackgroundImage = CType(resources.GetObject("bbusq2.BackgroundImage"), System.Drawing.Image)
        Me.bbusq2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bbusq2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bbusq2.Enabled = False
        Me.bbusq2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bbusq2.Image = CType(resources.GetObject("bbusq2.Image"), System.Drawing.Image)
        Me.bbusq2.Location = New System.Drawing.Point(110, 11)
        Me.bbusq2.Name = "bbusq2"
        Me.bbusq2.Size = New System.Drawing.Size(40, 40)
        Me.bbusq2.TabIndex = 8
        Me.bbusq2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.bbusq2, "Buscar imágen en la web..")
        Me.bbusq2.UseVisualStyleBackColor = True
        '
        'btn_servicios
        '
        Me.btn_servicios.BackgroundImage = CType(resources.GetObject("btn_servicios.BackgroundImage"), System.Drawing.Image)
        Me.btn_servicios.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_servicios.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_servicios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_servicios.Image = CType(resources.GetObject("btn_servicios.Image"), System.Drawing.Image)
        Me.btn_servicios.Location = New System.Drawing.Point(633, 11)
        Me.btn_servicios.Name = "btn_servicios"
        Me.btn_servicios.Size = New System.Drawing.Size(40, 40)
        Me.btn_servicios.TabIndex = 17
        Me.btn_servicios.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_servicios, "Servicios externos")
        Me.btn_servicios.UseVisualStyleBackColor = True
        '
        'btn_play
        '
        Me.btn_play.BackgroundImage = CType(resources.GetObject("btn_play.BackgroundImage"), System.Drawing.Image)
        Me.btn_play.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_play.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_play.Enabled = False
        Me.btn_play.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_play.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_play.Image = CType(resources.GetObject("btn_play.Image"), System.Drawing.Image)
        Me.btn_play.Location = New System.Drawing.Point(13, 11)
        Me.btn_play.Name = "btn_play"
        Me.btn_play.Size = New System.Drawing.Size(40, 40)
        Me.btn_play.TabIndex = 6
        Me.btn_play.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_play, "Reproducir película. [Alt+P]")
        Me.btn_play.UseVisualStyleBackColor = True
        '
        'btn_recom
        '
        Me.btn_recom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_recom.BackgroundImage = CType(resources.GetObject("btn_recom.BackgroundImage"), System.Drawing.Image)
        Me.btn_recom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_recom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_recom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_recom.Image = CType(resources.GetObject("btn_recom.Image"), System.Drawing.Image)
        Me.btn_recom.Location = New System.Drawing.Point(860, 11)
        Me.btn_recom.Name = "btn_recom"
        Me.btn_recom.Size = New System.Drawing.Size(40, 40)
        Me.btn_recom.TabIndex = 38
        Me.btn_recom.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_recom, "Lista de títulos recomendados." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Muestra una lista con títulos r" & _
                "ecomendados en función del último archivo ejecutado." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puedes configurar lo" & _
                "s parámetros desde el menú superior.")
        Me.btn_recom.UseVisualStyleBackColor = True
        '
        'btn_favs
        '
        Me.btn_favs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_favs.BackgroundImage = CType(resources.GetObject("btn_favs.BackgroundImage"), System.Drawing.Image)
        Me.btn_favs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_favs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_favs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_favs.Image = CType(resources.GetObject("btn_favs.Image"), System.Drawing.Image)
        Me.btn_favs.Location = New System.Drawing.Point(820, 11)
        Me.btn_favs.Name = "btn_favs"
        Me.btn_favs.Size = New System.Drawing.Size(40, 40)
        Me.btn_favs.TabIndex = 38
        Me.btn_favs.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_favs, "Lista de títulos preseleccionados." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Crea una lista con los títul" & _
                "os que te gustaría ver proximamente.")
        Me.btn_favs.UseVisualStyleBackColor = True
        '
        'btn_imprimir
        '
        Me.btn_imprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_imprimir.BackgroundImage = CType(resources.GetObject("btn_imprimir.BackgroundImage"), System.Drawing.Image)
        Me.btn_imprimir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_imprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_imprimir.Enabled = False
        Me.btn_imprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_imprimir.Image = CType(resources.GetObject("btn_imprimir.Image"), System.Drawing.Image)
        Me.btn_imprimir.Location = New System.Drawing.Point(926, 12)
        Me.btn_imprimir.Name = "btn_imprimir"
        Me.btn_imprimir.Size = New System.Drawing.Size(40, 40)
        Me.btn_imprimir.TabIndex = 16
        Me.btn_imprimir.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_imprimir, "Imprimir lista actual. [Ctrl+P]")
        Me.btn_imprimir.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(966, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(40, 40)
        Me.Button1.TabIndex = 4
        Me.Button1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button1, "Actualizar lista. [F3]")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(412, 14)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 13
        Me.Button3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button3, "Borrar criterio de búsqueda")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'extend_imagen
        '
        Me.extend_imagen.BackColor = System.Drawing.Color.Transparent
        Me.extend_imagen.Location = New System.Drawing.Point(12, 11)
        Me.extend_imagen.Name = "extend_imagen"
        Me.extend_imagen.Size = New System.Drawing.Size(160, 222)
        Me.extend_imagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.extend_imagen.TabIndex = 28
        Me.extend_imagen.TabStop = False
        Me.ToolTip1.SetToolTip(Me.extend_imagen, "Haz clic aquí para ver las carátulas disponibles.")
        '
        'btn_autocomplete0
        '
        Me.btn_autocomplete0.BackgroundImage = CType(resources.GetObject("btn_autocomplete0.BackgroundImage"), System.Drawing.Image)
        Me.btn_autocomplete0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_autocomplete0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_autocomplete0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_autocomplete0.Image = CType(resources.GetObject("btn_autocomplete0.Image"), System.Drawing.Image)
        Me.btn_autocomplete0.Location = New System.Drawing.Point(256, 11)
        Me.btn_autocomplete0.Name = "btn_autocomplete0"
        Me.btn_autocomplete0.Size = New System.Drawing.Size(40, 40)
        Me.btn_autocomplete0.TabIndex = 43
        Me.btn_autocomplete0.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_autocomplete0, "Rellenar toda la tabla")
        Me.btn_autocomplete0.UseVisualStyleBackColor = True
        '
        'btn_videopedia
        '
        Me.btn_videopedia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_videopedia.BackgroundImage = CType(resources.GetObject("btn_videopedia.BackgroundImage"), System.Drawing.Image)
        Me.btn_videopedia.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_videopedia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_videopedia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_videopedia.Image = CType(resources.GetObject("btn_videopedia.Image"), System.Drawing.Image)
        Me.btn_videopedia.Location = New System.Drawing.Point(780, 11)
        Me.btn_videopedia.Name = "btn_videopedia"
        Me.btn_videopedia.Size = New System.Drawing.Size(40, 40)
        Me.btn_videopedia.TabIndex = 24
        Me.btn_videopedia.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_videopedia, "VideOpedia." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Accede a información esencial de los " & _
                "directores, actores y actrices de tus películas.")
        Me.btn_videopedia.UseVisualStyleBackColor = True
        '
        'ptop1
        '
        Me.ptop1.BackColor = System.Drawing.Color.Black
        Me.ptop1.BackgroundImage = CType(resources.GetObject("ptop1.BackgroundImage"), System.Drawing.Image)
        Me.ptop1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ptop1.Controls.Add(Me.buscador_estandar)
        Me.ptop1.Controls.Add(Me.logo1)
        Me.ptop1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ptop1.Location = New System.Drawing.Point(0, 40)
        Me.ptop1.Name = "ptop1"
        Me.ptop1.Size = New System.Drawing.Size(1018, 90)
        Me.ptop1.TabIndex = 5
        '
        'buscador_estandar
        '
        Me.buscador_estandar.BackColor = System.Drawing.Color.Transparent
        Me.buscador_estandar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.buscador_estandar.Controls.Add(Me.Button3)
        Me.buscador_estandar.Controls.Add(Me.Contiene)
        Me.buscador_estandar.Controls.Add(Me.busqueda)
        Me.buscador_estandar.Controls.Add(Me.t_condicionante)
        Me.buscador_estandar.Controls.Add(Me.SoloLectura)
        Me.buscador_estandar.Controls.Add(Me.t_busq)
        Me.buscador_estandar.Controls.Add(Me.lab1)
        Me.buscador_estandar.Dock = System.Windows.Forms.DockStyle.Right
        Me.buscador_estandar.Location = New System.Drawing.Point(562, 0)
        Me.buscador_estandar.MaximumSize = New System.Drawing.Size(456, 90)
        Me.buscador_estandar.MinimumSize = New System.Drawing.Size(456, 90)
        Me.buscador_estandar.Name = "buscador_estandar"
        Me.buscador_estandar.Size = New System.Drawing.Size(456, 90)
        Me.buscador_estandar.TabIndex = 24
        '
        'busqueda
        '
        Me.busqueda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.busqueda.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.busqueda.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.busqueda.BackColor = System.Drawing.Color.Lavender
        Me.busqueda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.busqueda.FormattingEnabled = True
        Me.busqueda.Location = New System.Drawing.Point(246, 18)
        Me.busqueda.Name = "busqueda"
        Me.busqueda.Size = New System.Drawing.Size(160, 24)
        Me.busqueda.Sorted = True
        Me.busqueda.TabIndex = 18
        Me.busqueda.TabStop = False
        '
        't_busq
        '
        Me.t_busq.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_busq.Cursor = System.Windows.Forms.Cursors.Hand
        Me.t_busq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.t_busq.FormattingEnabled = True
        Me.t_busq.Items.AddRange(New Object() {"Título", "Reparto", "Director", "País", "Género", "Año", "Calidad", "Formato", "Fecha", "Sinopsis", "Calificación", "Puntuación"})
        Me.t_busq.Location = New System.Drawing.Point(74, 18)
        Me.t_busq.Name = "t_busq"
        Me.t_busq.Size = New System.Drawing.Size(91, 24)
        Me.t_busq.TabIndex = 16
        Me.t_busq.TabStop = False
        '
        'lab1
        '
        Me.lab1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab1.AutoSize = True
        Me.lab1.BackColor = System.Drawing.Color.Transparent
        Me.lab1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lab1.ForeColor = System.Drawing.Color.Transparent
        Me.lab1.Location = New System.Drawing.Point(13, 20)
        Me.lab1.Name = "lab1"
        Me.lab1.Size = New System.Drawing.Size(55, 18)
        Me.lab1.TabIndex = 13
        Me.lab1.Text = "Buscar:"
        '
        'logo1
        '
        Me.logo1.BackColor = System.Drawing.Color.Transparent
        Me.logo1.Dock = System.Windows.Forms.DockStyle.Left
        Me.logo1.Image = CType(resources.GetObject("logo1.Image"), System.Drawing.Image)
        Me.logo1.Location = New System.Drawing.Point(0, 0)
        Me.logo1.Name = "logo1"
        Me.logo1.Size = New System.Drawing.Size(750, 90)
        Me.logo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo1.TabIndex = 0
        Me.logo1.TabStop = False
        '
        'b_titulos
        '
        Me.b_titulos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_titulos.BackColor = System.Drawing.Color.Lavender
        Me.b_titulos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_titulos.Enabled = False
        Me.b_titulos.FormattingEnabled = True
        Me.b_titulos.Location = New System.Drawing.Point(154, 7)
        Me.b_titulos.Name = "b_titulos"
        Me.b_titulos.Size = New System.Drawing.Size(87, 24)
        Me.b_titulos.Sorted = True
        Me.b_titulos.TabIndex = 21
        Me.b_titulos.Visible = False
        '
        'b_actores
        '
        Me.b_actores.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_actores.BackColor = System.Drawing.Color.Lavender
        Me.b_actores.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_actores.Enabled = False
        Me.b_actores.FormattingEnabled = True
        Me.b_actores.Location = New System.Drawing.Point(154, 33)
        Me.b_actores.Name = "b_actores"
        Me.b_actores.Size = New System.Drawing.Size(87, 24)
        Me.b_actores.Sorted = True
        Me.b_actores.TabIndex = 20
        Me.b_actores.Visible = False
        '
        'b_directores
        '
        Me.b_directores.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_directores.BackColor = System.Drawing.Color.Lavender
        Me.b_directores.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_directores.Enabled = False
        Me.b_directores.FormattingEnabled = True
        Me.b_directores.Location = New System.Drawing.Point(154, 59)
        Me.b_directores.Name = "b_directores"
        Me.b_directores.Size = New System.Drawing.Size(87, 24)
        Me.b_directores.Sorted = True
        Me.b_directores.TabIndex = 19
        Me.b_directores.Visible = False
        '
        'nicon
        '
        Me.nicon.ContextMenuStrip = Me.CM
        Me.nicon.Icon = CType(resources.GetObject("nicon.Icon"), System.Drawing.Icon)
        Me.nicon.Text = "VideOrganizer"
        '
        'CM
        '
        Me.CM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cm_restaurar, Me.cm_ocultar, Me.ToolStripSeparator6, Me.btn_cm_recom, Me.btn_cm_favs, Me.ToolStripSeparator20, Me.SalirDelProgramaToolStripMenuItem1})
        Me.CM.Name = "CM"
        Me.CM.Size = New System.Drawing.Size(251, 126)
        '
        'cm_restaurar
        '
        Me.cm_restaurar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cm_restaurar.Image = CType(resources.GetObject("cm_restaurar.Image"), System.Drawing.Image)
        Me.cm_restaurar.Name = "cm_restaurar"
        Me.cm_restaurar.Size = New System.Drawing.Size(250, 22)
        Me.cm_restaurar.Text = "Restaurar ventana"
        Me.cm_restaurar.Visible = False
        '
        'cm_ocultar
        '
        Me.cm_ocultar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cm_ocultar.Image = CType(resources.GetObject("cm_ocultar.Image"), System.Drawing.Image)
        Me.cm_ocultar.Name = "cm_ocultar"
        Me.cm_ocultar.Size = New System.Drawing.Size(250, 22)
        Me.cm_ocultar.Text = "Ocultar ventana"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(247, 6)
        '
        'btn_cm_recom
        '
        Me.btn_cm_recom.Image = CType(resources.GetObject("btn_cm_recom.Image"), System.Drawing.Image)
        Me.btn_cm_recom.Name = "btn_cm_recom"
        Me.btn_cm_recom.Size = New System.Drawing.Size(250, 22)
        Me.btn_cm_recom.Text = "Lista de títulos recomendados.."
        '
        'btn_cm_favs
        '
        Me.btn_cm_favs.Image = CType(resources.GetObject("btn_cm_favs.Image"), System.Drawing.Image)
        Me.btn_cm_favs.Name = "btn_cm_favs"
        Me.btn_cm_favs.Size = New System.Drawing.Size(250, 22)
        Me.btn_cm_favs.Text = "Lista de títulos preseleccionados.."
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(247, 6)
        '
        'SalirDelProgramaToolStripMenuItem1
        '
        Me.SalirDelProgramaToolStripMenuItem1.Image = CType(resources.GetObject("SalirDelProgramaToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SalirDelProgramaToolStripMenuItem1.Name = "SalirDelProgramaToolStripMenuItem1"
        Me.SalirDelProgramaToolStripMenuItem1.Size = New System.Drawing.Size(250, 22)
        Me.SalirDelProgramaToolStripMenuItem1.Text = "Salir del programa.."
        '
        'lista_filtrado
        '
        Me.lista_filtrado.AllowUserToAddRows = False
        Me.lista_filtrado.AllowUserToDeleteRows = False
        Me.lista_filtrado.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lista_filtrado.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.lista_filtrado.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lista_filtrado.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lista_filtrado.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c17, Me.c14, Me.c18, Me.c16, Me.c1, Me.c2, Me.c3, Me.c4, Me.c5, Me.c6, Me.c7, Me.c8, Me.c9, Me.c10, Me.c13, Me.c11, Me.c12, Me.c15})
        Me.lista_filtrado.ContextMenuStrip = Me.CM_TABLA
        Me.lista_filtrado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista_filtrado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lista_filtrado.Location = New System.Drawing.Point(0, 0)
        Me.lista_filtrado.Name = "lista_filtrado"
        Me.lista_filtrado.RowHeadersVisible = False
        Me.lista_filtrado.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.lista_filtrado.Size = New System.Drawing.Size(156, 40)
        Me.lista_filtrado.TabIndex = 6
        Me.lista_filtrado.TabStop = False
        Me.lista_filtrado.Visible = False
        '
        'c17
        '
        Me.c17.HeaderText = "is_index"
        Me.c17.Name = "c17"
        Me.c17.ReadOnly = True
        Me.c17.Visible = False
        '
        'c14
        '
        Me.c14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.c14.HeaderText = "I/S"
        Me.c14.Name = "c14"
        Me.c14.ReadOnly = True
        Me.c14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.c14.Width = 48
        '
        'c18
        '
        Me.c18.HeaderText = "p_index"
        Me.c18.Name = "c18"
        Me.c18.ReadOnly = True
        Me.c18.Visible = False
        '
        'c16
        '
        Me.c16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.c16.HeaderText = "P"
        Me.c16.Name = "c16"
        Me.c16.ReadOnly = True
        Me.c16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.c16.Width = 39
        '
    End Sub

End Class
