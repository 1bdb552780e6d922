<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class login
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(login))
        Me.aviso_error = New System.Windows.Forms.Label
        Me.pass = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.user = New System.Windows.Forms.ComboBox
        Me.user_upper = New System.Windows.Forms.ComboBox
        Me.a1 = New System.Windows.Forms.Label
        Me.a2 = New System.Windows.Forms.Label
        Me.real_pass = New System.Windows.Forms.ComboBox
        Me.real_tipo = New System.Windows.Forms.ComboBox
        Me.real_login = New System.Windows.Forms.ComboBox
        Me.btnCANCEL = New System.Windows.Forms.Button
        Me.logo = New System.Windows.Forms.PictureBox
        Me.OPC_DesktopShortcut = New System.Windows.Forms.CheckBox
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'aviso_error
        '
        Me.aviso_error.BackColor = System.Drawing.Color.Transparent
        Me.aviso_error.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso_error.ForeColor = System.Drawing.Color.White
        Me.aviso_error.Location = New System.Drawing.Point(265, 161)
        Me.aviso_error.Name = "aviso_error"
        Me.aviso_error.Size = New System.Drawing.Size(191, 25)
        Me.aviso_error.TabIndex = 1
        Me.aviso_error.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pass
        '
        Me.pass.BackColor = System.Drawing.Color.Lavender
        Me.pass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pass.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pass.Location = New System.Drawing.Point(266, 134)
        Me.pass.MaxLength = 50
        Me.pass.Name = "pass"
        Me.pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pass.Size = New System.Drawing.Size(190, 23)
        Me.pass.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(266, 190)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(190, 32)
        Me.btnOK.TabIndex = 2
        Me.btnOK.TabStop = False
        Me.btnOK.Text = "  Aceptar"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'user
        '
        Me.user.Cursor = System.Windows.Forms.Cursors.Hand
        Me.user.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.user.FormattingEnabled = True
        Me.user.Location = New System.Drawing.Point(12, 10)
        Me.user.Name = "user"
        Me.user.Size = New System.Drawing.Size(46, 24)
        Me.user.TabIndex = 4
        Me.user.Visible = False
        '
        'user_upper
        '
        Me.user_upper.Cursor = System.Windows.Forms.Cursors.Hand
        Me.user_upper.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.user_upper.FormattingEnabled = True
        Me.user_upper.Location = New System.Drawing.Point(265, 88)
        Me.user_upper.Name = "user_upper"
        Me.user_upper.Size = New System.Drawing.Size(191, 24)
        Me.user_upper.TabIndex = 0
        '
        'a1
        '
        Me.a1.AutoSize = True
        Me.a1.BackColor = System.Drawing.Color.Transparent
        Me.a1.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a1.ForeColor = System.Drawing.Color.White
        Me.a1.Location = New System.Drawing.Point(262, 69)
        Me.a1.Name = "a1"
        Me.a1.Size = New System.Drawing.Size(68, 16)
        Me.a1.TabIndex = 27
        Me.a1.Text = "Usuario:"
        '
        'a2
        '
        Me.a2.AutoSize = True
        Me.a2.BackColor = System.Drawing.Color.Transparent
        Me.a2.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a2.ForeColor = System.Drawing.Color.White
        Me.a2.Location = New System.Drawing.Point(262, 115)
        Me.a2.Name = "a2"
        Me.a2.Size = New System.Drawing.Size(97, 16)
        Me.a2.TabIndex = 28
        Me.a2.Text = "Contraseña:"
        '
        'real_pass
        '
        Me.real_pass.Cursor = System.Windows.Forms.Cursors.Hand
        Me.real_pass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.real_pass.FormattingEnabled = True
        Me.real_pass.Location = New System.Drawing.Point(64, 10)
        Me.real_pass.Name = "real_pass"
        Me.real_pass.Size = New System.Drawing.Size(46, 24)
        Me.real_pass.TabIndex = 29
        Me.real_pass.Visible = False
        '
        'real_tipo
        '
        Me.real_tipo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.real_tipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.real_tipo.FormattingEnabled = True
        Me.real_tipo.Location = New System.Drawing.Point(12, 38)
        Me.real_tipo.Name = "real_tipo"
        Me.real_tipo.Size = New System.Drawing.Size(46, 24)
        Me.real_tipo.TabIndex = 30
        Me.real_tipo.Visible = False
        '
        'real_login
        '
        Me.real_login.Cursor = System.Windows.Forms.Cursors.Hand
        Me.real_login.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.real_login.FormattingEnabled = True
        Me.real_login.Location = New System.Drawing.Point(64, 38)
        Me.real_login.Name = "real_login"
        Me.real_login.Size = New System.Drawing.Size(46, 24)
        Me.real_login.TabIndex = 31
        Me.real_login.Visible = False
        '
        'btnCANCEL
        '
        Me.btnCANCEL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCANCEL.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCANCEL.ForeColor = System.Drawing.Color.Black
        Me.btnCANCEL.Image = CType(resources.GetObject("btnCANCEL.Image"), System.Drawing.Image)
        Me.btnCANCEL.Location = New System.Drawing.Point(445, 10)
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Size = New System.Drawing.Size(30, 30)
        Me.btnCANCEL.TabIndex = 32
        Me.btnCANCEL.TabStop = False
        Me.btnCANCEL.UseVisualStyleBackColor = True
        '
        'logo
        '
        Me.logo.BackColor = System.Drawing.Color.Transparent
        Me.logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.logo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.logo.Image = CType(resources.GetObject("logo.Image"), System.Drawing.Image)
        Me.logo.Location = New System.Drawing.Point(0, 0)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(488, 264)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo.TabIndex = 33
        Me.logo.TabStop = False
        '
        'OPC_DesktopShortcut
        '
        Me.OPC_DesktopShortcut.AutoSize = True
        Me.OPC_DesktopShortcut.BackColor = System.Drawing.Color.Transparent
        Me.OPC_DesktopShortcut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OPC_DesktopShortcut.Location = New System.Drawing.Point(294, 232)
        Me.OPC_DesktopShortcut.Name = "OPC_DesktopShortcut"
        Me.OPC_DesktopShortcut.Size = New System.Drawing.Size(181, 20)
        Me.OPC_DesktopShortcut.TabIndex = 34
        Me.OPC_DesktopShortcut.Text = "Acceso directo en el escritorio"
        Me.OPC_DesktopShortcut.UseVisualStyleBackColor = False
        '
        'login
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(488, 264)
        Me.Controls.Add(Me.OPC_DesktopShortcut)
        Me.Controls.Add(Me.btnCANCEL)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.real_login)
        Me.Controls.Add(Me.real_tipo)
        Me.Controls.Add(Me.real_pass)
        Me.Controls.Add(Me.a2)
        Me.Controls.Add(Me.a1)
        Me.Controls.Add(Me.user_upper)
        Me.Controls.Add(Me.user)
        Me.Controls.Add(Me.pass)
        Me.Controls.Add(Me.aviso_error)
        Me.Controls.Add(Me.logo)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer - Login"
        Me.TopMost = True
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pass As System.Windows.Forms.TextBox
    Friend WithEvents aviso_error As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents user As System.Windows.Forms.ComboBox
    Friend WithEvents user_upper As System.Windows.Forms.ComboBox
    Friend WithEvents a1 As System.Windows.Forms.Label
    Friend WithEvents a2 As System.Windows.Forms.Label
    Friend WithEvents real_pass As System.Windows.Forms.ComboBox
    Friend WithEvents real_tipo As System.Windows.Forms.ComboBox
    Friend WithEvents real_login As System.Windows.Forms.ComboBox
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents logo As System.Windows.Forms.PictureBox
    Friend WithEvents OPC_DesktopShortcut As System.Windows.Forms.CheckBox
End Class
