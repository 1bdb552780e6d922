<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchCNTinWeb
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
        Me.ptop = New System.Windows.Forms.Panel
        Me.servidores = New System.Windows.Forms.ComboBox
        Me.btn_ir = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.actual = New System.Windows.Forms.ToolStripStatusLabel
        Me.wb = New System.Windows.Forms.WebBrowser
        Me.ptop.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ptop
        '
        Me.ptop.Controls.Add(Me.servidores)
        Me.ptop.Controls.Add(Me.btn_ir)
        Me.ptop.Dock = System.Windows.Forms.DockStyle.Top
        Me.ptop.Location = New System.Drawing.Point(0, 0)
        Me.ptop.Name = "ptop"
        Me.ptop.Size = New System.Drawing.Size(784, 42)
        Me.ptop.TabIndex = 0
        '
        'servidores
        '
        Me.servidores.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.servidores.FormattingEnabled = True
        Me.servidores.Location = New System.Drawing.Point(12, 10)
        Me.servidores.Name = "servidores"
        Me.servidores.Size = New System.Drawing.Size(630, 22)
        Me.servidores.TabIndex = 0
        '
        'btn_ir
        '
        Me.btn_ir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ir.Location = New System.Drawing.Point(652, 6)
        Me.btn_ir.Name = "btn_ir"
        Me.btn_ir.Size = New System.Drawing.Size(120, 30)
        Me.btn_ir.TabIndex = 1
        Me.btn_ir.Text = "Buscar"
        Me.btn_ir.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.actual})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 539)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(784, 22)
        Me.StatusStrip1.TabIndex = 3
        '
        'actual
        '
        Me.actual.Name = "actual"
        Me.actual.Size = New System.Drawing.Size(40, 17)
        Me.actual.Text = "En espera."
        '
        'wb
        '
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.Location = New System.Drawing.Point(0, 42)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.Size = New System.Drawing.Size(784, 497)
        Me.wb.TabIndex = 2
        '
        'SearchCNTinWeb
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ptop)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "SearchCNTinWeb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Buscar contenedores en la web"
        Me.ptop.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ptop As System.Windows.Forms.Panel
    Friend WithEvents servidores As System.Windows.Forms.ComboBox
    Friend WithEvents btn_ir As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents actual As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
End Class
