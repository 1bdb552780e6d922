<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestorFormatos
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
        Me.titulo = New System.Windows.Forms.Label
        Me.lista_formatos = New System.Windows.Forms.ListBox
        Me.nuevo_formato = New System.Windows.Forms.TextBox
        Me.btn_add = New System.Windows.Forms.Button
        Me.btn_del = New System.Windows.Forms.Button
        Me.btnCANCEL = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'titulo
        '
        Me.titulo.AutoSize = True
        Me.titulo.Location = New System.Drawing.Point(12, 12)
        Me.titulo.Name = "titulo"
        Me.titulo.Size = New System.Drawing.Size(300, 18)
        Me.titulo.TabIndex = 0
        Me.titulo.Text = "Formatos de vídeo reconocidos:"
        '
        'lista_formatos
        '
        Me.lista_formatos.FormattingEnabled = True
        Me.lista_formatos.ItemHeight = 14
        Me.lista_formatos.Location = New System.Drawing.Point(12, 38)
        Me.lista_formatos.Name = "lista_formatos"
        Me.lista_formatos.Size = New System.Drawing.Size(200, 214)
        Me.lista_formatos.Sorted = True
        Me.lista_formatos.TabIndex = 1
        '
        'nuevo_formato
        '
        Me.nuevo_formato.BackColor = System.Drawing.Color.Lavender
        Me.nuevo_formato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nuevo_formato.Location = New System.Drawing.Point(224, 38)
        Me.nuevo_formato.MaxLength = 10
        Me.nuevo_formato.Name = "nuevo_formato"
        Me.nuevo_formato.Size = New System.Drawing.Size(143, 22)
        Me.nuevo_formato.TabIndex = 2
        '
        'btn_add
        '
        Me.btn_add.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_add.Location = New System.Drawing.Point(224, 66)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(143, 30)
        Me.btn_add.TabIndex = 3
        Me.btn_add.Text = "Añadir"
        Me.btn_add.UseVisualStyleBackColor = True
        '
        'btn_del
        '
        Me.btn_del.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_del.Location = New System.Drawing.Point(224, 102)
        Me.btn_del.Name = "btn_del"
        Me.btn_del.Size = New System.Drawing.Size(143, 30)
        Me.btn_del.TabIndex = 4
        Me.btn_del.Text = "Quitar seleccionado"
        Me.btn_del.UseVisualStyleBackColor = True
        '
        'btnCANCEL
        '
        Me.btnCANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCANCEL.Location = New System.Drawing.Point(12, 266)
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Size = New System.Drawing.Size(130, 30)
        Me.btnCANCEL.TabIndex = 6
        Me.btnCANCEL.Text = "Cancelar"
        Me.btnCANCEL.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(237, 266)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(130, 30)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "Guardar"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'GestorFormatos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCANCEL
        Me.ClientSize = New System.Drawing.Size(379, 308)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCANCEL)
        Me.Controls.Add(Me.btn_del)
        Me.Controls.Add(Me.btn_add)
        Me.Controls.Add(Me.nuevo_formato)
        Me.Controls.Add(Me.lista_formatos)
        Me.Controls.Add(Me.titulo)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GestorFormatos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Formatos compatibles"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents titulo As System.Windows.Forms.Label
    Friend WithEvents lista_formatos As System.Windows.Forms.ListBox
    Friend WithEvents nuevo_formato As System.Windows.Forms.TextBox
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents btn_del As System.Windows.Forms.Button
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
