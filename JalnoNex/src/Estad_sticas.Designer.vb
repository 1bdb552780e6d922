Partial Class Estadísticas
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    'Nota: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Estadísticas))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Contiene = New System.Windows.Forms.CheckBox
        Me.btn_filtrar_x_seleccion = New System.Windows.Forms.Button
        Me.Tabs = New System.Windows.Forms.TabControl
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.M7 = New System.Windows.Forms.Label
        Me.M6 = New System.Windows.Forms.Label
        Me.G7 = New System.Windows.Forms.Label
        Me.G9 = New System.Windows.Forms.Label
        Me.G5 = New System.Windows.Forms.Label
        Me.M5 = New System.Windows.Forms.Label
        Me.G6 = New System.Windows.Forms.Label
        Me.G8 = New System.Windows.Forms.Label
        Me.G4 = New System.Windows.Forms.Label
        Me.M4 = New System.Windows.Forms.Label
        Me.G3 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.M3 = New System.Windows.Forms.Label
        Me.G2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.M1 = New System.Windows.Forms.Label
        Me.M2 = New System.Windows.Forms.Label
        Me.G0 = New System.Windows.Forms.Label
        Me.G1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.lista1 = New System.Windows.Forms.DataGridView
        Me.a1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.a2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.lista7 = New System.Windows.Forms.DataGridView
        Me.h1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.h2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.lista8 = New System.Windows.Forms.DataGridView
        Me.i1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.i2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lista2 = New System.Windows.Forms.DataGridView
        Me.b1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.b2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.lista3 = New System.Windows.Forms.DataGridView
        Me.c1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.lista4 = New System.Windows.Forms.DataGridView
        Me.d1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.d2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.lista5 = New System.Windows.Forms.DataGridView
        Me.e1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.e2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.lista6 = New System.Windows.Forms.DataGridView
        Me.f1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.f2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.categoria = New System.Windows.Forms.ComboBox
        Me.pcfg = New System.Windows.Forms.Panel
        Me.vistasPredefinidas = New System.Windows.Forms.ComboBox
        Me.trkThickness = New System.Windows.Forms.TrackBar
        Me.Label29 = New System.Windows.Forms.Label
        Me.trkIncline = New System.Windows.Forms.TrackBar
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.trkRotation = New System.Windows.Forms.TrackBar
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PieChart1 = New Nexus.Windows.Forms.PieChart
        Me.pcfgHIDE = New System.Windows.Forms.Panel
        Me.chkShowEdges = New System.Windows.Forms.CheckBox
        Me.chkAutoSizeRadius = New System.Windows.Forms.CheckBox
        Me.chkShowToolTips = New System.Windows.Forms.CheckBox
        Me.trkRadius = New System.Windows.Forms.TrackBar
        Me.trkSurfaceBrightness = New System.Windows.Forms.TrackBar
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.trkFocusedSurfaceBrightness = New System.Windows.Forms.TrackBar
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.trkFocusedEdgeBrightness = New System.Windows.Forms.TrackBar
        Me.trkSurfaceTransparency = New System.Windows.Forms.TrackBar
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.trkEdgeBrightness = New System.Windows.Forms.TrackBar
        Me.trkFocusedSurfaceTransparency = New System.Windows.Forms.TrackBar
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tcontrol = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.estado = New System.Windows.Forms.ToolStripStatusLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.aviso = New System.Windows.Forms.Label
        Me.extend_imagen = New System.Windows.Forms.PictureBox
        Me.SFD = New System.Windows.Forms.SaveFileDialog
        Me.Tabs.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.lista1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.lista7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.lista8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.lista2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.lista3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.lista4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.lista5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.lista6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        Me.pcfg.SuspendLayout()
        CType(Me.trkThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkIncline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkRotation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pcfgHIDE.SuspendLayout()
        CType(Me.trkRadius, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkSurfaceBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkFocusedSurfaceBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkFocusedEdgeBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkSurfaceTransparency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkEdgeBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkFocusedSurfaceTransparency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.extend_imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Contiene
        '
        Me.Contiene.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Contiene.AutoSize = True
        Me.Contiene.BackColor = System.Drawing.Color.Transparent
        Me.Contiene.Checked = True
        Me.Contiene.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Contiene.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Contiene.Enabled = False
        Me.Contiene.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contiene.ForeColor = System.Drawing.Color.Transparent
        Me.Contiene.Location = New System.Drawing.Point(564, 20)
        Me.Contiene.Name = "Contiene"
        Me.Contiene.Size = New System.Drawing.Size(81, 22)
        Me.Contiene.TabIndex = 18
        Me.Contiene.Text = "Contiene"
        Me.ToolTip1.SetToolTip(Me.Contiene, "Si esta activada, se buscará dicho criterio en la columna" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "seleccionada, en caso contrario se reali" & _
                "zará una búsqueda" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "excluyente.")
        Me.Contiene.UseVisualStyleBackColor = False
        '
        'btn_filtrar_x_seleccion
        '
        Me.btn_filtrar_x_seleccion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_filtrar_x_seleccion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_filtrar_x_seleccion.Enabled = False
        Me.btn_filtrar_x_seleccion.Image = CType(resources.GetObject("btn_filtrar_x_seleccion.Image"), System.Drawing.Image)
        Me.btn_filtrar_x_seleccion.Location = New System.Drawing.Point(651, 14)
        Me.btn_filtrar_x_seleccion.Name = "btn_filtrar_x_seleccion"
        Me.btn_filtrar_x_seleccion.Size = New System.Drawing.Size(32, 32)
        Me.btn_filtrar_x_seleccion.TabIndex = 13
        Me.btn_filtrar_x_seleccion.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_filtrar_x_seleccion, "Haz clic aquí para filtrar la tabla por la fila seleccionada")
        Me.btn_filtrar_x_seleccion.UseVisualStyleBackColor = True
        '
        'Tabs
        '
        Me.Tabs.Controls.Add(Me.TabPage6)
        Me.Tabs.Controls.Add(Me.TabPage1)
        Me.Tabs.Controls.Add(Me.TabPage8)
        Me.Tabs.Controls.Add(Me.TabPage9)
        Me.Tabs.Controls.Add(Me.TabPage2)
        Me.Tabs.Controls.Add(Me.TabPage3)
        Me.Tabs.Controls.Add(Me.TabPage4)
        Me.Tabs.Controls.Add(Me.TabPage5)
        Me.Tabs.Controls.Add(Me.TabPage7)
        Me.Tabs.Controls.Add(Me.TabPage10)
        Me.Tabs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tabs.Location = New System.Drawing.Point(25, 74)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedIndex = 0
        Me.Tabs.Size = New System.Drawing.Size(674, 506)
        Me.Tabs.TabIndex = 6
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.M7)
        Me.TabPage6.Controls.Add(Me.M6)
        Me.TabPage6.Controls.Add(Me.G7)
        Me.TabPage6.Controls.Add(Me.G9)
        Me.TabPage6.Controls.Add(Me.G5)
        Me.TabPage6.Controls.Add(Me.M5)
        Me.TabPage6.Controls.Add(Me.G6)
        Me.TabPage6.Controls.Add(Me.G8)
        Me.TabPage6.Controls.Add(Me.G4)
        Me.TabPage6.Controls.Add(Me.M4)
        Me.TabPage6.Controls.Add(Me.G3)
        Me.TabPage6.Controls.Add(Me.Label14)
        Me.TabPage6.Controls.Add(Me.Label12)
        Me.TabPage6.Controls.Add(Me.Label10)
        Me.TabPage6.Controls.Add(Me.Label18)
        Me.TabPage6.Controls.Add(Me.Label23)
        Me.TabPage6.Controls.Add(Me.Label8)
        Me.TabPage6.Controls.Add(Me.Label13)
        Me.TabPage6.Controls.Add(Me.Label11)
        Me.TabPage6.Controls.Add(Me.Label15)
        Me.TabPage6.Controls.Add(Me.Label9)
        Me.TabPage6.Controls.Add(Me.Label17)
        Me.TabPage6.Controls.Add(Me.Label21)
        Me.TabPage6.Controls.Add(Me.Label6)
        Me.TabPage6.Controls.Add(Me.Label4)
        Me.TabPage6.Controls.Add(Me.M3)
        Me.TabPage6.Controls.Add(Me.G2)
        Me.TabPage6.Controls.Add(Me.Label3)
        Me.TabPage6.Controls.Add(Me.M1)
        Me.TabPage6.Controls.Add(Me.M2)
        Me.TabPage6.Controls.Add(Me.G0)
        Me.TabPage6.Controls.Add(Me.G1)
        Me.TabPage6.Controls.Add(Me.Label5)
        Me.TabPage6.Controls.Add(Me.Label2)
        Me.TabPage6.Controls.Add(Me.Label7)
        Me.TabPage6.Controls.Add(Me.Label16)
        Me.TabPage6.Controls.Add(Me.Label1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 27)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(666, 475)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "General"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'M7
        '
        Me.M7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.M7.AutoSize = True
        Me.M7.BackColor = System.Drawing.Color.Transparent
        Me.M7.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M7.ForeColor = System.Drawing.Color.Black
        Me.M7.Location = New System.Drawing.Point(478, 235)
        Me.M7.Name = "M7"
        Me.M7.Size = New System.Drawing.Size(15, 18)
        Me.M7.TabIndex = 0
        Me.M7.Text = "0"
        '
        'M6
        '
        Me.M6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.M6.AutoSize = True
        Me.M6.BackColor = System.Drawing.Color.Transparent
        Me.M6.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M6.ForeColor = System.Drawing.Color.Black
        Me.M6.Location = New System.Drawing.Point(478, 204)
        Me.M6.Name = "M6"
        Me.M6.Size = New System.Drawing.Size(15, 18)
        Me.M6.TabIndex = 0
        Me.M6.Text = "0"
        '
        'G7
        '
        Me.G7.AutoSize = True
        Me.G7.BackColor = System.Drawing.Color.Transparent
        Me.G7.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G7.ForeColor = System.Drawing.Color.Black
        Me.G7.Location = New System.Drawing.Point(211, 315)
        Me.G7.Name = "G7"
        Me.G7.Size = New System.Drawing.Size(15, 18)
        Me.G7.TabIndex = 0
        Me.G7.Text = "0"
        '
        'G9
        '
        Me.G9.AutoSize = True
        Me.G9.BackColor = System.Drawing.Color.Transparent
        Me.G9.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G9.ForeColor = System.Drawing.Color.Black
        Me.G9.Location = New System.Drawing.Point(210, 376)
        Me.G9.Name = "G9"
        Me.G9.Size = New System.Drawing.Size(15, 18)
        Me.G9.TabIndex = 0
        Me.G9.Text = "0"
        '
        'G5
        '
        Me.G5.AutoSize = True
        Me.G5.BackColor = System.Drawing.Color.Transparent
        Me.G5.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G5.ForeColor = System.Drawing.Color.Black
        Me.G5.Location = New System.Drawing.Point(210, 253)
        Me.G5.Name = "G5"
        Me.G5.Size = New System.Drawing.Size(15, 18)
        Me.G5.TabIndex = 0
        Me.G5.Text = "0"
        '
        'M5
        '
        Me.M5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.M5.AutoSize = True
        Me.M5.BackColor = System.Drawing.Color.Transparent
        Me.M5.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M5.ForeColor = System.Drawing.Color.Black
        Me.M5.Location = New System.Drawing.Point(478, 173)
        Me.M5.Name = "M5"
        Me.M5.Size = New System.Drawing.Size(15, 18)
        Me.M5.TabIndex = 0
        Me.M5.Text = "0"
        '
        'G6
        '
        Me.G6.AutoSize = True
        Me.G6.BackColor = System.Drawing.Color.Transparent
        Me.G6.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G6.ForeColor = System.Drawing.Color.Black
        Me.G6.Location = New System.Drawing.Point(211, 284)
        Me.G6.Name = "G6"
        Me.G6.Size = New System.Drawing.Size(15, 18)
        Me.G6.TabIndex = 0
        Me.G6.Text = "0"
        '
        'G8
        '
        Me.G8.AutoSize = True
        Me.G8.BackColor = System.Drawing.Color.Transparent
        Me.G8.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G8.ForeColor = System.Drawing.Color.Black
        Me.G8.Location = New System.Drawing.Point(210, 345)
        Me.G8.Name = "G8"
        Me.G8.Size = New System.Drawing.Size(15, 18)
        Me.G8.TabIndex = 0
        Me.G8.Text = "0"
        '
        'G4
        '
        Me.G4.AutoSize = True
        Me.G4.BackColor = System.Drawing.Color.Transparent
        Me.G4.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G4.ForeColor = System.Drawing.Color.Black
        Me.G4.Location = New System.Drawing.Point(210, 222)
        Me.G4.Name = "G4"
        Me.G4.Size = New System.Drawing.Size(15, 18)
        Me.G4.TabIndex = 0
        Me.G4.Text = "0"
        '
        'M4
        '
        Me.M4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.M4.AutoSize = True
        Me.M4.BackColor = System.Drawing.Color.Transparent
        Me.M4.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M4.ForeColor = System.Drawing.Color.Black
        Me.M4.Location = New System.Drawing.Point(478, 142)
        Me.M4.Name = "M4"
        Me.M4.Size = New System.Drawing.Size(15, 18)
        Me.M4.TabIndex = 0
        Me.M4.Text = "0"
        '
        'G3
        '
        Me.G3.AutoSize = True
        Me.G3.BackColor = System.Drawing.Color.Transparent
        Me.G3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G3.ForeColor = System.Drawing.Color.Black
        Me.G3.Location = New System.Drawing.Point(210, 142)
        Me.G3.Name = "G3"
        Me.G3.Size = New System.Drawing.Size(15, 18)
        Me.G3.TabIndex = 0
        Me.G3.Text = "0"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(382, 204)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(69, 18)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Calidades:"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(382, 142)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 18)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Géneros:"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(382, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 18)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Directores:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(43, 315)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(128, 18)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Mayores de 12 años:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(42, 376)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(146, 18)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Para todos los públicos:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(42, 253)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 18)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Mayores de 18 años:"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(382, 173)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 18)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Años:"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(382, 111)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 18)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Paises:"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(382, 235)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 18)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Formatos:"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(382, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 18)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Actores:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(43, 284)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(128, 18)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Mayores de 16 años:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(42, 345)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(128, 18)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Mayores de 07 años:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(42, 222)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(132, 18)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Películas bloqueadas:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(42, 142)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(133, 18)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Media de votaciones:"
        '
        'M3
        '
        Me.M3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.M3.AutoSize = True
        Me.M3.BackColor = System.Drawing.Color.Transparent
        Me.M3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M3.ForeColor = System.Drawing.Color.Black
        Me.M3.Location = New System.Drawing.Point(478, 111)
        Me.M3.Name = "M3"
        Me.M3.Size = New System.Drawing.Size(15, 18)
        Me.M3.TabIndex = 0
        Me.M3.Text = "0"
        '
        'G2
        '
        Me.G2.AutoSize = True
        Me.G2.BackColor = System.Drawing.Color.Transparent
        Me.G2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G2.ForeColor = System.Drawing.Color.Black
        Me.G2.Location = New System.Drawing.Point(210, 111)
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(15, 18)
        Me.G2.TabIndex = 0
        Me.G2.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(42, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 18)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Películas no vistas:"
        '
        'M1
        '
        Me.M1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.M1.AutoSize = True
        Me.M1.BackColor = System.Drawing.Color.Transparent
        Me.M1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M1.ForeColor = System.Drawing.Color.Black
        Me.M1.Location = New System.Drawing.Point(478, 49)
        Me.M1.Name = "M1"
        Me.M1.Size = New System.Drawing.Size(15, 18)
        Me.M1.TabIndex = 0
        Me.M1.Text = "0"
        '
        'M2
        '
        Me.M2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.M2.AutoSize = True
        Me.M2.BackColor = System.Drawing.Color.Transparent
        Me.M2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M2.ForeColor = System.Drawing.Color.Black
        Me.M2.Location = New System.Drawing.Point(478, 80)
        Me.M2.Name = "M2"
        Me.M2.Size = New System.Drawing.Size(15, 18)
        Me.M2.TabIndex = 0
        Me.M2.Text = "0"
        '
        'G0
        '
        Me.G0.AutoSize = True
        Me.G0.BackColor = System.Drawing.Color.Transparent
        Me.G0.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G0.ForeColor = System.Drawing.Color.Black
        Me.G0.Location = New System.Drawing.Point(210, 49)
        Me.G0.Name = "G0"
        Me.G0.Size = New System.Drawing.Size(15, 18)
        Me.G0.TabIndex = 0
        Me.G0.Text = "0"
        '
        'G1
        '
        Me.G1.AutoSize = True
        Me.G1.BackColor = System.Drawing.Color.Transparent
        Me.G1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.G1.ForeColor = System.Drawing.Color.Black
        Me.G1.Location = New System.Drawing.Point(210, 80)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(15, 18)
        Me.G1.TabIndex = 0
        Me.G1.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(42, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 18)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Total películas:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(42, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Películas valoradas"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(359, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(162, 22)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Contenido del listado"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Green
        Me.Label16.Location = New System.Drawing.Point(20, 186)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(181, 22)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Calificaciones generales"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(20, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Valores generales"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lista1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(666, 480)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Puntuación"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lista1
        '
        Me.lista1.AllowUserToAddRows = False
        Me.lista1.AllowUserToDeleteRows = False
        Me.lista1.AllowUserToResizeColumns = False
        Me.lista1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lista1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.lista1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lista1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lista1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.a1, Me.a2})
        Me.lista1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lista1.Location = New System.Drawing.Point(3, 3)
        Me.lista1.MultiSelect = False
        Me.lista1.Name = "lista1"
        Me.lista1.ReadOnly = True
        Me.lista1.RowHeadersVisible = False
        Me.lista1.Size = New System.Drawing.Size(660, 474)
        Me.lista1.TabIndex = 0
        '
        'a1
        '
        Me.a1.HeaderText = "Dato"
        Me.a1.Name = "a1"
        Me.a1.ReadOnly = True
        '
        'a2
        '
        Me.a2.HeaderText = "Cantidad"
        Me.a2.Name = "a2"
        Me.a2.ReadOnly = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.lista7)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(666, 480)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Reparto"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'lista7
        '
        Me.lista7.AllowUserToAddRows = False
        Me.lista7.AllowUserToDeleteRows = False
        Me.lista7.AllowUserToResizeColumns = False
        Me.lista7.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lista7.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.lista7.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lista7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lista7.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.h1, Me.h2})
        Me.lista7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lista7.Location = New System.Drawing.Point(0, 0)
        Me.lista7.MultiSelect = False
        Me.lista7.Name = "lista7"
        Me.lista7.ReadOnly = True
        Me.lista7.RowHeadersVisible = False
        Me.lista7.Size = New System.Drawing.Size(666, 480)
        Me.lista7.TabIndex = 2
        '
        'h1
        '
        Me.h1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.h1.HeaderText = "Dato"
        Me.h1.Name = "h1"
        Me.h1.ReadOnly = True
        Me.h1.Width = 58
        '
        'h2
        '
        Me.h2.HeaderText = "Cantidad"
        Me.h2.Name = "h2"
        Me.h2.ReadOnly = True
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.lista8)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(666, 480)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Director"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'lista8
        '
        Me.lista8.AllowUserToAddRows = False
        Me.lista8.AllowUserToDeleteRows = False
        Me.lista8.AllowUserToResizeColumns = False
        Me.lista8.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lista8.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.lista8.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lista8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lista8.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.i1, Me.i2})
        Me.lista8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lista8.Location = New System.Drawing.Point(0, 0)
        Me.lista8.MultiSelect = False
        Me.lista8.Name = "lista8"
        Me.lista8.ReadOnly = True
        Me.lista8.RowHeadersVisible = False
        Me.lista8.Size = New System.Drawing.Size(666, 480)
        Me.lista8.TabIndex = 2
        '
        'i1
        '
        Me.i1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.i1.HeaderText = "Dato"
        Me.i1.Name = "i1"
        Me.i1.ReadOnly = True
        Me.i1.Width = 58
        '
        'i2
        '
        Me.i2.HeaderText = "Cantidad"
        Me.i2.Name = "i2"
        Me.i2.ReadOnly = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lista2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(666, 480)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "País"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lista2
        '
        Me.lista2.AllowUserToAddRows = False
        Me.lista2.AllowUserToDeleteRows = False
        Me.lista2.AllowUserToResizeColumns = False
        Me.lista2.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lista2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.lista2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lista2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lista2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.b1, Me.b2})
        Me.lista2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lista2.Location = New System.Drawing.Point(3, 3)
        Me.lista2.MultiSelect = False
        Me.lista2.Name = "lista2"
        Me.lista2.ReadOnly = True
        Me.lista2.RowHeadersVisible = False
        Me.lista2.Size = New System.Drawing.Size(660, 474)
        Me.lista2.TabIndex = 1
        '
        'b1
        '
        Me.b1.HeaderText = "Dato"
        Me.b1.Name = "b1"
        Me.b1.ReadOnly = True
        '
        'b2
        '
        Me.b2.HeaderText = "Cantidad"
        Me.b2.Name = "b2"
        Me.b2.ReadOnly = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lista3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(666, 480)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Género"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lista3
        '
        Me.lista3.AllowUserToAddRows = False
        Me.lista3.AllowUserToDeleteRows = False
        Me.lista3.AllowUserToResizeColumns = False
        Me.lista3.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lista3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.lista3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lista3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lista3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c1, Me.c2})
        Me.lista3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lista3.Location = New System.Drawing.Point(0, 0)
        Me.lista3.MultiSelect = False
        Me.lista3.Name = "lista3"
        Me.lista3.ReadOnly = True
        Me.lista3.RowHeadersVisible = False
        Me.lista3.Size = New System.Drawing.Size(666, 480)
        Me.lista3.TabIndex = 1
        '
        'c1
        '
        Me.c1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.c1.HeaderText = "Dato"
        Me.c1.Name = "c1"
        Me.c1.ReadOnly = True
        Me.c1.Width = 58
        '
        'c2
        '
        Me.c2.HeaderText = "Cantidad"
        Me.c2.Name = "c2"
        Me.c2.ReadOnly = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lista4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(666, 480)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Año"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lista4
        '
        Me.lista4.AllowUserToAddRows = False
        Me.lista4.AllowUserToDeleteRows = False
        Me.lista4.AllowUserToResizeColumns = False
        Me.lista4.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lista4.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.lista4.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lista4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lista4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.d1, Me.d2})
        Me.lista4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lista4.Location = New System.Drawing.Point(0, 0)
        Me.lista4.MultiSelect = False
        Me.lista4.Name = "lista4"
        Me.lista4.ReadOnly = True
        Me.lista4.RowHeadersVisible = False
        Me.lista4.Size = New System.Drawing.Size(666, 480)
        Me.lista4.TabIndex = 1
        '
        'd1
        '
        Me.d1.HeaderText = "Dato"
        Me.d1.Name = "d1"
        Me.d1.ReadOnly = True
        '
        'd2
        '
        Me.d2.HeaderText = "Cantidad"
        Me.d2.Name = "d2"
        Me.d2.ReadOnly = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.lista5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(666, 480)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Calidad"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lista5
        '
        Me.lista5.AllowUserToAddRows = False
        Me.lista5.AllowUserToDeleteRows = False
        Me.lista5.AllowUserToResizeColumns = False
        Me.lista5.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lista5.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.lista5.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lista5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lista5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.e1, Me.e2})
        Me.lista5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lista5.Location = New System.Drawing.Point(0, 0)
        Me.lista5.MultiSelect = False
        Me.lista5.Name = "lista5"
        Me.lista5.ReadOnly = True
        Me.lista5.RowHeadersVisible = False
        Me.lista5.Size = New System.Drawing.Size(666, 480)
        Me.lista5.TabIndex = 1
        '
        'e1
        '
        Me.e1.HeaderText = "Dato"
        Me.e1.Name = "e1"
        Me.e1.ReadOnly = True
        '
        'e2
        '
        Me.e2.HeaderText = "Cantidad"
        Me.e2.Name = "e2"
        Me.e2.ReadOnly = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.lista6)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(666, 480)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Formato"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'lista6
        '
        Me.lista6.AllowUserToAddRows = False
        Me.lista6.AllowUserToDeleteRows = False
        Me.lista6.AllowUserToResizeColumns = False
        Me.lista6.AllowUserToResizeRows = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lista6.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.lista6.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lista6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lista6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.f1, Me.f2})
        Me.lista6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lista6.Location = New System.Drawing.Point(0, 0)
        Me.lista6.MultiSelect = False
        Me.lista6.Name = "lista6"
        Me.lista6.ReadOnly = True
        Me.lista6.RowHeadersVisible = False
        Me.lista6.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.lista6.Size = New System.Drawing.Size(666, 480)
        Me.lista6.TabIndex = 1
        '
        'f1
        '
        Me.f1.HeaderText = "Dato"
        Me.f1.Name = "f1"
        Me.f1.ReadOnly = True
        '
        'f2
        '
        Me.f2.HeaderText = "Cantidad"
        Me.f2.Name = "f2"
        Me.f2.ReadOnly = True
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Button2)
        Me.TabPage10.Controls.Add(Me.Button1)
        Me.TabPage10.Controls.Add(Me.categoria)
        Me.TabPage10.Controls.Add(Me.pcfg)
        Me.TabPage10.Controls.Add(Me.Label19)
        Me.TabPage10.Controls.Add(Me.Panel2)
        Me.TabPage10.Controls.Add(Me.pcfgHIDE)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(666, 480)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Gráficos"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(131, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(153, 28)
        Me.Button2.TabIndex = 34
        Me.Button2.Text = "Guardar gráfico actual.."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(16, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(109, 28)
        Me.Button1.TabIndex = 34
        Me.Button1.Text = "Reiniciar visor.."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'categoria
        '
        Me.categoria.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.categoria.BackColor = System.Drawing.Color.White
        Me.categoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.categoria.ForeColor = System.Drawing.Color.Black
        Me.categoria.FormattingEnabled = True
        Me.categoria.Items.AddRange(New Object() {"General > Peliculas", "General > Resúmen", "General > Calificación", "Puntuación", "Reparto", "Director", "País", "Género", "Año", "Calidad", "Formato"})
        Me.categoria.Location = New System.Drawing.Point(479, 11)
        Me.categoria.Name = "categoria"
        Me.categoria.Size = New System.Drawing.Size(170, 26)
        Me.categoria.TabIndex = 33
        '
        'pcfg
        '
        Me.pcfg.Controls.Add(Me.vistasPredefinidas)
        Me.pcfg.Controls.Add(Me.trkThickness)
        Me.pcfg.Controls.Add(Me.Label29)
        Me.pcfg.Controls.Add(Me.trkIncline)
        Me.pcfg.Controls.Add(Me.Label30)
        Me.pcfg.Controls.Add(Me.Label31)
        Me.pcfg.Controls.Add(Me.trkRotation)
        Me.pcfg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pcfg.Location = New System.Drawing.Point(0, 431)
        Me.pcfg.Name = "pcfg"
        Me.pcfg.Size = New System.Drawing.Size(666, 49)
        Me.pcfg.TabIndex = 30
        '
        'vistasPredefinidas
        '
        Me.vistasPredefinidas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vistasPredefinidas.BackColor = System.Drawing.Color.White
        Me.vistasPredefinidas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.vistasPredefinidas.ForeColor = System.Drawing.Color.Black
        Me.vistasPredefinidas.FormattingEnabled = True
        Me.vistasPredefinidas.Items.AddRange(New Object() {"Vista 1", "Vista 2", "Vista 3", "Vista 4", "Vista 5", "Vista 6"})
        Me.vistasPredefinidas.Location = New System.Drawing.Point(550, 8)
        Me.vistasPredefinidas.Name = "vistasPredefinidas"
        Me.vistasPredefinidas.Size = New System.Drawing.Size(99, 26)
        Me.vistasPredefinidas.TabIndex = 35
        '
        'trkThickness
        '
        Me.trkThickness.BackColor = System.Drawing.Color.White
        Me.trkThickness.Location = New System.Drawing.Point(416, 9)
        Me.trkThickness.Maximum = 200
        Me.trkThickness.Name = "trkThickness"
        Me.trkThickness.Size = New System.Drawing.Size(102, 45)
        Me.trkThickness.TabIndex = 33
        Me.trkThickness.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkThickness.Value = 1
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(367, 11)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(45, 18)
        Me.Label29.TabIndex = 32
        Me.Label29.Text = "Grosor"
        '
        'trkIncline
        '
        Me.trkIncline.BackColor = System.Drawing.Color.White
        Me.trkIncline.Location = New System.Drawing.Point(261, 9)
        Me.trkIncline.Maximum = 89
        Me.trkIncline.Minimum = 1
        Me.trkIncline.Name = "trkIncline"
        Me.trkIncline.Size = New System.Drawing.Size(102, 45)
        Me.trkIncline.TabIndex = 31
        Me.trkIncline.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkIncline.Value = 1
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(189, 11)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(68, 18)
        Me.Label30.TabIndex = 30
        Me.Label30.Text = "Inclinación"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(22, 11)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(57, 18)
        Me.Label31.TabIndex = 28
        Me.Label31.Text = "Rotación"
        '
        'trkRotation
        '
        Me.trkRotation.BackColor = System.Drawing.Color.White
        Me.trkRotation.Location = New System.Drawing.Point(83, 9)
        Me.trkRotation.Maximum = 360
        Me.trkRotation.Name = "trkRotation"
        Me.trkRotation.Size = New System.Drawing.Size(102, 45)
        Me.trkRotation.TabIndex = 29
        Me.trkRotation.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(409, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 18)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "Categoría:"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PieChart1)
        Me.Panel2.Location = New System.Drawing.Point(17, 47)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(633, 366)
        Me.Panel2.TabIndex = 1
        '
        'PieChart1
        '
        Me.PieChart1.BackColor = System.Drawing.Color.White
        Me.PieChart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PieChart1.ForeColor = System.Drawing.Color.Black
        Me.PieChart1.Location = New System.Drawing.Point(0, 0)
        Me.PieChart1.Name = "PieChart1"
        Me.PieChart1.Radius = 200.0!
        Me.PieChart1.Size = New System.Drawing.Size(631, 364)
        Me.PieChart1.TabIndex = 0
        Me.PieChart1.Text = "PieChart1"
        Me.PieChart1.TextDisplayMode = Nexus.Windows.Forms.PieChart.TextDisplayTypes.Always
        Me.PieChart1.Thickness = 10.0!
        '
        'pcfgHIDE
        '
        Me.pcfgHIDE.BackColor = System.Drawing.Color.Maroon
        Me.pcfgHIDE.Controls.Add(Me.chkShowEdges)
        Me.pcfgHIDE.Controls.Add(Me.chkAutoSizeRadius)
        Me.pcfgHIDE.Controls.Add(Me.chkShowToolTips)
        Me.pcfgHIDE.Controls.Add(Me.trkRadius)
        Me.pcfgHIDE.Controls.Add(Me.trkSurfaceBrightness)
        Me.pcfgHIDE.Controls.Add(Me.Label28)
        Me.pcfgHIDE.Controls.Add(Me.Label22)
        Me.pcfgHIDE.Controls.Add(Me.Label25)
        Me.pcfgHIDE.Controls.Add(Me.trkFocusedSurfaceBrightness)
        Me.pcfgHIDE.Controls.Add(Me.Label20)
        Me.pcfgHIDE.Controls.Add(Me.Label27)
        Me.pcfgHIDE.Controls.Add(Me.trkFocusedEdgeBrightness)
        Me.pcfgHIDE.Controls.Add(Me.trkSurfaceTransparency)
        Me.pcfgHIDE.Controls.Add(Me.Label24)
        Me.pcfgHIDE.Controls.Add(Me.Label26)
        Me.pcfgHIDE.Controls.Add(Me.trkEdgeBrightness)
        Me.pcfgHIDE.Controls.Add(Me.trkFocusedSurfaceTransparency)
        Me.pcfgHIDE.Location = New System.Drawing.Point(3, 202)
        Me.pcfgHIDE.Name = "pcfgHIDE"
        Me.pcfgHIDE.Size = New System.Drawing.Size(377, 197)
        Me.pcfgHIDE.TabIndex = 1
        Me.pcfgHIDE.Visible = False
        '
        'chkShowEdges
        '
        Me.chkShowEdges.AutoSize = True
        Me.chkShowEdges.BackColor = System.Drawing.Color.Transparent
        Me.chkShowEdges.ForeColor = System.Drawing.Color.White
        Me.chkShowEdges.Location = New System.Drawing.Point(128, 157)
        Me.chkShowEdges.Name = "chkShowEdges"
        Me.chkShowEdges.Size = New System.Drawing.Size(92, 22)
        Me.chkShowEdges.TabIndex = 37
        Me.chkShowEdges.Text = "Show edges"
        Me.chkShowEdges.UseVisualStyleBackColor = False
        '
        'chkAutoSizeRadius
        '
        Me.chkAutoSizeRadius.AutoSize = True
        Me.chkAutoSizeRadius.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoSizeRadius.ForeColor = System.Drawing.Color.White
        Me.chkAutoSizeRadius.Location = New System.Drawing.Point(226, 157)
        Me.chkAutoSizeRadius.Name = "chkAutoSizeRadius"
        Me.chkAutoSizeRadius.Size = New System.Drawing.Size(114, 22)
        Me.chkAutoSizeRadius.TabIndex = 34
        Me.chkAutoSizeRadius.Text = "Auto size radius"
        Me.chkAutoSizeRadius.UseVisualStyleBackColor = False
        '
        'chkShowToolTips
        '
        Me.chkShowToolTips.AutoSize = True
        Me.chkShowToolTips.BackColor = System.Drawing.Color.Transparent
        Me.chkShowToolTips.ForeColor = System.Drawing.Color.White
        Me.chkShowToolTips.Location = New System.Drawing.Point(16, 157)
        Me.chkShowToolTips.Name = "chkShowToolTips"
        Me.chkShowToolTips.Size = New System.Drawing.Size(106, 22)
        Me.chkShowToolTips.TabIndex = 38
        Me.chkShowToolTips.Text = "Show tool tips"
        Me.chkShowToolTips.UseVisualStyleBackColor = False
        '
        'trkRadius
        '
        Me.trkRadius.BackColor = System.Drawing.Color.Maroon
        Me.trkRadius.Location = New System.Drawing.Point(264, 28)
        Me.trkRadius.Maximum = 1500
        Me.trkRadius.Minimum = 10
        Me.trkRadius.Name = "trkRadius"
        Me.trkRadius.Size = New System.Drawing.Size(98, 45)
        Me.trkRadius.TabIndex = 36
        Me.trkRadius.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkRadius.Value = 10
        '
        'trkSurfaceBrightness
        '
        Me.trkSurfaceBrightness.BackColor = System.Drawing.Color.Maroon
        Me.trkSurfaceBrightness.Location = New System.Drawing.Point(13, 122)
        Me.trkSurfaceBrightness.Maximum = 100
        Me.trkSurfaceBrightness.Minimum = -100
        Me.trkSurfaceBrightness.Name = "trkSurfaceBrightness"
        Me.trkSurfaceBrightness.Size = New System.Drawing.Size(127, 45)
        Me.trkSurfaceBrightness.TabIndex = 48
        Me.trkSurfaceBrightness.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(262, 9)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(43, 18)
        Me.Label28.TabIndex = 35
        Me.Label28.Text = "Radius"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(11, 103)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(111, 18)
        Me.Label22.TabIndex = 47
        Me.Label22.Text = "Surface Brightness"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(11, 54)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(95, 18)
        Me.Label25.TabIndex = 43
        Me.Label25.Text = "Edge Brightness"
        '
        'trkFocusedSurfaceBrightness
        '
        Me.trkFocusedSurfaceBrightness.BackColor = System.Drawing.Color.Maroon
        Me.trkFocusedSurfaceBrightness.Location = New System.Drawing.Point(148, 122)
        Me.trkFocusedSurfaceBrightness.Maximum = 100
        Me.trkFocusedSurfaceBrightness.Minimum = -100
        Me.trkFocusedSurfaceBrightness.Name = "trkFocusedSurfaceBrightness"
        Me.trkFocusedSurfaceBrightness.Size = New System.Drawing.Size(110, 45)
        Me.trkFocusedSurfaceBrightness.TabIndex = 50
        Me.trkFocusedSurfaceBrightness.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkFocusedSurfaceBrightness.Value = 30
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(146, 103)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 18)
        Me.Label20.TabIndex = 49
        Me.Label20.Text = "(focused)"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(11, 9)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(129, 18)
        Me.Label27.TabIndex = 39
        Me.Label27.Text = "Surface Transparency"
        '
        'trkFocusedEdgeBrightness
        '
        Me.trkFocusedEdgeBrightness.BackColor = System.Drawing.Color.Maroon
        Me.trkFocusedEdgeBrightness.Location = New System.Drawing.Point(148, 73)
        Me.trkFocusedEdgeBrightness.Maximum = 100
        Me.trkFocusedEdgeBrightness.Minimum = -100
        Me.trkFocusedEdgeBrightness.Name = "trkFocusedEdgeBrightness"
        Me.trkFocusedEdgeBrightness.Size = New System.Drawing.Size(110, 45)
        Me.trkFocusedEdgeBrightness.TabIndex = 46
        Me.trkFocusedEdgeBrightness.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkFocusedEdgeBrightness.Value = -30
        '
        'trkSurfaceTransparency
        '
        Me.trkSurfaceTransparency.BackColor = System.Drawing.Color.Maroon
        Me.trkSurfaceTransparency.Location = New System.Drawing.Point(14, 30)
        Me.trkSurfaceTransparency.Maximum = 100
        Me.trkSurfaceTransparency.Name = "trkSurfaceTransparency"
        Me.trkSurfaceTransparency.Size = New System.Drawing.Size(126, 45)
        Me.trkSurfaceTransparency.TabIndex = 40
        Me.trkSurfaceTransparency.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkSurfaceTransparency.Value = 10
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(146, 54)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 18)
        Me.Label24.TabIndex = 45
        Me.Label24.Text = "(focused)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(146, 9)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 18)
        Me.Label26.TabIndex = 41
        Me.Label26.Text = "(focused)"
        '
        'trkEdgeBrightness
        '
        Me.trkEdgeBrightness.BackColor = System.Drawing.Color.Maroon
        Me.trkEdgeBrightness.Location = New System.Drawing.Point(14, 75)
        Me.trkEdgeBrightness.Maximum = 100
        Me.trkEdgeBrightness.Minimum = -100
        Me.trkEdgeBrightness.Name = "trkEdgeBrightness"
        Me.trkEdgeBrightness.Size = New System.Drawing.Size(126, 45)
        Me.trkEdgeBrightness.TabIndex = 44
        Me.trkEdgeBrightness.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkEdgeBrightness.Value = -30
        '
        'trkFocusedSurfaceTransparency
        '
        Me.trkFocusedSurfaceTransparency.BackColor = System.Drawing.Color.Maroon
        Me.trkFocusedSurfaceTransparency.Location = New System.Drawing.Point(148, 28)
        Me.trkFocusedSurfaceTransparency.Maximum = 100
        Me.trkFocusedSurfaceTransparency.Name = "trkFocusedSurfaceTransparency"
        Me.trkFocusedSurfaceTransparency.Size = New System.Drawing.Size(110, 45)
        Me.trkFocusedSurfaceTransparency.TabIndex = 42
        Me.trkFocusedSurfaceTransparency.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkFocusedSurfaceTransparency.Value = 40
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Ayuda adicional"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.estado})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 595)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(724, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 7
        '
        'estado
        '
        Me.estado.BackColor = System.Drawing.Color.Transparent
        Me.estado.Name = "estado"
        Me.estado.Size = New System.Drawing.Size(32, 17)
        Me.estado.Text = "Listo"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Contiene)
        Me.Panel1.Controls.Add(Me.aviso)
        Me.Panel1.Controls.Add(Me.btn_filtrar_x_seleccion)
        Me.Panel1.Controls.Add(Me.extend_imagen)
        Me.Panel1.Location = New System.Drawing.Point(9, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(705, 59)
        Me.Panel1.TabIndex = 21
        '
        'aviso
        '
        Me.aviso.AutoSize = True
        Me.aviso.BackColor = System.Drawing.Color.Transparent
        Me.aviso.Font = New System.Drawing.Font("Trebuchet MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso.ForeColor = System.Drawing.Color.White
        Me.aviso.Location = New System.Drawing.Point(67, 15)
        Me.aviso.Name = "aviso"
        Me.aviso.Size = New System.Drawing.Size(122, 27)
        Me.aviso.TabIndex = 30
        Me.aviso.Text = "Estadísticas"
        '
        'extend_imagen
        '
        Me.extend_imagen.BackColor = System.Drawing.Color.Transparent
        Me.extend_imagen.Image = CType(resources.GetObject("extend_imagen.Image"), System.Drawing.Image)
        Me.extend_imagen.Location = New System.Drawing.Point(13, 5)
        Me.extend_imagen.Name = "extend_imagen"
        Me.extend_imagen.Size = New System.Drawing.Size(50, 50)
        Me.extend_imagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.extend_imagen.TabIndex = 29
        Me.extend_imagen.TabStop = False
        '
        'Estadísticas
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(724, 617)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Tabs)
        Me.Controls.Add(Me.StatusStrip1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(730, 645)
        Me.MinimumSize = New System.Drawing.Size(730, 645)
        Me.Name = "Estadísticas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer"
        Me.Tabs.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.lista1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.lista7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.lista8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.lista2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.lista3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.lista4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.lista5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.lista6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.pcfg.ResumeLayout(False)
        Me.pcfg.PerformLayout()
        CType(Me.trkThickness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkIncline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkRotation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.pcfgHIDE.ResumeLayout(False)
        Me.pcfgHIDE.PerformLayout()
        CType(Me.trkRadius, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkSurfaceBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkFocusedSurfaceBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkFocusedEdgeBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkSurfaceTransparency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkEdgeBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkFocusedSurfaceTransparency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.extend_imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Contiene As System.Windows.Forms.CheckBox
    Friend WithEvents btn_filtrar_x_seleccion As System.Windows.Forms.Button
    Friend WithEvents Tabs As System.Windows.Forms.TabControl
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents M7 As System.Windows.Forms.Label
    Friend WithEvents M6 As System.Windows.Forms.Label
    Friend WithEvents G7 As System.Windows.Forms.Label
    Friend WithEvents G9 As System.Windows.Forms.Label
    Friend WithEvents G5 As System.Windows.Forms.Label
    Friend WithEvents M5 As System.Windows.Forms.Label
    Friend WithEvents G6 As System.Windows.Forms.Label
    Friend WithEvents G8 As System.Windows.Forms.Label
    Friend WithEvents G4 As System.Windows.Forms.Label
    Friend WithEvents M4 As System.Windows.Forms.Label
    Friend WithEvents G3 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents M3 As System.Windows.Forms.Label
    Friend WithEvents G2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents M1 As System.Windows.Forms.Label
    Friend WithEvents M2 As System.Windows.Forms.Label
    Friend WithEvents G0 As System.Windows.Forms.Label
    Friend WithEvents G1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lista1 As System.Windows.Forms.DataGridView
    Friend WithEvents a1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents a2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents lista7 As System.Windows.Forms.DataGridView
    Friend WithEvents h1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents h2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents lista8 As System.Windows.Forms.DataGridView
    Friend WithEvents i1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents i2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lista2 As System.Windows.Forms.DataGridView
    Friend WithEvents b1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents b2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lista3 As System.Windows.Forms.DataGridView
    Friend WithEvents c1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lista4 As System.Windows.Forms.DataGridView
    Friend WithEvents d1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents lista5 As System.Windows.Forms.DataGridView
    Friend WithEvents e1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents e2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents lista6 As System.Windows.Forms.DataGridView
    Friend WithEvents f1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents f2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents categoria As System.Windows.Forms.ComboBox
    Friend WithEvents pcfg As System.Windows.Forms.Panel
    Friend WithEvents vistasPredefinidas As System.Windows.Forms.ComboBox
    Friend WithEvents trkThickness As System.Windows.Forms.TrackBar
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents trkIncline As System.Windows.Forms.TrackBar
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents trkRotation As System.Windows.Forms.TrackBar
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PieChart1 As Nexus.Windows.Forms.PieChart
    Friend WithEvents pcfgHIDE As System.Windows.Forms.Panel
    Friend WithEvents chkShowEdges As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoSizeRadius As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowToolTips As System.Windows.Forms.CheckBox
    Friend WithEvents trkRadius As System.Windows.Forms.TrackBar
    Friend WithEvents trkSurfaceBrightness As System.Windows.Forms.TrackBar
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents trkFocusedSurfaceBrightness As System.Windows.Forms.TrackBar
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents trkFocusedEdgeBrightness As System.Windows.Forms.TrackBar
    Friend WithEvents trkSurfaceTransparency As System.Windows.Forms.TrackBar
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents trkEdgeBrightness As System.Windows.Forms.TrackBar
    Friend WithEvents trkFocusedSurfaceTransparency As System.Windows.Forms.TrackBar
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents estado As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents aviso As System.Windows.Forms.Label
    Friend WithEvents extend_imagen As System.Windows.Forms.PictureBox
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents tcontrol As System.Windows.Forms.Timer
End Class
