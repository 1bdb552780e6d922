<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextoLicencia
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TextoLicencia))
        Me.texto_licencia = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'texto_licencia
        '
        Me.texto_licencia.BackColor = System.Drawing.Color.Lavender
        Me.texto_licencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.texto_licencia.ForeColor = System.Drawing.Color.Black
        Me.texto_licencia.Location = New System.Drawing.Point(0, 0)
        Me.texto_licencia.Name = "texto_licencia"
        Me.texto_licencia.ReadOnly = True
        Me.texto_licencia.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.texto_licencia.Size = New System.Drawing.Size(479, 274)
        Me.texto_licencia.TabIndex = 2
        Me.texto_licencia.Text = resources.GetString("texto_licencia.Text")
        '
        'TextoLicencia
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(479, 274)
        Me.Controls.Add(Me.texto_licencia)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(485, 300)
        Me.MinimumSize = New System.Drawing.Size(485, 300)
        Me.Name = "TextoLicencia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Licencia de usuario"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents texto_licencia As System.Windows.Forms.RichTextBox
End Class
