<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VersionNoRegistrada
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
        Me.aviso = New System.Windows.Forms.Label
        Me.btn_continuar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'titulo
        '
        Me.titulo.AutoSize = True
        Me.titulo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo.ForeColor = System.Drawing.Color.Maroon
        Me.titulo.Location = New System.Drawing.Point(12, 12)
        Me.titulo.Name = "titulo"
        Me.titulo.Size = New System.Drawing.Size(210, 18)
        Me.titulo.TabIndex = 0
        Me.titulo.Text = "Versión no registrada"
        '
        'aviso
        '
        Me.aviso.Location = New System.Drawing.Point(12, 42)
        Me.aviso.Name = "aviso"
        Me.aviso.Size = New System.Drawing.Size(420, 130)
        Me.aviso.TabIndex = 1
        Me.aviso.Text = "Esta copia del programa no está registrada." & vbCrLf & vbCrLf & _
            "Mientras no lo registres podrás usarlo con estas limitaciones:" & vbCrLf & _
            "   - Un máximo de 50 películas en la colección." & vbCrLf & _
            "   - No podrás crear ni cargar otras bases de datos." & vbCrLf & _
            "   - No podrás guardar tus propios skins."
        '
        'btn_continuar
        '
        Me.btn_continuar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_continuar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_continuar.Location = New System.Drawing.Point(302, 180)
        Me.btn_continuar.Name = "btn_continuar"
        Me.btn_continuar.Size = New System.Drawing.Size(130, 30)
        Me.btn_continuar.TabIndex = 2
        Me.btn_continuar.Text = "Continuar"
        Me.btn_continuar.UseVisualStyleBackColor = True
        '
        'VersionNoRegistrada
        '
        Me.AcceptButton = Me.btn_continuar
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(444, 222)
        Me.Controls.Add(Me.btn_continuar)
        Me.Controls.Add(Me.aviso)
        Me.Controls.Add(Me.titulo)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VersionNoRegistrada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Versión no registrada"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents titulo As System.Windows.Forms.Label
    Friend WithEvents aviso As System.Windows.Forms.Label
    Friend WithEvents btn_continuar As System.Windows.Forms.Button
End Class
