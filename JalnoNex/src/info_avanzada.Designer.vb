<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class info_avanzada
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(info_avanzada))
        Me.pmain = New System.Windows.Forms.Panel()
        Me.ptexto = New System.Windows.Forms.Panel()
        Me.info = New System.Windows.Forms.Label()
        Me.phide = New System.Windows.Forms.Panel()
        Me.e2 = New System.Windows.Forms.PictureBox()
        Me.e1 = New System.Windows.Forms.PictureBox()
        Me.e3 = New System.Windows.Forms.PictureBox()
        Me.e4 = New System.Windows.Forms.PictureBox()
        Me.titulo = New System.Windows.Forms.Label()
        Me.b2 = New System.Windows.Forms.Button()
        Me.b1 = New System.Windows.Forms.Button()
        Me.pmain.SuspendLayout()
        Me.ptexto.SuspendLayout()
        Me.phide.SuspendLayout()
        CType(Me.e2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.e1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.e3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.e4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pmain
        '
        Me.pmain.BackColor = System.Drawing.Color.Transparent
        Me.pmain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pmain.Controls.Add(Me.ptexto)
        Me.pmain.Controls.Add(Me.phide)
        Me.pmain.Controls.Add(Me.titulo)
        Me.pmain.Controls.Add(Me.b2)
        Me.pmain.Controls.Add(Me.b1)
        Me.pmain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pmain.Location = New System.Drawing.Point(0, 0)
        Me.pmain.Name = "pmain"
        Me.pmain.Size = New System.Drawing.Size(400, 199)
        Me.pmain.TabIndex = 1
        '
        'ptexto
        '
        Me.ptexto.AutoScroll = True
        Me.ptexto.Controls.Add(Me.info)
        Me.ptexto.Location = New System.Drawing.Point(128, 56)
        Me.ptexto.Name = "ptexto"
        Me.ptexto.Size = New System.Drawing.Size(265, 100)
        Me.ptexto.TabIndex = 24
        '
        'info
        '
        Me.info.BackColor = System.Drawing.Color.Transparent
        Me.info.Dock = System.Windows.Forms.DockStyle.Fill
        Me.info.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info.ForeColor = System.Drawing.Color.Black
        Me.info.Location = New System.Drawing.Point(0, 0)
        Me.info.Name = "info"
        Me.info.Size = New System.Drawing.Size(265, 100)
        Me.info.TabIndex = 0
        Me.info.Text = resources.GetString("info.Text")
        Me.info.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'phide
        '
        Me.phide.BackColor = System.Drawing.Color.Maroon
        Me.phide.Controls.Add(Me.e2)
        Me.phide.Controls.Add(Me.e1)
        Me.phide.Controls.Add(Me.e3)
        Me.phide.Controls.Add(Me.e4)
        Me.phide.Location = New System.Drawing.Point(12, 132)
        Me.phide.Name = "phide"
        Me.phide.Size = New System.Drawing.Size(92, 55)
        Me.phide.TabIndex = 23
        Me.phide.Visible = False
        '
        'e2
        '
        Me.e2.Image = CType(resources.GetObject("e2.Image"), System.Drawing.Image)
        Me.e2.Location = New System.Drawing.Point(9, 8)
        Me.e2.Name = "e2"
        Me.e2.Size = New System.Drawing.Size(33, 19)
        Me.e2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.e2.TabIndex = 2
        Me.e2.TabStop = False
        '
        'e1
        '
        Me.e1.Image = CType(resources.GetObject("e1.Image"), System.Drawing.Image)
        Me.e1.Location = New System.Drawing.Point(48, 8)
        Me.e1.Name = "e1"
        Me.e1.Size = New System.Drawing.Size(33, 19)
        Me.e1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.e1.TabIndex = 1
        Me.e1.TabStop = False
        '
        'e3
        '
        Me.e3.Image = CType(resources.GetObject("e3.Image"), System.Drawing.Image)
        Me.e3.Location = New System.Drawing.Point(9, 29)
        Me.e3.Name = "e3"
        Me.e3.Size = New System.Drawing.Size(33, 19)
        Me.e3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.e3.TabIndex = 4
        Me.e3.TabStop = False
        '
        'e4
        '
        Me.e4.Image = CType(resources.GetObject("e4.Image"), System.Drawing.Image)
        Me.e4.Location = New System.Drawing.Point(48, 29)
        Me.e4.Name = "e4"
        Me.e4.Size = New System.Drawing.Size(33, 19)
        Me.e4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.e4.TabIndex = 3
        Me.e4.TabStop = False
        '
        'titulo
        '
        Me.titulo.AutoSize = True
        Me.titulo.BackColor = System.Drawing.Color.Transparent
        Me.titulo.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo.ForeColor = System.Drawing.Color.White
        Me.titulo.Location = New System.Drawing.Point(115, 16)
        Me.titulo.Name = "titulo"
        Me.titulo.Size = New System.Drawing.Size(269, 18)
        Me.titulo.TabIndex = 22
        Me.titulo.Text = "Operación realizada con éxito"
        '
        'b2
        '
        Me.b2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b2.ForeColor = System.Drawing.Color.Black
        Me.b2.Location = New System.Drawing.Point(182, 161)
        Me.b2.Name = "b2"
        Me.b2.Size = New System.Drawing.Size(100, 26)
        Me.b2.TabIndex = 21
        Me.b2.Text = "Cancelar"
        Me.b2.UseVisualStyleBackColor = True
        '
        'b1
        '
        Me.b1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b1.ForeColor = System.Drawing.Color.Black
        Me.b1.Location = New System.Drawing.Point(288, 161)
        Me.b1.Name = "b1"
        Me.b1.Size = New System.Drawing.Size(100, 26)
        Me.b1.TabIndex = 20
        Me.b1.Text = "Aceptar"
        Me.b1.UseVisualStyleBackColor = True
        '
        'info_avanzada
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(400, 199)
        Me.Controls.Add(Me.pmain)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(406, 225)
        Me.MinimumSize = New System.Drawing.Size(406, 225)
        Me.Name = "info_avanzada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Estudio Ejemplo"
        Me.TopMost = True
        Me.pmain.ResumeLayout(False)
        Me.pmain.PerformLayout()
        Me.ptexto.ResumeLayout(False)
        Me.phide.ResumeLayout(False)
        CType(Me.e2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.e1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.e3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.e4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pmain As System.Windows.Forms.Panel
    Friend WithEvents info As System.Windows.Forms.Label
    Private WithEvents b1 As System.Windows.Forms.Button
    Private WithEvents b2 As System.Windows.Forms.Button
    Friend WithEvents e4 As System.Windows.Forms.PictureBox
    Friend WithEvents e3 As System.Windows.Forms.PictureBox
    Friend WithEvents e2 As System.Windows.Forms.PictureBox
    Friend WithEvents e1 As System.Windows.Forms.PictureBox
    Friend WithEvents titulo As System.Windows.Forms.Label
    Friend WithEvents phide As System.Windows.Forms.Panel
    Friend WithEvents ptexto As System.Windows.Forms.Panel
End Class
