<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class licencia
    Inherits TextoLicencia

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
        Me.pbotones = New System.Windows.Forms.Panel
        Me.btn_rechazar = New System.Windows.Forms.Button
        Me.btn_aceptar = New System.Windows.Forms.Button
        Me.pbotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbotones
        '
        Me.pbotones.Controls.Add(Me.btn_rechazar)
        Me.pbotones.Controls.Add(Me.btn_aceptar)
        Me.pbotones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pbotones.Location = New System.Drawing.Point(0, 274)
        Me.pbotones.Name = "pbotones"
        Me.pbotones.Size = New System.Drawing.Size(479, 45)
        Me.pbotones.TabIndex = 3
        '
        'btn_rechazar
        '
        Me.btn_rechazar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_rechazar.Location = New System.Drawing.Point(12, 8)
        Me.btn_rechazar.Name = "btn_rechazar"
        Me.btn_rechazar.Size = New System.Drawing.Size(130, 30)
        Me.btn_rechazar.TabIndex = 1
        Me.btn_rechazar.Text = "No acepto"
        Me.btn_rechazar.UseVisualStyleBackColor = True
        '
        'btn_aceptar
        '
        Me.btn_aceptar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_aceptar.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_aceptar.Location = New System.Drawing.Point(337, 8)
        Me.btn_aceptar.Name = "btn_aceptar"
        Me.btn_aceptar.Size = New System.Drawing.Size(130, 30)
        Me.btn_aceptar.TabIndex = 0
        Me.btn_aceptar.Text = "Acepto"
        Me.btn_aceptar.UseVisualStyleBackColor = True
        '
        'licencia
        '
        Me.MaximumSize = New System.Drawing.Size(485, 345)
        Me.MinimumSize = New System.Drawing.Size(485, 345)
        Me.ClientSize = New System.Drawing.Size(479, 319)
        Me.Controls.Add(Me.pbotones)
        Me.ControlBox = False
        Me.Name = "licencia"
        Me.Text = "VideOrganizer - Licencia de usuario"
        Me.pbotones.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbotones As System.Windows.Forms.Panel
    Friend WithEvents btn_rechazar As System.Windows.Forms.Button
    Friend WithEvents btn_aceptar As System.Windows.Forms.Button
End Class
