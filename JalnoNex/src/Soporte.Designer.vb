<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class soporte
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(soporte))
        Me.ptop2 = New System.Windows.Forms.Panel()
        Me.logo_phoenix = New System.Windows.Forms.PictureBox()
        Me.logo2 = New System.Windows.Forms.PictureBox()
        Me.TBC = New System.Windows.Forms.TabControl()
        Me.tp1 = New System.Windows.Forms.TabPage()
        Me.paviso = New System.Windows.Forms.Panel()
        Me.a2 = New System.Windows.Forms.Label()
        Me.a1 = New System.Windows.Forms.Label()
        Me.wbNoticias = New System.Windows.Forms.WebBrowser()
        Me.tp2 = New System.Windows.Forms.TabPage()
        Me.wbUpdates = New System.Windows.Forms.WebBrowser()
        Me.tcontrol = New System.Windows.Forms.Timer(Me.components)
        Me.ptop2.SuspendLayout()
        CType(Me.logo_phoenix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TBC.SuspendLayout()
        Me.tp1.SuspendLayout()
        Me.paviso.SuspendLayout()
        Me.tp2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ptop2
        '
        Me.ptop2.BackColor = System.Drawing.Color.Black
        Me.ptop2.BackgroundImage = CType(resources.GetObject("ptop2.BackgroundImage"), System.Drawing.Image)
        Me.ptop2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ptop2.Controls.Add(Me.logo_phoenix)
        Me.ptop2.Controls.Add(Me.logo2)
        Me.ptop2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ptop2.Location = New System.Drawing.Point(0, 0)
        Me.ptop2.Name = "ptop2"
        Me.ptop2.Size = New System.Drawing.Size(764, 40)
        Me.ptop2.TabIndex = 19
        '
        'logo_phoenix
        '
        Me.logo_phoenix.BackColor = System.Drawing.Color.Transparent
        Me.logo_phoenix.Cursor = System.Windows.Forms.Cursors.Default
        Me.logo_phoenix.Dock = System.Windows.Forms.DockStyle.Right
        Me.logo_phoenix.Image = CType(resources.GetObject("logo_phoenix.Image"), System.Drawing.Image)
        Me.logo_phoenix.Location = New System.Drawing.Point(494, 0)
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
        'TBC
        '
        Me.TBC.Controls.Add(Me.tp1)
        Me.TBC.Controls.Add(Me.tp2)
        Me.TBC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBC.Location = New System.Drawing.Point(0, 40)
        Me.TBC.Name = "TBC"
        Me.TBC.SelectedIndex = 0
        Me.TBC.Size = New System.Drawing.Size(764, 532)
        Me.TBC.TabIndex = 20
        '
        'tp1
        '
        Me.tp1.Controls.Add(Me.paviso)
        Me.tp1.Controls.Add(Me.wbNoticias)
        Me.tp1.Location = New System.Drawing.Point(4, 23)
        Me.tp1.Name = "tp1"
        Me.tp1.Padding = New System.Windows.Forms.Padding(3)
        Me.tp1.Size = New System.Drawing.Size(756, 505)
        Me.tp1.TabIndex = 0
        Me.tp1.Text = "Noticias Generales"
        Me.tp1.UseVisualStyleBackColor = True
        '
        'paviso
        '
        Me.paviso.BackColor = System.Drawing.Color.Transparent
        Me.paviso.BackgroundImage = CType(resources.GetObject("paviso.BackgroundImage"), System.Drawing.Image)
        Me.paviso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.paviso.Controls.Add(Me.a2)
        Me.paviso.Controls.Add(Me.a1)
        Me.paviso.Location = New System.Drawing.Point(174, 224)
        Me.paviso.Name = "paviso"
        Me.paviso.Size = New System.Drawing.Size(409, 59)
        Me.paviso.TabIndex = 4
        Me.paviso.Visible = False
        '
        'a2
        '
        Me.a2.AutoSize = True
        Me.a2.BackColor = System.Drawing.Color.Transparent
        Me.a2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a2.ForeColor = System.Drawing.Color.White
        Me.a2.Location = New System.Drawing.Point(19, 34)
        Me.a2.Name = "a2"
        Me.a2.Size = New System.Drawing.Size(362, 13)
        Me.a2.TabIndex = 0
        Me.a2.Text = "No se puede contactar con el servidor no hay acceso a la red."
        '
        'a1
        '
        Me.a1.AutoSize = True
        Me.a1.BackColor = System.Drawing.Color.Transparent
        Me.a1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a1.ForeColor = System.Drawing.Color.Pink
        Me.a1.Location = New System.Drawing.Point(16, 10)
        Me.a1.Name = "a1"
        Me.a1.Size = New System.Drawing.Size(332, 25)
        Me.a1.TabIndex = 0
        Me.a1.Text = "Imposible acceder al servidor."
        '
        'wbNoticias
        '
        Me.wbNoticias.AllowWebBrowserDrop = False
        Me.wbNoticias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbNoticias.IsWebBrowserContextMenuEnabled = False
        Me.wbNoticias.Location = New System.Drawing.Point(3, 3)
        Me.wbNoticias.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbNoticias.Name = "wbNoticias"
        Me.wbNoticias.ScriptErrorsSuppressed = True
        Me.wbNoticias.Size = New System.Drawing.Size(750, 499)
        Me.wbNoticias.TabIndex = 0
        '
        'tp2
        '
        Me.tp2.Controls.Add(Me.wbUpdates)
        Me.tp2.Location = New System.Drawing.Point(4, 22)
        Me.tp2.Name = "tp2"
        Me.tp2.Padding = New System.Windows.Forms.Padding(3)
        Me.tp2.Size = New System.Drawing.Size(756, 506)
        Me.tp2.TabIndex = 1
        Me.tp2.Text = "Log de actualizaciones"
        Me.tp2.UseVisualStyleBackColor = True
        '
        'wbUpdates
        '
        Me.wbUpdates.AllowWebBrowserDrop = False
        Me.wbUpdates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbUpdates.IsWebBrowserContextMenuEnabled = False
        Me.wbUpdates.Location = New System.Drawing.Point(3, 3)
        Me.wbUpdates.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbUpdates.Name = "wbUpdates"
        Me.wbUpdates.ScriptErrorsSuppressed = True
        Me.wbUpdates.Size = New System.Drawing.Size(750, 500)
        Me.wbUpdates.TabIndex = 1
        '
        'soporte
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.JalnoNex.My.Resources.Resources.patron
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(764, 572)
        Me.Controls.Add(Me.TBC)
        Me.Controls.Add(Me.ptop2)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(770, 600)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(770, 600)
        Me.Name = "soporte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nimbus Studios - Soporte técnico"
        Me.ptop2.ResumeLayout(False)
        Me.ptop2.PerformLayout()
        CType(Me.logo_phoenix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logo2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TBC.ResumeLayout(False)
        Me.tp1.ResumeLayout(False)
        Me.paviso.ResumeLayout(False)
        Me.paviso.PerformLayout()
        Me.tp2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ptop2 As System.Windows.Forms.Panel
    Friend WithEvents logo_phoenix As System.Windows.Forms.PictureBox
    Friend WithEvents logo2 As System.Windows.Forms.PictureBox
    Friend WithEvents TBC As System.Windows.Forms.TabControl
    Friend WithEvents tp1 As System.Windows.Forms.TabPage
    Friend WithEvents wbNoticias As System.Windows.Forms.WebBrowser
    Friend WithEvents tp2 As System.Windows.Forms.TabPage
    Friend WithEvents wbUpdates As System.Windows.Forms.WebBrowser
    Friend WithEvents paviso As System.Windows.Forms.Panel
    Friend WithEvents a2 As System.Windows.Forms.Label
    Friend WithEvents a1 As System.Windows.Forms.Label
    Friend WithEvents tcontrol As System.Windows.Forms.Timer
End Class
