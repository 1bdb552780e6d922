<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VentanaInicio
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
        Me.titulo = New System.Windows.Forms.Label
        Me.OPC1a = New System.Windows.Forms.Button
        Me.OPC1b = New System.Windows.Forms.Button
        Me.OPC1c = New System.Windows.Forms.Button
        Me.OPC2 = New System.Windows.Forms.Button
        Me.OPC3 = New System.Windows.Forms.Button
        Me.OPC4 = New System.Windows.Forms.CheckBox
        Me.btnCANCEL = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tfade = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'titulo
        '
        Me.titulo.AutoSize = True
        Me.titulo.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo.ForeColor = System.Drawing.Color.Blue
        Me.titulo.Location = New System.Drawing.Point(12, 12)
        Me.titulo.Name = "titulo"
        Me.titulo.Size = New System.Drawing.Size(330, 18)
        Me.titulo.TabIndex = 0
        Me.titulo.Text = "Tu colección está vacía. ¿Qué deseas hacer?"
        '
        'OPC1a
        '
        Me.OPC1a.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC1a.Location = New System.Drawing.Point(12, 44)
        Me.OPC1a.Name = "OPC1a"
        Me.OPC1a.Size = New System.Drawing.Size(420, 32)
        Me.OPC1a.TabIndex = 1
        Me.OPC1a.Text = "Cargar mi carpeta de películas"
        Me.OPC1a.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OPC1a.UseVisualStyleBackColor = True
        '
        'OPC1b
        '
        Me.OPC1b.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC1b.Location = New System.Drawing.Point(12, 82)
        Me.OPC1b.Name = "OPC1b"
        Me.OPC1b.Size = New System.Drawing.Size(420, 32)
        Me.OPC1b.TabIndex = 2
        Me.OPC1b.Text = "Cargar la carpeta de películas por defecto"
        Me.OPC1b.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OPC1b.UseVisualStyleBackColor = True
        '
        'OPC1c
        '
        Me.OPC1c.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC1c.Location = New System.Drawing.Point(12, 120)
        Me.OPC1c.Name = "OPC1c"
        Me.OPC1c.Size = New System.Drawing.Size(420, 32)
        Me.OPC1c.TabIndex = 3
        Me.OPC1c.Text = "Elegir otra carpeta de películas.."
        Me.OPC1c.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OPC1c.UseVisualStyleBackColor = True
        '
        'OPC2
        '
        Me.OPC2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC2.Location = New System.Drawing.Point(12, 158)
        Me.OPC2.Name = "OPC2"
        Me.OPC2.Size = New System.Drawing.Size(420, 32)
        Me.OPC2.TabIndex = 4
        Me.OPC2.Text = "Añadir películas a mano.."
        Me.OPC2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OPC2.UseVisualStyleBackColor = True
        '
        'OPC3
        '
        Me.OPC3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC3.Location = New System.Drawing.Point(12, 196)
        Me.OPC3.Name = "OPC3"
        Me.OPC3.Size = New System.Drawing.Size(420, 32)
        Me.OPC3.TabIndex = 5
        Me.OPC3.Text = "Abrir el asistente"
        Me.OPC3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OPC3.UseVisualStyleBackColor = True
        '
        'OPC4
        '
        Me.OPC4.AutoSize = True
        Me.OPC4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC4.Location = New System.Drawing.Point(12, 240)
        Me.OPC4.Name = "OPC4"
        Me.OPC4.Size = New System.Drawing.Size(330, 18)
        Me.OPC4.TabIndex = 6
        Me.OPC4.Text = "Cargar toda la bbdd (también las entradas virtuales)."
        Me.OPC4.UseVisualStyleBackColor = True
        '
        'btnCANCEL
        '
        Me.btnCANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCANCEL.Location = New System.Drawing.Point(302, 270)
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Size = New System.Drawing.Size(130, 30)
        Me.btnCANCEL.TabIndex = 7
        Me.btnCANCEL.Text = "Cerrar"
        Me.btnCANCEL.UseVisualStyleBackColor = True
        '
        'tfade
        '
        Me.tfade.Interval = 40
        '
        'VentanaInicio
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCANCEL
        Me.ClientSize = New System.Drawing.Size(444, 312)
        Me.Controls.Add(Me.btnCANCEL)
        Me.Controls.Add(Me.OPC4)
        Me.Controls.Add(Me.OPC3)
        Me.Controls.Add(Me.OPC2)
        Me.Controls.Add(Me.OPC1c)
        Me.Controls.Add(Me.OPC1b)
        Me.Controls.Add(Me.OPC1a)
        Me.Controls.Add(Me.titulo)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VentanaInicio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Bienvenido"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents titulo As System.Windows.Forms.Label
    Friend WithEvents OPC1a As System.Windows.Forms.Button
    Friend WithEvents OPC1b As System.Windows.Forms.Button
    Friend WithEvents OPC1c As System.Windows.Forms.Button
    Friend WithEvents OPC2 As System.Windows.Forms.Button
    Friend WithEvents OPC3 As System.Windows.Forms.Button
    Friend WithEvents OPC4 As System.Windows.Forms.CheckBox
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents tfade As System.Windows.Forms.Timer
End Class
