<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SeleccionCopias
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SeleccionCopias))
        Me.Button1 = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.CopiaSeleccionada = New System.Windows.Forms.ComboBox
        Me.btn_del = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tcontrol = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Enabled = False
        Me.Button1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(234, 42)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(118, 32)
        Me.Button1.TabIndex = 3
        Me.Button1.TabStop = False
        Me.Button1.Text = "  Aceptar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cancel.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cancel.Image = CType(resources.GetObject("btn_cancel.Image"), System.Drawing.Image)
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(12, 42)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(118, 32)
        Me.btn_cancel.TabIndex = 4
        Me.btn_cancel.TabStop = False
        Me.btn_cancel.Text = "  Cancelar"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'CopiaSeleccionada
        '
        Me.CopiaSeleccionada.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CopiaSeleccionada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CopiaSeleccionada.FormattingEnabled = True
        Me.CopiaSeleccionada.Location = New System.Drawing.Point(12, 12)
        Me.CopiaSeleccionada.Name = "CopiaSeleccionada"
        Me.CopiaSeleccionada.Size = New System.Drawing.Size(302, 24)
        Me.CopiaSeleccionada.TabIndex = 5
        '
        'btn_del
        '
        Me.btn_del.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_del.Enabled = False
        Me.btn_del.Image = CType(resources.GetObject("btn_del.Image"), System.Drawing.Image)
        Me.btn_del.Location = New System.Drawing.Point(320, 8)
        Me.btn_del.Name = "btn_del"
        Me.btn_del.Size = New System.Drawing.Size(32, 32)
        Me.btn_del.TabIndex = 13
        Me.btn_del.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btn_del, "Borrar copia seleccionada..")
        Me.btn_del.UseVisualStyleBackColor = True
        '
        'SeleccionCopias
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = My.Resources.Resources.patron
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(365, 83)
        Me.Controls.Add(Me.btn_del)
        Me.Controls.Add(Me.CopiaSeleccionada)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btn_cancel)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(371, 109)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(371, 109)
        Me.Name = "SeleccionCopias"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restaurar una copia de seguridad.."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents CopiaSeleccionada As System.Windows.Forms.ComboBox
    Friend WithEvents btn_del As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents tcontrol As Timer
End Class
