<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GeneroSelector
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GeneroSelector))
        Me.panel = New System.Windows.Forms.Panel()
        Me.btnOK1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.topics = New System.Windows.Forms.ComboBox()
        Me.btnDEL = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnCANCEL = New System.Windows.Forms.Button()
        Me.btnOK2 = New System.Windows.Forms.Button()
        Me.aviso_ayuda = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.generos = New System.Windows.Forms.ComboBox()
        Me.genero = New System.Windows.Forms.TextBox()
        Me.banner = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.panel.SuspendLayout()
        CType(Me.banner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel
        '
        Me.panel.BackgroundImage = My.Resources.Resources.patron
        Me.panel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.panel.Controls.Add(Me.btnOK1)
        Me.panel.Controls.Add(Me.Label4)
        Me.panel.Controls.Add(Me.topics)
        Me.panel.Controls.Add(Me.btnDEL)
        Me.panel.Controls.Add(Me.Label3)
        Me.panel.Controls.Add(Me.btnCANCEL)
        Me.panel.Controls.Add(Me.btnOK2)
        Me.panel.Controls.Add(Me.aviso_ayuda)
        Me.panel.Controls.Add(Me.Label2)
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.Controls.Add(Me.generos)
        Me.panel.Controls.Add(Me.genero)
        Me.panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel.Location = New System.Drawing.Point(100, 0)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(421, 360)
        Me.panel.TabIndex = 3
        '
        'btnOK1
        '
        Me.btnOK1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK1.Enabled = False
        Me.btnOK1.Image = CType(resources.GetObject("btnOK1.Image"), System.Drawing.Image)
        Me.btnOK1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK1.Location = New System.Drawing.Point(197, 319)
        Me.btnOK1.Name = "btnOK1"
        Me.btnOK1.Size = New System.Drawing.Size(101, 26)
        Me.btnOK1.TabIndex = 5
        Me.btnOK1.Text = "    Añadir"
        Me.ToolTip1.SetToolTip(Me.btnOK1, "Añadir el nuevo género a los ya existentes en las filas seleccionadas.")
        Me.btnOK1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(15, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 16)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "Géneros secundarios"
        '
        'topics
        '
        Me.topics.Cursor = System.Windows.Forms.Cursors.Hand
        Me.topics.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.topics.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.topics.ForeColor = System.Drawing.Color.Black
        Me.topics.FormattingEnabled = True
        Me.topics.Items.AddRange(New Object() {"11S", "3D", "-------------------------", "Adaptación", "Adaptación (Cómic)", "Adaptación (Novela)", "Adaptación (Novela gráfica)", "Adaptación (Videojuego)", "Adolescencia", "Adopción", "Alcoholismo", "Alienigenas", "Alpinismo", "Alzheimer", "América colonial", "Amistad", "Animación adulta", "Animación infantil", "Animales", "Antigua Grecia", "Antigua Roma", "Antiguo Egipto", "Artes marciales", "Atletismo", "Autismo", "Automovilismo", "Aventura espacial", "-------------------------", "Baile", "Ballet", "Baloncesto", "Balonmano", "Basado en hechos reales", "Béisbol", "Biblia", "Billar", "Biográfico", "Bodas", "Bolos", "Bolsa & negocios", "Boxeo", "Brujería", "-------------------------", "Catástrofes", "Ciclismo", "Cine de autor", "Cine dentro del cine", "Cine épico", "Cine experimental", "Cine familiar", "Cine independiente", "Cine indie", "Cine mudo", "Circo", "Clase B", "Clase Z", "Cocina", "Colegios & Universidad", "Colonialismo", "Comedia absurda", "Comedia dramática", "Comedia juvenil", "Comedia negra", "Comedia romántica", "Comedia sofisticada", "Cómic", "Concierto", "Conquista de América", "Corrupción", "Cortometraje", "Crimen", "Cyberpunk", "-------------------------", "Demonios", "Deporte", "Dictadura", "Dinosaurios", "Discapacidad", "Drama carcelario", "Drama de época", "Drama judicial", "Drama psicológico", "Drama romántico", "Drama social", "Drama sureño", "Drogas", "-------------------------", "Edad Media", "Ejército", "Enfermedad", "Enseñanza", "Erótico", "Esclavitud", "Espionaje", "Esquí", "ETA", "Extraterrestres", "-------------------------", "Falso documental", "Familia", "Fantasmas", "Fetichista", "Flamenco", "Fútbol", "Fútbol americano", "Futuro", "Futuro post-apocalíptico", "-------------------------", "Gánsteres", "Giallo", "Gimnasia", "Golf", "Gore", "Gran Depresión", "Guerra", "Guerra Civil", "Guerra Civil Española", "Guerra de Afganistán", "Guerra de Afganistán-URSS", "Guerra de Bosnia", "Guerra de Corea", "Guerra de Cuba", "Guerra de Independencia Americana", "Guerra de Iraq", "Guerra de la Independencia Española", "Guerra de las Malvinas", "Guerra del Golfo", "Guerra de Líbano", "Guerra de Secesión", "Guerra de Vietnam", "Guerra de Yugoslavia", "Guerra Fría", "Guerras Napoleónicas", "-------------------------", "Hip Hop", "Hípica", "Hockey sobre hielo", "Holocausto", "Holocausto nuclear", "Hombres lobo", "Homosexualidad", "-------------------------", "I Guerra Mundial", "II Guerra Mundial", "Infancia", "Inmigración", "IRA", "-------------------------", "Japón feudal", "Jazz", "Judo", "Juego (adaptación)", "-------------------------", "Karate", "-------------------------", "Mafia", "Magia", "Manga", "Marionetas", "Medicina", "Mediometraje", "Melodrama", "Miniserie de TV", "Mitología", "Moda", "Monstruos", "Motociclismo", "Música", "-------------------------", "Natación", "Naturaleza", "Navidad", "Nazismo", "Neorrealismo", "Novela", "Novela gráfica", "-------------------------", "Ópera", "-------------------------", "Parodia", "Patinaje sobre hielo", "Pearl Harbor", "Película de culto", "Periodismo", "Piratas", "Pobreza", "Póker", "Policíaco", "Política", "Porno", "Pornográfico", "Precuela", "Prehistoria", "Prostitución", "-------------------------", "Racismo", "Radio", "Realismo mágico", "Religión", "Remake", "Revolución", "Revolución Cubana", "Revolución cultural china", "Revolución Francesa", "Revolución industrial", "Revolución Mexicana", "Revolución Rusa", "Road Movie", "Robots", "Rugby", "-------------------------", "Sadismo", "Samuráis", "Secuela", "Serie B", "Serie Z", "Sexo", "SIDA", "Siglo I", "Siglo II", "Siglo III", "Siglo IV", "Siglo V", "Siglo VI", "Siglo VII", "Siglo VIII", "Siglo IX", "Siglo X", "Siglo XI", "Siglo XII", "Siglo XIII", "Siglo XIV", "Siglo XV", "Siglo XVI", "Siglo XVII", "Siglo XVIII", "Siglo XIX", "Siglo XX", "Siglo XXI", "Sitcom", "Sitcom familiar", "Skateboard", "Slasher", "Snuff", "Sobrenatural", "Spaghetti Western", "Spin-off", "Spoof", "Stop Motion", "Submarinismo", "Submarinos", "Superhéroes", "Surf", "Surrealismo", "-------------------------", "Tarzán", "Teatro", "Telenovela", "Tenis", "Terremotos", "Terror psicológico", "Terrorismo", "Terrorismo (ETA)", "Terrorismo (IRA)", "Thriller futurista", "Thriller psicológico", "Tiburones", "-------------------------", "Utopía", "-------------------------", "Vampiros", "Vejez", "Vela", "Viajes en el tiempo", "Vida rural", "Vida rural Norteamérica", "Videojuego", "Vikingos", "Violación", "Violencia", "Virus", "Vudú", "-------------------------", "Western futurista", "Wrestling", "-------------------------", "Yakuza & Triada", "-------------------------", "Zombies"})
        Me.topics.Location = New System.Drawing.Point(18, 80)
        Me.topics.Name = "topics"
        Me.topics.Size = New System.Drawing.Size(387, 26)
        Me.topics.TabIndex = 1
        '
        'btnDEL
        '
        Me.btnDEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDEL.Image = CType(resources.GetObject("btnDEL.Image"), System.Drawing.Image)
        Me.btnDEL.Location = New System.Drawing.Point(363, 128)
        Me.btnDEL.Name = "btnDEL"
        Me.btnDEL.Size = New System.Drawing.Size(42, 35)
        Me.btnDEL.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.btnDEL, "Borrar género seleccionado")
        Me.btnDEL.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(15, 166)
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
        Me.btnCANCEL.Location = New System.Drawing.Point(18, 319)
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Size = New System.Drawing.Size(101, 26)
        Me.btnCANCEL.TabIndex = 6
        Me.btnCANCEL.Text = "    Cancelar"
        Me.btnCANCEL.UseVisualStyleBackColor = True
        '
        'btnOK2
        '
        Me.btnOK2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK2.Enabled = False
        Me.btnOK2.Image = CType(resources.GetObject("btnOK2.Image"), System.Drawing.Image)
        Me.btnOK2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK2.Location = New System.Drawing.Point(304, 319)
        Me.btnOK2.Name = "btnOK2"
        Me.btnOK2.Size = New System.Drawing.Size(101, 26)
        Me.btnOK2.TabIndex = 4
        Me.btnOK2.Text = "    Reemplazar"
        Me.ToolTip1.SetToolTip(Me.btnOK2, "Reemplazar los géneros de las filas seleccionadas con el actual.")
        Me.btnOK2.UseVisualStyleBackColor = True
        '
        'aviso_ayuda
        '
        Me.aviso_ayuda.BackColor = System.Drawing.Color.White
        Me.aviso_ayuda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aviso_ayuda.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso_ayuda.ForeColor = System.Drawing.Color.Black
        Me.aviso_ayuda.Location = New System.Drawing.Point(18, 185)
        Me.aviso_ayuda.Name = "aviso_ayuda"
        Me.aviso_ayuda.Size = New System.Drawing.Size(387, 122)
        Me.aviso_ayuda.TabIndex = 47
        Me.aviso_ayuda.Text = resources.GetString("aviso_ayuda.Text")
        Me.aviso_ayuda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(15, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(198, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Introduce el género deseado"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(15, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Géneros principales"
        '
        'generos
        '
        Me.generos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.generos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.generos.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.generos.ForeColor = System.Drawing.Color.Black
        Me.generos.FormattingEnabled = True
        Me.generos.Items.AddRange(New Object() {"Acción", "Animación", "Aventuras", "Bélico", "Ciencia-Ficción", "Cine Negro", "Comedia", "Documental", "Drama", "Fantástico", "Histórica", "Infantil", "Intriga", "Musical", "Romance", "Serie de TV", "Terror", "Thriller", "Western"})
        Me.generos.Location = New System.Drawing.Point(18, 32)
        Me.generos.Name = "generos"
        Me.generos.Size = New System.Drawing.Size(387, 26)
        Me.generos.TabIndex = 0
        '
        'genero
        '
        Me.genero.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.genero.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.genero.BackColor = System.Drawing.Color.Lavender
        Me.genero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.genero.Cursor = System.Windows.Forms.Cursors.Hand
        Me.genero.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.genero.ForeColor = System.Drawing.Color.Black
        Me.genero.Location = New System.Drawing.Point(18, 128)
        Me.genero.MaxLength = 1000
        Me.genero.Name = "genero"
        Me.genero.Size = New System.Drawing.Size(339, 35)
        Me.genero.TabIndex = 2
        Me.genero.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'banner
        '
        Me.banner.Dock = System.Windows.Forms.DockStyle.Left
        Me.banner.Image = CType(resources.GetObject("banner.Image"), System.Drawing.Image)
        Me.banner.Location = New System.Drawing.Point(0, 0)
        Me.banner.Name = "banner"
        Me.banner.Size = New System.Drawing.Size(100, 360)
        Me.banner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.banner.TabIndex = 2
        Me.banner.TabStop = False
        '
        'GeneroSelector
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(521, 360)
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.banner)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(527, 386)
        Me.MinimumSize = New System.Drawing.Size(527, 386)
        Me.Name = "GeneroSelector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selecciona el género deseado.."
        Me.panel.ResumeLayout(False)
        Me.panel.PerformLayout()
        CType(Me.banner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panel As System.Windows.Forms.Panel
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents btnOK2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents generos As System.Windows.Forms.ComboBox
    Friend WithEvents genero As System.Windows.Forms.TextBox
    Friend WithEvents banner As System.Windows.Forms.PictureBox
    Friend WithEvents aviso_ayuda As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnDEL As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents topics As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK1 As System.Windows.Forms.Button
End Class
