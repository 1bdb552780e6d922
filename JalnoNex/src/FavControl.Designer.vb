<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FavControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FavControl))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.CARTEL_CANTIDAD = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.CARTEL_TITULO = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pcontenedor = New System.Windows.Forms.Panel()
        Me.tcontrol = New System.Windows.Forms.Timer(Me.components)
        Me.directorios = New System.Windows.Forms.ComboBox()
        Me.ptop = New System.Windows.Forms.Panel()
        Me.opc_puntuadas = New System.Windows.Forms.CheckBox()
        Me.opc_random = New System.Windows.Forms.CheckBox()
        Me.actualizar = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.last_titulo = New System.Windows.Forms.Label()
        Me.last_sinopsis = New System.Windows.Forms.RichTextBox()
        Me.last_poster = New System.Windows.Forms.PictureBox()
        Me.opc_topmost = New System.Windows.Forms.CheckBox()
        Me.pinfo = New System.Windows.Forms.Panel()
        Me.btn_refresh = New System.Windows.Forms.Button()
        Me.btn_del_all = New System.Windows.Forms.Button()
        Me.btn_del = New System.Windows.Forms.Button()
        Me.btn_play = New System.Windows.Forms.Button()
        Me.modos = New System.Windows.Forms.ComboBox()
        Me.actores = New System.Windows.Forms.ComboBox()
        Me.tipo_recom = New System.Windows.Forms.Label()
        Me.aviso_generico = New System.Windows.Forms.Label()
        Me.nombres = New System.Windows.Forms.ComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip1.SuspendLayout()
        Me.ptop.SuspendLayout()
        CType(Me.last_poster, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pinfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CARTEL_CANTIDAD, Me.ToolStripStatusLabel1, Me.CARTEL_TITULO})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 404)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(775, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "status"
        '
        'CARTEL_CANTIDAD
        '
        Me.CARTEL_CANTIDAD.BackColor = System.Drawing.Color.Transparent
        Me.CARTEL_CANTIDAD.Name = "CARTEL_CANTIDAD"
        Me.CARTEL_CANTIDAD.Size = New System.Drawing.Size(65, 17)
        Me.CARTEL_CANTIDAD.Text = "Películas: 0"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(588, 17)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'CARTEL_TITULO
        '
        Me.CARTEL_TITULO.BackColor = System.Drawing.Color.Transparent
        Me.CARTEL_TITULO.Name = "CARTEL_TITULO"
        Me.CARTEL_TITULO.Size = New System.Drawing.Size(107, 17)
        Me.CARTEL_TITULO.Text = "Nada seleccionado"
        '
        'pcontenedor
        '
        Me.pcontenedor.BackColor = System.Drawing.Color.Transparent
        Me.pcontenedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcontenedor.Location = New System.Drawing.Point(0, 240)
        Me.pcontenedor.Name = "pcontenedor"
        Me.pcontenedor.Size = New System.Drawing.Size(775, 164)
        Me.pcontenedor.TabIndex = 4
        '
        'tcontrol
        '
        '
        'directorios
        '
        Me.directorios.BackColor = System.Drawing.Color.Navy
        Me.directorios.FormattingEnabled = True
        Me.directorios.Location = New System.Drawing.Point(23, 2)
        Me.directorios.Name = "directorios"
        Me.directorios.Size = New System.Drawing.Size(52, 24)
        Me.directorios.TabIndex = 0
        Me.directorios.Visible = False
        '
        'ptop
        '
        Me.ptop.BackColor = System.Drawing.Color.Transparent
        Me.ptop.BackgroundImage = CType(resources.GetObject("ptop.BackgroundImage"), System.Drawing.Image)
        Me.ptop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ptop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ptop.Controls.Add(Me.opc_puntuadas)
        Me.ptop.Controls.Add(Me.opc_random)
        Me.ptop.Controls.Add(Me.actualizar)
        Me.ptop.Controls.Add(Me.Label1)
        Me.ptop.Controls.Add(Me.last_titulo)
        Me.ptop.Controls.Add(Me.last_sinopsis)
        Me.ptop.Controls.Add(Me.directorios)
        Me.ptop.Controls.Add(Me.last_poster)
        Me.ptop.Dock = System.Windows.Forms.DockStyle.Top
        Me.ptop.Location = New System.Drawing.Point(0, 0)
        Me.ptop.Name = "ptop"
        Me.ptop.Size = New System.Drawing.Size(775, 168)
        Me.ptop.TabIndex = 6
        Me.ptop.TabStop = True
        Me.ptop.Visible = False
        '
        'opc_puntuadas
        '
        Me.opc_puntuadas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.opc_puntuadas.AutoSize = True
        Me.opc_puntuadas.Checked = True
        Me.opc_puntuadas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opc_puntuadas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc_puntuadas.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opc_puntuadas.ForeColor = System.Drawing.Color.White
        Me.opc_puntuadas.Location = New System.Drawing.Point(446, 4)
        Me.opc_puntuadas.Name = "opc_puntuadas"
        Me.opc_puntuadas.Size = New System.Drawing.Size(150, 22)
        Me.opc_puntuadas.TabIndex = 6
        Me.opc_puntuadas.TabStop = False
        Me.opc_puntuadas.Text = "Mostrar las puntuadas"
        Me.ToolTip1.SetToolTip(Me.opc_puntuadas, "Se incluiran los títulos ya puntuados.")
        Me.opc_puntuadas.UseVisualStyleBackColor = True
        '
        'opc_random
        '
        Me.opc_random.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.opc_random.AutoSize = True
        Me.opc_random.Checked = True
        Me.opc_random.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opc_random.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc_random.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opc_random.ForeColor = System.Drawing.Color.White
        Me.opc_random.Location = New System.Drawing.Point(337, 4)
        Me.opc_random.Name = "opc_random"
        Me.opc_random.Size = New System.Drawing.Size(103, 22)
        Me.opc_random.TabIndex = 5
        Me.opc_random.TabStop = False
        Me.opc_random.Text = "Lista variable"
        Me.ToolTip1.SetToolTip(Me.opc_random, "La lista se rellenará de forma aleatoria.")
        Me.opc_random.UseVisualStyleBackColor = True
        '
        'actualizar
        '
        Me.actualizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.actualizar.AutoSize = True
        Me.actualizar.Checked = True
        Me.actualizar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.actualizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.actualizar.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.actualizar.ForeColor = System.Drawing.Color.White
        Me.actualizar.Location = New System.Drawing.Point(602, 4)
        Me.actualizar.Name = "actualizar"
        Me.actualizar.Size = New System.Drawing.Size(162, 22)
        Me.actualizar.TabIndex = 4
        Me.actualizar.TabStop = False
        Me.actualizar.Text = "Actualizar al reproducir"
        Me.ToolTip1.SetToolTip(Me.actualizar, "Al reproducir un archivo la lista" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "se actualizará automáticamente.")
        Me.actualizar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.GreenYellow
        Me.Label1.Location = New System.Drawing.Point(137, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Último título:"
        '
        'last_titulo
        '
        Me.last_titulo.AutoSize = True
        Me.last_titulo.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.last_titulo.ForeColor = System.Drawing.Color.White
        Me.last_titulo.Location = New System.Drawing.Point(237, 30)
        Me.last_titulo.Name = "last_titulo"
        Me.last_titulo.Size = New System.Drawing.Size(111, 20)
        Me.last_titulo.TabIndex = 2
        Me.last_titulo.Text = "-----------------"
        '
        'last_sinopsis
        '
        Me.last_sinopsis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.last_sinopsis.BackColor = System.Drawing.Color.Lavender
        Me.last_sinopsis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.last_sinopsis.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.last_sinopsis.ForeColor = System.Drawing.Color.Black
        Me.last_sinopsis.Location = New System.Drawing.Point(141, 53)
        Me.last_sinopsis.Name = "last_sinopsis"
        Me.last_sinopsis.ReadOnly = True
        Me.last_sinopsis.Size = New System.Drawing.Size(616, 97)
        Me.last_sinopsis.TabIndex = 1
        Me.last_sinopsis.TabStop = False
        Me.last_sinopsis.Text = ""
        '
        'last_poster
        '
        Me.last_poster.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.last_poster.Cursor = System.Windows.Forms.Cursors.Hand
        Me.last_poster.Location = New System.Drawing.Point(23, 15)
        Me.last_poster.Name = "last_poster"
        Me.last_poster.Size = New System.Drawing.Size(100, 135)
        Me.last_poster.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.last_poster.TabIndex = 0
        Me.last_poster.TabStop = False
        Me.ToolTip1.SetToolTip(Me.last_poster, "Haz clic aquí para cargar este título.")
        '
        'opc_topmost
        '
        Me.opc_topmost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.opc_topmost.BackColor = System.Drawing.Color.Transparent
        Me.opc_topmost.Checked = True
        Me.opc_topmost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opc_topmost.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc_topmost.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opc_topmost.ForeColor = System.Drawing.Color.Black
        Me.opc_topmost.Image = CType(resources.GetObject("opc_topmost.Image"), System.Drawing.Image)
        Me.opc_topmost.Location = New System.Drawing.Point(720, 2)
        Me.opc_topmost.Name = "opc_topmost"
        Me.opc_topmost.Size = New System.Drawing.Size(37, 29)
        Me.opc_topmost.TabIndex = 6
        Me.opc_topmost.TabStop = False
        Me.ToolTip1.SetToolTip(Me.opc_topmost, "Mantener en primer plano")
        Me.opc_topmost.UseVisualStyleBackColor = False
        '
        'pinfo
        '
        Me.pinfo.BackColor = System.Drawing.Color.Black
        Me.pinfo.BackgroundImage = My.Resources.Resources.patron
        Me.pinfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pinfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pinfo.Controls.Add(Me.btn_refresh)
        Me.pinfo.Controls.Add(Me.btn_del_all)
        Me.pinfo.Controls.Add(Me.btn_del)
        Me.pinfo.Controls.Add(Me.btn_play)
        Me.pinfo.Controls.Add(Me.modos)
        Me.pinfo.Controls.Add(Me.actores)
        Me.pinfo.Controls.Add(Me.tipo_recom)
        Me.pinfo.Controls.Add(Me.aviso_generico)
        Me.pinfo.Controls.Add(Me.nombres)
        Me.pinfo.Controls.Add(Me.opc_topmost)
        Me.pinfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pinfo.Location = New System.Drawing.Point(0, 168)
        Me.pinfo.Name = "pinfo"
        Me.pinfo.Size = New System.Drawing.Size(775, 72)
        Me.pinfo.TabIndex = 7
        '
        'btn_refresh
        '
        Me.btn_refresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_refresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_refresh.Image = CType(resources.GetObject("btn_refresh.Image"), System.Drawing.Image)
        Me.btn_refresh.Location = New System.Drawing.Point(637, 29)
        Me.btn_refresh.Name = "btn_refresh"
        Me.btn_refresh.Size = New System.Drawing.Size(30, 30)
        Me.btn_refresh.TabIndex = 6
        Me.btn_refresh.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_refresh, "Actualizar lista actual")
        Me.btn_refresh.UseVisualStyleBackColor = True
        Me.btn_refresh.Visible = False
        '
        'btn_del_all
        '
        Me.btn_del_all.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_del_all.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_del_all.Image = CType(resources.GetObject("btn_del_all.Image"), System.Drawing.Image)
        Me.btn_del_all.Location = New System.Drawing.Point(727, 29)
        Me.btn_del_all.Name = "btn_del_all"
        Me.btn_del_all.Size = New System.Drawing.Size(30, 30)
        Me.btn_del_all.TabIndex = 5
        Me.btn_del_all.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_del_all, "Borrar toda la lista..")
        Me.btn_del_all.UseVisualStyleBackColor = True
        '
        'btn_del
        '
        Me.btn_del.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_del.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_del.Image = CType(resources.GetObject("btn_del.Image"), System.Drawing.Image)
        Me.btn_del.Location = New System.Drawing.Point(697, 29)
        Me.btn_del.Name = "btn_del"
        Me.btn_del.Size = New System.Drawing.Size(30, 30)
        Me.btn_del.TabIndex = 4
        Me.btn_del.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_del, "Borrar título seleccionado")
        Me.btn_del.UseVisualStyleBackColor = True
        '
        'btn_play
        '
        Me.btn_play.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_play.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_play.Image = CType(resources.GetObject("btn_play.Image"), System.Drawing.Image)
        Me.btn_play.Location = New System.Drawing.Point(667, 29)
        Me.btn_play.Name = "btn_play"
        Me.btn_play.Size = New System.Drawing.Size(30, 30)
        Me.btn_play.TabIndex = 3
        Me.btn_play.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_play, "Reproducir")
        Me.btn_play.UseVisualStyleBackColor = True
        '
        'modos
        '
        Me.modos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.modos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.modos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.modos.FormattingEnabled = True
        Me.modos.Items.AddRange(New Object() {"Por título", "Por reparto", "Por director", "Por género", "Por país", "Por año"})
        Me.modos.Location = New System.Drawing.Point(518, 32)
        Me.modos.Name = "modos"
        Me.modos.Size = New System.Drawing.Size(118, 24)
        Me.modos.TabIndex = 0
        Me.modos.TabStop = False
        Me.modos.Visible = False
        '
        'actores
        '
        Me.actores.Cursor = System.Windows.Forms.Cursors.Hand
        Me.actores.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.actores.FormattingEnabled = True
        Me.actores.Location = New System.Drawing.Point(274, 33)
        Me.actores.Name = "actores"
        Me.actores.Size = New System.Drawing.Size(155, 24)
        Me.actores.TabIndex = 0
        Me.actores.TabStop = False
        Me.actores.Visible = False
        '
        'tipo_recom
        '
        Me.tipo_recom.AutoSize = True
        Me.tipo_recom.BackColor = System.Drawing.Color.Transparent
        Me.tipo_recom.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tipo_recom.ForeColor = System.Drawing.Color.Black
        Me.tipo_recom.Location = New System.Drawing.Point(202, 8)
        Me.tipo_recom.Name = "tipo_recom"
        Me.tipo_recom.Size = New System.Drawing.Size(64, 20)
        Me.tipo_recom.TabIndex = 2
        Me.tipo_recom.Text = "Reparto"
        '
        'aviso_generico
        '
        Me.aviso_generico.AutoSize = True
        Me.aviso_generico.BackColor = System.Drawing.Color.Transparent
        Me.aviso_generico.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso_generico.ForeColor = System.Drawing.Color.Blue
        Me.aviso_generico.Location = New System.Drawing.Point(8, 8)
        Me.aviso_generico.Name = "aviso_generico"
        Me.aviso_generico.Size = New System.Drawing.Size(196, 20)
        Me.aviso_generico.TabIndex = 2
        Me.aviso_generico.Text = "Títulos recomendados por:"
        '
        'nombres
        '
        Me.nombres.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nombres.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.nombres.FormattingEnabled = True
        Me.nombres.Location = New System.Drawing.Point(12, 33)
        Me.nombres.Name = "nombres"
        Me.nombres.Size = New System.Drawing.Size(252, 24)
        Me.nombres.TabIndex = 0
        Me.nombres.TabStop = False
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Ayuda adicional"
        '
        'FavControl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.pcontenedor)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.pinfo)
        Me.Controls.Add(Me.ptop)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "FavControl"
        Me.Size = New System.Drawing.Size(775, 426)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ptop.ResumeLayout(False)
        Me.ptop.PerformLayout()
        CType(Me.last_poster, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pinfo.ResumeLayout(False)
        Me.pinfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents CARTEL_CANTIDAD As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CARTEL_TITULO As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pcontenedor As System.Windows.Forms.Panel
    Friend WithEvents tcontrol As System.Windows.Forms.Timer
    Friend WithEvents directorios As System.Windows.Forms.ComboBox
    Friend WithEvents ptop As System.Windows.Forms.Panel
    Friend WithEvents last_poster As System.Windows.Forms.PictureBox
    Friend WithEvents last_sinopsis As System.Windows.Forms.RichTextBox
    Friend WithEvents last_titulo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pinfo As System.Windows.Forms.Panel
    Friend WithEvents btn_play As System.Windows.Forms.Button
    Friend WithEvents actores As System.Windows.Forms.ComboBox
    Friend WithEvents tipo_recom As System.Windows.Forms.Label
    Friend WithEvents aviso_generico As System.Windows.Forms.Label
    Friend WithEvents nombres As System.Windows.Forms.ComboBox
    Friend WithEvents btn_del_all As System.Windows.Forms.Button
    Friend WithEvents btn_del As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents actualizar As System.Windows.Forms.CheckBox
    Friend WithEvents btn_refresh As System.Windows.Forms.Button
    Friend WithEvents modos As System.Windows.Forms.ComboBox
    Friend WithEvents opc_random As System.Windows.Forms.CheckBox
    Friend WithEvents opc_puntuadas As System.Windows.Forms.CheckBox
    Friend WithEvents opc_topmost As CheckBox
End Class
