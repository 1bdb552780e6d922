<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CNTsize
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CNTsize))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cantidad = New System.Windows.Forms.ComboBox()
        Me.SIZE_2 = New System.Windows.Forms.RadioButton()
        Me.SIZE_1 = New System.Windows.Forms.RadioButton()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.mensaje = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.G1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel4.SuspendLayout()
        Me.G1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(11, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(247, 18)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Indica el tamaño del contenedor"
        '
        'cantidad
        '
        Me.cantidad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cantidad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cantidad.Enabled = False
        Me.cantidad.ForeColor = System.Drawing.Color.Black
        Me.cantidad.FormattingEnabled = True
        Me.cantidad.Items.AddRange(New Object() {"0100 filas por contenedor.", "0200 filas por contenedor.", "0300 filas por contenedor.", "0400 filas por contenedor.", "0500 filas por contenedor.", "0600 filas por contenedor.", "0700 filas por contenedor.", "0800 filas por contenedor.", "0900 filas por contenedor.", "1000 filas por contenedor."})
        Me.cantidad.Location = New System.Drawing.Point(16, 82)
        Me.cantidad.Name = "cantidad"
        Me.cantidad.Size = New System.Drawing.Size(275, 26)
        Me.cantidad.TabIndex = 4
        '
        'SIZE_2
        '
        Me.SIZE_2.AutoSize = True
        Me.SIZE_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SIZE_2.ForeColor = System.Drawing.Color.Black
        Me.SIZE_2.Location = New System.Drawing.Point(16, 48)
        Me.SIZE_2.Name = "SIZE_2"
        Me.SIZE_2.Size = New System.Drawing.Size(275, 22)
        Me.SIZE_2.TabIndex = 3
        Me.SIZE_2.Text = "Un número maximo de filas por contenedor.."
        Me.ToolTip1.SetToolTip(Me.SIZE_2, "Si las filas seleccionadas son más que el tamaño máximo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "indicado para el contenedor, se crearan varios contene" & _
        "dores.")
        Me.SIZE_2.UseVisualStyleBackColor = True
        '
        'SIZE_1
        '
        Me.SIZE_1.AutoSize = True
        Me.SIZE_1.Checked = True
        Me.SIZE_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SIZE_1.ForeColor = System.Drawing.Color.Black
        Me.SIZE_1.Location = New System.Drawing.Point(16, 20)
        Me.SIZE_1.Name = "SIZE_1"
        Me.SIZE_1.Size = New System.Drawing.Size(211, 22)
        Me.SIZE_1.TabIndex = 2
        Me.SIZE_1.TabStop = True
        Me.SIZE_1.Text = "Todas las filas en un contenedor."
        Me.SIZE_1.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cancel.ForeColor = System.Drawing.Color.Black
        Me.btn_cancel.Image = CType(resources.GetObject("btn_cancel.Image"), System.Drawing.Image)
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(12, 309)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(132, 32)
        Me.btn_cancel.TabIndex = 7
        Me.btn_cancel.Text = " Cancelar"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ok.ForeColor = System.Drawing.Color.Black
        Me.btn_ok.Image = CType(resources.GetObject("btn_ok.Image"), System.Drawing.Image)
        Me.btn_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ok.Location = New System.Drawing.Point(187, 309)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(132, 32)
        Me.btn_ok.TabIndex = 6
        Me.btn_ok.Text = "   Aceptar"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Ayuda adicional"
        '
        'mensaje
        '
        Me.mensaje.BackColor = System.Drawing.Color.Transparent
        Me.mensaje.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mensaje.ForeColor = System.Drawing.Color.Black
        Me.mensaje.Location = New System.Drawing.Point(13, 35)
        Me.mensaje.Name = "mensaje"
        Me.mensaje.Size = New System.Drawing.Size(279, 68)
        Me.mensaje.TabIndex = 3
        Me.mensaje.Text = "Los contenedores con muchas filas sobre todo si estas tienen imagenes requieren m" & _
    "ucha memoria para ser creados y pueden llegar incluso a bloquear el programa."
        Me.mensaje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(13, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Aviso:"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(332, 42)
        Me.Panel4.TabIndex = 44
        '
        'G1
        '
        Me.G1.BackColor = System.Drawing.Color.Transparent
        Me.G1.Controls.Add(Me.cantidad)
        Me.G1.Controls.Add(Me.SIZE_1)
        Me.G1.Controls.Add(Me.SIZE_2)
        Me.G1.Location = New System.Drawing.Point(12, 44)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(307, 130)
        Me.G1.TabIndex = 45
        Me.G1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.mensaje)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 175)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(307, 117)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        '
        'CNTsize
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.BackgroundImage = Global.JalnoNex.My.Resources.Resources.patron
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(332, 352)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.G1)
        Me.Controls.Add(Me.Panel4)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(338, 378)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(338, 378)
        Me.Name = "CNTsize"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exportar contenedor multimedia.."
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.G1.ResumeLayout(False)
        Me.G1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cantidad As System.Windows.Forms.ComboBox
    Friend WithEvents SIZE_2 As System.Windows.Forms.RadioButton
    Friend WithEvents SIZE_1 As System.Windows.Forms.RadioButton
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents mensaje As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents G1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
