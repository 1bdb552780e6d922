<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Favoritos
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
        Me.MiFavControl = New FavControl
        Me.pNoImg = New System.Windows.Forms.Panel
        Me.aviso_vacio = New System.Windows.Forms.Label
        Me.pNoImg.SuspendLayout()
        Me.SuspendLayout()
        '
        'MiFavControl
        '
        Me.MiFavControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MiFavControl.Location = New System.Drawing.Point(0, 0)
        Me.MiFavControl.Name = "MiFavControl"
        Me.MiFavControl.Size = New System.Drawing.Size(834, 566)
        Me.MiFavControl.TabIndex = 0
        '
        'pNoImg
        '
        Me.pNoImg.Controls.Add(Me.aviso_vacio)
        Me.pNoImg.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pNoImg.BackColor = System.Drawing.Color.DimGray
        Me.pNoImg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pNoImg.Location = New System.Drawing.Point(217, 360)
        Me.pNoImg.Name = "pNoImg"
        Me.pNoImg.Size = New System.Drawing.Size(400, 60)
        Me.pNoImg.TabIndex = 1
        Me.pNoImg.Visible = False
        '
        'aviso_vacio
        '
        Me.aviso_vacio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.aviso_vacio.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso_vacio.ForeColor = System.Drawing.Color.White
        Me.aviso_vacio.Location = New System.Drawing.Point(0, 0)
        Me.aviso_vacio.Name = "aviso_vacio"
        Me.aviso_vacio.Size = New System.Drawing.Size(398, 58)
        Me.aviso_vacio.TabIndex = 0
        Me.aviso_vacio.Text = "No hay títulos que mostrar."
        Me.aviso_vacio.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Favoritos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(834, 566)
        Me.Controls.Add(Me.pNoImg)
        Me.Controls.Add(Me.MiFavControl)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(850, 605)
        Me.Name = "Favoritos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Favoritos"
        Me.pNoImg.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MiFavControl As FavControl
    Friend WithEvents pNoImg As System.Windows.Forms.Panel
    Friend WithEvents aviso_vacio As System.Windows.Forms.Label
End Class
