<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class progress2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(progress2))
        Me.btn_cancel = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.barra2 = New System.Windows.Forms.ProgressBar
        Me.barra1 = New System.Windows.Forms.ProgressBar
        Me.ptop = New System.Windows.Forms.Panel
        Me.logo2 = New System.Windows.Forms.PictureBox
        Me.ptop.SuspendLayout()
        CType(Me.logo2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_cancel
        '
        Me.btn_cancel.BackgroundImage = My.Resources.Resources.fondo_boton_default_title
        Me.btn_cancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btn_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cancel.Image = My.Resources.Resources.Cancel
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(12, 71)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(342, 31)
        Me.btn_cancel.TabIndex = 2
        Me.btn_cancel.Text = "Cancelar"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'barra2
        '
        Me.barra2.Location = New System.Drawing.Point(12, 57)
        Me.barra2.Name = "barra2"
        Me.barra2.Size = New System.Drawing.Size(342, 7)
        Me.barra2.TabIndex = 1
        '
        'barra1
        '
        Me.barra1.Location = New System.Drawing.Point(12, 47)
        Me.barra1.Name = "barra1"
        Me.barra1.Size = New System.Drawing.Size(342, 7)
        Me.barra1.TabIndex = 0
        '
        'ptop
        '
        Me.ptop.BackColor = System.Drawing.Color.Black
        Me.ptop.BackgroundImage = CType(resources.GetObject("ptop.BackgroundImage"), System.Drawing.Image)
        Me.ptop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ptop.Controls.Add(Me.logo2)
        Me.ptop.Dock = System.Windows.Forms.DockStyle.Top
        Me.ptop.Location = New System.Drawing.Point(0, 0)
        Me.ptop.Name = "ptop"
        Me.ptop.Size = New System.Drawing.Size(366, 40)
        Me.ptop.TabIndex = 36
        '
        'logo2
        '
        Me.logo2.BackColor = System.Drawing.Color.Transparent
        Me.logo2.Dock = System.Windows.Forms.DockStyle.Left
        Me.logo2.Image = CType(resources.GetObject("logo2.Image"), System.Drawing.Image)
        Me.logo2.Location = New System.Drawing.Point(0, 0)
        Me.logo2.Name = "logo2"
        Me.logo2.Size = New System.Drawing.Size(270, 40)
        Me.logo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo2.TabIndex = 0
        Me.logo2.TabStop = False
        '
        'progress2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(21, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(366, 108)
        Me.ControlBox = False
        Me.Controls.Add(Me.ptop)
        Me.Controls.Add(Me.barra1)
        Me.Controls.Add(Me.barra2)
        Me.Controls.Add(Me.btn_cancel)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(372, 134)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(372, 134)
        Me.Name = "progress2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Actualizando los datos por favor espera unos instantes.."
        Me.TopMost = True
        Me.ptop.ResumeLayout(False)
        Me.ptop.PerformLayout()
        CType(Me.logo2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_cancel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents barra2 As System.Windows.Forms.ProgressBar
    Friend WithEvents barra1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ptop As System.Windows.Forms.Panel
    Friend WithEvents logo2 As System.Windows.Forms.PictureBox
End Class
