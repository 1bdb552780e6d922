<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class buscarResultadosFA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(buscarResultadosFA))
        Me.p1 = New System.Windows.Forms.Panel()
        Me.btnRestore = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.busq = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.paviso = New System.Windows.Forms.Panel()
        Me.a2 = New System.Windows.Forms.Label()
        Me.a1 = New System.Windows.Forms.Label()
        Me.phide = New System.Windows.Forms.Panel()
        Me.foot = New System.Windows.Forms.RichTextBox()
        Me.ficha = New System.Windows.Forms.RichTextBox()
        Me.header = New System.Windows.Forms.RichTextBox()
        Me.wbhide = New System.Windows.Forms.WebBrowser()
        Me.wbresultados = New System.Windows.Forms.WebBrowser()
        Me.p2 = New System.Windows.Forms.Panel()
        Me.btnAbortar2 = New System.Windows.Forms.Button()
        Me.btnAbortar1 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tcontrol = New System.Windows.Forms.Timer(Me.components)
        Me.barra_estado = New System.Windows.Forms.StatusStrip()
        Me.estado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.p1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.paviso.SuspendLayout()
        Me.phide.SuspendLayout()
        Me.p2.SuspendLayout()
        Me.barra_estado.SuspendLayout()
        Me.SuspendLayout()
        '
        'p1
        '
        Me.p1.BackgroundImage = CType(resources.GetObject("p1.BackgroundImage"), System.Drawing.Image)
        Me.p1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.p1.Controls.Add(Me.btnRestore)
        Me.p1.Controls.Add(Me.Button1)
        Me.p1.Controls.Add(Me.busq)
        Me.p1.Dock = System.Windows.Forms.DockStyle.Top
        Me.p1.Location = New System.Drawing.Point(0, 0)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(596, 43)
        Me.p1.TabIndex = 0
        '
        'btnRestore
        '
        Me.btnRestore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRestore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestore.Location = New System.Drawing.Point(417, 7)
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.Size = New System.Drawing.Size(47, 27)
        Me.btnRestore.TabIndex = 2
        Me.btnRestore.Text = "<<"
        Me.ToolTip1.SetToolTip(Me.btnRestore, "Restablecer título buscado")
        Me.btnRestore.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Location = New System.Drawing.Point(470, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(115, 27)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Buscar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'busq
        '
        Me.busq.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.busq.BackColor = System.Drawing.Color.Lavender
        Me.busq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.busq.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.busq.Location = New System.Drawing.Point(10, 7)
        Me.busq.Name = "busq"
        Me.busq.Size = New System.Drawing.Size(401, 27)
        Me.busq.TabIndex = 0
        Me.busq.Text = "destino"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.paviso)
        Me.Panel2.Controls.Add(Me.phide)
        Me.Panel2.Controls.Add(Me.wbresultados)
        Me.Panel2.Controls.Add(Me.barra_estado)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 43)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(596, 576)
        Me.Panel2.TabIndex = 0
        '
        'paviso
        '
        Me.paviso.BackColor = System.Drawing.Color.Transparent
        Me.paviso.BackgroundImage = CType(resources.GetObject("paviso.BackgroundImage"), System.Drawing.Image)
        Me.paviso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.paviso.Controls.Add(Me.a2)
        Me.paviso.Controls.Add(Me.a1)
        Me.paviso.Location = New System.Drawing.Point(91, 253)
        Me.paviso.Name = "paviso"
        Me.paviso.Size = New System.Drawing.Size(415, 59)
        Me.paviso.TabIndex = 2
        '
        'a2
        '
        Me.a2.AutoSize = True
        Me.a2.BackColor = System.Drawing.Color.Transparent
        Me.a2.ForeColor = System.Drawing.Color.White
        Me.a2.Location = New System.Drawing.Point(19, 34)
        Me.a2.Name = "a2"
        Me.a2.Size = New System.Drawing.Size(379, 13)
        Me.a2.TabIndex = 0
        Me.a2.Text = "Por favor espera unos instantes mientras se realiza la búsqueda."
        '
        'a1
        '
        Me.a1.AutoSize = True
        Me.a1.BackColor = System.Drawing.Color.Transparent
        Me.a1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a1.ForeColor = System.Drawing.Color.GreenYellow
        Me.a1.Location = New System.Drawing.Point(16, 10)
        Me.a1.Name = "a1"
        Me.a1.Size = New System.Drawing.Size(246, 25)
        Me.a1.TabIndex = 0
        Me.a1.Text = "Buscando resultados.."
        '
        'phide
        '
        Me.phide.BackColor = System.Drawing.Color.Maroon
        Me.phide.Controls.Add(Me.foot)
        Me.phide.Controls.Add(Me.ficha)
        Me.phide.Controls.Add(Me.header)
        Me.phide.Controls.Add(Me.wbhide)
        Me.phide.Location = New System.Drawing.Point(14, 317)
        Me.phide.Name = "phide"
        Me.phide.Size = New System.Drawing.Size(213, 249)
        Me.phide.TabIndex = 1
        Me.phide.Visible = False
        '
        'foot
        '
        Me.foot.BackColor = System.Drawing.Color.Beige
        Me.foot.ForeColor = System.Drawing.Color.Black
        Me.foot.Location = New System.Drawing.Point(16, 198)
        Me.foot.Name = "foot"
        Me.foot.Size = New System.Drawing.Size(180, 40)
        Me.foot.TabIndex = 1
        Me.foot.Text = "" & Global.Microsoft.VisualBasic.ChrW(10) & "</span></span>" & Global.Microsoft.VisualBasic.ChrW(10) & "" & _
            Global.Microsoft.VisualBasic.ChrW(10) & "</body>" & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(10) & "</html>"
        '
        'ficha
        '
        Me.ficha.BackColor = System.Drawing.Color.Beige
        Me.ficha.ForeColor = System.Drawing.Color.Black
        Me.ficha.Location = New System.Drawing.Point(16, 152)
        Me.ficha.Name = "ficha"
        Me.ficha.Size = New System.Drawing.Size(180, 40)
        Me.ficha.TabIndex = 1
        Me.ficha.Text = resources.GetString("ficha.Text")
        '
        'header
        '
        Me.header.BackColor = System.Drawing.Color.Beige
        Me.header.ForeColor = System.Drawing.Color.Black
        Me.header.Location = New System.Drawing.Point(16, 106)
        Me.header.Name = "header"
        Me.header.Size = New System.Drawing.Size(180, 40)
        Me.header.TabIndex = 1
        Me.header.Text = resources.GetString("header.Text")
        '
        'wbhide
        '
        Me.wbhide.AllowWebBrowserDrop = False
        Me.wbhide.Location = New System.Drawing.Point(16, 13)
        Me.wbhide.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbhide.Name = "wbhide"
        Me.wbhide.ScriptErrorsSuppressed = True
        Me.wbhide.Size = New System.Drawing.Size(180, 87)
        Me.wbhide.TabIndex = 0
        Me.wbhide.Visible = False
        '
        'wbresultados
        '
        Me.wbresultados.AllowWebBrowserDrop = False
        Me.wbresultados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbresultados.Location = New System.Drawing.Point(0, 0)
        Me.wbresultados.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbresultados.Name = "wbresultados"
        Me.wbresultados.ScriptErrorsSuppressed = True
        Me.wbresultados.Size = New System.Drawing.Size(596, 576)
        Me.wbresultados.TabIndex = 0
        '
        'p2
        '
        Me.p2.BackgroundImage = CType(resources.GetObject("p2.BackgroundImage"), System.Drawing.Image)
        Me.p2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.p2.Controls.Add(Me.btnAbortar2)
        Me.p2.Controls.Add(Me.btnAbortar1)
        Me.p2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.p2.Location = New System.Drawing.Point(0, 619)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(596, 43)
        Me.p2.TabIndex = 1
        '
        'btnAbortar2
        '
        Me.btnAbortar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAbortar2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAbortar2.Location = New System.Drawing.Point(11, 8)
        Me.btnAbortar2.Name = "btnAbortar2"
        Me.btnAbortar2.Size = New System.Drawing.Size(230, 27)
        Me.btnAbortar2.TabIndex = 2
        Me.btnAbortar2.Text = "Omitir todos los títulos en espera.."
        Me.btnAbortar2.UseVisualStyleBackColor = True
        '
        'btnAbortar1
        '
        Me.btnAbortar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAbortar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAbortar1.Location = New System.Drawing.Point(431, 8)
        Me.btnAbortar1.Name = "btnAbortar1"
        Me.btnAbortar1.Size = New System.Drawing.Size(154, 27)
        Me.btnAbortar1.TabIndex = 1
        Me.btnAbortar1.Text = "Omitir el titulo actual"
        Me.btnAbortar1.UseVisualStyleBackColor = True
        '
        'tcontrol
        '
        '
        'barra_estado
        '
        Me.barra_estado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.estado})
        Me.barra_estado.Location = New System.Drawing.Point(0, 554)
        Me.barra_estado.Name = "barra_estado"
        Me.barra_estado.Size = New System.Drawing.Size(596, 22)
        Me.barra_estado.SizingGrip = False
        Me.barra_estado.TabIndex = 3
        Me.barra_estado.Visible = False
        '
        'estado
        '
        Me.estado.BackColor = System.Drawing.Color.Transparent
        Me.estado.Name = "estado"
        Me.estado.Size = New System.Drawing.Size(13, 17)
        Me.estado.Text = ".."
        '
        'buscarResultadosFA
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.JalnoNex.My.Resources.Resources.patron
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(596, 662)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.p2)
        Me.Controls.Add(Me.p1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "buscarResultadosFA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Selecciona un resultado.."
        Me.p1.ResumeLayout(False)
        Me.p1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.paviso.ResumeLayout(False)
        Me.paviso.PerformLayout()
        Me.phide.ResumeLayout(False)
        Me.p2.ResumeLayout(False)
        Me.barra_estado.ResumeLayout(False)
        Me.barra_estado.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents p1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents busq As System.Windows.Forms.TextBox
    Friend WithEvents wbhide As System.Windows.Forms.WebBrowser
    Friend WithEvents phide As System.Windows.Forms.Panel
    Friend WithEvents wbresultados As System.Windows.Forms.WebBrowser
    Friend WithEvents foot As System.Windows.Forms.RichTextBox
    Friend WithEvents ficha As System.Windows.Forms.RichTextBox
    Friend WithEvents header As System.Windows.Forms.RichTextBox
    Friend WithEvents paviso As System.Windows.Forms.Panel
    Friend WithEvents a2 As System.Windows.Forms.Label
    Friend WithEvents a1 As System.Windows.Forms.Label
    Friend WithEvents p2 As System.Windows.Forms.Panel
    Friend WithEvents btnAbortar2 As System.Windows.Forms.Button
    Friend WithEvents btnAbortar1 As System.Windows.Forms.Button
    Friend WithEvents btnRestore As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents tcontrol As System.Windows.Forms.Timer
    Friend WithEvents barra_estado As System.Windows.Forms.StatusStrip
    Friend WithEvents estado As System.Windows.Forms.ToolStripStatusLabel
End Class
