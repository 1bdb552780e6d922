<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestorPrestamos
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestorPrestamos))
        Me.lista = New System.Windows.Forms.DataGridView()
        Me.c1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_del = New System.Windows.Forms.Button()
        Me.aviso = New System.Windows.Forms.Label()
        Me.menu_opcs_avz = New System.Windows.Forms.MenuStrip()
        Me.MasOpciones = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerminarLosPrestamosSeleccionadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.button1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tcontrol = New System.Windows.Forms.Timer(Me.components)
        Me.ptop = New System.Windows.Forms.Panel()
        Me.logo_phoenix = New System.Windows.Forms.PictureBox()
        Me.logo2 = New System.Windows.Forms.PictureBox()
        CType(Me.lista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menu_opcs_avz.SuspendLayout()
        Me.ptop.SuspendLayout()
        CType(Me.logo_phoenix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lista
        '
        Me.lista.AllowUserToAddRows = False
        Me.lista.AllowUserToDeleteRows = False
        Me.lista.AllowUserToOrderColumns = True
        Me.lista.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lista.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.lista.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c1, Me.c2, Me.c3, Me.c4, Me.c5})
        Me.lista.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista.Location = New System.Drawing.Point(12, 87)
        Me.lista.Name = "lista"
        Me.lista.RowHeadersVisible = False
        Me.lista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.lista.Size = New System.Drawing.Size(598, 293)
        Me.lista.TabIndex = 25
        Me.lista.TabStop = False
        '
        'c1
        '
        Me.c1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.c1.HeaderText = "Título"
        Me.c1.Name = "c1"
        Me.c1.ReadOnly = True
        '
        'c2
        '
        Me.c2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.c2.HeaderText = "Prestada a"
        Me.c2.Name = "c2"
        Me.c2.ReadOnly = True
        Me.c2.Width = 87
        '
        'c3
        '
        Me.c3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.c3.HeaderText = "Fecha inicio"
        Me.c3.Name = "c3"
        Me.c3.ReadOnly = True
        Me.c3.Width = 93
        '
        'c4
        '
        Me.c4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.c4.HeaderText = "Fecha fin"
        Me.c4.Name = "c4"
        Me.c4.ReadOnly = True
        Me.c4.Width = 79
        '
        'c5
        '
        Me.c5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.c5.HeaderText = "Estado"
        Me.c5.Name = "c5"
        Me.c5.ReadOnly = True
        Me.c5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c5.Width = 67
        '
        'ToolTip1
        '
        Me.ToolTip1.BackColor = System.Drawing.Color.White
        Me.ToolTip1.ForeColor = System.Drawing.Color.Black
        '
        'btn_del
        '
        Me.btn_del.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_del.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_del.Enabled = False
        Me.btn_del.Image = CType(resources.GetObject("btn_del.Image"), System.Drawing.Image)
        Me.btn_del.Location = New System.Drawing.Point(578, 47)
        Me.btn_del.Name = "btn_del"
        Me.btn_del.Size = New System.Drawing.Size(32, 32)
        Me.btn_del.TabIndex = 26
        Me.btn_del.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_del, "[Clic] Borrar terminados." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[Ctrl+Clic] Borrar lista.")
        Me.btn_del.UseVisualStyleBackColor = True
        '
        'aviso
        '
        Me.aviso.AutoSize = True
        Me.aviso.BackColor = System.Drawing.Color.Transparent
        Me.aviso.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso.ForeColor = System.Drawing.Color.Green
        Me.aviso.Location = New System.Drawing.Point(8, 51)
        Me.aviso.Name = "aviso"
        Me.aviso.Size = New System.Drawing.Size(230, 22)
        Me.aviso.TabIndex = 28
        Me.aviso.Text = "Organiza todos tus prestamos.."
        '
        'menu_opcs_avz
        '
        Me.menu_opcs_avz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.menu_opcs_avz.BackColor = System.Drawing.Color.Transparent
        Me.menu_opcs_avz.Dock = System.Windows.Forms.DockStyle.None
        Me.menu_opcs_avz.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MasOpciones})
        Me.menu_opcs_avz.Location = New System.Drawing.Point(452, 49)
        Me.menu_opcs_avz.Name = "menu_opcs_avz"
        Me.menu_opcs_avz.Size = New System.Drawing.Size(120, 28)
        Me.menu_opcs_avz.TabIndex = 35
        Me.menu_opcs_avz.Text = "MenuStrip1"
        '
        'MasOpciones
        '
        Me.MasOpciones.BackColor = System.Drawing.Color.Transparent
        Me.MasOpciones.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TerminarLosPrestamosSeleccionadosToolStripMenuItem, Me.button1})
        Me.MasOpciones.Enabled = False
        Me.MasOpciones.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MasOpciones.ForeColor = System.Drawing.Color.Blue
        Me.MasOpciones.Name = "MasOpciones"
        Me.MasOpciones.Size = New System.Drawing.Size(112, 24)
        Me.MasOpciones.Text = "Más opciones"
        '
        'TerminarLosPrestamosSeleccionadosToolStripMenuItem
        '
        Me.TerminarLosPrestamosSeleccionadosToolStripMenuItem.Image = CType(resources.GetObject("TerminarLosPrestamosSeleccionadosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TerminarLosPrestamosSeleccionadosToolStripMenuItem.Name = "TerminarLosPrestamosSeleccionadosToolStripMenuItem"
        Me.TerminarLosPrestamosSeleccionadosToolStripMenuItem.Size = New System.Drawing.Size(336, 24)
        Me.TerminarLosPrestamosSeleccionadosToolStripMenuItem.Text = "Terminar los prestamos seleccionados.."
        '
        'button1
        '
        Me.button1.Image = CType(resources.GetObject("button1.Image"), System.Drawing.Image)
        Me.button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(336, 24)
        Me.button1.Text = "Terminar todos los prestamos.."
        '
        'ptop
        '
        Me.ptop.BackColor = System.Drawing.Color.Black
        Me.ptop.BackgroundImage = CType(resources.GetObject("ptop.BackgroundImage"), System.Drawing.Image)
        Me.ptop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ptop.Controls.Add(Me.logo_phoenix)
        Me.ptop.Controls.Add(Me.logo2)
        Me.ptop.Dock = System.Windows.Forms.DockStyle.Top
        Me.ptop.Location = New System.Drawing.Point(0, 0)
        Me.ptop.Name = "ptop"
        Me.ptop.Size = New System.Drawing.Size(622, 40)
        Me.ptop.TabIndex = 36
        '
        'logo_phoenix
        '
        Me.logo_phoenix.BackColor = System.Drawing.Color.Transparent
        Me.logo_phoenix.Cursor = System.Windows.Forms.Cursors.Default
        Me.logo_phoenix.Dock = System.Windows.Forms.DockStyle.Right
        Me.logo_phoenix.Image = CType(resources.GetObject("logo_phoenix.Image"), System.Drawing.Image)
        Me.logo_phoenix.Location = New System.Drawing.Point(352, 0)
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
        'GestorPrestamos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.JalnoNex.My.Resources.Resources.patron
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(622, 392)
        Me.Controls.Add(Me.ptop)
        Me.Controls.Add(Me.aviso)
        Me.Controls.Add(Me.btn_del)
        Me.Controls.Add(Me.lista)
        Me.Controls.Add(Me.menu_opcs_avz)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(628, 418)
        Me.Name = "GestorPrestamos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Administrador de prestamos"
        CType(Me.lista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menu_opcs_avz.ResumeLayout(False)
        Me.menu_opcs_avz.PerformLayout()
        Me.ptop.ResumeLayout(False)
        Me.ptop.PerformLayout()
        CType(Me.logo_phoenix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logo2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lista As System.Windows.Forms.DataGridView
    Friend WithEvents btn_del As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents aviso As System.Windows.Forms.Label
    Friend WithEvents menu_opcs_avz As System.Windows.Forms.MenuStrip
    Friend WithEvents MasOpciones As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents button1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tcontrol As System.Windows.Forms.Timer
    Friend WithEvents c1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TerminarLosPrestamosSeleccionadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ptop As System.Windows.Forms.Panel
    Friend WithEvents logo_phoenix As System.Windows.Forms.PictureBox
    Friend WithEvents logo2 As System.Windows.Forms.PictureBox
End Class
