<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewImgVirtual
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewImgVirtual))
        Me.aviso = New System.Windows.Forms.Label
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.aviso2 = New System.Windows.Forms.Label
        Me.aviso_ico = New System.Windows.Forms.PictureBox
        Me.nombres = New System.Windows.Forms.RichTextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnFILE = New System.Windows.Forms.Button
        Me.panel = New System.Windows.Forms.Panel
        Me.banner = New System.Windows.Forms.PictureBox
        Me.OFD = New System.Windows.Forms.OpenFileDialog
        CType(Me.aviso_ico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel.SuspendLayout()
        CType(Me.banner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'aviso
        '
        Me.aviso.AutoSize = True
        Me.aviso.BackColor = System.Drawing.Color.Transparent
        Me.aviso.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.aviso.ForeColor = System.Drawing.Color.Blue
        Me.aviso.Location = New System.Drawing.Point(15, 11)
        Me.aviso.Name = "aviso"
        Me.aviso.Size = New System.Drawing.Size(266, 16)
        Me.aviso.TabIndex = 27
        Me.aviso.Text = "Introduce los nombres de las películas:"
        '
        'btn_ok
        '
        Me.btn_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ok.Enabled = False
        Me.btn_ok.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ok.Image = CType(resources.GetObject("btn_ok.Image"), System.Drawing.Image)
        Me.btn_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ok.Location = New System.Drawing.Point(276, 278)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(117, 32)
        Me.btn_ok.TabIndex = 1
        Me.btn_ok.TabStop = False
        Me.btn_ok.Text = "  Aceptar"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cancel.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cancel.Image = CType(resources.GetObject("btn_cancel.Image"), System.Drawing.Image)
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(18, 278)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(117, 32)
        Me.btn_cancel.TabIndex = 2
        Me.btn_cancel.TabStop = False
        Me.btn_cancel.Text = "  Cancelar"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'aviso2
        '
        Me.aviso2.AutoSize = True
        Me.aviso2.BackColor = System.Drawing.Color.Transparent
        Me.aviso2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso2.ForeColor = System.Drawing.Color.Black
        Me.aviso2.Location = New System.Drawing.Point(35, 248)
        Me.aviso2.Name = "aviso2"
        Me.aviso2.Size = New System.Drawing.Size(258, 18)
        Me.aviso2.TabIndex = 27
        Me.aviso2.Text = "Introduce cada título en una línea distinta."
        Me.aviso2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'aviso_ico
        '
        Me.aviso_ico.Image = CType(resources.GetObject("aviso_ico.Image"), System.Drawing.Image)
        Me.aviso_ico.Location = New System.Drawing.Point(18, 249)
        Me.aviso_ico.Name = "aviso_ico"
        Me.aviso_ico.Size = New System.Drawing.Size(16, 16)
        Me.aviso_ico.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.aviso_ico.TabIndex = 37
        Me.aviso_ico.TabStop = False
        '
        'nombres
        '
        Me.nombres.BackColor = System.Drawing.Color.Lavender
        Me.nombres.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nombres.ForeColor = System.Drawing.Color.Black
        Me.nombres.Location = New System.Drawing.Point(18, 30)
        Me.nombres.Name = "nombres"
        Me.nombres.Size = New System.Drawing.Size(375, 213)
        Me.nombres.TabIndex = 38
        Me.nombres.Text = ""
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 20000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Ayuda adicional"
        '
        'btnFILE
        '
        Me.btnFILE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFILE.Image = CType(resources.GetObject("btnFILE.Image"), System.Drawing.Image)
        Me.btnFILE.Location = New System.Drawing.Point(368, 245)
        Me.btnFILE.Name = "btnFILE"
        Me.btnFILE.Size = New System.Drawing.Size(25, 25)
        Me.btnFILE.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.btnFILE, "Cargar archivo de texto..")
        Me.btnFILE.UseVisualStyleBackColor = True
        '
        'panel
        '
        Me.panel.BackgroundImage = My.Resources.Resources.patron
        Me.panel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.panel.Controls.Add(Me.btnFILE)
        Me.panel.Controls.Add(Me.btn_cancel)
        Me.panel.Controls.Add(Me.btn_ok)
        Me.panel.Controls.Add(Me.aviso_ico)
        Me.panel.Controls.Add(Me.aviso)
        Me.panel.Controls.Add(Me.aviso2)
        Me.panel.Controls.Add(Me.nombres)
        Me.panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel.ForeColor = System.Drawing.Color.Black
        Me.panel.Location = New System.Drawing.Point(100, 0)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(408, 324)
        Me.panel.TabIndex = 44
        '
        'banner
        '
        Me.banner.Dock = System.Windows.Forms.DockStyle.Left
        Me.banner.Image = CType(resources.GetObject("banner.Image"), System.Drawing.Image)
        Me.banner.Location = New System.Drawing.Point(0, 0)
        Me.banner.Name = "banner"
        Me.banner.Size = New System.Drawing.Size(100, 324)
        Me.banner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.banner.TabIndex = 43
        Me.banner.TabStop = False
        '
        'NewImgVirtual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(508, 324)
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.banner)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(514, 350)
        Me.MinimumSize = New System.Drawing.Size(514, 350)
        Me.Name = "NewImgVirtual"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer"
        CType(Me.aviso_ico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel.ResumeLayout(False)
        Me.panel.PerformLayout()
        CType(Me.banner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents aviso As System.Windows.Forms.Label
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents aviso2 As System.Windows.Forms.Label
    Friend WithEvents aviso_ico As System.Windows.Forms.PictureBox
    Friend WithEvents nombres As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents panel As System.Windows.Forms.Panel
    Friend WithEvents banner As System.Windows.Forms.PictureBox
    Friend WithEvents btnFILE As System.Windows.Forms.Button
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog

End Class
