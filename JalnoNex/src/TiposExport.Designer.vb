<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TiposExport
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
        Me.opc1 = New System.Windows.Forms.RadioButton
        Me.opc2 = New System.Windows.Forms.RadioButton
        Me.opc3 = New System.Windows.Forms.RadioButton
        Me.opc4 = New System.Windows.Forms.RadioButton
        Me.opc5 = New System.Windows.Forms.RadioButton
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
        Me.titulo.Text = "Elige el formato de exportación:"
        '
        'opc1
        '
        Me.opc1.AutoSize = True
        Me.opc1.Checked = True
        Me.opc1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc1.Location = New System.Drawing.Point(24, 42)
        Me.opc1.Name = "opc1"
        Me.opc1.Size = New System.Drawing.Size(300, 18)
        Me.opc1.TabIndex = 1
        Me.opc1.TabStop = True
        Me.opc1.Text = "Página web (HTML)"
        Me.opc1.UseVisualStyleBackColor = True
        '
        'opc2
        '
        Me.opc2.AutoSize = True
        Me.opc2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc2.Location = New System.Drawing.Point(24, 68)
        Me.opc2.Name = "opc2"
        Me.opc2.Size = New System.Drawing.Size(300, 18)
        Me.opc2.TabIndex = 2
        Me.opc2.Text = "Hoja de cálculo (CSV)"
        Me.opc2.UseVisualStyleBackColor = True
        '
        'opc3
        '
        Me.opc3.AutoSize = True
        Me.opc3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc3.Location = New System.Drawing.Point(24, 94)
        Me.opc3.Name = "opc3"
        Me.opc3.Size = New System.Drawing.Size(300, 18)
        Me.opc3.TabIndex = 3
        Me.opc3.Text = "Archivo de texto (TXT) con plantilla"
        Me.opc3.UseVisualStyleBackColor = True
        '
        'opc4
        '
        Me.opc4.AutoSize = True
        Me.opc4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc4.Location = New System.Drawing.Point(24, 120)
        Me.opc4.Name = "opc4"
        Me.opc4.Size = New System.Drawing.Size(300, 18)
        Me.opc4.TabIndex = 4
        Me.opc4.Text = "Contenedor multimedia (CNT)"
        Me.opc4.UseVisualStyleBackColor = True
        '
        'opc5
        '
        Me.opc5.AutoSize = True
        Me.opc5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.opc5.Location = New System.Drawing.Point(24, 146)
        Me.opc5.Name = "opc5"
        Me.opc5.Size = New System.Drawing.Size(300, 18)
        Me.opc5.TabIndex = 5
        Me.opc5.Text = "Catálogo interactivo (INT)"
        Me.opc5.UseVisualStyleBackColor = True
        '
        'btnCANCEL
        '
        Me.btnCANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCANCEL.Location = New System.Drawing.Point(12, 184)
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Size = New System.Drawing.Size(130, 30)
        Me.btnCANCEL.TabIndex = 7
        Me.btnCANCEL.Text = "Cancelar"
        Me.btnCANCEL.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(232, 184)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(130, 30)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "Aceptar"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'TiposExport
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCANCEL
        Me.ClientSize = New System.Drawing.Size(374, 226)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCANCEL)
        Me.Controls.Add(Me.opc5)
        Me.Controls.Add(Me.opc4)
        Me.Controls.Add(Me.opc3)
        Me.Controls.Add(Me.opc2)
        Me.Controls.Add(Me.opc1)
        Me.Controls.Add(Me.titulo)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TiposExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Exportar"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents titulo As System.Windows.Forms.Label
    Friend WithEvents opc1 As System.Windows.Forms.RadioButton
    Friend WithEvents opc2 As System.Windows.Forms.RadioButton
    Friend WithEvents opc3 As System.Windows.Forms.RadioButton
    Friend WithEvents opc4 As System.Windows.Forms.RadioButton
    Friend WithEvents opc5 As System.Windows.Forms.RadioButton
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
