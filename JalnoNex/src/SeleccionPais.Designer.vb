<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SeleccionPais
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
        Me.pais_seleccionado = New System.Windows.Forms.ComboBox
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
        Me.titulo.Text = "Elige o escribe el país:"
        '
        'pais_seleccionado
        '
        Me.pais_seleccionado.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.pais_seleccionado.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.pais_seleccionado.BackColor = System.Drawing.Color.Lavender
        Me.pais_seleccionado.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pais_seleccionado.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pais_seleccionado.FormattingEnabled = True
        Me.pais_seleccionado.Items.AddRange(New Object() {"Alemania", "Argentina", "Australia", "Austria", "Bélgica", "Brasil", "Bulgaria", "Canadá", "China", "Dinamarca", "Egipto", "Escocia", "España", "Estados Unidos", "Estonia", "Finlandia", "Francia", "Grecia", "Holanda", "Hong Kong", "Iraq", "Irlanda", "Israel", "Italia", "Japón", "Noruega", "Nueva Zelanda", "Polonia", "Reino Unido", "Rumanía", "Rusia", "Suecia", "Tailandia"})
        Me.pais_seleccionado.Location = New System.Drawing.Point(12, 38)
        Me.pais_seleccionado.Name = "pais_seleccionado"
        Me.pais_seleccionado.Size = New System.Drawing.Size(355, 28)
        Me.pais_seleccionado.Sorted = True
        Me.pais_seleccionado.TabIndex = 1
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
        'SeleccionPais
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCANCEL
        Me.ClientSize = New System.Drawing.Size(379, 122)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCANCEL)
        Me.Controls.Add(Me.pais_seleccionado)
        Me.Controls.Add(Me.titulo)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SeleccionPais"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Cambiar país"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents titulo As System.Windows.Forms.Label
    Friend WithEvents pais_seleccionado As System.Windows.Forms.ComboBox
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
