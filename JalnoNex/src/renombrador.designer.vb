<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class renombrador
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(renombrador))
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.extend_imagen = New System.Windows.Forms.PictureBox
        Me.aviso = New System.Windows.Forms.Label
        Me.panel_progreso = New System.Windows.Forms.Panel
        Me.btnCANCELOP = New System.Windows.Forms.Button
        Me.barra = New System.Windows.Forms.ProgressBar
        Me.estado = New System.Windows.Forms.Label
        Me.lista = New System.Windows.Forms.DataGridView
        Me.cruta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ctitulo1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cformato = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.G1 = New System.Windows.Forms.GroupBox
        Me.cfgMayusculas = New System.Windows.Forms.RadioButton
        Me.cfgNormal = New System.Windows.Forms.RadioButton
        Me.cfgMinusculas = New System.Windows.Forms.RadioButton
        Me.campo2 = New System.Windows.Forms.NumericUpDown
        Me.opc6 = New System.Windows.Forms.CheckBox
        Me.opc5 = New System.Windows.Forms.CheckBox
        Me.opc4 = New System.Windows.Forms.CheckBox
        Me.campo4 = New System.Windows.Forms.TextBox
        Me.campo3 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.campo1b = New System.Windows.Forms.TextBox
        Me.campo1a = New System.Windows.Forms.TextBox
        Me.opc2 = New System.Windows.Forms.CheckBox
        Me.opc1 = New System.Windows.Forms.CheckBox
        Me.opc3 = New System.Windows.Forms.CheckBox
        Me.directorio = New System.Windows.Forms.TextBox
        Me.btnFBD = New System.Windows.Forms.Button
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnDIR = New System.Windows.Forms.Button
        Me.btnFOLDER = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCANCEL = New System.Windows.Forms.Button
        Me.soloSeleccionados = New System.Windows.Forms.CheckBox
        Me.tcontrol = New System.Windows.Forms.Timer(Me.components)
        Me.pprincipal = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        CType(Me.extend_imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_progreso.SuspendLayout()
        CType(Me.lista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.G1.SuspendLayout()
        CType(Me.campo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pprincipal.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.extend_imagen)
        Me.Panel1.Controls.Add(Me.aviso)
        Me.Panel1.Controls.Add(Me.panel_progreso)
        Me.Panel1.Location = New System.Drawing.Point(9, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(705, 59)
        Me.Panel1.TabIndex = 22
        '
        'extend_imagen
        '
        Me.extend_imagen.BackColor = System.Drawing.Color.Transparent
        Me.extend_imagen.Image = CType(resources.GetObject("extend_imagen.Image"), System.Drawing.Image)
        Me.extend_imagen.Location = New System.Drawing.Point(15, 9)
        Me.extend_imagen.Name = "extend_imagen"
        Me.extend_imagen.Size = New System.Drawing.Size(40, 40)
        Me.extend_imagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.extend_imagen.TabIndex = 31
        Me.extend_imagen.TabStop = False
        '
        'aviso
        '
        Me.aviso.AutoSize = True
        Me.aviso.BackColor = System.Drawing.Color.Transparent
        Me.aviso.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso.ForeColor = System.Drawing.Color.White
        Me.aviso.Location = New System.Drawing.Point(62, 15)
        Me.aviso.Name = "aviso"
        Me.aviso.Size = New System.Drawing.Size(390, 27)
        Me.aviso.TabIndex = 30
        Me.aviso.Text = "Herramienta de renombrado de archivos"
        '
        'panel_progreso
        '
        Me.panel_progreso.Controls.Add(Me.btnCANCELOP)
        Me.panel_progreso.Controls.Add(Me.barra)
        Me.panel_progreso.Controls.Add(Me.estado)
        Me.panel_progreso.Location = New System.Drawing.Point(474, 7)
        Me.panel_progreso.Name = "panel_progreso"
        Me.panel_progreso.Size = New System.Drawing.Size(222, 48)
        Me.panel_progreso.TabIndex = 33
        Me.panel_progreso.Visible = False
        '
        'btnCANCELOP
        '
        Me.btnCANCELOP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCANCELOP.Enabled = False
        Me.btnCANCELOP.Image = CType(resources.GetObject("btnCANCELOP.Image"), System.Drawing.Image)
        Me.btnCANCELOP.Location = New System.Drawing.Point(186, 8)
        Me.btnCANCELOP.Name = "btnCANCELOP"
        Me.btnCANCELOP.Size = New System.Drawing.Size(30, 30)
        Me.btnCANCELOP.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.btnCANCELOP, "Cancelar operación")
        Me.btnCANCELOP.UseVisualStyleBackColor = True
        '
        'barra
        '
        Me.barra.Location = New System.Drawing.Point(10, 7)
        Me.barra.Name = "barra"
        Me.barra.Size = New System.Drawing.Size(168, 14)
        Me.barra.TabIndex = 27
        '
        'estado
        '
        Me.estado.AutoSize = True
        Me.estado.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.estado.ForeColor = System.Drawing.Color.White
        Me.estado.Location = New System.Drawing.Point(7, 24)
        Me.estado.Name = "estado"
        Me.estado.Size = New System.Drawing.Size(28, 18)
        Me.estado.TabIndex = 32
        Me.estado.Text = "-----"
        '
        'lista
        '
        Me.lista.AllowUserToAddRows = False
        Me.lista.AllowUserToDeleteRows = False
        Me.lista.AllowUserToResizeColumns = False
        Me.lista.AllowUserToResizeRows = False
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lista.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle18
        Me.lista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cruta, Me.ctitulo1, Me.cformato})
        Me.lista.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista.Location = New System.Drawing.Point(25, 7)
        Me.lista.Name = "lista"
        Me.lista.ReadOnly = True
        Me.lista.RowHeadersVisible = False
        Me.lista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.lista.Size = New System.Drawing.Size(677, 266)
        Me.lista.TabIndex = 23
        '
        'cruta
        '
        Me.cruta.HeaderText = "RUTA"
        Me.cruta.Name = "cruta"
        Me.cruta.ReadOnly = True
        Me.cruta.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cruta.Visible = False
        '
        'ctitulo1
        '
        Me.ctitulo1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ctitulo1.HeaderText = "Titulo"
        Me.ctitulo1.Name = "ctitulo1"
        Me.ctitulo1.ReadOnly = True
        Me.ctitulo1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'cformato
        '
        Me.cformato.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cformato.HeaderText = "Formato"
        Me.cformato.Name = "cformato"
        Me.cformato.ReadOnly = True
        Me.cformato.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cformato.Width = 75
        '
        'G1
        '
        Me.G1.BackColor = System.Drawing.Color.Transparent
        Me.G1.Controls.Add(Me.cfgMayusculas)
        Me.G1.Controls.Add(Me.cfgNormal)
        Me.G1.Controls.Add(Me.cfgMinusculas)
        Me.G1.Controls.Add(Me.campo2)
        Me.G1.Controls.Add(Me.opc6)
        Me.G1.Controls.Add(Me.opc5)
        Me.G1.Controls.Add(Me.opc4)
        Me.G1.Controls.Add(Me.campo4)
        Me.G1.Controls.Add(Me.campo3)
        Me.G1.Controls.Add(Me.Label8)
        Me.G1.Controls.Add(Me.campo1b)
        Me.G1.Controls.Add(Me.campo1a)
        Me.G1.Controls.Add(Me.opc2)
        Me.G1.Controls.Add(Me.opc1)
        Me.G1.Controls.Add(Me.opc3)
        Me.G1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.G1.ForeColor = System.Drawing.Color.Green
        Me.G1.Location = New System.Drawing.Point(24, 300)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(678, 139)
        Me.G1.TabIndex = 24
        Me.G1.TabStop = False
        Me.G1.Text = "Opciones"
        '
        'cfgMayusculas
        '
        Me.cfgMayusculas.AutoSize = True
        Me.cfgMayusculas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cfgMayusculas.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cfgMayusculas.ForeColor = System.Drawing.Color.Black
        Me.cfgMayusculas.Location = New System.Drawing.Point(520, 106)
        Me.cfgMayusculas.Name = "cfgMayusculas"
        Me.cfgMayusculas.Size = New System.Drawing.Size(90, 17)
        Me.cfgMayusculas.TabIndex = 14
        Me.cfgMayusculas.Text = "Mayúsculas"
        Me.cfgMayusculas.UseVisualStyleBackColor = True
        '
        'cfgNormal
        '
        Me.cfgNormal.AutoSize = True
        Me.cfgNormal.Checked = True
        Me.cfgNormal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cfgNormal.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cfgNormal.ForeColor = System.Drawing.Color.Black
        Me.cfgNormal.Location = New System.Drawing.Point(428, 83)
        Me.cfgNormal.Name = "cfgNormal"
        Me.cfgNormal.Size = New System.Drawing.Size(125, 17)
        Me.cfgNormal.TabIndex = 12
        Me.cfgNormal.TabStop = True
        Me.cfgNormal.Text = "Normalizar títulos"
        Me.ToolTip1.SetToolTip(Me.cfgNormal, "Los títulos se normalizarán (primera letra de cada" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "palabra y cadenas de detalles e" & _
                "n mayúsculas).")
        Me.cfgNormal.UseVisualStyleBackColor = True
        '
        'cfgMinusculas
        '
        Me.cfgMinusculas.AutoSize = True
        Me.cfgMinusculas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cfgMinusculas.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cfgMinusculas.ForeColor = System.Drawing.Color.Black
        Me.cfgMinusculas.Location = New System.Drawing.Point(428, 106)
        Me.cfgMinusculas.Name = "cfgMinusculas"
        Me.cfgMinusculas.Size = New System.Drawing.Size(86, 17)
        Me.cfgMinusculas.TabIndex = 13
        Me.cfgMinusculas.Text = "Minúsculas"
        Me.cfgMinusculas.UseVisualStyleBackColor = True
        '
        'campo2
        '
        Me.campo2.BackColor = System.Drawing.Color.Gainsboro
        Me.campo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.campo2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.campo2.Enabled = False
        Me.campo2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.campo2.ForeColor = System.Drawing.Color.Black
        Me.campo2.Location = New System.Drawing.Point(177, 54)
        Me.campo2.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.campo2.Name = "campo2"
        Me.campo2.Size = New System.Drawing.Size(218, 23)
        Me.campo2.TabIndex = 6
        Me.campo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'opc6
        '
        Me.opc6.AutoSize = True
        Me.opc6.Checked = True
        Me.opc6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opc6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opc6.ForeColor = System.Drawing.Color.Black
        Me.opc6.Location = New System.Drawing.Point(540, 59)
        Me.opc6.Name = "opc6"
        Me.opc6.Size = New System.Drawing.Size(126, 17)
        Me.opc6.TabIndex = 7
        Me.opc6.Text = "Cambiar () por []"
        Me.opc6.UseVisualStyleBackColor = True
        '
        'opc5
        '
        Me.opc5.AutoSize = True
        Me.opc5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opc5.ForeColor = System.Drawing.Color.Black
        Me.opc5.Location = New System.Drawing.Point(428, 59)
        Me.opc5.Name = "opc5"
        Me.opc5.Size = New System.Drawing.Size(109, 17)
        Me.opc5.TabIndex = 7
        Me.opc5.Text = "Quitar acentos"
        Me.opc5.UseVisualStyleBackColor = True
        '
        'opc4
        '
        Me.opc4.AutoSize = True
        Me.opc4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc4.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.opc4.ForeColor = System.Drawing.Color.Blue
        Me.opc4.Location = New System.Drawing.Point(18, 106)
        Me.opc4.Name = "opc4"
        Me.opc4.Size = New System.Drawing.Size(133, 20)
        Me.opc4.TabIndex = 10
        Me.opc4.Text = "Insertar al final:"
        Me.opc4.UseVisualStyleBackColor = True
        '
        'campo4
        '
        Me.campo4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.campo4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.campo4.BackColor = System.Drawing.Color.Gainsboro
        Me.campo4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.campo4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.campo4.Enabled = False
        Me.campo4.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.campo4.ForeColor = System.Drawing.Color.Black
        Me.campo4.Location = New System.Drawing.Point(177, 104)
        Me.campo4.MaxLength = 100
        Me.campo4.Name = "campo4"
        Me.campo4.Size = New System.Drawing.Size(218, 23)
        Me.campo4.TabIndex = 11
        Me.campo4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'campo3
        '
        Me.campo3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.campo3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.campo3.BackColor = System.Drawing.Color.Gainsboro
        Me.campo3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.campo3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.campo3.Enabled = False
        Me.campo3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.campo3.ForeColor = System.Drawing.Color.Black
        Me.campo3.Location = New System.Drawing.Point(177, 79)
        Me.campo3.MaxLength = 100
        Me.campo3.Name = "campo3"
        Me.campo3.Size = New System.Drawing.Size(218, 23)
        Me.campo3.TabIndex = 9
        Me.campo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(399, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "con:"
        '
        'campo1b
        '
        Me.campo1b.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.campo1b.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.campo1b.BackColor = System.Drawing.Color.Gainsboro
        Me.campo1b.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.campo1b.Cursor = System.Windows.Forms.Cursors.Hand
        Me.campo1b.Enabled = False
        Me.campo1b.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.campo1b.ForeColor = System.Drawing.Color.Black
        Me.campo1b.Location = New System.Drawing.Point(439, 29)
        Me.campo1b.MaxLength = 100
        Me.campo1b.Name = "campo1b"
        Me.campo1b.Size = New System.Drawing.Size(227, 23)
        Me.campo1b.TabIndex = 4
        Me.campo1b.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'campo1a
        '
        Me.campo1a.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.campo1a.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.campo1a.BackColor = System.Drawing.Color.Gainsboro
        Me.campo1a.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.campo1a.Cursor = System.Windows.Forms.Cursors.Hand
        Me.campo1a.Enabled = False
        Me.campo1a.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.campo1a.ForeColor = System.Drawing.Color.Black
        Me.campo1a.Location = New System.Drawing.Point(177, 29)
        Me.campo1a.MaxLength = 100
        Me.campo1a.Name = "campo1a"
        Me.campo1a.Size = New System.Drawing.Size(218, 23)
        Me.campo1a.TabIndex = 3
        Me.campo1a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'opc2
        '
        Me.opc2.AutoSize = True
        Me.opc2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc2.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.opc2.ForeColor = System.Drawing.Color.Blue
        Me.opc2.Location = New System.Drawing.Point(18, 56)
        Me.opc2.Name = "opc2"
        Me.opc2.Size = New System.Drawing.Size(148, 20)
        Me.opc2.TabIndex = 5
        Me.opc2.Text = "Borrar caracteres:"
        Me.opc2.UseVisualStyleBackColor = True
        '
        'opc1
        '
        Me.opc1.AutoSize = True
        Me.opc1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc1.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.opc1.ForeColor = System.Drawing.Color.Blue
        Me.opc1.Location = New System.Drawing.Point(18, 31)
        Me.opc1.Name = "opc1"
        Me.opc1.Size = New System.Drawing.Size(107, 20)
        Me.opc1.TabIndex = 2
        Me.opc1.Text = "Reemplazar:"
        Me.opc1.UseVisualStyleBackColor = True
        '
        'opc3
        '
        Me.opc3.AutoSize = True
        Me.opc3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc3.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.opc3.ForeColor = System.Drawing.Color.Blue
        Me.opc3.Location = New System.Drawing.Point(18, 81)
        Me.opc3.Name = "opc3"
        Me.opc3.Size = New System.Drawing.Size(160, 20)
        Me.opc3.TabIndex = 8
        Me.opc3.Text = "Insertar al principio:"
        Me.opc3.UseVisualStyleBackColor = True
        '
        'directorio
        '
        Me.directorio.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.directorio.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystemDirectories
        Me.directorio.BackColor = System.Drawing.Color.Lavender
        Me.directorio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.directorio.Location = New System.Drawing.Point(25, 279)
        Me.directorio.Name = "directorio"
        Me.directorio.Size = New System.Drawing.Size(515, 20)
        Me.directorio.TabIndex = 1
        Me.directorio.TabStop = False
        '
        'btnFBD
        '
        Me.btnFBD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFBD.Location = New System.Drawing.Point(546, 278)
        Me.btnFBD.Name = "btnFBD"
        Me.btnFBD.Size = New System.Drawing.Size(48, 23)
        Me.btnFBD.TabIndex = 0
        Me.btnFBD.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnFBD, "Seleccionar directorio de las películas..")
        Me.btnFBD.UseVisualStyleBackColor = True
        '
        'btnDIR
        '
        Me.btnDIR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDIR.Enabled = False
        Me.btnDIR.Image = CType(resources.GetObject("btnDIR.Image"), System.Drawing.Image)
        Me.btnDIR.Location = New System.Drawing.Point(654, 278)
        Me.btnDIR.Name = "btnDIR"
        Me.btnDIR.Size = New System.Drawing.Size(48, 23)
        Me.btnDIR.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.btnDIR, "Cargar archivos..")
        Me.btnDIR.UseVisualStyleBackColor = True
        '
        'btnFOLDER
        '
        Me.btnFOLDER.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFOLDER.Enabled = False
        Me.btnFOLDER.Image = CType(resources.GetObject("btnFOLDER.Image"), System.Drawing.Image)
        Me.btnFOLDER.Location = New System.Drawing.Point(600, 278)
        Me.btnFOLDER.Name = "btnFOLDER"
        Me.btnFOLDER.Size = New System.Drawing.Size(48, 23)
        Me.btnFOLDER.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.btnFOLDER, "Cargar directorio..")
        Me.btnFOLDER.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Enabled = False
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(523, 448)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(176, 26)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Text = "Procesar"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCANCEL
        '
        Me.btnCANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCANCEL.Image = My.Resources.Resources.Cancel
        Me.btnCANCEL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCANCEL.Location = New System.Drawing.Point(341, 448)
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Size = New System.Drawing.Size(176, 26)
        Me.btnCANCEL.TabIndex = 17
        Me.btnCANCEL.Text = "Cerrar"
        Me.btnCANCEL.UseVisualStyleBackColor = True
        '
        'soloSeleccionados
        '
        Me.soloSeleccionados.AutoSize = True
        Me.soloSeleccionados.Checked = True
        Me.soloSeleccionados.CheckState = System.Windows.Forms.CheckState.Checked
        Me.soloSeleccionados.Cursor = System.Windows.Forms.Cursors.Hand
        Me.soloSeleccionados.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.soloSeleccionados.ForeColor = System.Drawing.Color.Black
        Me.soloSeleccionados.Location = New System.Drawing.Point(25, 452)
        Me.soloSeleccionados.Name = "soloSeleccionados"
        Me.soloSeleccionados.Size = New System.Drawing.Size(300, 17)
        Me.soloSeleccionados.TabIndex = 15
        Me.soloSeleccionados.Text = "Modificar solo los archivos seleccionados."
        Me.soloSeleccionados.UseVisualStyleBackColor = True
        '
        'pprincipal
        '
        Me.pprincipal.BackColor = System.Drawing.Color.Transparent
        Me.pprincipal.Controls.Add(Me.btnFBD)
        Me.pprincipal.Controls.Add(Me.btnFOLDER)
        Me.pprincipal.Controls.Add(Me.btnDIR)
        Me.pprincipal.Controls.Add(Me.directorio)
        Me.pprincipal.Controls.Add(Me.btnOK)
        Me.pprincipal.Controls.Add(Me.G1)
        Me.pprincipal.Controls.Add(Me.soloSeleccionados)
        Me.pprincipal.Controls.Add(Me.lista)
        Me.pprincipal.Controls.Add(Me.btnCANCEL)
        Me.pprincipal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pprincipal.Location = New System.Drawing.Point(0, 68)
        Me.pprincipal.Name = "pprincipal"
        Me.pprincipal.Size = New System.Drawing.Size(724, 486)
        Me.pprincipal.TabIndex = 27
        '
        'renombrador
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.patron
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(724, 554)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pprincipal)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(730, 580)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(730, 580)
        Me.Name = "renombrador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.extend_imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_progreso.ResumeLayout(False)
        Me.panel_progreso.PerformLayout()
        CType(Me.lista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.G1.ResumeLayout(False)
        Me.G1.PerformLayout()
        CType(Me.campo2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pprincipal.ResumeLayout(False)
        Me.pprincipal.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents aviso As System.Windows.Forms.Label
    Friend WithEvents extend_imagen As System.Windows.Forms.PictureBox
    Friend WithEvents lista As System.Windows.Forms.DataGridView
    Friend WithEvents G1 As System.Windows.Forms.GroupBox
    Friend WithEvents directorio As System.Windows.Forms.TextBox
    Friend WithEvents btnFBD As System.Windows.Forms.Button
    Friend WithEvents FBD As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents barra As System.Windows.Forms.ProgressBar
    Friend WithEvents estado As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents campo1a As System.Windows.Forms.TextBox
    Friend WithEvents opc1 As System.Windows.Forms.CheckBox
    Friend WithEvents opc4 As System.Windows.Forms.CheckBox
    Friend WithEvents opc3 As System.Windows.Forms.CheckBox
    Friend WithEvents opc2 As System.Windows.Forms.CheckBox
    Friend WithEvents campo4 As System.Windows.Forms.TextBox
    Friend WithEvents campo3 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents campo1b As System.Windows.Forms.TextBox
    Friend WithEvents campo2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents soloSeleccionados As System.Windows.Forms.CheckBox
    Friend WithEvents opc5 As System.Windows.Forms.CheckBox
    Friend WithEvents cfgMayusculas As System.Windows.Forms.RadioButton
    Friend WithEvents cfgNormal As System.Windows.Forms.RadioButton
    Friend WithEvents cfgMinusculas As System.Windows.Forms.RadioButton
    Friend WithEvents cruta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ctitulo1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cformato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents opc6 As System.Windows.Forms.CheckBox
    Friend WithEvents btnDIR As System.Windows.Forms.Button
    Friend WithEvents btnFOLDER As System.Windows.Forms.Button
    Friend WithEvents tcontrol As System.Windows.Forms.Timer
    Friend WithEvents btnCANCELOP As System.Windows.Forms.Button
    Friend WithEvents panel_progreso As System.Windows.Forms.Panel
    Friend WithEvents pprincipal As System.Windows.Forms.Panel
End Class
