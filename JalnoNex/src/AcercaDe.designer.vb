<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AcercaDe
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AcercaDe))
        Me.logo = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ID_OFICIAL3 = New System.Windows.Forms.Label()
        Me.ID_OFICIAL2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CM_dirs = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmBtn1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowDir = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmBtn2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmBtn3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ID_SAFECREATIVE = New System.Windows.Forms.PictureBox()
        Me.ID_PROGRAMA = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ID_OFICIAL = New System.Windows.Forms.Label()
        Me.ID_DRS = New System.Windows.Forms.Label()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.CM_dirs.SuspendLayout()
        CType(Me.ID_SAFECREATIVE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'logo
        '
        Me.logo.BackColor = System.Drawing.Color.Transparent
        Me.logo.Dock = System.Windows.Forms.DockStyle.Top
        Me.logo.Location = New System.Drawing.Point(0, 0)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(570, 268)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.logo.TabIndex = 2
        Me.logo.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.patron
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 268)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(570, 329)
        Me.Panel1.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.PictureBox4)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.PictureBox3)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Font = New System.Drawing.Font("Trebuchet MS", 11.25!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Purple
        Me.GroupBox2.Location = New System.Drawing.Point(15, 89)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(541, 147)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Detalles de la licencia"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(486, 22)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 49
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Ver licencia de usuario final..")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(25, 26)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 48
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(65, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(347, 18)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "NO se puede copiar y distribuir sin autorización del autor."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(25, 102)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 48
        Me.PictureBox3.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(65, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(359, 18)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "NO se puede hacer uso comercial sin autorización del autor."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(25, 64)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 48
        Me.PictureBox2.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(65, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(396, 18)
        Me.Label6.TabIndex = 47
        Me.Label6.Text = "NO se pueden hacer trabajos derivados sin autorización del autor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("Trebuchet MS", 11.25!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Purple
        Me.GroupBox1.Location = New System.Drawing.Point(15, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(541, 68)
        Me.GroupBox1.TabIndex = 49
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Licencia"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(22, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(465, 36)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Todos los derechos reservados." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esta obra está p" & _
            "rotegida por las leyes de copyright y tratados internacionales."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.ID_OFICIAL3)
        Me.GroupBox3.Controls.Add(Me.ID_OFICIAL2)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Font = New System.Drawing.Font("Trebuchet MS", 11.25!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Purple
        Me.GroupBox3.Location = New System.Drawing.Point(15, 239)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(541, 80)
        Me.GroupBox3.TabIndex = 49
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Información acerca del autor"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(285, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 18)
        Me.Label12.TabIndex = 47
        Me.Label12.Text = "Soporte:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(343, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(172, 18)
        Me.Label11.TabIndex = 47
        Me.Label11.Text = "ayuda@estudioboreal.example"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(19, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 18)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Información:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(102, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 18)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "info@estudioboreal.example"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ID_OFICIAL3
        '
        Me.ID_OFICIAL3.AutoSize = True
        Me.ID_OFICIAL3.BackColor = System.Drawing.Color.Transparent
        Me.ID_OFICIAL3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ID_OFICIAL3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID_OFICIAL3.ForeColor = System.Drawing.Color.Blue
        Me.ID_OFICIAL3.Location = New System.Drawing.Point(391, 28)
        Me.ID_OFICIAL3.Name = "ID_OFICIAL3"
        Me.ID_OFICIAL3.Size = New System.Drawing.Size(131, 18)
        Me.ID_OFICIAL3.TabIndex = 47
        Me.ID_OFICIAL3.Text = "Carlos Ortega Ruiz"
        Me.ID_OFICIAL3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ID_OFICIAL2
        '
        Me.ID_OFICIAL2.AutoSize = True
        Me.ID_OFICIAL2.BackColor = System.Drawing.Color.Transparent
        Me.ID_OFICIAL2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ID_OFICIAL2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID_OFICIAL2.ForeColor = System.Drawing.Color.Blue
        Me.ID_OFICIAL2.Location = New System.Drawing.Point(127, 28)
        Me.ID_OFICIAL2.Name = "ID_OFICIAL2"
        Me.ID_OFICIAL2.Size = New System.Drawing.Size(126, 18)
        Me.ID_OFICIAL2.TabIndex = 47
        Me.ID_OFICIAL2.Text = "Estudio Boreal"
        Me.ID_OFICIAL2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(285, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(106, 18)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "Programado por:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(19, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 18)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Desarrollado por:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CM_dirs
        '
        Me.CM_dirs.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmBtn1, Me.ShowDir, Me.cmBtn2, Me.cmBtn3})
        Me.CM_dirs.Name = "CM_dirs"
        Me.CM_dirs.Size = New System.Drawing.Size(264, 92)
        '
        'cmBtn1
        '
        Me.cmBtn1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmBtn1.ForeColor = System.Drawing.Color.Black
        Me.cmBtn1.Name = "cmBtn1"
        Me.cmBtn1.Size = New System.Drawing.Size(263, 22)
        Me.cmBtn1.Text = "1.Cargar última ubicación.."
        '
        'ShowDir
        '
        Me.ShowDir.Enabled = False
        Me.ShowDir.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowDir.Name = "ShowDir"
        Me.ShowDir.Size = New System.Drawing.Size(263, 22)
        Me.ShowDir.Text = "$$DIR"
        Me.ShowDir.Visible = False
        '
        'cmBtn2
        '
        Me.cmBtn2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmBtn2.ForeColor = System.Drawing.Color.Black
        Me.cmBtn2.Name = "cmBtn2"
        Me.cmBtn2.Size = New System.Drawing.Size(263, 22)
        Me.cmBtn2.Text = "2.Cargar ubicación por defecto.."
        '
        'cmBtn3
        '
        Me.cmBtn3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmBtn3.ForeColor = System.Drawing.Color.Black
        Me.cmBtn3.Name = "cmBtn3"
        Me.cmBtn3.Size = New System.Drawing.Size(263, 22)
        Me.cmBtn3.Text = "3.Cargar otra ubicación.."
        '
        'ID_SAFECREATIVE
        '
        Me.ID_SAFECREATIVE.BackColor = System.Drawing.Color.Transparent
        Me.ID_SAFECREATIVE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ID_SAFECREATIVE.Image = CType(resources.GetObject("ID_SAFECREATIVE.Image"), System.Drawing.Image)
        Me.ID_SAFECREATIVE.Location = New System.Drawing.Point(358, 199)
        Me.ID_SAFECREATIVE.Name = "ID_SAFECREATIVE"
        Me.ID_SAFECREATIVE.Size = New System.Drawing.Size(200, 50)
        Me.ID_SAFECREATIVE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ID_SAFECREATIVE.TabIndex = 4
        Me.ID_SAFECREATIVE.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ID_SAFECREATIVE, "Cargar página de información..")
        '
        'ID_PROGRAMA
        '
        Me.ID_PROGRAMA.AutoSize = True
        Me.ID_PROGRAMA.BackColor = System.Drawing.Color.Transparent
        Me.ID_PROGRAMA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ID_PROGRAMA.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID_PROGRAMA.ForeColor = System.Drawing.Color.White
        Me.ID_PROGRAMA.Location = New System.Drawing.Point(36, 229)
        Me.ID_PROGRAMA.Name = "ID_PROGRAMA"
        Me.ID_PROGRAMA.Size = New System.Drawing.Size(113, 20)
        Me.ID_PROGRAMA.TabIndex = 27
        Me.ID_PROGRAMA.Text = "1002155523969"
        Me.ToolTip1.SetToolTip(Me.ID_PROGRAMA, "Cargar página de información..")
        '
        'ID_OFICIAL
        '
        Me.ID_OFICIAL.AutoSize = True
        Me.ID_OFICIAL.BackColor = System.Drawing.Color.Transparent
        Me.ID_OFICIAL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ID_OFICIAL.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID_OFICIAL.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ID_OFICIAL.Location = New System.Drawing.Point(432, 18)
        Me.ID_OFICIAL.Name = "ID_OFICIAL"
        Me.ID_OFICIAL.Size = New System.Drawing.Size(126, 18)
        Me.ID_OFICIAL.TabIndex = 28
        Me.ID_OFICIAL.Text = "Estudio Boreal"
        '
        'ID_DRS
        '
        Me.ID_DRS.AutoSize = True
        Me.ID_DRS.BackColor = System.Drawing.Color.Transparent
        Me.ID_DRS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ID_DRS.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID_DRS.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ID_DRS.Location = New System.Drawing.Point(18, 18)
        Me.ID_DRS.Name = "ID_DRS"
        Me.ID_DRS.Size = New System.Drawing.Size(131, 18)
        Me.ID_DRS.TabIndex = 28
        Me.ID_DRS.Text = "Carlos Ortega Ruiz"
        '
        'AcercaDe
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(570, 597)
        Me.Controls.Add(Me.ID_OFICIAL)
        Me.Controls.Add(Me.ID_DRS)
        Me.Controls.Add(Me.ID_PROGRAMA)
        Me.Controls.Add(Me.ID_SAFECREATIVE)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.logo)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(576, 625)
        Me.MinimumSize = New System.Drawing.Size(576, 625)
        Me.Name = "AcercaDe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Acerca de.."
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.CM_dirs.ResumeLayout(False)
        CType(Me.ID_SAFECREATIVE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents logo As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents CM_dirs As ContextMenuStrip
    Friend WithEvents cmBtn1 As ToolStripMenuItem
    Friend WithEvents cmBtn2 As ToolStripMenuItem
    Friend WithEvents cmBtn3 As ToolStripMenuItem
    Friend WithEvents ShowDir As ToolStripMenuItem
    Friend WithEvents ID_SAFECREATIVE As PictureBox
    Friend WithEvents ID_PROGRAMA As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents ID_OFICIAL As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents ID_OFICIAL2 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents ID_OFICIAL3 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents ID_DRS As Label
End Class
