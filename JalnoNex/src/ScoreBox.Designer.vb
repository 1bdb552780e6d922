<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScoreBox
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
        Me.NewScore = New System.Windows.Forms.ComboBox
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
        Me.titulo.Text = "Elige la puntuación:"
        '
        'NewScore
        '
        Me.NewScore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NewScore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NewScore.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewScore.FormattingEnabled = True
        Me.NewScore.Items.AddRange(New Object() {"No vista", "10 - Excelente", "09 - Muy buena", "08 - Notable", "07 - Buena", "06 - Interesante", "05 - Pasable", "04 - Regular", "03 - Floja", "02 - Mala", "01 - Muy mala"})
        Me.NewScore.Location = New System.Drawing.Point(12, 38)
        Me.NewScore.Name = "NewScore"
        Me.NewScore.Size = New System.Drawing.Size(355, 28)
        Me.NewScore.TabIndex = 1
        '
        'btnCANCEL
        '
        Me.btnCANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCANCEL.Location = New System.Drawing.Point(12, 80)
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Size = New System.Drawing.Size(130, 30)
        Me.btnCANCEL.TabIndex = 3
        Me.btnCANCEL.Text = "Cancelar"
        Me.btnCANCEL.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Enabled = False
        Me.btnOK.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(237, 80)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(130, 30)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "Aceptar"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'ScoreBox
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCANCEL
        Me.ClientSize = New System.Drawing.Size(379, 122)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCANCEL)
        Me.Controls.Add(Me.NewScore)
        Me.Controls.Add(Me.titulo)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ScoreBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Cambiar puntuación"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents titulo As System.Windows.Forms.Label
    Friend WithEvents NewScore As System.Windows.Forms.ComboBox
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
