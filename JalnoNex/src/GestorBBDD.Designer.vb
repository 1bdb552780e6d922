<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestorBBDD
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
        Me.bbdd_NUEVAS = New System.Windows.Forms.TextBox
        Me.bbdd_DISPONIBLES = New System.Windows.Forms.ComboBox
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
        Me.titulo.Text = "Nombre de la base de datos:"
        '
        'bbdd_NUEVAS
        '
        Me.bbdd_NUEVAS.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.bbdd_NUEVAS.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.bbdd_NUEVAS.BackColor = System.Drawing.Color.Lavender
        Me.bbdd_NUEVAS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.bbdd_NUEVAS.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbdd_NUEVAS.Location = New System.Drawing.Point(12, 38)
        Me.bbdd_NUEVAS.Name = "bbdd_NUEVAS"
        Me.bbdd_NUEVAS.Size = New System.Drawing.Size(355, 26)
        Me.bbdd_NUEVAS.TabIndex = 1
        Me.bbdd_NUEVAS.Visible = False
        '
        'bbdd_DISPONIBLES
        '
        Me.bbdd_DISPONIBLES.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bbdd_DISPONIBLES.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.bbdd_DISPONIBLES.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbdd_DISPONIBLES.FormattingEnabled = True
        Me.bbdd_DISPONIBLES.Location = New System.Drawing.Point(12, 38)
        Me.bbdd_DISPONIBLES.Name = "bbdd_DISPONIBLES"
        Me.bbdd_DISPONIBLES.Size = New System.Drawing.Size(355, 28)
        Me.bbdd_DISPONIBLES.Sorted = True
        Me.bbdd_DISPONIBLES.TabIndex = 2
        Me.bbdd_DISPONIBLES.Visible = False
        '
        'btnCANCEL
        '
        Me.btnCANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCANCEL.Location = New System.Drawing.Point(12, 80)
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Size = New System.Drawing.Size(130, 30)
        Me.btnCANCEL.TabIndex = 4
        Me.btnCANCEL.Text = "Cancelar"
        Me.btnCANCEL.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(237, 80)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(130, 30)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "Aceptar"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'GestorBBDD
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCANCEL
        Me.ClientSize = New System.Drawing.Size(379, 122)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCANCEL)
        Me.Controls.Add(Me.bbdd_DISPONIBLES)
        Me.Controls.Add(Me.bbdd_NUEVAS)
        Me.Controls.Add(Me.titulo)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GestorBBDD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Bases de datos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents titulo As System.Windows.Forms.Label
    Friend WithEvents bbdd_NUEVAS As System.Windows.Forms.TextBox
    Friend WithEvents bbdd_DISPONIBLES As System.Windows.Forms.ComboBox
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
