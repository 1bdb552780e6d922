<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Export2HTML
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Export2HTML))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SIZE3 = New System.Windows.Forms.RadioButton()
        Me.SIZE1 = New System.Windows.Forms.RadioButton()
        Me.Imagenes = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SIZE2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btn_select = New System.Windows.Forms.Button()
        Me.RUTA = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.SinSinopsis = New System.Windows.Forms.CheckBox()
        Me.SinImagenes = New System.Windows.Forms.CheckBox()
        Me.MReparto = New System.Windows.Forms.CheckBox()
        Me.MAño = New System.Windows.Forms.CheckBox()
        Me.MGenero = New System.Windows.Forms.CheckBox()
        Me.MPais = New System.Windows.Forms.CheckBox()
        Me.MDirector = New System.Windows.Forms.CheckBox()
        Me.MPuntuacion = New System.Windows.Forms.CheckBox()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.SFD = New System.Windows.Forms.SaveFileDialog()
        Me.tcontrol = New System.Windows.Forms.Timer(Me.components)
        Me.GDiseño = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.c10 = New System.Windows.Forms.RadioButton()
        Me.c5 = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.c9 = New System.Windows.Forms.RadioButton()
        Me.c4 = New System.Windows.Forms.RadioButton()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.c8 = New System.Windows.Forms.RadioButton()
        Me.c3 = New System.Windows.Forms.RadioButton()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.c7 = New System.Windows.Forms.RadioButton()
        Me.c2 = New System.Windows.Forms.RadioButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.c6 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.c1 = New System.Windows.Forms.RadioButton()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GDiseño.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.SIZE3)
        Me.GroupBox1.Controls.Add(Me.SIZE1)
        Me.GroupBox1.Controls.Add(Me.Imagenes)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.SIZE2)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Green
        Me.GroupBox1.Location = New System.Drawing.Point(310, 122)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(293, 161)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Imagenes"
        '
        'SIZE3
        '
        Me.SIZE3.AutoSize = True
        Me.SIZE3.Checked = True
        Me.SIZE3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SIZE3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SIZE3.ForeColor = System.Drawing.Color.Black
        Me.SIZE3.Location = New System.Drawing.Point(22, 60)
        Me.SIZE3.Name = "SIZE3"
        Me.SIZE3.Size = New System.Drawing.Size(117, 22)
        Me.SIZE3.TabIndex = 29
        Me.SIZE3.TabStop = True
        Me.SIZE3.Text = "Tamaño grande"
        Me.SIZE3.UseVisualStyleBackColor = True
        '
        'SIZE1
        '
        Me.SIZE1.AutoSize = True
        Me.SIZE1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SIZE1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SIZE1.ForeColor = System.Drawing.Color.Maroon
        Me.SIZE1.Location = New System.Drawing.Point(22, 116)
        Me.SIZE1.Name = "SIZE1"
        Me.SIZE1.Size = New System.Drawing.Size(126, 22)
        Me.SIZE1.TabIndex = 29
        Me.SIZE1.Text = "Tamaño pequeño"
        Me.SIZE1.UseVisualStyleBackColor = True
        '
        'Imagenes
        '
        Me.Imagenes.AutoSize = True
        Me.Imagenes.Checked = True
        Me.Imagenes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Imagenes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Imagenes.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Imagenes.ForeColor = System.Drawing.Color.Black
        Me.Imagenes.Location = New System.Drawing.Point(22, 31)
        Me.Imagenes.Name = "Imagenes"
        Me.Imagenes.Size = New System.Drawing.Size(152, 22)
        Me.Imagenes.TabIndex = 0
        Me.Imagenes.TabStop = False
        Me.Imagenes.Text = "Mostrar las imagenes"
        Me.Imagenes.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(165, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 18)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "[240x340]"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(165, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 18)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "[386x548]"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(165, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 18)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "[121x165]"
        '
        'SIZE2
        '
        Me.SIZE2.AutoSize = True
        Me.SIZE2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SIZE2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SIZE2.ForeColor = System.Drawing.Color.Maroon
        Me.SIZE2.Location = New System.Drawing.Point(22, 88)
        Me.SIZE2.Name = "SIZE2"
        Me.SIZE2.Size = New System.Drawing.Size(127, 22)
        Me.SIZE2.TabIndex = 29
        Me.SIZE2.Text = "Tamaño mediano"
        Me.SIZE2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.btn_select)
        Me.GroupBox2.Controls.Add(Me.RUTA)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Green
        Me.GroupBox2.Location = New System.Drawing.Point(11, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(592, 69)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Indica donde exportar los datos"
        '
        'btn_select
        '
        Me.btn_select.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_select.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_select.ForeColor = System.Drawing.Color.Black
        Me.btn_select.Image = CType(resources.GetObject("btn_select.Image"), System.Drawing.Image)
        Me.btn_select.Location = New System.Drawing.Point(545, 25)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(32, 32)
        Me.btn_select.TabIndex = 7
        Me.btn_select.TabStop = False
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'RUTA
        '
        Me.RUTA.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.RUTA.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystemDirectories
        Me.RUTA.BackColor = System.Drawing.Color.Lavender
        Me.RUTA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RUTA.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RUTA.ForeColor = System.Drawing.Color.Black
        Me.RUTA.Location = New System.Drawing.Point(20, 31)
        Me.RUTA.Name = "RUTA"
        Me.RUTA.ReadOnly = True
        Me.RUTA.Size = New System.Drawing.Size(517, 20)
        Me.RUTA.TabIndex = 0
        Me.RUTA.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.SinSinopsis)
        Me.GroupBox3.Controls.Add(Me.SinImagenes)
        Me.GroupBox3.Controls.Add(Me.MReparto)
        Me.GroupBox3.Controls.Add(Me.MAño)
        Me.GroupBox3.Controls.Add(Me.MGenero)
        Me.GroupBox3.Controls.Add(Me.MPais)
        Me.GroupBox3.Controls.Add(Me.MDirector)
        Me.GroupBox3.Controls.Add(Me.MPuntuacion)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Green
        Me.GroupBox3.Location = New System.Drawing.Point(11, 122)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(293, 267)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Indica las restricciones"
        '
        'SinSinopsis
        '
        Me.SinSinopsis.AutoSize = True
        Me.SinSinopsis.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SinSinopsis.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinSinopsis.ForeColor = System.Drawing.Color.Maroon
        Me.SinSinopsis.Location = New System.Drawing.Point(34, 227)
        Me.SinSinopsis.Name = "SinSinopsis"
        Me.SinSinopsis.Size = New System.Drawing.Size(217, 22)
        Me.SinSinopsis.TabIndex = 1
        Me.SinSinopsis.TabStop = False
        Me.SinSinopsis.Text = "No exportar las filas sin sinopsis"
        Me.SinSinopsis.UseVisualStyleBackColor = True
        '
        'SinImagenes
        '
        Me.SinImagenes.AutoSize = True
        Me.SinImagenes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SinImagenes.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SinImagenes.ForeColor = System.Drawing.Color.Maroon
        Me.SinImagenes.Location = New System.Drawing.Point(34, 199)
        Me.SinImagenes.Name = "SinImagenes"
        Me.SinImagenes.Size = New System.Drawing.Size(226, 22)
        Me.SinImagenes.TabIndex = 0
        Me.SinImagenes.TabStop = False
        Me.SinImagenes.Text = "No exportar las filas sin imagenes"
        Me.SinImagenes.UseVisualStyleBackColor = True
        '
        'MReparto
        '
        Me.MReparto.AutoSize = True
        Me.MReparto.Checked = True
        Me.MReparto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MReparto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MReparto.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MReparto.ForeColor = System.Drawing.Color.Black
        Me.MReparto.Location = New System.Drawing.Point(34, 171)
        Me.MReparto.Name = "MReparto"
        Me.MReparto.Size = New System.Drawing.Size(119, 22)
        Me.MReparto.TabIndex = 0
        Me.MReparto.TabStop = False
        Me.MReparto.Text = "Mostrar reparto"
        Me.MReparto.UseVisualStyleBackColor = True
        '
        'MAño
        '
        Me.MAño.AutoSize = True
        Me.MAño.Checked = True
        Me.MAño.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MAño.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MAño.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MAño.ForeColor = System.Drawing.Color.Black
        Me.MAño.Location = New System.Drawing.Point(34, 143)
        Me.MAño.Name = "MAño"
        Me.MAño.Size = New System.Drawing.Size(97, 22)
        Me.MAño.TabIndex = 0
        Me.MAño.TabStop = False
        Me.MAño.Text = "Mostrar año"
        Me.MAño.UseVisualStyleBackColor = True
        '
        'MGenero
        '
        Me.MGenero.AutoSize = True
        Me.MGenero.Checked = True
        Me.MGenero.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MGenero.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MGenero.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MGenero.ForeColor = System.Drawing.Color.Black
        Me.MGenero.Location = New System.Drawing.Point(34, 115)
        Me.MGenero.Name = "MGenero"
        Me.MGenero.Size = New System.Drawing.Size(116, 22)
        Me.MGenero.TabIndex = 0
        Me.MGenero.TabStop = False
        Me.MGenero.Text = "Mostrar género"
        Me.MGenero.UseVisualStyleBackColor = True
        '
        'MPais
        '
        Me.MPais.AutoSize = True
        Me.MPais.Checked = True
        Me.MPais.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MPais.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MPais.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MPais.ForeColor = System.Drawing.Color.Black
        Me.MPais.Location = New System.Drawing.Point(34, 87)
        Me.MPais.Name = "MPais"
        Me.MPais.Size = New System.Drawing.Size(100, 22)
        Me.MPais.TabIndex = 0
        Me.MPais.TabStop = False
        Me.MPais.Text = "Mostrar país"
        Me.MPais.UseVisualStyleBackColor = True
        '
        'MDirector
        '
        Me.MDirector.AutoSize = True
        Me.MDirector.Checked = True
        Me.MDirector.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MDirector.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MDirector.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MDirector.ForeColor = System.Drawing.Color.Black
        Me.MDirector.Location = New System.Drawing.Point(34, 59)
        Me.MDirector.Name = "MDirector"
        Me.MDirector.Size = New System.Drawing.Size(122, 22)
        Me.MDirector.TabIndex = 0
        Me.MDirector.TabStop = False
        Me.MDirector.Text = "Mostrar director"
        Me.MDirector.UseVisualStyleBackColor = True
        '
        'MPuntuacion
        '
        Me.MPuntuacion.AutoSize = True
        Me.MPuntuacion.Checked = True
        Me.MPuntuacion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MPuntuacion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MPuntuacion.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MPuntuacion.ForeColor = System.Drawing.Color.Black
        Me.MPuntuacion.Location = New System.Drawing.Point(34, 31)
        Me.MPuntuacion.Name = "MPuntuacion"
        Me.MPuntuacion.Size = New System.Drawing.Size(193, 22)
        Me.MPuntuacion.TabIndex = 0
        Me.MPuntuacion.TabStop = False
        Me.MPuntuacion.Text = "Mostrar puntuación personal"
        Me.MPuntuacion.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cancel.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cancel.ForeColor = System.Drawing.Color.Black
        Me.btn_cancel.Image = CType(resources.GetObject("btn_cancel.Image"), System.Drawing.Image)
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(19, 20)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(156, 32)
        Me.btn_cancel.TabIndex = 7
        Me.btn_cancel.TabStop = False
        Me.btn_cancel.Text = "Cancelar"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ok.Enabled = False
        Me.btn_ok.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ok.ForeColor = System.Drawing.Color.Black
        Me.btn_ok.Image = CType(resources.GetObject("btn_ok.Image"), System.Drawing.Image)
        Me.btn_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ok.Location = New System.Drawing.Point(418, 20)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(156, 32)
        Me.btn_ok.TabIndex = 7
        Me.btn_ok.TabStop = False
        Me.btn_ok.Text = "Aceptar"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.btn_ok)
        Me.GroupBox5.Controls.Add(Me.btn_cancel)
        Me.GroupBox5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Green
        Me.GroupBox5.Location = New System.Drawing.Point(11, 390)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(592, 63)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        '
        'SFD
        '
        '
        'tcontrol
        '
        '
        'GDiseño
        '
        Me.GDiseño.BackColor = System.Drawing.Color.Transparent
        Me.GDiseño.Controls.Add(Me.Panel6)
        Me.GDiseño.Controls.Add(Me.Panel5)
        Me.GDiseño.Controls.Add(Me.c10)
        Me.GDiseño.Controls.Add(Me.c5)
        Me.GDiseño.Controls.Add(Me.Panel7)
        Me.GDiseño.Controls.Add(Me.Panel4)
        Me.GDiseño.Controls.Add(Me.c9)
        Me.GDiseño.Controls.Add(Me.c4)
        Me.GDiseño.Controls.Add(Me.Panel8)
        Me.GDiseño.Controls.Add(Me.Panel3)
        Me.GDiseño.Controls.Add(Me.c8)
        Me.GDiseño.Controls.Add(Me.c3)
        Me.GDiseño.Controls.Add(Me.Panel9)
        Me.GDiseño.Controls.Add(Me.Panel2)
        Me.GDiseño.Controls.Add(Me.c7)
        Me.GDiseño.Controls.Add(Me.c2)
        Me.GDiseño.Controls.Add(Me.Panel10)
        Me.GDiseño.Controls.Add(Me.c6)
        Me.GDiseño.Controls.Add(Me.Panel1)
        Me.GDiseño.Controls.Add(Me.c1)
        Me.GDiseño.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GDiseño.ForeColor = System.Drawing.Color.Green
        Me.GDiseño.Location = New System.Drawing.Point(310, 286)
        Me.GDiseño.Name = "GDiseño"
        Me.GDiseño.Size = New System.Drawing.Size(293, 103)
        Me.GDiseño.TabIndex = 2
        Me.GDiseño.TabStop = False
        Me.GDiseño.Text = "Diseño"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Black
        Me.Panel6.Location = New System.Drawing.Point(255, 63)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(20, 20)
        Me.Panel6.TabIndex = 39
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.SlateGray
        Me.Panel5.Location = New System.Drawing.Point(255, 34)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(20, 20)
        Me.Panel5.TabIndex = 32
        '
        'c10
        '
        Me.c10.AutoSize = True
        Me.c10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c10.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c10.ForeColor = System.Drawing.Color.Black
        Me.c10.Location = New System.Drawing.Point(235, 66)
        Me.c10.Name = "c10"
        Me.c10.Size = New System.Drawing.Size(14, 13)
        Me.c10.TabIndex = 37
        Me.c10.UseVisualStyleBackColor = True
        '
        'c5
        '
        Me.c5.AutoSize = True
        Me.c5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c5.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c5.ForeColor = System.Drawing.Color.Black
        Me.c5.Location = New System.Drawing.Point(235, 37)
        Me.c5.Name = "c5"
        Me.c5.Size = New System.Drawing.Size(14, 13)
        Me.c5.TabIndex = 31
        Me.c5.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.DarkOrange
        Me.Panel7.Location = New System.Drawing.Point(203, 63)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(20, 20)
        Me.Panel7.TabIndex = 40
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Panel4.Location = New System.Drawing.Point(203, 34)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(20, 20)
        Me.Panel4.TabIndex = 32
        '
        'c9
        '
        Me.c9.AutoSize = True
        Me.c9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c9.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c9.ForeColor = System.Drawing.Color.Black
        Me.c9.Location = New System.Drawing.Point(183, 66)
        Me.c9.Name = "c9"
        Me.c9.Size = New System.Drawing.Size(14, 13)
        Me.c9.TabIndex = 38
        Me.c9.UseVisualStyleBackColor = True
        '
        'c4
        '
        Me.c4.AutoSize = True
        Me.c4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c4.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c4.ForeColor = System.Drawing.Color.Black
        Me.c4.Location = New System.Drawing.Point(183, 37)
        Me.c4.Name = "c4"
        Me.c4.Size = New System.Drawing.Size(14, 13)
        Me.c4.TabIndex = 31
        Me.c4.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.MediumVioletRed
        Me.Panel8.Location = New System.Drawing.Point(149, 63)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(20, 20)
        Me.Panel8.TabIndex = 41
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.DarkCyan
        Me.Panel3.Location = New System.Drawing.Point(149, 34)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(20, 20)
        Me.Panel3.TabIndex = 32
        '
        'c8
        '
        Me.c8.AutoSize = True
        Me.c8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c8.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c8.ForeColor = System.Drawing.Color.Black
        Me.c8.Location = New System.Drawing.Point(129, 66)
        Me.c8.Name = "c8"
        Me.c8.Size = New System.Drawing.Size(14, 13)
        Me.c8.TabIndex = 36
        Me.c8.UseVisualStyleBackColor = True
        '
        'c3
        '
        Me.c3.AutoSize = True
        Me.c3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c3.ForeColor = System.Drawing.Color.Black
        Me.c3.Location = New System.Drawing.Point(129, 37)
        Me.c3.Name = "c3"
        Me.c3.Size = New System.Drawing.Size(14, 13)
        Me.c3.TabIndex = 31
        Me.c3.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.MediumPurple
        Me.Panel9.Location = New System.Drawing.Point(96, 63)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(20, 20)
        Me.Panel9.TabIndex = 42
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Firebrick
        Me.Panel2.ForeColor = System.Drawing.Color.Firebrick
        Me.Panel2.Location = New System.Drawing.Point(96, 34)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(20, 20)
        Me.Panel2.TabIndex = 32
        '
        'c7
        '
        Me.c7.AutoSize = True
        Me.c7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c7.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c7.ForeColor = System.Drawing.Color.Black
        Me.c7.Location = New System.Drawing.Point(76, 66)
        Me.c7.Name = "c7"
        Me.c7.Size = New System.Drawing.Size(14, 13)
        Me.c7.TabIndex = 35
        Me.c7.UseVisualStyleBackColor = True
        '
        'c2
        '
        Me.c2.AutoSize = True
        Me.c2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c2.ForeColor = System.Drawing.Color.Black
        Me.c2.Location = New System.Drawing.Point(76, 37)
        Me.c2.Name = "c2"
        Me.c2.Size = New System.Drawing.Size(14, 13)
        Me.c2.TabIndex = 31
        Me.c2.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Navy
        Me.Panel10.Location = New System.Drawing.Point(42, 63)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(20, 20)
        Me.Panel10.TabIndex = 34
        '
        'c6
        '
        Me.c6.AutoSize = True
        Me.c6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c6.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c6.ForeColor = System.Drawing.Color.Black
        Me.c6.Location = New System.Drawing.Point(22, 66)
        Me.c6.Name = "c6"
        Me.c6.Size = New System.Drawing.Size(14, 13)
        Me.c6.TabIndex = 33
        Me.c6.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Green
        Me.Panel1.Location = New System.Drawing.Point(42, 34)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(20, 20)
        Me.Panel1.TabIndex = 30
        '
        'c1
        '
        Me.c1.AutoSize = True
        Me.c1.Checked = True
        Me.c1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c1.ForeColor = System.Drawing.Color.Black
        Me.c1.Location = New System.Drawing.Point(22, 37)
        Me.c1.Name = "c1"
        Me.c1.Size = New System.Drawing.Size(14, 13)
        Me.c1.TabIndex = 29
        Me.c1.TabStop = True
        Me.c1.UseVisualStyleBackColor = True
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.BackgroundImage = My.Resources.Resources.fmin
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label4)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(616, 42)
        Me.Panel11.TabIndex = 45
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(12, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(282, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Indica las características del catálogo"
        '
        'Export2HTML
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.patron
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(616, 467)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.GDiseño)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(622, 493)
        Me.MinimumSize = New System.Drawing.Size(622, 493)
        Me.Name = "Export2HTML"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Exportar catálogo"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GDiseño.ResumeLayout(False)
        Me.GDiseño.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RUTA As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents SinImagenes As System.Windows.Forms.CheckBox
    Friend WithEvents MDirector As System.Windows.Forms.CheckBox
    Friend WithEvents MPuntuacion As System.Windows.Forms.CheckBox
    Friend WithEvents MGenero As System.Windows.Forms.CheckBox
    Friend WithEvents MPais As System.Windows.Forms.CheckBox
    Friend WithEvents MReparto As System.Windows.Forms.CheckBox
    Friend WithEvents MAño As System.Windows.Forms.CheckBox
    Friend WithEvents SIZE1 As System.Windows.Forms.RadioButton
    Friend WithEvents SIZE2 As System.Windows.Forms.RadioButton
    Friend WithEvents SIZE3 As System.Windows.Forms.RadioButton
    Friend WithEvents Imagenes As System.Windows.Forms.CheckBox
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tcontrol As System.Windows.Forms.Timer
    Friend WithEvents GDiseño As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents c10 As System.Windows.Forms.RadioButton
    Friend WithEvents c5 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents c9 As System.Windows.Forms.RadioButton
    Friend WithEvents c4 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents c8 As System.Windows.Forms.RadioButton
    Friend WithEvents c3 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents c7 As System.Windows.Forms.RadioButton
    Friend WithEvents c2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents c6 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents c1 As System.Windows.Forms.RadioButton
    Friend WithEvents SinSinopsis As System.Windows.Forms.CheckBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
