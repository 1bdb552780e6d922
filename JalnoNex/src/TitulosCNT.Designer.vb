<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TitulosCNT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TitulosCNT))
        Me.lista = New System.Windows.Forms.DataGridView
        Me.c0 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.c1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnInverse = New System.Windows.Forms.Button
        Me.btnNone = New System.Windows.Forms.Button
        Me.btnAll = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.NOMBRE_CNT = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.selected = New System.Windows.Forms.Label
        Me.enco = New System.Windows.Forms.Label
        Me.tcontrol = New System.Windows.Forms.Timer(Me.components)
        CType(Me.lista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lista
        '
        Me.lista.AllowUserToAddRows = False
        Me.lista.AllowUserToDeleteRows = False
        Me.lista.AllowUserToResizeColumns = False
        Me.lista.AllowUserToResizeRows = False
        Me.lista.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.lista.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c0, Me.c1})
        Me.lista.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lista.Dock = System.Windows.Forms.DockStyle.Top
        Me.lista.Location = New System.Drawing.Point(0, 42)
        Me.lista.Name = "lista"
        Me.lista.ReadOnly = True
        Me.lista.RowHeadersVisible = False
        Me.lista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.lista.Size = New System.Drawing.Size(326, 240)
        Me.lista.TabIndex = 0
        '
        'c0
        '
        Me.c0.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.c0.HeaderText = "Importar"
        Me.c0.Name = "c0"
        Me.c0.ReadOnly = True
        Me.c0.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.c0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.c0.Width = 78
        '
        'c1
        '
        Me.c1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.c1.HeaderText = "Titulo"
        Me.c1.Name = "c1"
        Me.c1.ReadOnly = True
        '
        'btnInverse
        '
        Me.btnInverse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInverse.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInverse.ForeColor = System.Drawing.Color.Black
        Me.btnInverse.Location = New System.Drawing.Point(9, 354)
        Me.btnInverse.Name = "btnInverse"
        Me.btnInverse.Size = New System.Drawing.Size(308, 32)
        Me.btnInverse.TabIndex = 43
        Me.btnInverse.TabStop = False
        Me.btnInverse.Text = "Invertir selección"
        Me.btnInverse.UseVisualStyleBackColor = True
        '
        'btnNone
        '
        Me.btnNone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNone.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNone.ForeColor = System.Drawing.Color.Black
        Me.btnNone.Location = New System.Drawing.Point(166, 317)
        Me.btnNone.Name = "btnNone"
        Me.btnNone.Size = New System.Drawing.Size(151, 32)
        Me.btnNone.TabIndex = 42
        Me.btnNone.TabStop = False
        Me.btnNone.Text = "Deseleccionar todos"
        Me.btnNone.UseVisualStyleBackColor = True
        '
        'btnAll
        '
        Me.btnAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAll.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.ForeColor = System.Drawing.Color.Black
        Me.btnAll.Location = New System.Drawing.Point(9, 317)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(151, 32)
        Me.btnAll.TabIndex = 41
        Me.btnAll.TabStop = False
        Me.btnAll.Text = "Seleccionar todos"
        Me.btnAll.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(166, 392)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(151, 32)
        Me.Button2.TabIndex = 42
        Me.Button2.TabStop = False
        Me.Button2.Text = "Aceptar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Image = Global.JalnoNex.My.Resources.Resources.Cancel
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(9, 392)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(151, 32)
        Me.Button3.TabIndex = 41
        Me.Button3.TabStop = False
        Me.Button3.Text = "Cancelar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.NOMBRE_CNT)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(326, 42)
        Me.Panel2.TabIndex = 43
        '
        'NOMBRE_CNT
        '
        Me.NOMBRE_CNT.AutoSize = True
        Me.NOMBRE_CNT.BackColor = System.Drawing.Color.Transparent
        Me.NOMBRE_CNT.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NOMBRE_CNT.ForeColor = System.Drawing.Color.White
        Me.NOMBRE_CNT.Location = New System.Drawing.Point(5, 12)
        Me.NOMBRE_CNT.Name = "NOMBRE_CNT"
        Me.NOMBRE_CNT.Size = New System.Drawing.Size(238, 18)
        Me.NOMBRE_CNT.TabIndex = 1
        Me.NOMBRE_CNT.Text = "Selecciona los títulos deseados"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.selected)
        Me.Panel4.Controls.Add(Me.enco)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 282)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(326, 25)
        Me.Panel4.TabIndex = 44
        '
        'selected
        '
        Me.selected.AutoSize = True
        Me.selected.BackColor = System.Drawing.Color.Transparent
        Me.selected.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selected.ForeColor = System.Drawing.Color.White
        Me.selected.Location = New System.Drawing.Point(151, 2)
        Me.selected.Name = "selected"
        Me.selected.Size = New System.Drawing.Size(94, 18)
        Me.selected.TabIndex = 1
        Me.selected.Text = "Seleccionados:"
        '
        'enco
        '
        Me.enco.AutoSize = True
        Me.enco.BackColor = System.Drawing.Color.Transparent
        Me.enco.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.enco.ForeColor = System.Drawing.Color.White
        Me.enco.Location = New System.Drawing.Point(5, 2)
        Me.enco.Name = "enco"
        Me.enco.Size = New System.Drawing.Size(79, 18)
        Me.enco.TabIndex = 1
        Me.enco.Text = "Disponibles:"
        '
        'tcontrol
        '
        '
        'TitulosCNT
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.BackgroundImage = Global.JalnoNex.My.Resources.Resources.patron
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(326, 434)
        Me.Controls.Add(Me.btnInverse)
        Me.Controls.Add(Me.btnNone)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnAll)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.lista)
        Me.Controls.Add(Me.Panel2)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(332, 460)
        Me.MinimumSize = New System.Drawing.Size(332, 460)
        Me.Name = "TitulosCNT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importar contenedor multimedia"
        CType(Me.lista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lista As System.Windows.Forms.DataGridView
    Friend WithEvents btnAll As System.Windows.Forms.Button
    Friend WithEvents btnInverse As System.Windows.Forms.Button
    Friend WithEvents btnNone As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents c0 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents c1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents NOMBRE_CNT As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents enco As System.Windows.Forms.Label
    Friend WithEvents tcontrol As System.Windows.Forms.Timer
    Friend WithEvents selected As System.Windows.Forms.Label
End Class
