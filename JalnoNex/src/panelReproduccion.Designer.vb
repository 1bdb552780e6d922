<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class panelReproduccion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(panelReproduccion))
        Me.poster = New System.Windows.Forms.PictureBox
        Me.titulo = New System.Windows.Forms.Label
        Me.reparto = New System.Windows.Forms.Label
        Me.closePanel = New System.Windows.Forms.PictureBox
        Me.tcontrol = New System.Windows.Forms.Timer(Me.components)
        Me.tespera = New System.Windows.Forms.Timer(Me.components)
        Me.detalles = New System.Windows.Forms.Label
        CType(Me.poster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.closePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'poster
        '
        Me.poster.BackColor = System.Drawing.Color.Transparent
        Me.poster.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.poster.Cursor = System.Windows.Forms.Cursors.Default
        Me.poster.Location = New System.Drawing.Point(17, 13)
        Me.poster.Name = "poster"
        Me.poster.Size = New System.Drawing.Size(118, 163)
        Me.poster.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.poster.TabIndex = 1
        Me.poster.TabStop = False
        '
        'titulo
        '
        Me.titulo.BackColor = System.Drawing.Color.Transparent
        Me.titulo.Font = New System.Drawing.Font("Verdana", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo.ForeColor = System.Drawing.Color.Gold
        Me.titulo.Location = New System.Drawing.Point(141, 26)
        Me.titulo.Name = "titulo"
        Me.titulo.Size = New System.Drawing.Size(266, 38)
        Me.titulo.TabIndex = 34
        Me.titulo.Text = "---------------" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "---------------"
        '
        'reparto
        '
        Me.reparto.BackColor = System.Drawing.Color.Transparent
        Me.reparto.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reparto.ForeColor = System.Drawing.Color.White
        Me.reparto.Location = New System.Drawing.Point(141, 64)
        Me.reparto.Name = "reparto"
        Me.reparto.Size = New System.Drawing.Size(288, 112)
        Me.reparto.TabIndex = 35
        Me.reparto.Text = "---------------"
        '
        'closePanel
        '
        Me.closePanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.closePanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.closePanel.Image = My.Resources.Resources.Cancel
        Me.closePanel.Location = New System.Drawing.Point(413, 10)
        Me.closePanel.Name = "closePanel"
        Me.closePanel.Size = New System.Drawing.Size(16, 16)
        Me.closePanel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.closePanel.TabIndex = 36
        Me.closePanel.TabStop = False
        '
        'tcontrol
        '
        '
        'tespera
        '
        Me.tespera.Interval = 1000
        '
        'detalles
        '
        Me.detalles.BackColor = System.Drawing.Color.Transparent
        Me.detalles.Font = New System.Drawing.Font("Verdana", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.detalles.ForeColor = System.Drawing.Color.LightBlue
        Me.detalles.Location = New System.Drawing.Point(141, 12)
        Me.detalles.Name = "detalles"
        Me.detalles.Size = New System.Drawing.Size(266, 14)
        Me.detalles.TabIndex = 37
        Me.detalles.Text = "---------------"
        '
        'panelReproduccion
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Beige
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(441, 188)
        Me.Controls.Add(Me.closePanel)
        Me.Controls.Add(Me.poster)
        Me.Controls.Add(Me.titulo)
        Me.Controls.Add(Me.detalles)
        Me.Controls.Add(Me.reparto)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "panelReproduccion"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.poster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.closePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents poster As System.Windows.Forms.PictureBox
    Friend WithEvents titulo As System.Windows.Forms.Label
    Friend WithEvents reparto As System.Windows.Forms.Label
    Friend WithEvents closePanel As System.Windows.Forms.PictureBox
    Friend WithEvents tcontrol As System.Windows.Forms.Timer
    Friend WithEvents tespera As System.Windows.Forms.Timer
    Friend WithEvents detalles As System.Windows.Forms.Label
End Class
