''' <summary>
''' Lets the user build, preview, save, load and delete skins for the main window. The preview
''' controls (top, bottom, toolbar and menu strips, plus the synopsis box) hold the skin's state.
''' Loading a .voskin file fills those controls, and saving reads them back into a 15-field
''' "·"-separated record and four background images. The record and images are packed as two nested
''' CntMaker containers inside one file. A combo lists the default skin at index 0 followed by the
''' files in d_skins_main, and most edits call actualizarSkinPadre so Sistema.voMain redraws from
''' this preview.
''' </summary>
Public Class skinMaker
    ''' <summary>
    ''' Name of the skin shown now; empty means the default skin. cargarSkin sets it before checking
    ''' that the file exists and cargarSkinDefecto clears it, so a missing file ends with it empty.
    ''' btnSAVE_Click offers it as the proposed save name.
    ''' </summary>
    Public NOMBRE_SKIN_ACTUAL As String = "" 'SE USA PARA EDITAR UNA SKIN ACTUAL
    ''' <summary>
    ''' Name the user typed in the save prompt. btnSAVE_Click fills it and reuses it to set the
    ''' combo text after the list is rebuilt.
    ''' </summary>
    Public NOMBRE_TO_SAVE As String = ""
    ''' <summary>
    ''' Folder of the last image picked in cargarImagen, kept for the life of the form so the next
    ''' dialog opens there. It stays empty until the first pick, so the first dialog opens in
    ''' d_skins_patrones.
    ''' </summary>
    Dim ULTIMA_RUTA As String = ""

    ''' <summary>
    ''' Asks the main window to redraw with this form's preview state. It runs after nearly every
    ''' color, image, layout or skin change, so the preview controls themselves are the live copy of
    ''' the skin.
    ''' </summary>
    Public Sub actualizarSkinPadre()
        Sistema.voMain.solicitudActualizarSkin()
    End Sub

    ''' <summary>
    ''' The close is always cancelled here. cerrar pushes the final preview and asks the main window
    ''' to close this window by its Name, so the main window decides when the form goes away.
    ''' </summary>
    Private Sub skinMaker_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        cerrar()
    End Sub

    Public Sub cerrar()
        actualizarSkinPadre()
        Sistema.voMain.solicitarCierreVentana(Me.Name)
    End Sub

    ''' <summary>
    ''' Builds the list with the unregistered-limit notice turned off. It then widens the three
    ''' preview strips to the screen's working area, so stretched or centered backgrounds preview
    ''' across the full width; any sizing error is ignored.
    ''' </summary>
    Private Sub skinMaker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cargarListaSkins(False)
        Try
            Me.skin_superior.Width = My.Computer.Screen.WorkingArea.Width
            Me.skin_toolbar.Width = My.Computer.Screen.WorkingArea.Width
            Me.skin_inferior.Width = My.Computer.Screen.WorkingArea.Width
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the combo and its thumbnail ImageList from scratch. Entry 0 is always the default
    ''' skin using image 0 (logoSkinDef), and insertarSKIN falls back to that image 0, so it relies
    ''' on the list being cleared and seeded here first. avisar_error only decides whether the
    ''' unregistered limit is announced.
    ''' </summary>
    Public Sub cargarListaSkins(ByVal avisar_error As Boolean)
        Try
            ' At this point the caption still counts the old list; it is written again after the
            ' rebuild.
            Me.GroupBox1.Text = "Skin seleccionada (" + (Me.skinSeleccionada.SelectedIndex + 1).ToString + "/" + Me.skinSeleccionada.Items.Count.ToString + ")"
        Catch ex As Exception
        End Try
        Dim C As Integer
        Try
            C = 0
            ' Sorting stays off so the default entry remains at index 0, the index the selection
            ' handlers treat as the default skin.
            Me.skinSeleccionada.Sorted = False
            Me.skinSeleccionada.Items.Clear()
            With Me.skinSeleccionada
                .Font = New Font("Verdana", 9, FontStyle.Italic)
                .ForeColor = Color.Black
            End With
            Me.listaMiniaturas1.Images.Clear()
            Me.listaMiniaturas1.Images.Add(logoSkinDef.Image)
            Me.skinSeleccionada.Items.Add(New ComboItem("Skin por defecto", 0))

            ' CreateDirectory does nothing when the folder already exists, so GetFiles below does
            ' not fail on the first run.
            My.Computer.FileSystem.CreateDirectory(Sistema.d_skins_main)
            Dim DIRECTO As New System.IO.DirectoryInfo(Sistema.d_skins_main)
            Dim ARCHIVOS() As System.IO.FileInfo

            ARCHIVOS = DIRECTO.GetFiles("*.voskin", IO.SearchOption.TopDirectoryOnly)
            Dim F As IO.FileInfo
            For Each F In ARCHIVOS
                C = C + 1
                ' Files come in the order GetFiles returns them. For an unregistered copy with 15
                ' files, C reaches 10 on the tenth file, which breaks before inserting it: nine
                ' skin files plus the default entry give ten combo entries.
                If C >= 10 And VERSION_REGISTRADA = False Then
                    If avisar_error = True Then
                        Dim aviso As New info_avanzada
                        aviso.aviso_extendido(3, "La versión no registrada solo permite cargar 10 skins.")
                        If aviso.ShowDialog = DialogResult.Yes Then
                        End If
                    End If
                    Exit For
                Else
                    ' insertarSKIN checks the .voskin again and only adds an entry when it exists.
                    If My.Computer.FileSystem.FileExists(F.FullName) Then
                        insertarSKIN(System.IO.Path.GetFileNameWithoutExtension(F.FullName))
                    End If
                End If

            Next
        Catch ex As Exception
        End Try

        Try
            ' Clearing the items resets the selection, so right after a rebuild this normally
            ' reads, for example, "(0/4)" for the default plus three skins until an entry is
            ' chosen.
            Me.GroupBox1.Text = "Skin seleccionada (" + (Me.skinSeleccionada.SelectedIndex + 1).ToString + "/" + Me.skinSeleccionada.Items.Count.ToString + ")"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub skinSeleccionada_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles skinSeleccionada.DrawItem
        dibujarComboItem(e, Me.skinSeleccionada, Me.listaMiniaturas1)
    End Sub

    ''' <summary>
    ''' Paints one combo row: background, then the thumbnail at the row's top-left, then the label
    ''' shifted right by the ImageList width plus one pixel, so labels line up whether or not a
    ''' picture was drawn. Any failure, such as Index -1 on an empty combo or an item that is not a
    ''' ComboItem, is swallowed and leaves the row partly painted.
    ''' </summary>
    Public Sub dibujarComboItem(ByVal EVENTO As System.Windows.Forms.DrawItemEventArgs, ByVal LISTA As System.Windows.Forms.ComboBox, ByVal IMAGENES As System.Windows.Forms.ImageList)
        Try
            Dim item As ComboItem = TryCast(LISTA.Items(EVENTO.Index), ComboItem)
            EVENTO.DrawBackground()


            ' An out-of-range image index skips only the picture; the label is still drawn.
            If item.ImageIndex >= 0 And item.ImageIndex < IMAGENES.Images.Count Then
                EVENTO.Graphics.DrawImage(IMAGENES.Images(item.ImageIndex), New PointF(EVENTO.Bounds.Left, EVENTO.Bounds.Top))
            End If
            Using brocha As New SolidBrush(EVENTO.ForeColor)
                EVENTO.Graphics.DrawString(item.Etiqueta, EVENTO.Font, brocha, New PointF(EVENTO.Bounds.Left + IMAGENES.ImageSize.Width + 1, EVENTO.Bounds.Top))
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds one entry for a skin base name whose .voskin exists in d_skins_main. The paths are
    ''' plain concatenation, so d_skins_main must already end in a separator. A .jpg with the same
    ''' base name becomes the thumbnail at the next ImageList index; otherwise the entry reuses
    ''' image 0. Example: the list holds only the default logo and "Azul.jpg" exists, so the image
    ''' goes to index 1 and the entry is ("Azul", 1).
    ''' </summary>
    Public Sub insertarSKIN(ByVal NOMBRE_SKIN As String)
        Dim DIR_SKIN As String = Sistema.d_skins_main + NOMBRE_SKIN + ".voskin"
        Dim DIR_IMAGEN_FONDO As String = Sistema.d_skins_main + NOMBRE_SKIN + ".jpg"

        Try
            If My.Computer.FileSystem.FileExists(DIR_SKIN) Then
                Try
                    Dim pictureBox As New PictureBox
                    Dim img_indice As Integer = 0
                    If My.Computer.FileSystem.FileExists(DIR_IMAGEN_FONDO) Then
                        ' Backslashes are turned into the platform separator before the PictureBox
                        ' loads the file.
                        pictureBox.Load(DIR_IMAGEN_FONDO.Replace("\", IO.Path.DirectorySeparatorChar))
                        listaMiniaturas1.Images.Add(pictureBox.Image)
                        img_indice = listaMiniaturas1.Images.Count - 1
                        Me.skinSeleccionada.Items.Add(New ComboItem(NOMBRE_SKIN, img_indice))
                    Else
                        Me.skinSeleccionada.Items.Add(New ComboItem(NOMBRE_SKIN, 0))
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Index 0 loads the built-in default. Any other index loads by the combo's Text, which must
    ''' equal the file's base name in d_skins_main. The main window's skin menu is refreshed after
    ''' either path.
    ''' </summary>
    Private Sub skinSeleccionada_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles skinSeleccionada.SelectedIndexChanged
        If skinSeleccionada.SelectedIndex = 0 Then cargarSkinDefecto() Else cargarSkin(skinSeleccionada.Text)
        Sistema.voMain.solicitarActualizarMenuSkin()
        Try
            Me.GroupBox1.Text = "Skin seleccionada (" + (Me.skinSeleccionada.SelectedIndex + 1).ToString + "/" + Me.skinSeleccionada.Items.Count.ToString + ")"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub skinSeleccionada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles skinSeleccionada.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter reloads the chosen skin from disk, which overwrites any unsaved edits in the
            ' preview.
            If skinSeleccionada.SelectedIndex = 0 Then cargarSkinDefecto() Else cargarSkin(skinSeleccionada.Text)
        End If
    End Sub

    ''' <summary>
    ''' Gives one color to the preview menu strip and its eight items, then pushes the change to the
    ''' main window. An error on an item skips the remaining items, but the push still happens.
    ''' </summary>
    Public Sub cambiarColorMenu(ByVal c As Color)
        Try
            Me.skin_menu.ForeColor = c

            Me.MENU1.ForeColor = c
            Me.MENU2.ForeColor = c
            Me.MENU3.ForeColor = c
            Me.MENU4.ForeColor = c
            Me.MENU5.ForeColor = c
            Me.MENU6.ForeColor = c
            Me.MENU7.ForeColor = c
            Me.MENU8.ForeColor = c

        Catch ex As Exception
        End Try
        actualizarSkinPadre()
    End Sub

    ''' <summary>
    ''' Same pattern as cambiarColorMenu for the toolbar strip and its three items.
    ''' </summary>
    Public Sub cambiarColorToolbar(ByVal c As Color)
        Try
            Me.skin_toolbar.ForeColor = c
            Me.s1.ForeColor = c
            Me.s2.ForeColor = c
            Me.s3.ForeColor = c
        Catch ex As Exception
        End Try
        actualizarSkinPadre()
    End Sub

    ''' <summary>
    ''' Resets every editor control to the built-in look: skinDefault1–3 images, fixed colors,
    ''' default author and version texts, layouts at index 0 (Stretch) and an empty password,
    ''' unlocked. Delete is disabled because the default skin has no file. Setting the combo indexes
    ''' fires their change handlers, so the main window is notified several times during the reset.
    ''' </summary>
    Public Sub cargarSkinDefecto()
        Me.btnDEL.Enabled = False
        NOMBRE_SKIN_ACTUAL = ""
        Me.texto_top.ForeColor = Color.White
        Me.skin_superior.BackgroundImage = Me.skinDefault1.Image
        cambiarColorMenu(Color.White)
        Me.skin_menu_seleccionado.ForeColor = Color.Silver
        Me.skin_menu.BackgroundImage = Me.skinDefault2.Image

        Me.skin_toolbar.ForeColor = Color.White
        Me.skin_toolbar.BackgroundImage = Me.skinDefault2.Image
        Me.skin_inferior.ForeColor = Color.Black
        Me.skin_inferior.BackgroundImage = Me.skinDefault3.Image
        Me.skin_sinopsis.BackColor = Color.Black
        Me.skin_sinopsis.ForeColor = Color.White
        ' Index 6 makes the opacity handler set BackAlpha to 6 × 10 = 60.
        Me.opacidadCuadro.SelectedIndex = 6
        Me.opc1.SelectedIndex = 0
        Me.opc2.SelectedIndex = 0
        Me.opc3.SelectedIndex = 0
        Me.opc4.SelectedIndex = 0

        Me.autor.Text = "Nova Studio"
        Me.ver.Text = "1.0"
        Me.password.Text = ""
        Me.loadPassword.Text = ""
        bloquearSkin(False)
        actualizarSkinPadre()
    End Sub

    Private Sub password_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles password.TextChanged
        ' When the loaded skin carries a stored hash in loadPassword, each keystroke runs
        ' DES.CicloEncriptar on the typed text, using that text as both data and key, and compares
        ' the result with the hash. An exact match unlocks the editing groups. Nothing here locks
        ' again, so a wrong entry leaves the current state as it is. With no stored hash, any
        ' change unlocks.
        If loadPassword.Text <> "" Then
            Dim HASH As String = DES.CicloEncriptar(password.Text, password.Text, 1)
            If HASH = loadPassword.Text Then bloquearSkin(False)
        Else
            bloquearSkin(False)
        End If

    End Sub

    ''' <summary>
    ''' True disables groups G2–G7 and False enables them. btnSAVE_Click reads G2.Enabled as the
    ''' lock flag, so G2 has to stay in this set.
    ''' </summary>
    Public Sub bloquearSkin(ByVal estado As Boolean)
        G2.Enabled = Not estado
        G3.Enabled = Not estado
        G4.Enabled = Not estado
        G5.Enabled = Not estado
        G6.Enabled = Not estado
        G7.Enabled = Not estado
    End Sub
    ''' <summary>
    ''' Loads a skin file into the preview. The .voskin is a CntMaker container holding two embedded
    ''' containers, "##CNT_IMAGENES" and "##CNT_DATOS". Each is written to its own temp file and
    ''' deserialized again, then the data record and the four images are applied. Whatever fails on
    ''' the way, the method ends by passing both temp paths to BorrarArchivosTemporales and
    ''' notifying the main window.
    ''' </summary>
    Public Sub cargarSkin(ByVal f_skin As String)
        Dim contenido_cnt As String

        NOMBRE_SKIN_ACTUAL = f_skin

        If f_skin = "" Then
            f_skin = SkinFile
            ' An empty name falls back to the shared SkinFile. For example, SkinFile "Azul"
            ' becomes d_skins_main + "Azul.voskin", while an empty SkinFile leaves f_skin empty,
            ' FileExists fails and the default loads.
            If f_skin <> "" Then f_skin = d_skins_main + f_skin + ".voskin"
        Else
            f_skin = d_skins_main + f_skin + ".voskin"
        End If

        If Not My.Computer.FileSystem.FileExists(f_skin) Then
            cargarSkinDefecto()
            Exit Sub
        End If


        If Me.skinSeleccionada.Text = "" Then Me.skinSeleccionada.Text = SkinFile
        Me.btnDEL.Enabled = True
        ' SkinFile now holds the loaded base name, so a later call with an empty name reloads this
        ' skin.
        SkinFile = System.IO.Path.GetFileNameWithoutExtension(f_skin)
        ' Clears any password typed for the previous skin; the lock state is then set from the new
        ' skin's stored hash further down.
        Me.password.Text = ""

        Dim cntMain, cnt_img, cnt_data As New CntFunctions
        Dim DIR_CNT_IMG As String = My.Computer.FileSystem.GetTempFileName
        Dim DIR_CNT_DATA As String = My.Computer.FileSystem.GetTempFileName

        Dim cntStream As IO.StreamWriter
        Dim datos_skin As String

        Try
            '-------------------------------------------------
            cntMain = CntMaker.Deserialize(f_skin)
            'cargar las imagenes
            cntStream = New IO.StreamWriter(DIR_CNT_IMG, False, System.Text.Encoding.Default)
            ' The nested container comes back as a string and is written with Encoding.Default so
            ' Deserialize can read it from a path.
            contenido_cnt = cntMain.GetFile("##CNT_IMAGENES")
            cntStream.Write(contenido_cnt)
            cntStream.Close()

            'cargar los datos
            cntStream = New IO.StreamWriter(DIR_CNT_DATA, False, System.Text.Encoding.Default)
            contenido_cnt = cntMain.GetFile("##CNT_DATOS")
            cntStream.Write(contenido_cnt)
            cntStream.Close()

            cnt_img = CntMaker.Deserialize(DIR_CNT_IMG)
            cnt_data = CntMaker.Deserialize(DIR_CNT_DATA)
            Try
                ' The record has 15 "·"-separated fields in the order guardarSkin writes them:
                ' hash, author, version, four layouts, seven colors and alpha. All fields are read
                ' before the first control is touched. A shorter record therefore throws at the
                ' first missing index and is caught below with the preview unchanged.
                datos_skin = cnt_data.GetStr("datos_skin")
                Dim campos() As String = datos_skin.Split("·")
                Dim password As String = campos(0)
                Dim autor As String = campos(1)
                Dim versionSkin As String = campos(2)

                Dim color_texto_top, color_toolbar, color_menu, color_menu_sel, color_inferior, color_sinopsis, fondo_sinopsis, alpha_sinopsis As String
                Dim layout_superior, layout_inferior, layout_toolbar, layout_menu As String
                layout_superior = campos(3)
                layout_inferior = campos(4)
                layout_toolbar = campos(5)
                layout_menu = campos(6)

                color_texto_top = campos(7)
                color_menu = campos(8)
                color_menu_sel = campos(9)
                color_toolbar = campos(10)
                color_inferior = campos(11)
                color_sinopsis = campos(12)
                fondo_sinopsis = campos(13)
                alpha_sinopsis = campos(14)

                Me.autor.Text = autor
                Me.ver.Text = versionSkin

                ' The stored hash stays in loadPassword for password_TextChanged; a non-empty hash
                ' locks the editing groups.
                Me.loadPassword.Text = password
                If Me.loadPassword.Text <> "" Then
                    bloquearSkin(True)
                Else
                    bloquearSkin(False)
                End If


                'opc1 son los layouts
                If layout_superior = "0" Then Me.opc1.SelectedIndex = 0 Else Me.opc1.SelectedIndex = 1
                ' "0" selects index 0 (Stretch) and any other value selects index 1 (Center).
                ' Setting the index fires the matching handler, which applies the layout at once.
                If layout_inferior = "0" Then Me.opc2.SelectedIndex = 0 Else Me.opc2.SelectedIndex = 1
                If layout_toolbar = "0" Then Me.opc3.SelectedIndex = 0 Else Me.opc3.SelectedIndex = 1
                If layout_menu = "0" Then Me.opc4.SelectedIndex = 0 Else Me.opc4.SelectedIndex = 1

                ' Alpha is clamped to 0–100, and a non-numeric value gives 50. For example "130"
                ' gives 100, "-5" gives 0 and "" gives 50.
                If IsNumeric(alpha_sinopsis) Then
                    If CInt(alpha_sinopsis) < 0 Then
                        Me.skin_sinopsis.BackAlpha = 0
                    ElseIf CInt(alpha_sinopsis) > 100 Then
                        Me.skin_sinopsis.BackAlpha = 100
                    Else
                        Me.skin_sinopsis.BackAlpha = CInt(alpha_sinopsis)
                    End If
                Else
                    Me.skin_sinopsis.BackAlpha = 50
                End If

                Try

                    ' Maps alpha back to the opacity combo: multiples of ten pick index alpha/10
                    ' and other values pick index 10. When the index actually changes,
                    ' cambiarOpacidad rewrites BackAlpha as index × 10, so a stored 55 becomes
                    ' index 10 and then BackAlpha 100.
                    Select Case Me.skin_sinopsis.BackAlpha
                        Case 0 : Me.opacidadCuadro.SelectedIndex = 0
                        Case 10 : Me.opacidadCuadro.SelectedIndex = 1
                        Case 20 : Me.opacidadCuadro.SelectedIndex = 2
                        Case 30 : Me.opacidadCuadro.SelectedIndex = 3
                        Case 40 : Me.opacidadCuadro.SelectedIndex = 4
                        Case 50 : Me.opacidadCuadro.SelectedIndex = 5
                        Case 60 : Me.opacidadCuadro.SelectedIndex = 6
                        Case 70 : Me.opacidadCuadro.SelectedIndex = 7
                        Case 80 : Me.opacidadCuadro.SelectedIndex = 8
                        Case 90 : Me.opacidadCuadro.SelectedIndex = 9
                        Case Else : Me.opacidadCuadro.SelectedIndex = 10
                    End Select
                Catch ex As Exception
                End Try


                '-------------------------------------------------
                'COLOR DEL TEXTO SUPERIOR
                Me.texto_top.ForeColor = getColorFromString(color_texto_top)
                'COLOR DEL MENU
                cambiarColorMenu(getColorFromString(color_menu))
                'COLOR DEL MENU SELECCIONADO
                Me.skin_menu_seleccionado.ForeColor = getColorFromString(color_menu_sel)
                'COLOR DE LA BARRA INFERIOR
                cambiarColorToolbar(getColorFromString(color_toolbar))
                'COLOR DEL CUADRO DE SINOPSIS/COMENTARIOS
                Me.skin_inferior.ForeColor = getColorFromString(color_inferior)
                ' As with the colors above, getColorFromString returns Black for an empty or
                ' unreadable field, so a bad color shows as black instead of stopping the load.
                Me.skin_sinopsis.ForeColor = getColorFromString(color_sinopsis)
                Me.skin_sinopsis.BackColor = getColorFromString(fondo_sinopsis)
                '-------------------------------------------------
            Catch ex As Exception
                'INFORMACION DE UNA ESKIN VIEJA
            End Try
            'DESCRIPTAR IMAGENES Y ASIGNARLAS AL PANEL
            Try
                ' Each image is fetched by key and handed to its strip through a temporary
                ' PictureBox. If one key fails, the strips after it keep their previous images.
                Dim pChildren_superior As PictureBox = New PictureBox
                pChildren_superior.Image = CType(cnt_img.GetImagen("panel_superior"), Image)
                pChildren_superior.SizeMode = PictureBoxSizeMode.AutoSize
                Me.skin_superior.BackgroundImage = pChildren_superior.Image

                Dim pChildren_inferior As PictureBox = New PictureBox
                pChildren_inferior.Image = CType(cnt_img.GetImagen("panel_inferior"), Image)
                pChildren_inferior.SizeMode = PictureBoxSizeMode.AutoSize
                Me.skin_inferior.BackgroundImage = pChildren_inferior.Image

                Dim pChildren_toolbar As PictureBox = New PictureBox
                pChildren_toolbar.Image = CType(cnt_img.GetImagen("barra_herramientas"), Image)
                pChildren_toolbar.SizeMode = PictureBoxSizeMode.AutoSize
                Me.skin_toolbar.BackgroundImage = pChildren_toolbar.Image

                Dim pChildren_menu As PictureBox = New PictureBox
                pChildren_menu.Image = CType(cnt_img.GetImagen("menu"), Image)
                pChildren_menu.SizeMode = PictureBoxSizeMode.AutoSize
                Me.skin_menu.BackgroundImage = pChildren_menu.Image
            Catch ex As Exception
            End Try

        Catch ex As Exception
            'SKIN NO VALIDA
        End Try
        ' Runs after both success and failure, so the temp paths are always handed on for cleanup
        ' and the main window always redraws.
        BorrarArchivosTemporales(DIR_CNT_IMG, DIR_CNT_DATA)
        actualizarSkinPadre()
    End Sub

    ''' <summary>
    ''' Turns Color.ToString output, the form guardarSkin stores, back into a Color. Example: "Color
    ''' [A=255, R=10, G=20, B=30]" becomes "A=255R=10G=20B=30", then "·255·10·20·30"; splitting
    ''' gives five parts with an empty first one, so FromArgb(255, 10, 20, 30). A named color such
    ''' as "Color [White]" becomes "White" and goes through FromName. Empty input, a wrong part
    ''' count or a parse error returns Black.
    ''' </summary>
    Public Function getColorFromString(ByVal cadena_color As String) As Color
        Dim resultado As Color = Color.Black
        Dim COLOR_PARTES() As String
        Try
            If cadena_color = "" Then Return resultado
            If cadena_color.Contains("=") Then
                cadena_color = cadena_color.Replace("Color [", "").Replace("]", "").Replace(", ", "")
                cadena_color = cadena_color.Replace("A=", "·").Replace("R=", "·").Replace("G=", "·").Replace("B=", "·")
                COLOR_PARTES = cadena_color.Split("·"c)
                If COLOR_PARTES.Length = 5 Then
                    resultado = Color.FromArgb(CInt(COLOR_PARTES(1)), CInt(COLOR_PARTES(2)), CInt(COLOR_PARTES(3)), CInt(COLOR_PARTES(4)))
                End If
            Else
                cadena_color = cadena_color.Replace("Color [", "").Replace("]", "")
                resultado = Color.FromName(cadena_color)
            End If
        Catch ex As Exception
        End Try
        Return resultado
    End Function

    ''' <summary>
    ''' Writes the preview to d_skins_main + name + ".voskin". It returns False for an empty name or
    ''' a declined overwrite, since Exit Function returns the Boolean default. Each image is copied
    ''' in its own Try, so a missing background only leaves out that key. The result is True only
    ''' when the two nested containers and the main file were all serialized.
    ''' </summary>
    Public Function guardarSkin(ByVal f_skin As String) As Boolean
        If f_skin = "" Then Return False
        f_skin = d_skins_main + f_skin + ".voskin"

        If My.Computer.FileSystem.FileExists(f_skin) Then
            Dim aviso As New info_avanzada
            aviso.aviso_extendido(main.TIPO_AVISO.QUESTION, "Ya existe una skin con este nombre, deseas sustituirla ??")
            If aviso.ShowDialog() <> Windows.Forms.DialogResult.Yes Then Exit Function
        End If
        My.Computer.FileSystem.CreateDirectory(d_skins_main)

        Dim cntMain, cnt_img, cnt_data As New CntFunctions
        Dim DIR_CNT_IMG As String = My.Computer.FileSystem.GetTempFileName
        Dim DIR_CNT_DATA As String = My.Computer.FileSystem.GetTempFileName

        Dim Estado As Boolean = False

        ' Each background is copied into a new Bitmap before being added under the same keys
        ' cargarSkin reads.
        Dim img_panel_superior, img_panel_inferior, img_toolbar, img_menu As Drawing.Bitmap
        Try
            Try
                img_panel_superior = New System.Drawing.Bitmap(skin_superior.BackgroundImage)
                cnt_img.AddImagen("panel_superior", img_panel_superior)
            Catch ex As Exception
            End Try
            Try
                img_panel_inferior = New System.Drawing.Bitmap(skin_inferior.BackgroundImage)
                cnt_img.AddImagen("panel_inferior", img_panel_inferior)
            Catch ex As Exception
            End Try
            Try
                img_toolbar = New System.Drawing.Bitmap(skin_toolbar.BackgroundImage)
                cnt_img.AddImagen("barra_herramientas", img_toolbar)
            Catch ex As Exception
            End Try
            Try
                img_menu = New System.Drawing.Bitmap(skin_menu.BackgroundImage)
                cnt_img.AddImagen("menu", img_menu)
            Catch ex As Exception
            End Try

            Dim datos_skin As String = ""
            Try
                Dim signo As String = "·"
                Dim px As String = ""

                Dim color_texto_top, color_toolbar, color_menu, color_menu_sel, color_inferior, color_sinopsis, fondo_sinopsis, alpha_sinopsis As String
                Dim layout_superior, layout_inferior, layout_toolbar, layout_menu, autor, version As String

                autor = Me.autor.Text
                version = Me.ver.Text


                ' Only the CicloEncriptar result is stored. An empty password stores an empty
                ' field, so the skin loads unlocked.
                If Me.password.Text <> "" Then px = DES.CicloEncriptar(Me.password.Text, Me.password.Text, 1) Else px = ""
                layout_superior = Me.opc1.SelectedIndex.ToString
                layout_inferior = Me.opc2.SelectedIndex.ToString
                layout_toolbar = Me.opc3.SelectedIndex.ToString
                layout_menu = Me.opc4.SelectedIndex.ToString
                color_texto_top = Me.texto_top.ForeColor.ToString
                color_menu = Me.skin_menu.ForeColor.ToString
                color_menu_sel = Me.skin_menu_seleccionado.ForeColor.ToString
                color_toolbar = Me.skin_toolbar.ForeColor.ToString
                color_inferior = Me.skin_inferior.ForeColor.ToString
                color_sinopsis = Me.skin_sinopsis.ForeColor.ToString
                fondo_sinopsis = Me.skin_sinopsis.BackColor.ToString
                alpha_sinopsis = Me.skin_sinopsis.BackAlpha.ToString

                ' This concatenation fixes the file format: field indexes 0–14 must stay in step
                ' with cargarSkin. Colors are stored through Color.ToString and alpha as an
                ' integer. An author or version text containing "·" shifts every later field when
                ' the skin is loaded.
                datos_skin = px + signo + autor + signo + version + signo + layout_superior + signo + layout_inferior + signo + layout_toolbar + signo + layout_menu + signo + color_texto_top + signo + color_menu + signo + color_menu_sel + signo + color_toolbar + signo + color_inferior + signo + color_sinopsis + signo + fondo_sinopsis + signo + alpha_sinopsis
                cnt_data.SaveStr("datos_skin", datos_skin)

            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
        '-------------------------------------------------------------------
        Try
            Try
                ' The nested containers go to temp files first, because SaveFile is given those
                ' paths; the main container is written to its final path last.
                CntMaker.Serialize(DIR_CNT_IMG, cnt_img)
                CntMaker.Serialize(DIR_CNT_DATA, cnt_data)

                cntMain.SaveFile("##CNT_IMAGENES", DIR_CNT_IMG)
                cntMain.SaveFile("##CNT_DATOS", DIR_CNT_DATA)

                CntMaker.Serialize(f_skin, cntMain)
                Estado = True
            Catch ex As Exception
                Estado = False
            End Try
            Try
                My.Computer.FileSystem.DeleteFile(DIR_CNT_IMG)
                My.Computer.FileSystem.DeleteFile(DIR_CNT_DATA)
            Catch ex As Exception
            End Try
        Catch ex As Exception
            Estado = False
        End Try
        ' Each Bitmap stays Nothing if its copy failed, hence the checks; they are released only
        ' after all containers have been written.
        If img_panel_superior IsNot Nothing Then img_panel_superior.Dispose()
        If img_panel_inferior IsNot Nothing Then img_panel_inferior.Dispose()
        If img_toolbar IsNot Nothing Then img_toolbar.Dispose()
        If img_menu IsNot Nothing Then img_menu.Dispose()
        Return Estado
    End Function

    Private Sub btnSAVE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSAVE.Click
        ' A disabled G2 means the skin is password-locked, so saving is refused until the matching
        ' password is typed.
        If Me.G2.Enabled = False Then
            Dim aviso As New info_avanzada
            aviso.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Esta skin esta protegida, por favor introduce la contraseña.")
            If aviso.ShowDialog = DialogResult.Yes Then
            End If
            Exit Sub
        End If

        If Not VERSION_REGISTRADA Then
            Dim aviso As New info_avanzada
            aviso.aviso_extendido(3, "Registra el programa para poder realizar esta acción.")
            If aviso.ShowDialog = DialogResult.Yes Then
            End If
            Exit Sub
        End If
        ' main_name is the text of the default entry; a save under that name, compared
        ' case-insensitively, is rejected. An empty name passes that check, guardarSkin then
        ' returns False, and the error notice is shown.
        Dim main_name As String = Me.skinSeleccionada.Items(0).ToString
        ' The prompt proposes the current skin's name, except for the default skin, which gets an
        ' empty proposal.
        If NOMBRE_SKIN_ACTUAL <> "" And NOMBRE_SKIN_ACTUAL <> Me.skinSeleccionada.Items(0).ToString Then NOMBRE_TO_SAVE = NOMBRE_SKIN_ACTUAL Else NOMBRE_TO_SAVE = ""
        Dim IB As New voInputBox
        IB.Text = "Introduce el nombre de la Skin:"
        IB.valor.Text = NOMBRE_TO_SAVE
        If Not IB.ShowDialog = Windows.Forms.DialogResult.OK Then Exit Sub
        NOMBRE_TO_SAVE = IB.valor.Text
        If NOMBRE_TO_SAVE.ToLower <> main_name.ToLower Then
            If guardarSkin(NOMBRE_TO_SAVE) Then
                Dim aviso As New info_avanzada
                aviso.aviso_extendido(main.TIPO_AVISO.DONE, "Diseño guardado con éxito.")
                If aviso.ShowDialog = DialogResult.Yes Then
                End If
                ' The list is rebuilt so the new file appears, and the combo text is set to the
                ' saved name.
                cargarListaSkins(False)
                Me.skinSeleccionada.Text = NOMBRE_TO_SAVE
                actualizarSkinPadre()
            Else
                Dim aviso As New info_avanzada
                aviso.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Se ha producido un error al guardar el diseño actual")
                If aviso.ShowDialog = DialogResult.Yes Then
                End If
            End If
        Else
            Dim aviso As New info_avanzada
            aviso.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Debes introducir un nombre valido para la skin actual.")
            If aviso.ShowDialog = DialogResult.Yes Then
            End If
        End If

    End Sub

    Private Sub btnCANCEL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        ' Cancel goes through cerrar, the same route as the window's close button.
        cerrar()
    End Sub

    '--------------------------------------------------------------------------------------------------------------------------------------
    Private Sub opc1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opc1.SelectedIndexChanged
        ' Each layout combo drives one preview control; which cambiarLayout overload runs depends
        ' on the control's declared type.
        cambiarLayout(Me.skin_superior, Me.opc1.SelectedIndex)
    End Sub
    Private Sub opc2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opc2.SelectedIndexChanged
        cambiarLayout(Me.skin_inferior, Me.opc2.SelectedIndex)
    End Sub
    Private Sub opc3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opc3.SelectedIndexChanged
        cambiarLayout(Me.skin_toolbar, Me.opc3.SelectedIndex)
    End Sub
    Private Sub opc4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opc4.SelectedIndexChanged
        cambiarLayout(Me.skin_menu, Me.opc4.SelectedIndex)
    End Sub

    ''' <summary>
    ''' 0 sets Stretch and 1 sets Center; any other value leaves the layout unchanged. The
    ''' PictureBox, MenuStrip and Panel overloads notify the main window; the Button overload does
    ''' not.
    ''' </summary>
    Public Sub cambiarLayout(ByRef pb As PictureBox, ByVal tipo As Integer)
        If tipo = 0 Then
            pb.BackgroundImageLayout = ImageLayout.Stretch
        ElseIf tipo = 1 Then
            pb.BackgroundImageLayout = ImageLayout.Center
        End If
        actualizarSkinPadre()
    End Sub
    Public Sub cambiarLayout(ByRef pb As MenuStrip, ByVal tipo As Integer)
        If tipo = 0 Then
            pb.BackgroundImageLayout = ImageLayout.Stretch
        ElseIf tipo = 1 Then
            pb.BackgroundImageLayout = ImageLayout.Center
        End If
        actualizarSkinPadre()
    End Sub
    Public Sub cambiarLayout(ByRef pb As Panel, ByVal tipo As Integer)
        If tipo = 0 Then
            pb.BackgroundImageLayout = ImageLayout.Stretch
        ElseIf tipo = 1 Then
            pb.BackgroundImageLayout = ImageLayout.Center
        End If
        actualizarSkinPadre()
    End Sub
    Public Sub cambiarLayout(ByRef pb As Button, ByVal tipo As Integer)
        If tipo = 0 Then
            pb.BackgroundImageLayout = ImageLayout.Stretch
        ElseIf tipo = 1 Then
            pb.BackgroundImageLayout = ImageLayout.Center
        End If
    End Sub
    ''' <summary>
    ''' Returns the chosen color, or Black when the dialog is cancelled, so callers apply black on
    ''' cancel.
    ''' </summary>
    Function selectColor() As Color
        If Me.colorDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Return Me.colorDialog.Color
        End If
        Return Color.Black
    End Function
    Private Sub opacidadCuadro_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opacidadCuadro.SelectedIndexChanged
        cambiarOpacidad()
    End Sub
    ''' <summary>
    ''' Opacity is combo index × 10, clamped to 0–100; index 7 gives BackAlpha 70. The main window
    ''' is then told to refresh its boxes' opacity.
    ''' </summary>
    Sub cambiarOpacidad()
        Try
            Dim l As Integer
            l = Me.opacidadCuadro.SelectedIndex * 10
            If l > 100 Then
                Me.skin_sinopsis.BackAlpha = 100
            ElseIf l < 0 Then
                Me.skin_sinopsis.BackAlpha = 0
            Else
                Me.skin_sinopsis.BackAlpha = l
            End If
            Sistema.voMain.cambiarOpacidadCuadros()
        Catch ex As Exception
        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------------

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Try
            ' cambiarColorMenu already notifies the main window; the call below notifies it again.
            cambiarColorMenu(selectColor())
        Catch ex As Exception
        End Try
        actualizarSkinPadre()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Try
            ' Color for the selected-menu item in the preview.
            Me.skin_menu_seleccionado.ForeColor = selectColor()
        Catch ex As Exception
        End Try
        actualizarSkinPadre()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' cargarImagen loads the picked file into imagenAUX; only on success does its Image become
        ' the strip's background.
        If cargarImagen(Me.dir_img1) Then
            Try
                Me.skin_superior.BackgroundImage = Me.imagenAUX.Image
            Catch ex As Exception
            End Try
            actualizarSkinPadre()
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If cargarImagen(Me.dir_img2) Then
            Try
                Me.skin_inferior.BackgroundImage = Me.imagenAUX.Image
            Catch ex As Exception
            End Try
            actualizarSkinPadre()
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If cargarImagen(Me.dir_img3) Then
            Try
                Me.skin_toolbar.BackgroundImage = Me.imagenAUX.Image
            Catch ex As Exception
            End Try
            actualizarSkinPadre()
        End If
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If cargarImagen(Me.dir_img4) Then
            Try
                Me.skin_menu.BackgroundImage = Me.imagenAUX.Image
            Catch ex As Exception
            End Try
            actualizarSkinPadre()
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            My.Computer.FileSystem.CreateDirectory(d_skins_main)
            ' Passing a folder path to Process.Start opens that folder in the system shell.
            Process.Start(d_skins_main)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows a JPG-only open dialog and returns True only when the chosen file exists and loads
    ''' into imagenAUX; the path is then shown in the given TextBox. Any exception returns False.
    ''' ULTIMA_RUTA is updated as soon as a file is picked, even if loading it fails afterwards.
    ''' </summary>
    Public Function cargarImagen(ByVal ruta As TextBox) As Boolean
        Dim RETORNO As Boolean = False
        Try
            OFD.Title = "Selecciona una imagen:"
            OFD.FileName = ""
            OFD.Multiselect = False
            OFD.RestoreDirectory = False
            OFD.Filter = "Imagenes JPG (*.jpg)|*.jpg"

            Try
                My.Computer.FileSystem.CreateDirectory(d_skins_main)
                ' Creating both folders first ensures the starting folder exists.
                My.Computer.FileSystem.CreateDirectory(d_skins_patrones)
            Catch ex As Exception
            End Try
            If My.Computer.FileSystem.DirectoryExists(ULTIMA_RUTA) Then
                OFD.InitialDirectory = ULTIMA_RUTA
            Else
                OFD.InitialDirectory = d_skins_patrones
            End If
            If (Me.OFD.ShowDialog() = DialogResult.OK) Then
                ULTIMA_RUTA = System.IO.Path.GetDirectoryName(OFD.FileName)
                If My.Computer.FileSystem.FileExists(OFD.FileName) Then
                    ruta.Text = OFD.FileName
                    Me.imagenAUX.Load(OFD.FileName)
                    RETORNO = True
                End If
            End If
        Catch ex As Exception
        End Try
        Return RETORNO
    End Function

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Try
            ' Top text color; Cancel in selectColor makes it black.
            Me.texto_top.ForeColor = selectColor()
            actualizarSkinPadre()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
            ' Bottom strip text color, chosen the same way.
            Me.skin_inferior.ForeColor = selectColor()
            actualizarSkinPadre()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            ' Toolbar text color, applied to the strip and its items.
            cambiarColorToolbar(selectColor())
            actualizarSkinPadre()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnDEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDEL.Click
        ' Deletes the selected skin's .voskin and its thumbnail .jpg, each in its own Try, once
        ' the user confirms and either file exists.
        Dim aviso As New info_avanzada
        aviso.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas borrar la skin seleccionada ??")
        If aviso.ShowDialog = DialogResult.Yes Then
            Dim DIR_SKIN As String = Sistema.d_skins_main + Me.skinSeleccionada.Text + ".voskin"
            Dim DIR_IMAGEN_FONDO As String = Sistema.d_skins_main + Me.skinSeleccionada.Text + ".jpg"
            If My.Computer.FileSystem.FileExists(DIR_SKIN) Or My.Computer.FileSystem.FileExists(DIR_IMAGEN_FONDO) Then
                Try
                    My.Computer.FileSystem.DeleteFile(DIR_SKIN)
                Catch ex As Exception
                End Try
                Try
                    My.Computer.FileSystem.DeleteFile(DIR_IMAGEN_FONDO)
                Catch ex As Exception
                End Try
                ' Success is judged only by the .voskin being gone. Selecting index 0 afterwards
                ' fires SelectedIndexChanged, which loads the default skin.
                If Not My.Computer.FileSystem.FileExists(DIR_SKIN) Then
                    'borrar con exito
                    Dim aviso2 As New info_avanzada
                    aviso2.aviso_extendido(main.TIPO_AVISO.DONE, "Archivo borrado con éxito.")
                    If aviso2.ShowDialog = DialogResult.Yes Then
                    End If
                    cargarListaSkins(False)
                    Me.skinSeleccionada.SelectedIndex = 0
                Else
                    'no se ha podido borrar
                    Dim aviso2 As New info_avanzada
                    aviso2.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Imposible borrar el archivo seleccionado.")
                    If aviso2.ShowDialog = DialogResult.Yes Then
                    End If
                End If
            End If

        End If

    End Sub

    Private Sub BlancoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlancoToolStripMenuItem.Click
        ' Preset light box with dark text; cambiarOpacidad then reapplies the alpha and notifies
        ' the main window.
        Me.skin_sinopsis.BackColor = Color.White
        Me.skin_sinopsis.ForeColor = Color.Black
        cambiarOpacidad()
        actualizarSkinPadre()
    End Sub

    Private Sub NegroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NegroToolStripMenuItem.Click
        ' Preset dark box with light text, applied the same way.
        Me.skin_sinopsis.BackColor = Color.Black
        Me.skin_sinopsis.ForeColor = Color.White
        cambiarOpacidad()
        actualizarSkinPadre()
    End Sub

    Private Sub Button8_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button8.MouseClick
        Try
            ' A left click drops down the coloresParaCuadro menu of preset box colors, anchored to
            ' Button8.
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Dim p As Point = New Point(Me.Button8.Location.Y, Me.Button8.Location.Y)
                Me.coloresParaCuadro.Show(Me.Button8, p, ToolStripDropDownDirection.Default)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' Opens skinExplorer only when a network is available; the list is rebuilt whatever the
        ' dialog returns, so files added while it was open show up.
        If My.Computer.Network.IsAvailable Then
            Dim explorers As New skinExplorer
            If explorers.ShowDialog = DialogResult.OK Then
            End If
            cargarListaSkins(False)
        Else
            Dim aviso As New info_avanzada
            aviso.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Imposible contactar con el servidor oficial." + vbCr + vbCr + "No hay acceso a la red.")
            If aviso.ShowDialog = DialogResult.Yes Then
            End If
        End If

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Manual refresh with avisar_error True, so an unregistered copy is told when the listing
        ' stops at the limit.
        cargarListaSkins(True)
    End Sub

End Class
