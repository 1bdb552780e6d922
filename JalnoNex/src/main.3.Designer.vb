Partial Class main
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.c1.HeaderText = "control_lock"
        Me.c1.Name = "c1"
        Me.c1.ReadOnly = True
        Me.c1.Visible = False
        Me.c2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.c2.HeaderText = "Rate"
        Me.c2.Image = CType(resources.GetObject("c2.Image"), System.Drawing.Image)
        Me.c2.Name = "c2"
        Me.c2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.c2.Width = 56
        Me.c3.HeaderText = "Directorio"
        Me.c3.Name = "c3"
        Me.c3.ReadOnly = True
        Me.c3.Visible = False
        Me.c4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.c4.HeaderText = "Título"
        Me.c4.Name = "c4"
        Me.c4.ReadOnly = True
        Me.c4.Width = 61
        Me.c5.FillWeight = 44.04078!
        Me.c5.HeaderText = "Puntuación"
        Me.c5.Items.AddRange(New Object() {"No vista", "10 - Excelente", "09 - Muy buena", "08 - Notable", "07 - Buena", "06 - Interesante", "05 - Pasable", "04 - Regular", "03 - Floja", "02 - Mala", "01 - Muy mala"})
        Me.c5.Name = "c5"
        Me.c5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.c6.FillWeight = 44.04078!
        Me.c6.HeaderText = "Reparto"
        Me.c6.Name = "c6"
        Me.c7.FillWeight = 44.04078!
        Me.c7.HeaderText = "Director"
        Me.c7.Name = "c7"
        Me.c8.FillWeight = 44.04078!
        Me.c8.HeaderText = "País"
        Me.c8.Name = "c8"
        Me.c8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c9.FillWeight = 44.04078!
        Me.c9.HeaderText = "Género"
        Me.c9.Name = "c9"
        Me.c10.FillWeight = 44.04078!
        Me.c10.HeaderText = "Año"
        Me.c10.Name = "c10"
        Me.c13.HeaderText = "Tamaño"
        Me.c13.Name = "c13"
        Me.c13.ReadOnly = True
        Me.c13.Visible = False
        Me.c11.FillWeight = 44.04078!
        Me.c11.HeaderText = "Calidad"
        Me.c11.Name = "c11"
        Me.c11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c12.FillWeight = 44.04078!
        Me.c12.HeaderText = "Formato"
        Me.c12.Name = "c12"
        Me.c12.ReadOnly = True
        Me.c15.FillWeight = 44.04078!
        Me.c15.HeaderText = "Fecha"
        Me.c15.Name = "c15"
        Me.c15.ReadOnly = True
        '
        'pbarrera
        '
        Me.pbarrera.BackColor = System.Drawing.Color.Transparent
        Me.pbarrera.Location = New System.Drawing.Point(13, 262)
        Me.pbarrera.Name = "pbarrera"
        Me.pbarrera.Size = New System.Drawing.Size(156, 19)
        Me.pbarrera.TabIndex = 8
        '
        'phide
        '
        Me.phide.BackColor = System.Drawing.Color.Maroon
        Me.phide.Controls.Add(Me.logo_prestado)
        Me.phide.Controls.Add(Me.ExportHeader2)
        Me.phide.Controls.Add(Me.ExportFoot)
        Me.phide.Controls.Add(Me.ExportMovie)
        Me.phide.Controls.Add(Me.rate99)
        Me.phide.Controls.Add(Me.ExportHeader1)
        Me.phide.Controls.Add(Me.rateTP)
        Me.phide.Controls.Add(Me.YouTubeScript)
        Me.phide.Controls.Add(Me.rate07)
        Me.phide.Controls.Add(Me.rate12)
        Me.phide.Controls.Add(Me.tapa_off)
        Me.phide.Controls.Add(Me.rate16)
        Me.phide.Controls.Add(Me.tapa6)
        Me.phide.Controls.Add(Me.rate18)
        Me.phide.Controls.Add(Me.lista_imagenes)
        Me.phide.Controls.Add(Me.tapa9)
        Me.phide.Controls.Add(Me.tapa1)
        Me.phide.Controls.Add(Me.tapa3)
        Me.phide.Controls.Add(Me.lista_aux)
        Me.phide.Controls.Add(Me.tapa7)
        Me.phide.Controls.Add(Me.tapa5)
        Me.phide.Controls.Add(Me.tapa8)
        Me.phide.Controls.Add(Me.img_NULL)
        Me.phide.Controls.Add(Me.tapa4)
        Me.phide.Controls.Add(Me.logo_3_on)
        Me.phide.Controls.Add(Me.logo_2_on)
        Me.phide.Controls.Add(Me.tapa2)
        Me.phide.Controls.Add(Me.logo_1_on)
        Me.phide.Controls.Add(Me.caratula_vacia)
        Me.phide.Controls.Add(Me.caratula_restringida)
        Me.phide.Location = New System.Drawing.Point(843, 219)
        Me.phide.Name = "phide"
        Me.phide.Size = New System.Drawing.Size(275, 318)
        Me.phide.TabIndex = 9
        Me.phide.TabStop = True
        Me.phide.Visible = False
        '
        'logo_prestado
        '
        Me.logo_prestado.BackColor = System.Drawing.Color.Transparent
        Me.logo_prestado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.logo_prestado.Image = CType(resources.GetObject("logo_prestado.Image"), System.Drawing.Image)
        Me.logo_prestado.Location = New System.Drawing.Point(285, 215)
        Me.logo_prestado.Name = "logo_prestado"
        Me.logo_prestado.Size = New System.Drawing.Size(22, 22)
        Me.logo_prestado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo_prestado.TabIndex = 42
        Me.logo_prestado.TabStop = False
        Me.logo_prestado.Visible = False
        '
        'ExportHeader2
        '
        Me.ExportHeader2.Location = New System.Drawing.Point(149, 52)
        Me.ExportHeader2.Name = "ExportHeader2"
        Me.ExportHeader2.Size = New System.Drawing.Size(124, 31)
        Me.ExportHeader2.TabIndex = 41
        Me.ExportHeader2.Text = resources.GetString("ExportHeader2.Text")
        Me.ExportHeader2.Visible = False
        '
        'ExportFoot
        '
        Me.ExportFoot.Location = New System.Drawing.Point(148, 89)
        Me.ExportFoot.Name = "ExportFoot"
        Me.ExportFoot.Size = New System.Drawing.Size(125, 31)
        Me.ExportFoot.TabIndex = 40
        Me.ExportFoot.Text = resources.GetString("ExportFoot.Text")
        Me.ExportFoot.Visible = False
        '
        'ExportMovie
        '
        Me.ExportMovie.Location = New System.Drawing.Point(16, 89)
        Me.ExportMovie.Name = "ExportMovie"
        Me.ExportMovie.Size = New System.Drawing.Size(125, 31)
        Me.ExportMovie.TabIndex = 40
        Me.ExportMovie.Text = resources.GetString("ExportMovie.Text")
        Me.ExportMovie.Visible = False
        '
        'rate99
        '
        Me.rate99.BackColor = System.Drawing.Color.Maroon
        Me.rate99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rate99.Image = CType(resources.GetObject("rate99.Image"), System.Drawing.Image)
        Me.rate99.Location = New System.Drawing.Point(835, 209)
        Me.rate99.Name = "rate99"
        Me.rate99.Size = New System.Drawing.Size(22, 22)
        Me.rate99.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.rate99.TabIndex = 35
        Me.rate99.TabStop = False
        Me.rate99.Visible = False
        '
        'ExportHeader1
        '
        Me.ExportHeader1.Location = New System.Drawing.Point(17, 52)
        Me.ExportHeader1.Name = "ExportHeader1"
        Me.ExportHeader1.Size = New System.Drawing.Size(124, 31)
        Me.ExportHeader1.TabIndex = 40
        Me.ExportHeader1.Text = resources.GetString("ExportHeader1.Text")
        Me.ExportHeader1.Visible = False
        '
        'rateTP
        '
        Me.rateTP.BackColor = System.Drawing.Color.Maroon
        Me.rateTP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rateTP.Image = CType(resources.GetObject("rateTP.Image"), System.Drawing.Image)
        Me.rateTP.Location = New System.Drawing.Point(835, 235)
        Me.rateTP.Name = "rateTP"
        Me.rateTP.Size = New System.Drawing.Size(22, 22)
        Me.rateTP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.rateTP.TabIndex = 35
        Me.rateTP.TabStop = False
        Me.rateTP.Visible = False
        '
        'YouTubeScript
        '
        Me.YouTubeScript.Location = New System.Drawing.Point(728, 148)
        Me.YouTubeScript.Name = "YouTubeScript"
        Me.YouTubeScript.Size = New System.Drawing.Size(87, 131)
        Me.YouTubeScript.TabIndex = 39
        Me.YouTubeScript.Text = resources.GetString("YouTubeScript.Text")
        Me.YouTubeScript.Visible = False
        '
        'rate07
        '
        Me.rate07.BackColor = System.Drawing.Color.Maroon
        Me.rate07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rate07.Image = CType(resources.GetObject("rate07.Image"), System.Drawing.Image)
        Me.rate07.Location = New System.Drawing.Point(859, 235)
        Me.rate07.Name = "rate07"
        Me.rate07.Size = New System.Drawing.Size(22, 22)
        Me.rate07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.rate07.TabIndex = 34
        Me.rate07.TabStop = False
        Me.rate07.Visible = False
        '
        'rate12
        '
        Me.rate12.BackColor = System.Drawing.Color.Maroon
        Me.rate12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rate12.Image = CType(resources.GetObject("rate12.Image"), System.Drawing.Image)
        Me.rate12.Location = New System.Drawing.Point(859, 209)
        Me.rate12.Name = "rate12"
        Me.rate12.Size = New System.Drawing.Size(22, 22)
        Me.rate12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.rate12.TabIndex = 33
        Me.rate12.TabStop = False
        Me.rate12.Visible = False
        '
        'tapa_off
        '
        Me.tapa_off.BackColor = System.Drawing.Color.Transparent
        Me.tapa_off.Location = New System.Drawing.Point(633, 148)
        Me.tapa_off.Name = "tapa_off"
        Me.tapa_off.Size = New System.Drawing.Size(88, 131)
        Me.tapa_off.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tapa_off.TabIndex = 34
        Me.tapa_off.TabStop = False
        Me.tapa_off.Visible = False
        '
        'rate16
        '
        Me.rate16.BackColor = System.Drawing.Color.Maroon
        Me.rate16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rate16.Image = CType(resources.GetObject("rate16.Image"), System.Drawing.Image)
        Me.rate16.Location = New System.Drawing.Point(859, 183)
        Me.rate16.Name = "rate16"
        Me.rate16.Size = New System.Drawing.Size(22, 22)
        Me.rate16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.rate16.TabIndex = 32
        Me.rate16.TabStop = False
        Me.rate16.Visible = False
        '
        'tapa6
        '
        Me.tapa6.BackColor = System.Drawing.Color.Transparent
        Me.tapa6.Image = CType(resources.GetObject("tapa6.Image"), System.Drawing.Image)
        Me.tapa6.Location = New System.Drawing.Point(821, 10)
        Me.tapa6.Name = "tapa6"
        Me.tapa6.Size = New System.Drawing.Size(88, 131)
        Me.tapa6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tapa6.TabIndex = 33
        Me.tapa6.TabStop = False
        Me.tapa6.Visible = False
        '
        'rate18
        '
        Me.rate18.BackColor = System.Drawing.Color.Maroon
        Me.rate18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rate18.Image = CType(resources.GetObject("rate18.Image"), System.Drawing.Image)
        Me.rate18.Location = New System.Drawing.Point(859, 157)
        Me.rate18.Name = "rate18"
        Me.rate18.Size = New System.Drawing.Size(22, 22)
        Me.rate18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.rate18.TabIndex = 31
        Me.rate18.TabStop = False
        Me.rate18.Visible = False
        '
        'lista_imagenes
        '
        Me.lista_imagenes.BackColor = System.Drawing.Color.Navy
        Me.lista_imagenes.ForeColor = System.Drawing.Color.White
        Me.lista_imagenes.FormattingEnabled = True
        Me.lista_imagenes.ItemHeight = 16
        Me.lista_imagenes.Location = New System.Drawing.Point(16, 10)
        Me.lista_imagenes.Name = "lista_imagenes"
        Me.lista_imagenes.Size = New System.Drawing.Size(256, 36)
        Me.lista_imagenes.Sorted = True
        Me.lista_imagenes.TabIndex = 35
        Me.lista_imagenes.Visible = False
        '
        'tapa9
        '
        Me.tapa9.BackColor = System.Drawing.Color.Transparent
        Me.tapa9.Image = CType(resources.GetObject("tapa9.Image"), System.Drawing.Image)
        Me.tapa9.Location = New System.Drawing.Point(539, 148)
        Me.tapa9.Name = "tapa9"
        Me.tapa9.Size = New System.Drawing.Size(88, 131)
        Me.tapa9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tapa9.TabIndex = 33
        Me.tapa9.TabStop = False
        Me.tapa9.Visible = False
        '
        'tapa1
        '
        Me.tapa1.BackColor = System.Drawing.Color.Transparent
        Me.tapa1.Image = CType(resources.GetObject("tapa1.Image"), System.Drawing.Image)
        Me.tapa1.Location = New System.Drawing.Point(351, 10)
        Me.tapa1.Name = "tapa1"
        Me.tapa1.Size = New System.Drawing.Size(88, 131)
        Me.tapa1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tapa1.TabIndex = 31
        Me.tapa1.TabStop = False
        Me.tapa1.Visible = False
        '
        'tapa3
        '
        Me.tapa3.BackColor = System.Drawing.Color.Transparent
        Me.tapa3.Image = CType(resources.GetObject("tapa3.Image"), System.Drawing.Image)
        Me.tapa3.Location = New System.Drawing.Point(539, 10)
        Me.tapa3.Name = "tapa3"
        Me.tapa3.Size = New System.Drawing.Size(88, 131)
        Me.tapa3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tapa3.TabIndex = 33
        Me.tapa3.TabStop = False
        Me.tapa3.Visible = False
        '
        'tapa7
        '
        Me.tapa7.BackColor = System.Drawing.Color.Transparent
        Me.tapa7.Image = CType(resources.GetObject("tapa7.Image"), System.Drawing.Image)
        Me.tapa7.Location = New System.Drawing.Point(351, 148)
        Me.tapa7.Name = "tapa7"
        Me.tapa7.Size = New System.Drawing.Size(88, 131)
        Me.tapa7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tapa7.TabIndex = 31
        Me.tapa7.TabStop = False
        Me.tapa7.Visible = False
        '
        'tapa5
        '
        Me.tapa5.BackColor = System.Drawing.Color.Transparent
        Me.tapa5.Image = CType(resources.GetObject("tapa5.Image"), System.Drawing.Image)
        Me.tapa5.Location = New System.Drawing.Point(727, 10)
        Me.tapa5.Name = "tapa5"
        Me.tapa5.Size = New System.Drawing.Size(88, 131)
        Me.tapa5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tapa5.TabIndex = 32
        Me.tapa5.TabStop = False
        Me.tapa5.Visible = False
        '
        'tapa8
        '
        Me.tapa8.BackColor = System.Drawing.Color.Transparent
        Me.tapa8.Image = CType(resources.GetObject("tapa8.Image"), System.Drawing.Image)
        Me.tapa8.Location = New System.Drawing.Point(445, 148)
        Me.tapa8.Name = "tapa8"
        Me.tapa8.Size = New System.Drawing.Size(88, 131)
        Me.tapa8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tapa8.TabIndex = 31
        Me.tapa8.TabStop = False
        Me.tapa8.Visible = False
        '
        'img_NULL
        '
        Me.img_NULL.BackColor = System.Drawing.Color.Transparent
        Me.img_NULL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.img_NULL.Image = CType(resources.GetObject("img_NULL.Image"), System.Drawing.Image)
        Me.img_NULL.Location = New System.Drawing.Point(285, 165)
        Me.img_NULL.Name = "img_NULL"
        Me.img_NULL.Size = New System.Drawing.Size(18, 18)
        Me.img_NULL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.img_NULL.TabIndex = 22
        Me.img_NULL.TabStop = False
        Me.img_NULL.Visible = False
        '
        'tapa4
        '
        Me.tapa4.BackColor = System.Drawing.Color.Transparent
        Me.tapa4.Image = CType(resources.GetObject("tapa4.Image"), System.Drawing.Image)
        Me.tapa4.Location = New System.Drawing.Point(633, 10)
        Me.tapa4.Name = "tapa4"
        Me.tapa4.Size = New System.Drawing.Size(88, 131)
        Me.tapa4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tapa4.TabIndex = 32
        Me.tapa4.TabStop = False
        Me.tapa4.Visible = False
        '
        'logo_3_on
        '
        Me.logo_3_on.BackColor = System.Drawing.Color.Maroon
        Me.logo_3_on.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.logo_3_on.Image = CType(resources.GetObject("logo_3_on.Image"), System.Drawing.Image)
        Me.logo_3_on.Location = New System.Drawing.Point(309, 190)
        Me.logo_3_on.Name = "logo_3_on"
        Me.logo_3_on.Size = New System.Drawing.Size(22, 22)
        Me.logo_3_on.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo_3_on.TabIndex = 21
        Me.logo_3_on.TabStop = False
        Me.logo_3_on.Visible = False
        '
        'logo_2_on
        '
        Me.logo_2_on.BackColor = System.Drawing.Color.Maroon
        Me.logo_2_on.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.logo_2_on.Image = CType(resources.GetObject("logo_2_on.Image"), System.Drawing.Image)
        Me.logo_2_on.Location = New System.Drawing.Point(285, 190)
        Me.logo_2_on.Name = "logo_2_on"
        Me.logo_2_on.Size = New System.Drawing.Size(22, 22)
        Me.logo_2_on.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo_2_on.TabIndex = 21
        Me.logo_2_on.TabStop = False
        Me.logo_2_on.Visible = False
        '
        'tapa2
        '
        Me.tapa2.BackColor = System.Drawing.Color.Transparent
        Me.tapa2.Image = CType(resources.GetObject("tapa2.Image"), System.Drawing.Image)
        Me.tapa2.Location = New System.Drawing.Point(445, 10)
        Me.tapa2.Name = "tapa2"
        Me.tapa2.Size = New System.Drawing.Size(88, 131)
        Me.tapa2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tapa2.TabIndex = 32
        Me.tapa2.TabStop = False
        Me.tapa2.Visible = False
        '
        'logo_1_on
        '
        Me.logo_1_on.BackColor = System.Drawing.Color.Maroon
        Me.logo_1_on.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.logo_1_on.Image = CType(resources.GetObject("logo_1_on.Image"), System.Drawing.Image)
        Me.logo_1_on.Location = New System.Drawing.Point(309, 166)
        Me.logo_1_on.Name = "logo_1_on"
        Me.logo_1_on.Size = New System.Drawing.Size(22, 22)
        Me.logo_1_on.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo_1_on.TabIndex = 21
        Me.logo_1_on.TabStop = False
        Me.logo_1_on.Visible = False
        '
        'caratula_vacia
        '
        Me.caratula_vacia.BackColor = System.Drawing.Color.Maroon
        Me.caratula_vacia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.caratula_vacia.Image = CType(resources.GetObject("caratula_vacia.Image"), System.Drawing.Image)
        Me.caratula_vacia.Location = New System.Drawing.Point(281, 14)
        Me.caratula_vacia.Name = "caratula_vacia"
        Me.caratula_vacia.Size = New System.Drawing.Size(46, 63)
        Me.caratula_vacia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.caratula_vacia.TabIndex = 7
        Me.caratula_vacia.TabStop = False
        Me.caratula_vacia.Visible = False
        '
        'caratula_restringida
        '
        Me.caratula_restringida.BackColor = System.Drawing.Color.Maroon
        Me.caratula_restringida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.caratula_restringida.Image = CType(resources.GetObject("caratula_restringida.Image"), System.Drawing.Image)
        Me.caratula_restringida.Location = New System.Drawing.Point(281, 83)
        Me.caratula_restringida.Name = "caratula_restringida"
        Me.caratula_restringida.Size = New System.Drawing.Size(46, 63)
        Me.caratula_restringida.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.caratula_restringida.TabIndex = 19
        Me.caratula_restringida.TabStop = False
        Me.caratula_restringida.Visible = False
        '
        'caratula_aux
        '
        Me.caratula_aux.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.caratula_aux.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.caratula_aux.Location = New System.Drawing.Point(13, 116)
        Me.caratula_aux.Name = "caratula_aux"
        Me.caratula_aux.Size = New System.Drawing.Size(124, 35)
        Me.caratula_aux.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.caratula_aux.TabIndex = 30
        Me.caratula_aux.TabStop = False
        Me.caratula_aux.Visible = False
        '
        'AdvancedToolTip
        '
        Me.AdvancedToolTip.IsBalloon = True
        Me.AdvancedToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.AdvancedToolTip.ToolTipTitle = "Ayuda adicional"
        '
        'CM_DVD
        '
        Me.CM_Servicios.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ServiciosToolStripMenuItem, Me.ToolStripSeparator51, Me.AccesoAFilmaffinitycomToolStripMenuItem, Me.ToolStripMenuItem8, Me.ToolStripSeparator55, Me.ToolStripMenuItem7, Me.ToolStripSeparator52, Me.AccesoAZonaDvdToolStripMenuItem, Me.BuscarTítuloActualEnZonaDvdcomToolStripMenuItem, Me.ToolStripSeparator54, Me.ToolStripMenuItem10, Me.ToolStripSeparator9, Me.CarteleraEspañaToolStripMenuItem, Me.VerPróximosEstrenosEnEspañaToolStripMenuItem, Me.ToolStripSeparator24, Me.YaALaVentaEnDVDBluRayToolStripMenuItem, Me.PróximamenteALaVentaEnDVDBluRayToolStripMenuItem, Me.ToolStripSeparator28, Me.YaEnAlquilerToolStripMenuItem, Me.PróximamenteEnAlquilerToolStripMenuItem, Me.ToolStripSeparator31, Me.TOPFilmaffinityToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripSeparator8, Me.ToolStripMenuItem17, Me.ToolStripSeparator27, Me.PelículasPorTemasToolStripMenuItem, Me.TrailersDisponiblesToolStripMenuItem, Me.ÚltimasCríticasToolStripMenuItem, Me.ToolStripSeparator29, Me.VerTaquillaToolStripMenuItem})
        Me.CM_Servicios.Name = "CM_DVD"
        Me.CM_Servicios.Size = New System.Drawing.Size(294, 532)
        '
        'ServiciosToolStripMenuItem
        '
        Me.ServiciosToolStripMenuItem.Enabled = False
        Me.ServiciosToolStripMenuItem.Image = My.Resources.Resources.Info2
        Me.ServiciosToolStripMenuItem.Name = "ServiciosToolStripMenuItem"
        Me.ServiciosToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.ServiciosToolStripMenuItem.Text = "Filmaffinity"
        '
        'ToolStripSeparator51
        '
        Me.ToolStripSeparator51.Name = "ToolStripSeparator51"
        Me.ToolStripSeparator51.Size = New System.Drawing.Size(290, 6)
        '
        'AccesoAFilmaffinitycomToolStripMenuItem
        '
        Me.AccesoAFilmaffinitycomToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccesoAFilmaffinitycomToolStripMenuItem.Name = "AccesoAFilmaffinitycomToolStripMenuItem"
        Me.AccesoAFilmaffinitycomToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.AccesoAFilmaffinitycomToolStripMenuItem.Text = "Acceso a Filmaffinity.com"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(293, 22)
        Me.ToolStripMenuItem8.Text = "Buscar título actual en Filmaffinity.com.."
        '
        'ToolStripSeparator55
        '
        Me.ToolStripSeparator55.Name = "ToolStripSeparator55"
        Me.ToolStripSeparator55.Size = New System.Drawing.Size(290, 6)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Enabled = False
        Me.ToolStripMenuItem7.Image = My.Resources.Resources.Info2
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(293, 22)
        Me.ToolStripMenuItem7.Text = "ZonaDvd"
        '
        'ToolStripSeparator52
        '
        Me.ToolStripSeparator52.Name = "ToolStripSeparator52"
        Me.ToolStripSeparator52.Size = New System.Drawing.Size(290, 6)
        '
        'AccesoAZonaDvdToolStripMenuItem
        '
        Me.AccesoAZonaDvdToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AccesoAZonaDvdToolStripMenuItem.Name = "AccesoAZonaDvdToolStripMenuItem"
        Me.AccesoAZonaDvdToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.AccesoAZonaDvdToolStripMenuItem.Text = "Acceso a ZonaDvd.com"
        '
        'BuscarTítuloActualEnZonaDvdcomToolStripMenuItem
        '
        Me.BuscarTítuloActualEnZonaDvdcomToolStripMenuItem.Name = "BuscarTítuloActualEnZonaDvdcomToolStripMenuItem"
        Me.BuscarTítuloActualEnZonaDvdcomToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.BuscarTítuloActualEnZonaDvdcomToolStripMenuItem.Text = "Buscar título actual en ZonaDvd.com.."
        '
        'ToolStripSeparator54
        '
        Me.ToolStripSeparator54.Name = "ToolStripSeparator54"
        Me.ToolStripSeparator54.Size = New System.Drawing.Size(290, 6)
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Enabled = False
        Me.ToolStripMenuItem10.Image = My.Resources.Resources.Info2
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(293, 22)
        Me.ToolStripMenuItem10.Text = "Otras categorías"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(290, 6)
        '
        'CarteleraEspañaToolStripMenuItem
        '
        Me.CarteleraEspañaToolStripMenuItem.Name = "CarteleraEspañaToolStripMenuItem"
        Me.CarteleraEspañaToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.CarteleraEspañaToolStripMenuItem.Text = "Ver cartelera en España.."
        '
        'VerPróximosEstrenosEnEspañaToolStripMenuItem
        '
        Me.VerPróximosEstrenosEnEspañaToolStripMenuItem.Name = "VerPróximosEstrenosEnEspañaToolStripMenuItem"
        Me.VerPróximosEstrenosEnEspañaToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.VerPróximosEstrenosEnEspañaToolStripMenuItem.Text = "Ver próximos estrenos en España.."
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(290, 6)
        '
        'YaALaVentaEnDVDBluRayToolStripMenuItem
        '
        Me.YaALaVentaEnDVDBluRayToolStripMenuItem.Name = "YaALaVentaEnDVDBluRayToolStripMenuItem"
        Me.YaALaVentaEnDVDBluRayToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.YaALaVentaEnDVDBluRayToolStripMenuItem.Text = "Ya a la venta en DVD/BluRay.."
        '
        'PróximamenteALaVentaEnDVDBluRayToolStripMenuItem
        '
        Me.PróximamenteALaVentaEnDVDBluRayToolStripMenuItem.Name = "PróximamenteALaVentaEnDVDBluRayToolStripMenuItem"
        Me.PróximamenteALaVentaEnDVDBluRayToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.PróximamenteALaVentaEnDVDBluRayToolStripMenuItem.Text = "Próximamente a la venta en DVD/BluRay.."
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(290, 6)
        '
        'YaEnAlquilerToolStripMenuItem
        '
        Me.YaEnAlquilerToolStripMenuItem.Name = "YaEnAlquilerToolStripMenuItem"
        Me.YaEnAlquilerToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.YaEnAlquilerToolStripMenuItem.Text = "Novedades para alquilar.."
        '
        'PróximamenteEnAlquilerToolStripMenuItem
        '
        Me.PróximamenteEnAlquilerToolStripMenuItem.Name = "PróximamenteEnAlquilerToolStripMenuItem"
        Me.PróximamenteEnAlquilerToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.PróximamenteEnAlquilerToolStripMenuItem.Text = "Próximamente en alquiler.."
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(290, 6)
        '
        'TOPFilmaffinityToolStripMenuItem
        '
        Me.TOPFilmaffinityToolStripMenuItem.Name = "TOPFilmaffinityToolStripMenuItem"
        Me.TOPFilmaffinityToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.TOPFilmaffinityToolStripMenuItem.Text = "TOP Filmaffinity.."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(293, 22)
        Me.ToolStripMenuItem1.Text = "TOP Cartelera.."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(290, 6)
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(293, 22)
        Me.ToolStripMenuItem17.Text = "Premios OSCAR.."
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(290, 6)
        '
        'PelículasPorTemasToolStripMenuItem
        '
        Me.PelículasPorTemasToolStripMenuItem.Name = "PelículasPorTemasToolStripMenuItem"
        Me.PelículasPorTemasToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.PelículasPorTemasToolStripMenuItem.Text = "Películas por temas.."
        '
        'TrailersDisponiblesToolStripMenuItem
        '
        Me.TrailersDisponiblesToolStripMenuItem.Name = "TrailersDisponiblesToolStripMenuItem"
        Me.TrailersDisponiblesToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.TrailersDisponiblesToolStripMenuItem.Text = "Trailers disponibles.."
        '
        'ÚltimasCríticasToolStripMenuItem
        '
        Me.ÚltimasCríticasToolStripMenuItem.Name = "ÚltimasCríticasToolStripMenuItem"
        Me.ÚltimasCríticasToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.ÚltimasCríticasToolStripMenuItem.Text = "Últimas críticas.."
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(290, 6)
        '
        'VerTaquillaToolStripMenuItem
        '
        Me.VerTaquillaToolStripMenuItem.Name = "VerTaquillaToolStripMenuItem"
        Me.VerTaquillaToolStripMenuItem.Size = New System.Drawing.Size(293, 22)
        Me.VerTaquillaToolStripMenuItem.Text = "Ver recaudación en taquilla.."
        '
        'p_modo_lista
        '
        Me.p_modo_lista.Controls.Add(Me.lista_filtrado)
        Me.p_modo_lista.Controls.Add(Me.lista)
        Me.p_modo_lista.Location = New System.Drawing.Point(13, 219)
        Me.p_modo_lista.Name = "p_modo_lista"
        Me.p_modo_lista.Size = New System.Drawing.Size(156, 40)
        Me.p_modo_lista.TabIndex = 12
        '
        'p_info_extendido
        '
        Me.p_info_extendido.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p_info_extendido.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.p_info_extendido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_info_extendido.Controls.Add(Me.extend_imagen)
        Me.p_info_extendido.Controls.Add(Me.Panel2)
        Me.p_info_extendido.Controls.Add(Me.Panel1)
        Me.p_info_extendido.Location = New System.Drawing.Point(13, 298)
        Me.p_info_extendido.Name = "p_info_extendido"
        Me.p_info_extendido.Size = New System.Drawing.Size(539, 247)
        Me.p_info_extendido.TabIndex = 9
        Me.p_info_extendido.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.extend_titulo)
        Me.Panel2.Location = New System.Drawing.Point(179, 11)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(345, 23)
        Me.Panel2.TabIndex = 11
        '
        'extend_titulo
        '
        Me.extend_titulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.extend_titulo.BackColor = System.Drawing.Color.Transparent
        Me.extend_titulo.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.extend_titulo.ForeColor = System.Drawing.Color.White
        Me.extend_titulo.Location = New System.Drawing.Point(15, 2)
        Me.extend_titulo.Name = "extend_titulo"
        Me.extend_titulo.Size = New System.Drawing.Size(318, 18)
        Me.extend_titulo.TabIndex = 2
        Me.extend_titulo.Text = "xxx"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.extend_rate)
        Me.Panel1.Controls.Add(Me.extend_prestada)
        Me.Panel1.Controls.Add(Me.extend_reparto)
        Me.Panel1.Controls.Add(Me.extend_año)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.extend_genero)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.extend_pais)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.extend_director)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(179, 40)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(345, 193)
        Me.Panel1.TabIndex = 10
        '
        'extend_rate
        '
        Me.extend_rate.BackColor = System.Drawing.Color.Transparent
        Me.extend_rate.Location = New System.Drawing.Point(310, 13)
        Me.extend_rate.Name = "extend_rate"
        Me.extend_rate.Size = New System.Drawing.Size(20, 20)
        Me.extend_rate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.extend_rate.TabIndex = 44
        Me.extend_rate.TabStop = False
        '
        'extend_prestada
        '
        Me.extend_prestada.BackColor = System.Drawing.Color.Transparent
        Me.extend_prestada.Location = New System.Drawing.Point(286, 13)
        Me.extend_prestada.Name = "extend_prestada"
        Me.extend_prestada.Size = New System.Drawing.Size(20, 20)
        Me.extend_prestada.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.extend_prestada.TabIndex = 43
        Me.extend_prestada.TabStop = False
        '
        'extend_reparto
        '
        Me.extend_reparto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.extend_reparto.BackColor = System.Drawing.Color.Transparent
        Me.extend_reparto.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.extend_reparto.ForeColor = System.Drawing.Color.White
        Me.extend_reparto.Location = New System.Drawing.Point(82, 121)
        Me.extend_reparto.Name = "extend_reparto"
        Me.extend_reparto.Size = New System.Drawing.Size(247, 55)
        Me.extend_reparto.TabIndex = 2
        Me.extend_reparto.Text = "xxx"
        '
        'extend_año
        '
        Me.extend_año.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.extend_año.BackColor = System.Drawing.Color.Transparent
        Me.extend_año.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.extend_año.ForeColor = System.Drawing.Color.White
        Me.extend_año.Location = New System.Drawing.Point(82, 94)
        Me.extend_año.Name = "extend_año"
        Me.extend_año.Size = New System.Drawing.Size(247, 18)
        Me.extend_año.TabIndex = 2
        Me.extend_año.Text = "xxx"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gold
        Me.Label1.Location = New System.Drawing.Point(15, 121)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Reparto:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gold
        Me.Label6.Location = New System.Drawing.Point(15, 94)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 18)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Año:"
        '
        'extend_genero
        '
        Me.extend_genero.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.extend_genero.BackColor = System.Drawing.Color.Transparent
        Me.extend_genero.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.extend_genero.ForeColor = System.Drawing.Color.White
        Me.extend_genero.Location = New System.Drawing.Point(82, 40)
        Me.extend_genero.Name = "extend_genero"
        Me.extend_genero.Size = New System.Drawing.Size(247, 18)
        Me.extend_genero.TabIndex = 2
        Me.extend_genero.Text = "xxx"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gold
        Me.Label5.Location = New System.Drawing.Point(15, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 18)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Género:"
        '
        'extend_pais
        '
        Me.extend_pais.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.extend_pais.BackColor = System.Drawing.Color.Transparent
        Me.extend_pais.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.extend_pais.ForeColor = System.Drawing.Color.White
        Me.extend_pais.Location = New System.Drawing.Point(82, 67)
        Me.extend_pais.Name = "extend_pais"
        Me.extend_pais.Size = New System.Drawing.Size(247, 18)
        Me.extend_pais.TabIndex = 2
        Me.extend_pais.Text = "xxx"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gold
        Me.Label4.Location = New System.Drawing.Point(15, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 18)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "País:"
        '
        'extend_director
        '
        Me.extend_director.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.extend_director.BackColor = System.Drawing.Color.Transparent
        Me.extend_director.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.extend_director.ForeColor = System.Drawing.Color.White
        Me.extend_director.Location = New System.Drawing.Point(83, 13)
        Me.extend_director.Name = "extend_director"
        Me.extend_director.Size = New System.Drawing.Size(199, 18)
        Me.extend_director.TabIndex = 2
        Me.extend_director.Text = "xxx"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gold
        Me.Label3.Location = New System.Drawing.Point(15, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Director:"
        '
        'CM_Rate
        '
        Me.CM_Rate.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeleccionaLaCalificaciónParaLosTítulosSeleccionadosToolStripMenuItem, Me.ToolStripSeparator38, Me.Set18, Me.Set16, Me.Set12, Me.Set07, Me.SetTP, Me.ToolStripSeparator39, Me.Set99})
        Me.CM_Rate.Name = "CM_Rate"
        Me.CM_Rate.Size = New System.Drawing.Size(256, 170)
        '
        'SeleccionaLaCalificaciónParaLosTítulosSeleccionadosToolStripMenuItem
        '
        Me.SeleccionaLaCalificaciónParaLosTítulosSeleccionadosToolStripMenuItem.Enabled = False
        Me.SeleccionaLaCalificaciónParaLosTítulosSeleccionadosToolStripMenuItem.Image = My.Resources.Resources.Info2
        Me.SeleccionaLaCalificaciónParaLosTítulosSeleccionadosToolStripMenuItem.Name = "SeleccionaLaCalificaciónParaLosTítulosSeleccionadosToolStripMenuItem"
        Me.SeleccionaLaCalificaciónParaLosTítulosSeleccionadosToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.SeleccionaLaCalificaciónParaLosTítulosSeleccionadosToolStripMenuItem.Text = "Selecciona la calificación por edad"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(252, 6)
        '
        'Set18
        '
        Me.Set18.Name = "Set18"
        Me.Set18.Size = New System.Drawing.Size(255, 22)
        Me.Set18.Text = "Mayores de 18 años"
        '
        'Set16
        '
        Me.Set16.Name = "Set16"
        Me.Set16.Size = New System.Drawing.Size(255, 22)
        Me.Set16.Text = "Mayores de 16 años"
        '
        'Set12
        '
        Me.Set12.Name = "Set12"
        Me.Set12.Size = New System.Drawing.Size(255, 22)
        Me.Set12.Text = "Mayores de 12 años"
        '
        'Set07
        '
        Me.Set07.Name = "Set07"
        Me.Set07.Size = New System.Drawing.Size(255, 22)
        Me.Set07.Text = "Mayores de 07 años"
        '
        'SetTP
        '
        Me.SetTP.Name = "SetTP"
        Me.SetTP.Size = New System.Drawing.Size(255, 22)
        Me.SetTP.Text = "Para todos los públicos"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(252, 6)
        '
        'Set99
        '
        Me.Set99.Name = "Set99"
        Me.Set99.Size = New System.Drawing.Size(255, 22)
        Me.Set99.Text = "Bloquear títulos seleccionados.."
        '
        'CM_OtrasOpciones
        '
        Me.CM_OtrasOpciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9, Me.ToolStripSeparator13, Me.CambiarPuntuaciónToolStripMenuItem, Me.CambiarPaísToolStripMenuItem, Me.CambiarGéneroToolStripMenuItem, Me.CambiarCalidadToolStripMenuItem})
        Me.CM_OtrasOpciones.Name = "CM_OtrasOpciones"
        Me.CM_OtrasOpciones.Size = New System.Drawing.Size(323, 120)
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Enabled = False
        Me.ToolStripMenuItem9.Image = My.Resources.Resources.Info2
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(322, 22)
        Me.ToolStripMenuItem9.Text = "Modificar datos de todas las filas seleccionadas"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(319, 6)
        '
        'CambiarPuntuaciónToolStripMenuItem
        '
        Me.CambiarPuntuaciónToolStripMenuItem.Image = CType(resources.GetObject("CambiarPuntuaciónToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CambiarPuntuaciónToolStripMenuItem.Name = "CambiarPuntuaciónToolStripMenuItem"
        Me.CambiarPuntuaciónToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.CambiarPuntuaciónToolStripMenuItem.Text = "Cambiar puntuación.."
        '
        'CambiarPaísToolStripMenuItem
        '
        Me.CambiarPaísToolStripMenuItem.Image = CType(resources.GetObject("CambiarPaísToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CambiarPaísToolStripMenuItem.Name = "CambiarPaísToolStripMenuItem"
        Me.CambiarPaísToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.CambiarPaísToolStripMenuItem.Text = "Cambiar país.."
        '
        'CambiarGéneroToolStripMenuItem
        '
        Me.CambiarGéneroToolStripMenuItem.Image = CType(resources.GetObject("CambiarGéneroToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CambiarGéneroToolStripMenuItem.Name = "CambiarGéneroToolStripMenuItem"
        Me.CambiarGéneroToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.CambiarGéneroToolStripMenuItem.Text = "Cambiar género.."
        '
        'CambiarCalidadToolStripMenuItem
        '
        Me.CambiarCalidadToolStripMenuItem.Image = CType(resources.GetObject("CambiarCalidadToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CambiarCalidadToolStripMenuItem.Name = "CambiarCalidadToolStripMenuItem"
        Me.CambiarCalidadToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.CambiarCalidadToolStripMenuItem.Text = "Cambiar calidad.."
        '
        'phide2
        '
        Me.phide2.BackColor = System.Drawing.Color.Maroon
        Me.phide2.Controls.Add(Me.b_directores)
        Me.phide2.Controls.Add(Me.b_actores)
        Me.phide2.Controls.Add(Me.b_titulos)
        Me.phide2.Controls.Add(Me.Export_int_foot)
        Me.phide2.Controls.Add(Me.Export_int_movie)
        Me.phide2.Controls.Add(Me.Export_int_header)
        Me.phide2.Controls.Add(Me.wbhide1)
        Me.phide2.Controls.Add(Me.caratula_aux)
        Me.phide2.Controls.Add(Me.wbhide2)
        Me.phide2.Location = New System.Drawing.Point(578, 219)
        Me.phide2.Name = "phide2"
        Me.phide2.Size = New System.Drawing.Size(258, 178)
        Me.phide2.TabIndex = 14
        Me.phide2.Visible = False
        '
        'Export_int_foot
        '
        Me.Export_int_foot.Location = New System.Drawing.Point(13, 79)
        Me.Export_int_foot.Name = "Export_int_foot"
        Me.Export_int_foot.Size = New System.Drawing.Size(124, 31)
        Me.Export_int_foot.TabIndex = 41
        Me.Export_int_foot.Text = resources.GetString("Export_int_foot.Text")
        Me.Export_int_foot.Visible = False
        '
        'Export_int_movie
        '
        Me.Export_int_movie.Location = New System.Drawing.Point(13, 45)
        Me.Export_int_movie.Name = "Export_int_movie"
        Me.Export_int_movie.Size = New System.Drawing.Size(124, 31)
        Me.Export_int_movie.TabIndex = 41
        Me.Export_int_movie.Text = resources.GetString("Export_int_movie.Text")
        Me.Export_int_movie.Visible = False
        '
        'Export_int_header
        '
        Me.Export_int_header.Location = New System.Drawing.Point(13, 10)
        Me.Export_int_header.Name = "Export_int_header"
        Me.Export_int_header.Size = New System.Drawing.Size(124, 31)
        Me.Export_int_header.TabIndex = 41
        Me.Export_int_header.Text = resources.GetString("Export_int_header.Text")
        Me.Export_int_header.Visible = False
        '
        'wbhide2
        '
        Me.wbhide2.AllowWebBrowserDrop = False
        Me.wbhide2.IsWebBrowserContextMenuEnabled = False
        Me.wbhide2.Location = New System.Drawing.Point(154, 112)
        Me.wbhide2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbhide2.Name = "wbhide2"
        Me.wbhide2.ScriptErrorsSuppressed = True
        Me.wbhide2.ScrollBarsEnabled = False
        Me.wbhide2.Size = New System.Drawing.Size(87, 24)
        Me.wbhide2.TabIndex = 5
        Me.wbhide2.Visible = False
        '
        'phide3
        '
        Me.phide3.BackColor = System.Drawing.Color.Maroon
        Me.phide3.Controls.Add(Me.im06)
        Me.phide3.Controls.Add(Me.im08)
        Me.phide3.Controls.Add(Me.im10)
        Me.phide3.Controls.Add(Me.im12)
        Me.phide3.Controls.Add(Me.im14)
        Me.phide3.Controls.Add(Me.im13)
        Me.phide3.Controls.Add(Me.im11)
        Me.phide3.Controls.Add(Me.im09)
        Me.phide3.Controls.Add(Me.im07)
        Me.phide3.Controls.Add(Me.im05)
        Me.phide3.Controls.Add(Me.im04)
        Me.phide3.Controls.Add(Me.im03)
        Me.phide3.Controls.Add(Me.im02)
        Me.phide3.Controls.Add(Me.im01)
        Me.phide3.Controls.Add(Me.im00)
        Me.phide3.Controls.Add(Me.im29)
        Me.phide3.Controls.Add(Me.im28)
        Me.phide3.Controls.Add(Me.im26)
        Me.phide3.Controls.Add(Me.im27)
        Me.phide3.Controls.Add(Me.im25)
        Me.phide3.Controls.Add(Me.im16)
        Me.phide3.Controls.Add(Me.im18)
        Me.phide3.Controls.Add(Me.im20)
        Me.phide3.Controls.Add(Me.im23)
        Me.phide3.Controls.Add(Me.im24)
        Me.phide3.Controls.Add(Me.im22)
        Me.phide3.Controls.Add(Me.im21)
        Me.phide3.Controls.Add(Me.im19)
        Me.phide3.Controls.Add(Me.im17)
        Me.phide3.Controls.Add(Me.im15)
        Me.phide3.Location = New System.Drawing.Point(176, 230)
        Me.phide3.Name = "phide3"
        Me.phide3.Size = New System.Drawing.Size(395, 66)
        Me.phide3.TabIndex = 16
        Me.phide3.Visible = False
        '
        'im06
        '
        Me.im06.Image = CType(resources.GetObject("im06.Image"), System.Drawing.Image)
        Me.im06.Location = New System.Drawing.Point(161, 7)
        Me.im06.Name = "im06"
        Me.im06.Size = New System.Drawing.Size(25, 25)
        Me.im06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.im06.TabIndex = 0
        Me.im06.TabStop = False
        Me.im06.Visible = False
        '
        'im08
        '
        Me.im08.Image = CType(resources.GetObject("im08.Image"), System.Drawing.Image)
        Me.im08.Location = New System.Drawing.Point(211, 7)
    End Sub

End Class
