<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Export2TXT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Export2TXT))
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnSAVE = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.plantillas = New System.Windows.Forms.ComboBox
        Me.patrones = New System.Windows.Forms.ComboBox
        Me.plantilla = New System.Windows.Forms.RichTextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.btn_ok = New System.Windows.Forms.Button
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.plantilla1 = New System.Windows.Forms.RichTextBox
        Me.plantilla2 = New System.Windows.Forms.RichTextBox
        Me.plantilla3 = New System.Windows.Forms.RichTextBox
        Me.Panel4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.BackgroundImage = Global.JalnoNex.My.Resources.Resources.fmin
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btnSAVE)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.plantillas)
        Me.Panel4.Controls.Add(Me.patrones)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(654, 42)
        Me.Panel4.TabIndex = 45
        '
        'btnSAVE
        '
        Me.btnSAVE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSAVE.Enabled = False
        Me.btnSAVE.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSAVE.ForeColor = System.Drawing.Color.Black
        Me.btnSAVE.Image = CType(resources.GetObject("btnSAVE.Image"), System.Drawing.Image)
        Me.btnSAVE.Location = New System.Drawing.Point(614, 7)
        Me.btnSAVE.Name = "btnSAVE"
        Me.btnSAVE.Size = New System.Drawing.Size(26, 27)
        Me.btnSAVE.TabIndex = 50
        Me.btnSAVE.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnSAVE, "Guardar plantilla actual..")
        Me.btnSAVE.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(11, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(178, 18)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Plantilla de exportación"
        '
        'plantillas
        '
        Me.plantillas.BackColor = System.Drawing.Color.White
        Me.plantillas.Cursor = System.Windows.Forms.Cursors.Hand
        Me.plantillas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.plantillas.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.plantillas.ForeColor = System.Drawing.Color.Black
        Me.plantillas.FormattingEnabled = True
        Me.plantillas.Items.AddRange(New Object() {"Plantilla 1", "Plantilla 2", "Plantilla 3"})
        Me.plantillas.Location = New System.Drawing.Point(428, 8)
        Me.plantillas.Name = "plantillas"
        Me.plantillas.Size = New System.Drawing.Size(183, 24)
        Me.plantillas.TabIndex = 46
        '
        'patrones
        '
        Me.patrones.BackColor = System.Drawing.Color.White
        Me.patrones.Cursor = System.Windows.Forms.Cursors.Hand
        Me.patrones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.patrones.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.patrones.ForeColor = System.Drawing.Color.Black
        Me.patrones.FormattingEnabled = True
        Me.patrones.Items.AddRange(New Object() {"TITULO", "PUNTUACION", "DIRECTOR", "PAIS", "GENERO", "AÑO", "REPARTO", "------------", "FECHA_ACTUAL", "NUM_PELICULA"})
        Me.patrones.Location = New System.Drawing.Point(263, 8)
        Me.patrones.Name = "patrones"
        Me.patrones.Size = New System.Drawing.Size(160, 24)
        Me.patrones.TabIndex = 46
        '
        'plantilla
        '
        Me.plantilla.BackColor = System.Drawing.Color.Lavender
        Me.plantilla.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.plantilla.ForeColor = System.Drawing.Color.Black
        Me.plantilla.Location = New System.Drawing.Point(13, 50)
        Me.plantilla.Name = "plantilla"
        Me.plantilla.Size = New System.Drawing.Size(628, 176)
        Me.plantilla.TabIndex = 47
        Me.plantilla.Text = ""
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.btn_ok)
        Me.GroupBox5.Controls.Add(Me.btn_cancel)
        Me.GroupBox5.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Green
        Me.GroupBox5.Location = New System.Drawing.Point(12, 224)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(629, 63)
        Me.GroupBox5.TabIndex = 48
        Me.GroupBox5.TabStop = False
        '
        'btn_ok
        '
        Me.btn_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ok.Enabled = False
        Me.btn_ok.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ok.ForeColor = System.Drawing.Color.Black
        Me.btn_ok.Image = CType(resources.GetObject("btn_ok.Image"), System.Drawing.Image)
        Me.btn_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ok.Location = New System.Drawing.Point(494, 20)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(124, 32)
        Me.btn_ok.TabIndex = 7
        Me.btn_ok.TabStop = False
        Me.btn_ok.Text = "Aceptar"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cancel.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cancel.ForeColor = System.Drawing.Color.Black
        Me.btn_cancel.Image = CType(resources.GetObject("btn_cancel.Image"), System.Drawing.Image)
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(11, 20)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(124, 32)
        Me.btn_cancel.TabIndex = 7
        Me.btn_cancel.TabStop = False
        Me.btn_cancel.Text = "Cancelar"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'plantilla1
        '
        Me.plantilla1.BackColor = System.Drawing.Color.Azure
        Me.plantilla1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.plantilla1.ForeColor = System.Drawing.Color.Black
        Me.plantilla1.Location = New System.Drawing.Point(511, 58)
        Me.plantilla1.Name = "plantilla1"
        Me.plantilla1.ReadOnly = True
        Me.plantilla1.Size = New System.Drawing.Size(120, 51)
        Me.plantilla1.TabIndex = 49
        Me.plantilla1.Text = "---------------------------------------------" & Global.Microsoft.VisualBasic.ChrW(10) & "Número película: ##NUM_PELICULA" & Global.Microsoft.VisualBasic.ChrW(10) & "Titulo: ##TITULO" & Global.Microsoft.VisualBasic.ChrW(10) & "Puntuaci" & _
            "ón: ##PUNTUACION" & Global.Microsoft.VisualBasic.ChrW(10) & "Director: ##DIRECTOR" & Global.Microsoft.VisualBasic.ChrW(10) & "Pais: ##PAIS" & Global.Microsoft.VisualBasic.ChrW(10) & "Género: ##GENERO" & Global.Microsoft.VisualBasic.ChrW(10) & "Año: ##AÑO" & Global.Microsoft.VisualBasic.ChrW(10) & "Reparto: ##REPARTO"
        Me.plantilla1.Visible = False
        '
        'plantilla2
        '
        Me.plantilla2.BackColor = System.Drawing.Color.Azure
        Me.plantilla2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.plantilla2.ForeColor = System.Drawing.Color.Black
        Me.plantilla2.Location = New System.Drawing.Point(511, 113)
        Me.plantilla2.Name = "plantilla2"
        Me.plantilla2.ReadOnly = True
        Me.plantilla2.Size = New System.Drawing.Size(120, 51)
        Me.plantilla2.TabIndex = 49
        Me.plantilla2.Text = "---------------------------------------------" & Global.Microsoft.VisualBasic.ChrW(10) & "(##NUM_PELICULA) ##TITULO [##DIRECTOR] [##PAIS] [##AÑO] [##GENERO]"
        Me.plantilla2.Visible = False
        '
        'plantilla3
        '
        Me.plantilla3.BackColor = System.Drawing.Color.Azure
        Me.plantilla3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.plantilla3.ForeColor = System.Drawing.Color.Black
        Me.plantilla3.Location = New System.Drawing.Point(511, 168)
        Me.plantilla3.Name = "plantilla3"
        Me.plantilla3.ReadOnly = True
        Me.plantilla3.Size = New System.Drawing.Size(120, 51)
        Me.plantilla3.TabIndex = 49
        Me.plantilla3.Text = "---------------------------------------------" & Global.Microsoft.VisualBasic.ChrW(10) & "##NUM_PELICULA) ##TITULO (##PUNTUACION) (##DIRECTOR) ( ##PAIS) (##AÑO)"
        Me.plantilla3.Visible = False
        '
        'Export2TXT
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackgroundImage = Global.JalnoNex.My.Resources.Resources.patron
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(654, 294)
        Me.Controls.Add(Me.plantilla3)
        Me.Controls.Add(Me.plantilla2)
        Me.Controls.Add(Me.plantilla1)
        Me.Controls.Add(Me.plantilla)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(660, 320)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(660, 320)
        Me.Name = "Export2TXT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer"
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents patrones As System.Windows.Forms.ComboBox
    Friend WithEvents plantilla As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents plantillas As System.Windows.Forms.ComboBox
    Friend WithEvents plantilla1 As System.Windows.Forms.RichTextBox
    Friend WithEvents plantilla2 As System.Windows.Forms.RichTextBox
    Friend WithEvents plantilla3 As System.Windows.Forms.RichTextBox
    Friend WithEvents btnSAVE As System.Windows.Forms.Button
End Class
