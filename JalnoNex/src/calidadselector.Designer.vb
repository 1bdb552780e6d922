<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalidadSelector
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalidadSelector))
        Me.panel = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnCANCEL = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.aviso_ayuda = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.disponibles = New System.Windows.Forms.ComboBox()
        Me.calidad = New System.Windows.Forms.TextBox()
        Me.banner = New System.Windows.Forms.PictureBox()
        Me.panel.SuspendLayout()
        CType(Me.banner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel
        '
        Me.panel.BackgroundImage = My.Resources.Resources.patron
        Me.panel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.panel.Controls.Add(Me.Label3)
        Me.panel.Controls.Add(Me.btnCANCEL)
        Me.panel.Controls.Add(Me.btnOK)
        Me.panel.Controls.Add(Me.aviso_ayuda)
        Me.panel.Controls.Add(Me.Label2)
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.Controls.Add(Me.disponibles)
        Me.panel.Controls.Add(Me.calidad)
        Me.panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel.Location = New System.Drawing.Point(100, 0)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(394, 324)
        Me.panel.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(14, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(147, 16)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "Información adicional"
        '
        'btnCANCEL
        '
        Me.btnCANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCANCEL.Image = My.Resources.Resources.Cancel
        Me.btnCANCEL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCANCEL.Location = New System.Drawing.Point(174, 286)
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Size = New System.Drawing.Size(101, 26)
        Me.btnCANCEL.TabIndex = 3
        Me.btnCANCEL.Text = "    Cancelar"
        Me.btnCANCEL.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Enabled = False
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(281, 286)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(101, 26)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "    Aceptar"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'aviso_ayuda
        '
        Me.aviso_ayuda.BackColor = System.Drawing.Color.White
        Me.aviso_ayuda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aviso_ayuda.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso_ayuda.ForeColor = System.Drawing.Color.Black
        Me.aviso_ayuda.Location = New System.Drawing.Point(18, 140)
        Me.aviso_ayuda.Name = "aviso_ayuda"
        Me.aviso_ayuda.Size = New System.Drawing.Size(364, 130)
        Me.aviso_ayuda.TabIndex = 47
        Me.aviso_ayuda.Text = "Desde este módulo puedes cambiar la calidad para todas las filas seleccionadas." &
    vbCrLf & vbCrLf & "Simplemente selecciona una de las calidades disponibles por defecto" &
    " o bien introduce tu propio valor."
        Me.aviso_ayuda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(15, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(199, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Introduce la calidad deseada"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(15, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Calidades disponibles"
        '
        'disponibles
        '
        Me.disponibles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.disponibles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.disponibles.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.disponibles.ForeColor = System.Drawing.Color.Black
        Me.disponibles.FormattingEnabled = True
        Me.disponibles.Location = New System.Drawing.Point(18, 29)
        Me.disponibles.Name = "disponibles"
        Me.disponibles.Size = New System.Drawing.Size(364, 26)
        Me.disponibles.Sorted = True
        Me.disponibles.TabIndex = 0
        '
        'calidad
        '
        Me.calidad.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.calidad.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.calidad.BackColor = System.Drawing.Color.Lavender
        Me.calidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.calidad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.calidad.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calidad.ForeColor = System.Drawing.Color.Black
        Me.calidad.Location = New System.Drawing.Point(18, 79)
        Me.calidad.MaxLength = 50
        Me.calidad.Name = "calidad"
        Me.calidad.Size = New System.Drawing.Size(364, 35)
        Me.calidad.TabIndex = 1
        Me.calidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'banner
        '
        Me.banner.Dock = System.Windows.Forms.DockStyle.Left
        Me.banner.Image = CType(resources.GetObject("banner.Image"), System.Drawing.Image)
        Me.banner.Location = New System.Drawing.Point(0, 0)
        Me.banner.Name = "banner"
        Me.banner.Size = New System.Drawing.Size(100, 324)
        Me.banner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.banner.TabIndex = 2
        Me.banner.TabStop = False
        '
        'CalidadSelector
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(494, 324)
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.banner)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "CalidadSelector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selecciona la calidad deseada.."
        Me.panel.ResumeLayout(False)
        Me.panel.PerformLayout()
        CType(Me.banner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panel As System.Windows.Forms.Panel
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents disponibles As System.Windows.Forms.ComboBox
    Friend WithEvents calidad As System.Windows.Forms.TextBox
    Friend WithEvents banner As System.Windows.Forms.PictureBox
    Friend WithEvents aviso_ayuda As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
