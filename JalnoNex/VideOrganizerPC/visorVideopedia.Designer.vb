<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class visorVideopedia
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
        Me.lbusq = New System.Windows.Forms.Label()
        Me.busq = New System.Windows.Forms.TextBox()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.ldisponibles1 = New System.Windows.Forms.Label()
        Me.disponibles1 = New System.Windows.Forms.ComboBox()
        Me.ldisponibles2 = New System.Windows.Forms.Label()
        Me.disponibles2 = New System.Windows.Forms.ComboBox()
        Me.btnFiltrar = New System.Windows.Forms.Button()
        Me.foto = New System.Windows.Forms.PictureBox()
        Me.lnombre = New System.Windows.Forms.Label()
        Me.listaMiniaturas1 = New System.Windows.Forms.ImageList(Me.components)
        Me.listaMiniaturas2 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.foto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbusq
        '
        Me.lbusq.AutoSize = True
        Me.lbusq.Location = New System.Drawing.Point(12, 15)
        Me.lbusq.Name = "lbusq"
        Me.lbusq.Size = New System.Drawing.Size(43, 13)
        Me.lbusq.TabIndex = 0
        Me.lbusq.Text = "Buscar:"
        '
        'busq
        '
        Me.busq.Location = New System.Drawing.Point(70, 12)
        Me.busq.Name = "busq"
        Me.busq.Size = New System.Drawing.Size(298, 20)
        Me.busq.TabIndex = 1
        '
        'btnBuscar
        '
        Me.btnBuscar.Location = New System.Drawing.Point(376, 10)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(90, 24)
        Me.btnBuscar.TabIndex = 2
        Me.btnBuscar.Text = "Buscar"
        Me.btnBuscar.UseVisualStyleBackColor = True
        '
        'ldisponibles1
        '
        Me.ldisponibles1.AutoSize = True
        Me.ldisponibles1.Location = New System.Drawing.Point(12, 50)
        Me.ldisponibles1.Name = "ldisponibles1"
        Me.ldisponibles1.Size = New System.Drawing.Size(62, 13)
        Me.ldisponibles1.TabIndex = 3
        Me.ldisponibles1.Text = "VideOpedia:"
        '
        'disponibles1
        '
        Me.disponibles1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.disponibles1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.disponibles1.ItemHeight = 50
        Me.disponibles1.Location = New System.Drawing.Point(12, 68)
        Me.disponibles1.MaxDropDownItems = 8
        Me.disponibles1.Name = "disponibles1"
        Me.disponibles1.Size = New System.Drawing.Size(260, 56)
        Me.disponibles1.TabIndex = 4
        '
        'ldisponibles2
        '
        Me.ldisponibles2.AutoSize = True
        Me.ldisponibles2.Location = New System.Drawing.Point(12, 140)
        Me.ldisponibles2.Name = "ldisponibles2"
        Me.ldisponibles2.Size = New System.Drawing.Size(118, 13)
        Me.ldisponibles2.TabIndex = 5
        Me.ldisponibles2.Text = "Reparto de la película:"
        '
        'disponibles2
        '
        Me.disponibles2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.disponibles2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.disponibles2.ItemHeight = 50
        Me.disponibles2.Location = New System.Drawing.Point(12, 158)
        Me.disponibles2.MaxDropDownItems = 8
        Me.disponibles2.Name = "disponibles2"
        Me.disponibles2.Size = New System.Drawing.Size(260, 56)
        Me.disponibles2.TabIndex = 6
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Enabled = False
        Me.btnFiltrar.Location = New System.Drawing.Point(12, 240)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(260, 30)
        Me.btnFiltrar.TabIndex = 7
        Me.btnFiltrar.Text = "Ver sus películas"
        Me.btnFiltrar.UseVisualStyleBackColor = True
        '
        'foto
        '
        Me.foto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.foto.Location = New System.Drawing.Point(290, 50)
        Me.foto.Name = "foto"
        Me.foto.Size = New System.Drawing.Size(176, 258)
        Me.foto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.foto.TabIndex = 8
        Me.foto.TabStop = False
        '
        'lnombre
        '
        Me.lnombre.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lnombre.Location = New System.Drawing.Point(290, 314)
        Me.lnombre.Name = "lnombre"
        Me.lnombre.Size = New System.Drawing.Size(176, 36)
        Me.lnombre.TabIndex = 9
        Me.lnombre.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'listaMiniaturas1
        '
        Me.listaMiniaturas1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.listaMiniaturas1.ImageSize = New System.Drawing.Size(32, 47)
        Me.listaMiniaturas1.TransparentColor = System.Drawing.Color.Transparent
        '
        'listaMiniaturas2
        '
        Me.listaMiniaturas2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.listaMiniaturas2.ImageSize = New System.Drawing.Size(32, 47)
        Me.listaMiniaturas2.TransparentColor = System.Drawing.Color.Transparent
        '
        'visorVideopedia
        '
        Me.AcceptButton = Me.btnBuscar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(478, 360)
        Me.Controls.Add(Me.lnombre)
        Me.Controls.Add(Me.foto)
        Me.Controls.Add(Me.btnFiltrar)
        Me.Controls.Add(Me.disponibles2)
        Me.Controls.Add(Me.ldisponibles2)
        Me.Controls.Add(Me.disponibles1)
        Me.Controls.Add(Me.ldisponibles1)
        Me.Controls.Add(Me.btnBuscar)
        Me.Controls.Add(Me.busq)
        Me.Controls.Add(Me.lbusq)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "visorVideopedia"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOpedia"
        CType(Me.foto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbusq As System.Windows.Forms.Label
    Public WithEvents busq As System.Windows.Forms.TextBox
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents ldisponibles1 As System.Windows.Forms.Label
    Public WithEvents disponibles1 As System.Windows.Forms.ComboBox
    Friend WithEvents ldisponibles2 As System.Windows.Forms.Label
    Public WithEvents disponibles2 As System.Windows.Forms.ComboBox
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents foto As System.Windows.Forms.PictureBox
    Friend WithEvents lnombre As System.Windows.Forms.Label
    Friend listaMiniaturas1 As System.Windows.Forms.ImageList
    Public listaMiniaturas2 As System.Windows.Forms.ImageList
End Class
