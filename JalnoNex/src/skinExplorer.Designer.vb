<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class skinExplorer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(skinExplorer))
        Me.Button4 = New System.Windows.Forms.Button()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.ptop2 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.actual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.paviso = New System.Windows.Forms.Panel()
        Me.a2 = New System.Windows.Forms.Label()
        Me.a1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ptop2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.paviso.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(836, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 32)
        Me.Button4.TabIndex = 1
        Me.Button4.TabStop = False
        Me.Button4.UseVisualStyleBackColor = True
        '
        'wb
        '
        Me.wb.AllowWebBrowserDrop = False
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.IsWebBrowserContextMenuEnabled = False
        Me.wb.Location = New System.Drawing.Point(0, 38)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = True
        Me.wb.Size = New System.Drawing.Size(874, 614)
        Me.wb.TabIndex = 0
        Me.wb.Visible = False
        '
        'ptop2
        '
        Me.ptop2.BackColor = System.Drawing.Color.Black
        Me.ptop2.BackgroundImage = My.Resources.Resources.fmin
        Me.ptop2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ptop2.Controls.Add(Me.PictureBox1)
        Me.ptop2.Controls.Add(Me.Button4)
        Me.ptop2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ptop2.Location = New System.Drawing.Point(0, 0)
        Me.ptop2.Name = "ptop2"
        Me.ptop2.Size = New System.Drawing.Size(874, 38)
        Me.ptop2.TabIndex = 19
        Me.ptop2.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.actual})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 630)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(874, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 20
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'actual
        '
        Me.actual.BackColor = System.Drawing.Color.Transparent
        Me.actual.Name = "actual"
        Me.actual.Size = New System.Drawing.Size(35, 17)
        Me.actual.Text = "Listo."
        '
        'paviso
        '
        Me.paviso.BackColor = System.Drawing.Color.Transparent
        Me.paviso.BackgroundImage = CType(resources.GetObject("paviso.BackgroundImage"), System.Drawing.Image)
        Me.paviso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.paviso.Controls.Add(Me.a2)
        Me.paviso.Controls.Add(Me.a1)
        Me.paviso.Location = New System.Drawing.Point(217, 297)
        Me.paviso.Name = "paviso"
        Me.paviso.Size = New System.Drawing.Size(440, 59)
        Me.paviso.TabIndex = 21
        '
        'a2
        '
        Me.a2.AutoSize = True
        Me.a2.BackColor = System.Drawing.Color.Transparent
        Me.a2.ForeColor = System.Drawing.Color.White
        Me.a2.Location = New System.Drawing.Point(24, 34)
        Me.a2.Name = "a2"
        Me.a2.Size = New System.Drawing.Size(398, 13)
        Me.a2.TabIndex = 0
        Me.a2.Text = "Se está conectando con el servidor por favor espera unos instantes."
        '
        'a1
        '
        Me.a1.AutoSize = True
        Me.a1.BackColor = System.Drawing.Color.Transparent
        Me.a1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a1.ForeColor = System.Drawing.Color.GreenYellow
        Me.a1.Location = New System.Drawing.Point(21, 10)
        Me.a1.Name = "a1"
        Me.a1.Size = New System.Drawing.Size(246, 25)
        Me.a1.TabIndex = 0
        Me.a1.Text = "Buscando resultados.."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(270, 38)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'skinExplorer
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.patron
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(874, 652)
        Me.Controls.Add(Me.paviso)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.ptop2)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "skinExplorer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Explorador de Skins"
        Me.ptop2.ResumeLayout(False)
        Me.ptop2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.paviso.ResumeLayout(False)
        Me.paviso.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents ptop2 As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents actual As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents paviso As System.Windows.Forms.Panel
    Friend WithEvents a2 As System.Windows.Forms.Label
    Friend WithEvents a1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
