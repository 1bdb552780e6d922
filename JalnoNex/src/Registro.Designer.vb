<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Registro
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Registro))
        Me.wb = New System.Windows.Forms.WebBrowser
        Me.tcontrol = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.estado = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.barra = New System.Windows.Forms.ToolStripProgressBar
        Me.pcontrol = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.img_logo = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.wb2 = New System.Windows.Forms.WebBrowser
        Me.StatusStrip1.SuspendLayout()
        Me.pcontrol.SuspendLayout()
        CType(Me.img_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'wb
        '
        Me.wb.AllowWebBrowserDrop = False
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.IsWebBrowserContextMenuEnabled = False
        Me.wb.Location = New System.Drawing.Point(0, 40)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = True
        Me.wb.ScrollBarsEnabled = False
        Me.wb.Size = New System.Drawing.Size(294, 352)
        Me.wb.TabIndex = 0
        Me.wb.WebBrowserShortcutsEnabled = False
        '
        'tcontrol
        '
        Me.tcontrol.Interval = 1000
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.estado, Me.ToolStripStatusLabel1, Me.barra})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 392)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(294, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 1
        '
        'estado
        '
        Me.estado.BackColor = System.Drawing.Color.Transparent
        Me.estado.Name = "estado"
        Me.estado.Size = New System.Drawing.Size(32, 17)
        Me.estado.Text = "Listo"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(145, 17)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'barra
        '
        Me.barra.Name = "barra"
        Me.barra.Size = New System.Drawing.Size(100, 16)
        Me.barra.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'pcontrol
        '
        Me.pcontrol.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.pcontrol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pcontrol.Controls.Add(Me.wb2)
        Me.pcontrol.Controls.Add(Me.Button2)
        Me.pcontrol.Controls.Add(Me.img_logo)
        Me.pcontrol.Controls.Add(Me.Button1)
        Me.pcontrol.Dock = System.Windows.Forms.DockStyle.Top
        Me.pcontrol.Location = New System.Drawing.Point(0, 0)
        Me.pcontrol.Name = "pcontrol"
        Me.pcontrol.Size = New System.Drawing.Size(294, 40)
        Me.pcontrol.TabIndex = 2
        Me.pcontrol.Tag = "9999"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(222, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 30)
        Me.Button2.TabIndex = 2
        Me.Button2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button2, "Ayuda")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'img_logo
        '
        Me.img_logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.img_logo.Dock = System.Windows.Forms.DockStyle.Left
        Me.img_logo.Image = CType(resources.GetObject("img_logo.Image"), System.Drawing.Image)
        Me.img_logo.Location = New System.Drawing.Point(0, 0)
        Me.img_logo.MaximumSize = New System.Drawing.Size(238, 38)
        Me.img_logo.MinimumSize = New System.Drawing.Size(238, 38)
        Me.img_logo.Name = "img_logo"
        Me.img_logo.Size = New System.Drawing.Size(238, 38)
        Me.img_logo.TabIndex = 1
        Me.img_logo.TabStop = False
        Me.ToolTip1.SetToolTip(Me.img_logo, "Acerca de..")
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(258, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 30)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button1, "Inicio")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Ayuda adicional"
        '
        'wb2
        '
        Me.wb2.Location = New System.Drawing.Point(3, 5)
        Me.wb2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb2.Name = "wb2"
        Me.wb2.Size = New System.Drawing.Size(35, 22)
        Me.wb2.TabIndex = 3
        Me.wb2.Visible = False
        '
        'Registro
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(294, 414)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.pcontrol)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 768)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1, 1)
        Me.Name = "Registro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Autentificación de usuario"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.pcontrol.ResumeLayout(False)
        CType(Me.img_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents tcontrol As System.Windows.Forms.Timer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents estado As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pcontrol As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents img_logo As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents barra As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents wb2 As System.Windows.Forms.WebBrowser
End Class
