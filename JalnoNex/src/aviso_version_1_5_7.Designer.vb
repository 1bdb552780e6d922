<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aviso_version_1_5_7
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
        Me.btn_cerrar = New System.Windows.Forms.Button
        Me.btn_descargar = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'titulo
        '
        Me.titulo.AutoSize = True
        Me.titulo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo.ForeColor = System.Drawing.Color.Green
        Me.titulo.Location = New System.Drawing.Point(12, 12)
        Me.titulo.Name = "titulo"
        Me.titulo.Size = New System.Drawing.Size(300, 18)
        Me.titulo.TabIndex = 0
        Me.titulo.Text = "Hay una nueva versión disponible"
        '
        'aviso
        '
        Me.aviso.Location = New System.Drawing.Point(12, 42)
        Me.aviso.Name = "aviso"
        Me.aviso.Size = New System.Drawing.Size(420, 80)
        Me.aviso.TabIndex = 1
        Me.aviso.Text = "Se ha publicado una nueva versión del programa." & vbCrLf & vbCrLf & "Esta versión ya no puede seguir usándose: descarga e instala la nueva versión para continuar."
        '
        'btn_cerrar
        '
        Me.btn_cerrar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cerrar.Location = New System.Drawing.Point(12, 130)
        Me.btn_cerrar.Name = "btn_cerrar"
        Me.btn_cerrar.Size = New System.Drawing.Size(130, 30)
        Me.btn_cerrar.TabIndex = 3
        Me.btn_cerrar.Text = "Cerrar"
        Me.btn_cerrar.UseVisualStyleBackColor = True
        '
        'btn_descargar
        '
        Me.btn_descargar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_descargar.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_descargar.Location = New System.Drawing.Point(302, 130)
        Me.btn_descargar.Name = "btn_descargar"
        Me.btn_descargar.Size = New System.Drawing.Size(130, 30)
        Me.btn_descargar.TabIndex = 2
        Me.btn_descargar.Text = "Descargar"
        Me.btn_descargar.UseVisualStyleBackColor = True
        '
        'aviso_version_1_5_7
        '
        Me.AcceptButton = Me.btn_descargar
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btn_cerrar
        Me.ClientSize = New System.Drawing.Size(444, 172)
        Me.Controls.Add(Me.btn_descargar)
        Me.Controls.Add(Me.btn_cerrar)
        Me.Controls.Add(Me.aviso)
        Me.Controls.Add(Me.titulo)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.TopMost = True
        Me.Name = "aviso_version_1_5_7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Nueva versión"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents titulo As System.Windows.Forms.Label
    Friend WithEvents aviso As System.Windows.Forms.Label
    Friend WithEvents btn_cerrar As System.Windows.Forms.Button
    Friend WithEvents btn_descargar As System.Windows.Forms.Button
End Class
