<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdminUsuarios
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
        Me.ptools = New System.Windows.Forms.Panel
        Me.btn_salir = New System.Windows.Forms.Button
        Me.btn_borrar = New System.Windows.Forms.Button
        Me.btn_guardar = New System.Windows.Forms.Button
        Me.lista = New System.Windows.Forms.DataGridView
        Me.c_nombre = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c_usuario = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c_pass = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c_tipo = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.c_login = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.aviso = New System.Windows.Forms.Label
        Me.ptools.SuspendLayout()
        CType(Me.lista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ptools
        '
        Me.ptools.BackColor = System.Drawing.Color.DimGray
        Me.ptools.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ptools.Controls.Add(Me.btn_salir)
        Me.ptools.Controls.Add(Me.btn_borrar)
        Me.ptools.Controls.Add(Me.btn_guardar)
        Me.ptools.Dock = System.Windows.Forms.DockStyle.Top
        Me.ptools.Location = New System.Drawing.Point(0, 0)
        Me.ptools.Name = "ptools"
        Me.ptools.Size = New System.Drawing.Size(684, 46)
        Me.ptools.TabIndex = 0
        '
        'btn_salir
        '
        Me.btn_salir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_salir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_salir.Location = New System.Drawing.Point(532, 8)
        Me.btn_salir.Name = "btn_salir"
        Me.btn_salir.Size = New System.Drawing.Size(140, 30)
        Me.btn_salir.TabIndex = 2
        Me.btn_salir.Text = "Salir del programa"
        Me.btn_salir.UseVisualStyleBackColor = True
        '
        'btn_borrar
        '
        Me.btn_borrar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_borrar.Location = New System.Drawing.Point(158, 8)
        Me.btn_borrar.Name = "btn_borrar"
        Me.btn_borrar.Size = New System.Drawing.Size(140, 30)
        Me.btn_borrar.TabIndex = 1
        Me.btn_borrar.Text = "Borrar usuario"
        Me.btn_borrar.UseVisualStyleBackColor = True
        '
        'btn_guardar
        '
        Me.btn_guardar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_guardar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_guardar.Location = New System.Drawing.Point(12, 8)
        Me.btn_guardar.Name = "btn_guardar"
        Me.btn_guardar.Size = New System.Drawing.Size(140, 30)
        Me.btn_guardar.TabIndex = 0
        Me.btn_guardar.Text = "Guardar"
        Me.btn_guardar.UseVisualStyleBackColor = True
        '
        'lista
        '
        Me.lista.AllowUserToResizeRows = False
        Me.lista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c_nombre, Me.c_usuario, Me.c_pass, Me.c_tipo, Me.c_login})
        Me.lista.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lista.Location = New System.Drawing.Point(0, 46)
        Me.lista.Name = "lista"
        Me.lista.RowHeadersVisible = False
        Me.lista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.lista.Size = New System.Drawing.Size(684, 270)
        Me.lista.TabIndex = 1
        '
        'c_nombre
        '
        Me.c_nombre.HeaderText = "Nombre"
        Me.c_nombre.Name = "c_nombre"
        '
        'c_usuario
        '
        Me.c_usuario.HeaderText = "Usuario"
        Me.c_usuario.Name = "c_usuario"
        '
        'c_pass
        '
        Me.c_pass.HeaderText = "Contraseña"
        Me.c_pass.Name = "c_pass"
        '
        'c_tipo
        '
        Me.c_tipo.HeaderText = "Tipo de cuenta"
        Me.c_tipo.Items.AddRange(New Object() {"Administrador", "Mayores de 18 años", "Mayores de 16 años", "Mayores de 12 años", "Mayores de 07 años", "Todos los públicos (TP)"})
        Me.c_tipo.Name = "c_tipo"
        '
        'c_login
        '
        Me.c_login.HeaderText = "Inicio de sesión"
        Me.c_login.Items.AddRange(New Object() {"Manual", "Automatico"})
        Me.c_login.Name = "c_login"
        '
        'aviso
        '
        Me.aviso.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.aviso.Location = New System.Drawing.Point(0, 316)
        Me.aviso.Name = "aviso"
        Me.aviso.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.aviso.Size = New System.Drawing.Size(684, 45)
        Me.aviso.TabIndex = 2
        Me.aviso.Text = "Escribe una fila por usuario. El tipo de cuenta limita las películas que cada usuario puede ver; " & _
            "con inicio de sesión automático no se pide la contraseña."
        Me.aviso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AdminUsuarios
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(684, 361)
        Me.Controls.Add(Me.lista)
        Me.Controls.Add(Me.aviso)
        Me.Controls.Add(Me.ptools)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.MinimumSize = New System.Drawing.Size(600, 300)
        Me.Name = "AdminUsuarios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Administrador de usuarios"
        Me.ptools.ResumeLayout(False)
        CType(Me.lista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ptools As System.Windows.Forms.Panel
    Friend WithEvents btn_salir As System.Windows.Forms.Button
    Friend WithEvents btn_borrar As System.Windows.Forms.Button
    Friend WithEvents btn_guardar As System.Windows.Forms.Button
    Friend WithEvents lista As System.Windows.Forms.DataGridView
    Friend WithEvents c_nombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c_usuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c_pass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c_tipo As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents c_login As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents aviso As System.Windows.Forms.Label
End Class
