<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ErroresSistema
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ErroresSistema))
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.CM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BorrarElRegistroActualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MostrarImágenesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.aviso1 = New System.Windows.Forms.Label()
        Me.banner = New System.Windows.Forms.PictureBox()
        Me.tipo_error = New System.Windows.Forms.ListBox()
        Me.mensaje = New System.Windows.Forms.ListBox()
        Me.p1 = New System.Windows.Forms.Panel()
        Me.p2 = New System.Windows.Forms.Panel()
        Me.aviso_info = New System.Windows.Forms.Label()
        Me.aviso2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.tcontrol = New System.Windows.Forms.Timer(Me.components)
        Me.p3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.reg = New System.Windows.Forms.RichTextBox()
        Me.CM.SuspendLayout()
        CType(Me.banner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p1.SuspendLayout()
        Me.p2.SuspendLayout()
        Me.p3.SuspendLayout()
        Me.SuspendLayout()
        '
        'wb
        '
        Me.wb.ContextMenuStrip = Me.CM
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.IsWebBrowserContextMenuEnabled = False
        Me.wb.Location = New System.Drawing.Point(0, 0)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.ScriptErrorsSuppressed = True
        Me.wb.Size = New System.Drawing.Size(444, 324)
        Me.wb.TabIndex = 0
        '
        'CM
        '
        Me.CM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BorrarElRegistroActualToolStripMenuItem, Me.ToolStripSeparator1, Me.MostrarImágenesToolStripMenuItem})
        Me.CM.Name = "CM"
        Me.CM.Size = New System.Drawing.Size(203, 54)
        '
        'BorrarElRegistroActualToolStripMenuItem
        '
        Me.BorrarElRegistroActualToolStripMenuItem.Image = My.Resources.Resources.Cancel
        Me.BorrarElRegistroActualToolStripMenuItem.Name = "BorrarElRegistroActualToolStripMenuItem"
        Me.BorrarElRegistroActualToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.BorrarElRegistroActualToolStripMenuItem.Text = "Borrar el registro actual.."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(199, 6)
        '
        'MostrarImágenesToolStripMenuItem
        '
        Me.MostrarImágenesToolStripMenuItem.Checked = True
        Me.MostrarImágenesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MostrarImágenesToolStripMenuItem.Name = "MostrarImágenesToolStripMenuItem"
        Me.MostrarImágenesToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.MostrarImágenesToolStripMenuItem.Text = "Mostrar imágenes.."
        '
        'aviso1
        '
        Me.aviso1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.aviso1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aviso1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso1.ForeColor = System.Drawing.Color.Firebrick
        Me.aviso1.Location = New System.Drawing.Point(-11, 138)
        Me.aviso1.Name = "aviso1"
        Me.aviso1.Size = New System.Drawing.Size(467, 48)
        Me.aviso1.TabIndex = 0
        Me.aviso1.Text = "No hay ningún registro"
        Me.aviso1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.aviso1.Visible = False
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
        'tipo_error
        '
        Me.tipo_error.BackColor = System.Drawing.Color.Lavender
        Me.tipo_error.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tipo_error.ForeColor = System.Drawing.Color.Black
        Me.tipo_error.FormattingEnabled = True
        Me.tipo_error.ItemHeight = 16
        Me.tipo_error.Location = New System.Drawing.Point(16, 28)
        Me.tipo_error.Name = "tipo_error"
        Me.tipo_error.Size = New System.Drawing.Size(416, 244)
        Me.tipo_error.TabIndex = 3
        '
        'mensaje
        '
        Me.mensaje.BackColor = System.Drawing.Color.Maroon
        Me.mensaje.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mensaje.ForeColor = System.Drawing.Color.White
        Me.mensaje.FormattingEnabled = True
        Me.mensaje.ItemHeight = 16
        Me.mensaje.Location = New System.Drawing.Point(371, 23)
        Me.mensaje.Name = "mensaje"
        Me.mensaje.Size = New System.Drawing.Size(48, 36)
        Me.mensaje.TabIndex = 5
        Me.mensaje.Visible = False
        '
        'p1
        '
        Me.p1.BackColor = System.Drawing.Color.White
        Me.p1.Controls.Add(Me.aviso1)
        Me.p1.Controls.Add(Me.wb)
        Me.p1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p1.Location = New System.Drawing.Point(100, 0)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(444, 324)
        Me.p1.TabIndex = 6
        '
        'p2
        '
        Me.p2.BackColor = System.Drawing.Color.White
        Me.p2.BackgroundImage = My.Resources.Resources.patron
        Me.p2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.p2.Controls.Add(Me.aviso_info)
        Me.p2.Controls.Add(Me.aviso2)
        Me.p2.Controls.Add(Me.Button1)
        Me.p2.Controls.Add(Me.Button2)
        Me.p2.Controls.Add(Me.mensaje)
        Me.p2.Controls.Add(Me.tipo_error)
        Me.p2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p2.Location = New System.Drawing.Point(100, 0)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(444, 324)
        Me.p2.TabIndex = 6
        '
        'aviso_info
        '
        Me.aviso_info.AutoSize = True
        Me.aviso_info.BackColor = System.Drawing.Color.Transparent
        Me.aviso_info.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso_info.Location = New System.Drawing.Point(13, 6)
        Me.aviso_info.Name = "aviso_info"
        Me.aviso_info.Size = New System.Drawing.Size(409, 18)
        Me.aviso_info.TabIndex = 11
        Me.aviso_info.Text = "Para ver los detalles del registro haz doble clic sobre la fila deseada."
        '
        'aviso2
        '
        Me.aviso2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.aviso2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aviso2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso2.ForeColor = System.Drawing.Color.Firebrick
        Me.aviso2.Location = New System.Drawing.Point(-11, 138)
        Me.aviso2.Name = "aviso2"
        Me.aviso2.Size = New System.Drawing.Size(467, 48)
        Me.aviso2.TabIndex = 10
        Me.aviso2.Text = "No hay ningún registro"
        Me.aviso2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.aviso2.Visible = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(16, 277)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(171, 35)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Borrar registro"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(261, 277)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(171, 35)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Cerrar registro"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'tcontrol
        '
        Me.tcontrol.Enabled = True
        '
        'p3
        '
        Me.p3.BackColor = System.Drawing.Color.White
        Me.p3.BackgroundImage = My.Resources.Resources.patron
        Me.p3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.p3.Controls.Add(Me.Label1)
        Me.p3.Controls.Add(Me.Button3)
        Me.p3.Controls.Add(Me.Button4)
        Me.p3.Controls.Add(Me.reg)
        Me.p3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p3.Location = New System.Drawing.Point(100, 0)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(444, 324)
        Me.p3.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 248)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(429, 18)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Se ha producido un error crítico, quieres lanzar el programa de nuevo ??"
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(11, 277)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(132, 35)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Cancelar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(300, 277)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(132, 35)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "Aceptar"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'reg
        '
        Me.reg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.reg.BackColor = System.Drawing.Color.Lavender
        Me.reg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.reg.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.reg.ForeColor = System.Drawing.Color.Black
        Me.reg.Location = New System.Drawing.Point(13, 12)
        Me.reg.Name = "reg"
        Me.reg.ReadOnly = True
        Me.reg.Size = New System.Drawing.Size(419, 231)
        Me.reg.TabIndex = 3
        Me.reg.Text = ""
        '
        'ErroresSistema
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(544, 324)
        Me.Controls.Add(Me.p3)
        Me.Controls.Add(Me.p1)
        Me.Controls.Add(Me.p2)
        Me.Controls.Add(Me.banner)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(550, 350)
        Me.MinimumSize = New System.Drawing.Size(550, 350)
        Me.Name = "LogReg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro de información buscada.."
        Me.CM.ResumeLayout(False)
        CType(Me.banner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p1.ResumeLayout(False)
        Me.p2.ResumeLayout(False)
        Me.p2.PerformLayout()
        Me.p3.ResumeLayout(False)
        Me.p3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
    Friend WithEvents aviso1 As System.Windows.Forms.Label
    Friend WithEvents CM As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BorrarElRegistroActualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MostrarImágenesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents banner As System.Windows.Forms.PictureBox
    Friend WithEvents tipo_error As System.Windows.Forms.ListBox
    Friend WithEvents mensaje As System.Windows.Forms.ListBox
    Friend WithEvents p1 As System.Windows.Forms.Panel
    Friend WithEvents p2 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents aviso2 As System.Windows.Forms.Label
    Friend WithEvents tcontrol As System.Windows.Forms.Timer
    Friend WithEvents aviso_info As System.Windows.Forms.Label
    Friend WithEvents p3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents reg As System.Windows.Forms.RichTextBox
End Class
