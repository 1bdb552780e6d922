<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class navegatorIMDB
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(navegatorIMDB))
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.wb_cm = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GuardarImagenActualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ptop = New System.Windows.Forms.Panel()
        Me.logo_phoenix = New System.Windows.Forms.PictureBox()
        Me.logo2 = New System.Windows.Forms.PictureBox()
        Me.pavisoInicial = New System.Windows.Forms.Panel()
        Me.closePanel = New System.Windows.Forms.PictureBox()
        Me.aviso1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.aviso2 = New System.Windows.Forms.Label()
        Me.wb_cm.SuspendLayout()
        Me.ptop.SuspendLayout()
        CType(Me.logo_phoenix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pavisoInicial.SuspendLayout()
        CType(Me.closePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'wb
        '
        Me.wb.AllowWebBrowserDrop = False
        Me.wb.ContextMenuStrip = Me.wb_cm
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.IsWebBrowserContextMenuEnabled = False
        Me.wb.Location = New System.Drawing.Point(0, 172)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = True
        Me.wb.Size = New System.Drawing.Size(912, 423)
        Me.wb.TabIndex = 44
        '
        'wb_cm
        '
        Me.wb_cm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GuardarImagenActualToolStripMenuItem})
        Me.wb_cm.Name = "wb_cm"
        Me.wb_cm.Size = New System.Drawing.Size(201, 26)
        '
        'GuardarImagenActualToolStripMenuItem
        '
        Me.GuardarImagenActualToolStripMenuItem.Name = "GuardarImagenActualToolStripMenuItem"
        Me.GuardarImagenActualToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.GuardarImagenActualToolStripMenuItem.Text = "Guardar imagen actual.."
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
        Me.ptop.Size = New System.Drawing.Size(912, 40)
        Me.ptop.TabIndex = 45
        '
        'logo_phoenix
        '
        Me.logo_phoenix.BackColor = System.Drawing.Color.Transparent
        Me.logo_phoenix.Cursor = System.Windows.Forms.Cursors.Default
        Me.logo_phoenix.Dock = System.Windows.Forms.DockStyle.Right
        Me.logo_phoenix.Image = CType(resources.GetObject("logo_phoenix.Image"), System.Drawing.Image)
        Me.logo_phoenix.Location = New System.Drawing.Point(642, 0)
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
        'pavisoInicial
        '
        Me.pavisoInicial.BackColor = System.Drawing.Color.Beige
        Me.pavisoInicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pavisoInicial.Controls.Add(Me.closePanel)
        Me.pavisoInicial.Controls.Add(Me.aviso1)
        Me.pavisoInicial.Controls.Add(Me.Label4)
        Me.pavisoInicial.Controls.Add(Me.Label3)
        Me.pavisoInicial.Controls.Add(Me.Label2)
        Me.pavisoInicial.Controls.Add(Me.Label1)
        Me.pavisoInicial.Controls.Add(Me.aviso2)
        Me.pavisoInicial.Dock = System.Windows.Forms.DockStyle.Top
        Me.pavisoInicial.Location = New System.Drawing.Point(0, 40)
        Me.pavisoInicial.Name = "pavisoInicial"
        Me.pavisoInicial.Size = New System.Drawing.Size(912, 132)
        Me.pavisoInicial.TabIndex = 46
        '
        'closePanel
        '
        Me.closePanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.closePanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.closePanel.Image = My.Resources.Resources.Cancel
        Me.closePanel.Location = New System.Drawing.Point(889, 5)
        Me.closePanel.Name = "closePanel"
        Me.closePanel.Size = New System.Drawing.Size(16, 16)
        Me.closePanel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.closePanel.TabIndex = 1
        Me.closePanel.TabStop = False
        '
        'aviso1
        '
        Me.aviso1.AutoSize = True
        Me.aviso1.Font = New System.Drawing.Font("Verdana", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso1.ForeColor = System.Drawing.Color.Green
        Me.aviso1.Location = New System.Drawing.Point(19, 9)
        Me.aviso1.Name = "aviso1"
        Me.aviso1.Size = New System.Drawing.Size(417, 18)
        Me.aviso1.TabIndex = 0
        Me.aviso1.Text = "Seleccionar una nueva imagen para la ficha actual"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(62, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(381, 14)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Es posible que no todas las imagenes sean compatibles."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(19, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 14)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Nota:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(41, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(341, 14)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "3.) Selecciona la opción 'Guardar imagen actual..'"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(41, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(407, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "2.) Con el botón derecho del ratón haz clic sobre la imagen."
        '
        'aviso2
        '
        Me.aviso2.AutoSize = True
        Me.aviso2.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso2.ForeColor = System.Drawing.Color.Black
        Me.aviso2.Location = New System.Drawing.Point(41, 36)
        Me.aviso2.Name = "aviso2"
        Me.aviso2.Size = New System.Drawing.Size(416, 14)
        Me.aviso2.TabIndex = 0
        Me.aviso2.Text = "1.) A través del buscador de Google elige la imagen deseada."
        '
        'navegatorIMDB
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(912, 595)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.pavisoInicial)
        Me.Controls.Add(Me.ptop)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "navegatorIMDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - IMDB"
        Me.wb_cm.ResumeLayout(False)
        Me.ptop.ResumeLayout(False)
        Me.ptop.PerformLayout()
        CType(Me.logo_phoenix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logo2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pavisoInicial.ResumeLayout(False)
        Me.pavisoInicial.PerformLayout()
        CType(Me.closePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents ptop As System.Windows.Forms.Panel
    Friend WithEvents logo_phoenix As System.Windows.Forms.PictureBox
    Friend WithEvents logo2 As System.Windows.Forms.PictureBox
    Friend WithEvents wb_cm As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GuardarImagenActualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pavisoInicial As System.Windows.Forms.Panel
    Friend WithEvents aviso1 As System.Windows.Forms.Label
    Friend WithEvents aviso2 As System.Windows.Forms.Label
    Friend WithEvents closePanel As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
