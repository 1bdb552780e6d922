Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Color
Imports Microsoft.Win32

Partial Class main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        '
        'TeclaRapida_next_cobertura
        '
        Me.TeclaRapida_next_cobertura.ShortcutKeys = CType((System.Windows.Forms.Keys.F4 Or System.Windows.Forms.Keys.Shift), System.Windows.Forms.Keys)
        Me.TeclaRapida_next_cobertura.Size = New System.Drawing.Size(242, 22)
        Me.TeclaRapida_next_cobertura.Text = "Next Cobertura"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(239, 6)
        '
        'AsistenteToolStripMenuItem
        '
        Me.AsistenteToolStripMenuItem.Name = "AsistenteToolStripMenuItem"
        Me.AsistenteToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.AsistenteToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.AsistenteToolStripMenuItem.Text = "Asistente"
        '
        'VentanaInicioToolStripMenuItem
        '
        Me.VentanaInicioToolStripMenuItem.Name = "VentanaInicioToolStripMenuItem"
        Me.VentanaInicioToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.VentanaInicioToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.VentanaInicioToolStripMenuItem.Text = "Ventana inicio"
        '
        'ActualizarListaToolStripMenuItem
        '
        Me.ActualizarListaToolStripMenuItem.Name = "ActualizarListaToolStripMenuItem"
        Me.ActualizarListaToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.ActualizarListaToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.ActualizarListaToolStripMenuItem.Text = "Actualizar lista"
        '
        'OpcionesToolStripMenuItem
        '
        Me.OpcionesToolStripMenuItem.Name = "OpcionesToolStripMenuItem"
        Me.OpcionesToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.OpcionesToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.OpcionesToolStripMenuItem.Text = "Opciones"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(239, 6)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(242, 22)
        Me.ToolStripMenuItem6.Text = "Visor caratulas"
        '
        'OrdenarXCalificacionToolStripMenuItem
        '
        Me.OrdenarXCalificacionToolStripMenuItem.Name = "OrdenarXCalificacionToolStripMenuItem"
        Me.OrdenarXCalificacionToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.OrdenarXCalificacionToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.OrdenarXCalificacionToolStripMenuItem.Text = "Ordenar x calificacion"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(239, 6)
        '
        'MenuarchivoToolStripMenuItem
        '
        Me.MenuarchivoToolStripMenuItem.Name = "MenuarchivoToolStripMenuItem"
        Me.MenuarchivoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.MenuarchivoToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.MenuarchivoToolStripMenuItem.Text = "menu 'archivo'"
        '
        'MenuestadisticasToolStripMenuItem
        '
        Me.MenuestadisticasToolStripMenuItem.Name = "MenuestadisticasToolStripMenuItem"
        Me.MenuestadisticasToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.MenuestadisticasToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.MenuestadisticasToolStripMenuItem.Text = "menu 'estadisticas'"
        '
        'MenuautocompletadoToolStripMenuItem
        '
        Me.MenuautocompletadoToolStripMenuItem.Name = "MenuautocompletadoToolStripMenuItem"
        Me.MenuautocompletadoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.MenuautocompletadoToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.MenuautocompletadoToolStripMenuItem.Text = "menu 'autocompletado'"
        '
        'MenuimportarToolStripMenuItem
        '
        Me.MenuimportarToolStripMenuItem.Name = "MenuimportarToolStripMenuItem"
        Me.MenuimportarToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.MenuimportarToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.MenuimportarToolStripMenuItem.Text = "menu 'importar'"
        '
        'MenuexportarToolStripMenuItem
        '
        Me.MenuexportarToolStripMenuItem.Name = "MenuexportarToolStripMenuItem"
        Me.MenuexportarToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D5), System.Windows.Forms.Keys)
        Me.MenuexportarToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.MenuexportarToolStripMenuItem.Text = "menu 'exportar'"
        '
        'MenudirectoriosToolStripMenuItem
        '
        Me.MenudirectoriosToolStripMenuItem.Name = "MenudirectoriosToolStripMenuItem"
        Me.MenudirectoriosToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D6), System.Windows.Forms.Keys)
        Me.MenudirectoriosToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.MenudirectoriosToolStripMenuItem.Text = "menu 'directorios'"
        '
        'MenuopcionesToolStripMenuItem
        '
        Me.MenuopcionesToolStripMenuItem.Name = "MenuopcionesToolStripMenuItem"
        Me.MenuopcionesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D7), System.Windows.Forms.Keys)
        Me.MenuopcionesToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.MenuopcionesToolStripMenuItem.Text = "menu 'opciones'"
        '
        'MenudiseñoToolStripMenuItem
        '
        Me.MenudiseñoToolStripMenuItem.Name = "MenudiseñoToolStripMenuItem"
        Me.MenudiseñoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D8), System.Windows.Forms.Keys)
        Me.MenudiseñoToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.MenudiseñoToolStripMenuItem.Text = "menu 'diseño'"
        '
        'MenuayudaToolStripMenuItem
        '
        Me.MenuayudaToolStripMenuItem.Name = "MenuayudaToolStripMenuItem"
        Me.MenuayudaToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D9), System.Windows.Forms.Keys)
        Me.MenuayudaToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.MenuayudaToolStripMenuItem.Text = "menu 'ayuda'"
        '
        'DeveloperToolStripMenuItem
        '
        Me.DeveloperToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RedimensionarTodasLasImagenesToolStripMenuItem, Me.ToolStripSeparator2, Me.VErColumnasToolStripMenuItem})
        Me.DeveloperToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.DeveloperToolStripMenuItem.Name = "DeveloperToolStripMenuItem"
        Me.DeveloperToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.DeveloperToolStripMenuItem.Text = "Developer"
        Me.DeveloperToolStripMenuItem.Visible = False
        '
        'RedimensionarTodasLasImagenesToolStripMenuItem
        '
        Me.RedimensionarTodasLasImagenesToolStripMenuItem.Name = "RedimensionarTodasLasImagenesToolStripMenuItem"
        Me.RedimensionarTodasLasImagenesToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.RedimensionarTodasLasImagenesToolStripMenuItem.Text = "Redimensionar todas las imagenes"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(253, 6)
        '
        'VErColumnasToolStripMenuItem
        '
        Me.VErColumnasToolStripMenuItem.Name = "VErColumnasToolStripMenuItem"
        Me.VErColumnasToolStripMenuItem.Size = New System.Drawing.Size(256, 22)
        Me.VErColumnasToolStripMenuItem.Text = "Ver columna ruta"
        '
        'ptoolbar
        '
        Me.ptoolbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.ptoolbar.BackgroundImage = CType(resources.GetObject("ptoolbar.BackgroundImage"), System.Drawing.Image)
        Me.ptoolbar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ptoolbar.Controls.Add(Me.ptoolbar_adm)
        Me.ptoolbar.Controls.Add(Me.Label13)
        Me.ptoolbar.Controls.Add(Me.Label2)
        Me.ptoolbar.Controls.Add(Me.btn_play)
        Me.ptoolbar.Controls.Add(Me.btn_recom)
        Me.ptoolbar.Controls.Add(Me.btn_favs)
        Me.ptoolbar.Controls.Add(Me.btn_videopedia)
        Me.ptoolbar.Controls.Add(Me.btn_imprimir)
        Me.ptoolbar.Controls.Add(Me.Button1)
        Me.ptoolbar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ptoolbar.Location = New System.Drawing.Point(0, 376)
        Me.ptoolbar.Name = "ptoolbar"
        Me.ptoolbar.Size = New System.Drawing.Size(1018, 63)
        Me.ptoolbar.TabIndex = 13
        '
        'ptoolbar_adm
        '
        Me.ptoolbar_adm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ptoolbar_adm.BackColor = System.Drawing.Color.Transparent
        Me.ptoolbar_adm.Controls.Add(Me.btn_autocomplete0)
        Me.ptoolbar_adm.Controls.Add(Me.btn_OtherOptions)
        Me.ptoolbar_adm.Controls.Add(Me.Label12)
        Me.ptoolbar_adm.Controls.Add(Me.Label11)
        Me.ptoolbar_adm.Controls.Add(Me.Label10)
        Me.ptoolbar_adm.Controls.Add(Me.btn_add)
        Me.ptoolbar_adm.Controls.Add(Me.Label9)
        Me.ptoolbar_adm.Controls.Add(Me.Label7)
        Me.ptoolbar_adm.Controls.Add(Me.btn_photo)
        Me.ptoolbar_adm.Controls.Add(Me.btn_autocomplete1)
        Me.ptoolbar_adm.Controls.Add(Me.btn_changename)
        Me.ptoolbar_adm.Controls.Add(Me.btn_prestamos)
        Me.ptoolbar_adm.Controls.Add(Me.btn_del)
        Me.ptoolbar_adm.Controls.Add(Me.btn_copiar)
        Me.ptoolbar_adm.Controls.Add(Me.btn_RATE)
        Me.ptoolbar_adm.Controls.Add(Me.bbusq1)
        Me.ptoolbar_adm.Controls.Add(Me.btn_autocomplete2)
        Me.ptoolbar_adm.Controls.Add(Me.bbusq2)
        Me.ptoolbar_adm.Controls.Add(Me.btn_servicios)
        Me.ptoolbar_adm.Location = New System.Drawing.Point(80, 0)
        Me.ptoolbar_adm.Name = "ptoolbar_adm"
        Me.ptoolbar_adm.Size = New System.Drawing.Size(694, 63)
        Me.ptoolbar_adm.TabIndex = 42
        Me.ptoolbar_adm.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(679, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 18)
        Me.Label12.TabIndex = 41
        Me.Label12.Text = "|"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(612, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 18)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "|"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label10.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(464, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 18)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "|"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label9.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(238, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 18)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "|"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(47, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 18)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "|"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(905, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 18)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "|"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(59, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 18)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "|"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackgroundImage = My.Resources.Resources.patron
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSubPaneles, Me.btnSubComplementos, Me.btnSubBuscador, Me.ToolStripSeparator14, Me.btnSubOpciones, Me.btnSubOpciones_sep, Me.btnSubGuardar, Me.btnSubGuardar_sep, Me.btnSubCaratula, Me.ToolStripSeparator16})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 690)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1018, 27)
        Me.ToolStrip1.TabIndex = 17
        '
        'btnSubPaneles
        '
        Me.btnSubPaneles.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnSubPaneles.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComplementosToolStripMenuItem1, Me.ToolStripSeparator15, Me.btnPanelSinopsis, Me.btnPanelAuxiliar, Me.ToolStripSeparator7, Me.btnShowAllPanels, Me.btnHideAllPanels, Me.ToolStripSeparator25, Me.btnFullscreen, Me.ToolStripSeparator17, Me.OPC_ShowComentarios2, Me.ToolStripSeparator19})
        Me.btnSubPaneles.Image = CType(resources.GetObject("btnSubPaneles.Image"), System.Drawing.Image)
        Me.btnSubPaneles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSubPaneles.Name = "btnSubPaneles"
        Me.btnSubPaneles.Size = New System.Drawing.Size(96, 24)
        Me.btnSubPaneles.Text = "Apariencia"
        '
        'ComplementosToolStripMenuItem1
        '
        Me.ComplementosToolStripMenuItem1.Enabled = False
        Me.ComplementosToolStripMenuItem1.Image = My.Resources.Resources.Info2
        Me.ComplementosToolStripMenuItem1.Name = "ComplementosToolStripMenuItem1"
        Me.ComplementosToolStripMenuItem1.Size = New System.Drawing.Size(213, 26)
        Me.ComplementosToolStripMenuItem1.Text = "Apariencia"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(210, 6)
        '
        'btnPanelSinopsis
        '
        Me.btnPanelSinopsis.Checked = True
        Me.btnPanelSinopsis.CheckState = System.Windows.Forms.CheckState.Checked
        Me.btnPanelSinopsis.ForeColor = System.Drawing.Color.Black
        Me.btnPanelSinopsis.Name = "btnPanelSinopsis"
        Me.btnPanelSinopsis.Size = New System.Drawing.Size(213, 26)
        Me.btnPanelSinopsis.Text = "Panel de sinopsis"
        '
        'btnPanelAuxiliar
        '
        Me.btnPanelAuxiliar.ForeColor = System.Drawing.Color.Black
        Me.btnPanelAuxiliar.Name = "btnPanelAuxiliar"
        Me.btnPanelAuxiliar.Size = New System.Drawing.Size(213, 26)
        Me.btnPanelAuxiliar.Text = "Panel auxiliar"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(210, 6)
        '
        'btnShowAllPanels
        '
        Me.btnShowAllPanels.ForeColor = System.Drawing.Color.Black
        Me.btnShowAllPanels.Name = "btnShowAllPanels"
        Me.btnShowAllPanels.Size = New System.Drawing.Size(213, 26)
        Me.btnShowAllPanels.Text = "Mostrar todos los paneles"
        '
        'btnHideAllPanels
        '
        Me.btnHideAllPanels.ForeColor = System.Drawing.Color.Black
        Me.btnHideAllPanels.Name = "btnHideAllPanels"
        Me.btnHideAllPanels.Size = New System.Drawing.Size(213, 26)
        Me.btnHideAllPanels.Text = "Ocultar todos los paneles"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(210, 6)
        '
        'btnFullscreen
        '
        Me.btnFullscreen.ForeColor = System.Drawing.Color.Black
        Me.btnFullscreen.Name = "btnFullscreen"
        Me.btnFullscreen.Size = New System.Drawing.Size(213, 26)
        Me.btnFullscreen.Text = "Pantalla completa.."
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(210, 6)
        '
        'OPC_ShowComentarios2
        '
        Me.OPC_ShowComentarios2.ForeColor = System.Drawing.Color.Black
        Me.OPC_ShowComentarios2.Name = "OPC_ShowComentarios2"
        Me.OPC_ShowComentarios2.Size = New System.Drawing.Size(213, 26)
        Me.OPC_ShowComentarios2.Text = "Comentarios"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(210, 6)
        '
        'btnSubComplementos
        '
        Me.btnSubComplementos.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnSubComplementos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem11, Me.ToolStripSeparator18, Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.btn_videopedia2})
        Me.btnSubComplementos.Image = CType(resources.GetObject("btnSubComplementos.Image"), System.Drawing.Image)
        Me.btnSubComplementos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSubComplementos.Name = "btnSubComplementos"
        Me.btnSubComplementos.Size = New System.Drawing.Size(122, 24)
        Me.btnSubComplementos.Text = "Complementos"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Enabled = False
        Me.ToolStripMenuItem11.Image = My.Resources.Resources.Info2
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(259, 26)
        Me.ToolStripMenuItem11.Text = "Complementos"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(256, 6)
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem12.Image = CType(resources.GetObject("ToolStripMenuItem12.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(259, 26)
        Me.ToolStripMenuItem12.Text = "Panel de recomendaciones.."
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem13.Image = CType(resources.GetObject("ToolStripMenuItem13.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(259, 26)
        Me.ToolStripMenuItem13.Text = "Panel de titulos preseleccionados.."
        '
        'btn_videopedia2
        '
        Me.btn_videopedia2.ForeColor = System.Drawing.Color.Black
        Me.btn_videopedia2.Image = CType(resources.GetObject("btn_videopedia2.Image"), System.Drawing.Image)
        Me.btn_videopedia2.Name = "btn_videopedia2"
        Me.btn_videopedia2.Size = New System.Drawing.Size(259, 26)
        Me.btn_videopedia2.Text = "VideOpedia.."
        '
        'btnSubBuscador
        '
        Me.btnSubBuscador.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnSubBuscador.Image = CType(resources.GetObject("btnSubBuscador.Image"), System.Drawing.Image)
        Me.btnSubBuscador.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSubBuscador.Name = "btnSubBuscador"
        Me.btnSubBuscador.Size = New System.Drawing.Size(80, 24)
        Me.btnSubBuscador.Text = "Buscador"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 27)
        '
        'btnSubOpciones
        '
        Me.btnSubOpciones.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfiguraciónDelProgramaToolStripMenuItem, Me.ConfiguraciónDeUsuariosToolStripMenuItem, Me.ToolStripSeparator21, Me.AsistenteToolStripMenuItem1, Me.ToolStripSeparator5})
        Me.btnSubOpciones.Image = CType(resources.GetObject("btnSubOpciones.Image"), System.Drawing.Image)
        Me.btnSubOpciones.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSubOpciones.Name = "btnSubOpciones"
        Me.btnSubOpciones.Size = New System.Drawing.Size(90, 24)
        Me.btnSubOpciones.Text = "Opciones"
        Me.btnSubOpciones.Visible = False
        '
        'ConfiguraciónDelProgramaToolStripMenuItem
        '
        Me.ConfiguraciónDelProgramaToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ConfiguraciónDelProgramaToolStripMenuItem.Image = CType(resources.GetObject("ConfiguraciónDelProgramaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ConfiguraciónDelProgramaToolStripMenuItem.Name = "ConfiguraciónDelProgramaToolStripMenuItem"
        Me.ConfiguraciónDelProgramaToolStripMenuItem.Size = New System.Drawing.Size(234, 26)
        Me.ConfiguraciónDelProgramaToolStripMenuItem.Text = "Configuración del programa.."
        '
        'ConfiguraciónDeUsuariosToolStripMenuItem
        '
        Me.ConfiguraciónDeUsuariosToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ConfiguraciónDeUsuariosToolStripMenuItem.Image = CType(resources.GetObject("ConfiguraciónDeUsuariosToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ConfiguraciónDeUsuariosToolStripMenuItem.Name = "ConfiguraciónDeUsuariosToolStripMenuItem"
        Me.ConfiguraciónDeUsuariosToolStripMenuItem.Size = New System.Drawing.Size(234, 26)
        Me.ConfiguraciónDeUsuariosToolStripMenuItem.Text = "Configuración de usuarios.."
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(231, 6)
        '
        'AsistenteToolStripMenuItem1
        '
        Me.AsistenteToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.AsistenteToolStripMenuItem1.Image = CType(resources.GetObject("AsistenteToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AsistenteToolStripMenuItem1.Name = "AsistenteToolStripMenuItem1"
        Me.AsistenteToolStripMenuItem1.Size = New System.Drawing.Size(234, 26)
        Me.AsistenteToolStripMenuItem1.Text = "Asistente"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(231, 6)
        '
        'btnSubOpciones_sep
        '
        Me.btnSubOpciones_sep.Name = "btnSubOpciones_sep"
        Me.btnSubOpciones_sep.Size = New System.Drawing.Size(6, 27)
        Me.btnSubOpciones_sep.Visible = False
        '
        'btnSubGuardar
        '
        Me.btnSubGuardar.Image = CType(resources.GetObject("btnSubGuardar.Image"), System.Drawing.Image)
        Me.btnSubGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSubGuardar.Name = "btnSubGuardar"
        Me.btnSubGuardar.Size = New System.Drawing.Size(73, 24)
        Me.btnSubGuardar.Text = "Guardar"
        Me.btnSubGuardar.Visible = False
        '
        'btnSubGuardar_sep
        '
        Me.btnSubGuardar_sep.Name = "btnSubGuardar_sep"
        Me.btnSubGuardar_sep.Size = New System.Drawing.Size(6, 27)
        Me.btnSubGuardar_sep.Visible = False
        '
        'btnSubCaratula
        '
        Me.btnSubCaratula.Image = CType(resources.GetObject("btnSubCaratula.Image"), System.Drawing.Image)
        Me.btnSubCaratula.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSubCaratula.Name = "btnSubCaratula"
        Me.btnSubCaratula.Size = New System.Drawing.Size(75, 24)
        Me.btnSubCaratula.Text = "Carátula"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 27)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.BackgroundImage = My.Resources.Resources.patron
        Me.StatusStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.indicador_cuenta, Me.estado, Me.num_actores, Me.num_directores, Me.ToolStripStatusLabel1, Me.led_imagenes})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 717)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1018, 25)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'indicador_cuenta
        '
        Me.indicador_cuenta.BackColor = System.Drawing.Color.Transparent
        Me.indicador_cuenta.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.indicador_cuenta.ForeColor = System.Drawing.Color.Maroon
        Me.indicador_cuenta.Name = "indicador_cuenta"
        Me.indicador_cuenta.Size = New System.Drawing.Size(55, 20)
        Me.indicador_cuenta.Text = "[Adm]"
        Me.indicador_cuenta.Visible = False
        '
        'estado
        '
        Me.estado.BackColor = System.Drawing.Color.Transparent
        Me.estado.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.estado.ForeColor = System.Drawing.Color.SlateGray
        Me.estado.Name = "estado"
        Me.estado.Size = New System.Drawing.Size(98, 20)
        Me.estado.Text = "[Películas: 0]"
        '
        'num_actores
        '
        Me.num_actores.BackColor = System.Drawing.Color.Transparent
        Me.num_actores.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.num_actores.ForeColor = System.Drawing.Color.SlateGray
        Me.num_actores.Name = "num_actores"
        Me.num_actores.Size = New System.Drawing.Size(92, 20)
        Me.num_actores.Text = "[Actores: 0]"
        Me.num_actores.Visible = False
        '
        'num_directores
        '
        Me.num_directores.BackColor = System.Drawing.Color.Transparent
        Me.num_directores.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.num_directores.ForeColor = System.Drawing.Color.SlateGray
        Me.num_directores.Name = "num_directores"
        Me.num_directores.Size = New System.Drawing.Size(110, 20)
        Me.num_directores.Text = "[Directores: 0]"
        Me.num_directores.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(699, 20)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'led_imagenes
        '
        Me.led_imagenes.BackColor = System.Drawing.Color.Transparent
        Me.led_imagenes.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.led_imagenes.ForeColor = System.Drawing.Color.SlateGray
        Me.led_imagenes.Name = "led_imagenes"
        Me.led_imagenes.Size = New System.Drawing.Size(206, 20)
        Me.led_imagenes.Text = "[Mostrar entradas virtuales]"
        '
        'panel_menu
        '
        Me.panel_menu.BackgroundImage = CType(resources.GetObject("panel_menu.BackgroundImage"), System.Drawing.Image)
        Me.panel_menu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.panel_menu.Controls.Add(Me.menu_principal)
        Me.panel_menu.Controls.Add(Me.MainMenu)
        Me.panel_menu.Dock = System.Windows.Forms.DockStyle.Top
        Me.panel_menu.Location = New System.Drawing.Point(0, 170)
        Me.panel_menu.Name = "panel_menu"
        Me.panel_menu.Size = New System.Drawing.Size(1018, 116)
        Me.panel_menu.TabIndex = 19
        '
        'pregistrar
        '
        Me.pregistrar.BackColor = System.Drawing.Color.Black
        Me.pregistrar.BackgroundImage = CType(resources.GetObject("pregistrar.BackgroundImage"), System.Drawing.Image)
        Me.pregistrar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pregistrar.Controls.Add(Me.aviso_registro)
        Me.pregistrar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pregistrar.Location = New System.Drawing.Point(0, 130)
        Me.pregistrar.Name = "pregistrar"
        Me.pregistrar.Size = New System.Drawing.Size(1018, 40)
        Me.pregistrar.TabIndex = 20
        Me.pregistrar.TabStop = True
        Me.pregistrar.Visible = False
        '
        'aviso_registro
        '
        Me.aviso_registro.AutoSize = True
        Me.aviso_registro.BackColor = System.Drawing.Color.Transparent
        Me.aviso_registro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aviso_registro.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso_registro.ForeColor = System.Drawing.Color.White
        Me.aviso_registro.Location = New System.Drawing.Point(17, 10)
        Me.aviso_registro.Name = "aviso_registro"
        Me.aviso_registro.Size = New System.Drawing.Size(822, 18)
        Me.aviso_registro.TabIndex = 4
        Me.aviso_registro.Text = "Versión no registrada, haz clic aquí para registrar el programa y poder así acced" & _
            "er a todas sus características."
        '
        'main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1018, 742)
        Me.Controls.Add(Me.panel_menu)
        Me.Controls.Add(Me.ptoolbar)
        Me.Controls.Add(Me.pdown)
        Me.Controls.Add(Me.p_modo_lista)
        Me.Controls.Add(Me.phide3)
        Me.Controls.Add(Me.pbarrera)
        Me.Controls.Add(Me.p_info_extendido)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.phide2)
        Me.Controls.Add(Me.phide)
        Me.Controls.Add(Me.pregistrar)
        Me.Controls.Add(Me.ptop1)
        Me.Controls.Add(Me.ptop2)
        Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1024, 708)
        Me.Name = "main"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VideOrganizer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.lista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CM_TABLA.ResumeLayout(False)
        Me.pdown.ResumeLayout(False)
        Me.pComentariosSinopsis.ResumeLayout(False)
        Me.pComentariosSinopsis.PerformLayout()
        Me.CM_SINOPSIS.ResumeLayout(False)
        Me.caratula.ResumeLayout(False)
        Me.caratula.PerformLayout()
        CType(Me.tapa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lista_aux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.extend_imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ptop1.ResumeLayout(False)
        Me.ptop1.PerformLayout()
        Me.buscador_estandar.ResumeLayout(False)
        Me.buscador_estandar.PerformLayout()
        CType(Me.logo1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CM.ResumeLayout(False)
        CType(Me.lista_filtrado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.phide.ResumeLayout(False)
        Me.phide.PerformLayout()
        CType(Me.logo_prestado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rate99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rateTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rate07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rate12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tapa_off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rate16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tapa6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rate18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tapa9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tapa1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tapa3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tapa7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tapa5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tapa8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_NULL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tapa4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logo_3_on, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logo_2_on, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tapa2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logo_1_on, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.caratula_vacia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.caratula_restringida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.caratula_aux, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CM_Servicios.ResumeLayout(False)
        Me.p_modo_lista.ResumeLayout(False)
        Me.p_info_extendido.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.extend_rate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.extend_prestada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CM_Rate.ResumeLayout(False)
        Me.CM_OtrasOpciones.ResumeLayout(False)
        Me.phide2.ResumeLayout(False)
        Me.phide3.ResumeLayout(False)
        CType(Me.im06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.im15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ptop2.ResumeLayout(False)
        Me.ptop2.PerformLayout()
        CType(Me.logo_phoenix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logo2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menu_principal.ResumeLayout(False)
        Me.menu_principal.PerformLayout()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ptoolbar.ResumeLayout(False)
        Me.ptoolbar.PerformLayout()
        Me.ptoolbar_adm.ResumeLayout(False)
        Me.ptoolbar_adm.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.panel_menu.ResumeLayout(False)
        Me.panel_menu.PerformLayout()
        Me.pregistrar.ResumeLayout(False)
        Me.pregistrar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
