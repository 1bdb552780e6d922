Imports System.IO

Public Class FavControl
    Public TIPO_CONTROL As String = ""
    Public SOLICITUD_GUARDAR_RECOMENDACION As String = ""
    Public SOLICITUD_ACTUALIZAR As Integer = -1
    Public SOLICITUD_ACTUALIZAR_ACTOR As String = ""

    Public SOLICITUD_CARGAR_LISTA_FAVS As Boolean = False
    Public SOLICITUD_REPRODUCIR As String = ""
    Public NOMBRE_USUARIO As String = ""

    Dim d_programa As String = My.Application.Info.DirectoryPath & "\"
    Dim titulo_aux As String = ""

    Public d_peliculas As String = ""
    Public d_imagenes As String
    Public contador_objetos As Integer
    Public f_favs As String = ""

    Dim X_INICIAL As Integer = 20
    Dim Y_INICIAL As Integer = 20
    Dim MAXIMO_PELIS_HORIZONTAL As Integer = 0

    Public MAXIMO_PERMITIDO As Integer = 100
    Public SIZE_IMGs As Integer = 1

    Dim POS As POSICION
    Public Structure POSICION
        Public X As Integer
        Public Y As Integer
    End Structure

#Region "Inicialización"
    Private Sub FavControl_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        pcontenedor.BorderStyle = BorderStyle.FixedSingle
        pcontenedor.BackColor = Color.DimGray
        pcontenedor.Dock = DockStyle.Fill
        pcontenedor.AutoScroll = True
        pcontenedor.HorizontalScroll.Visible = False
        pcontenedor.VerticalScroll.Visible = True

        POS.X = X_INICIAL
        POS.Y = Y_INICIAL

        tcontrol.Enabled = True
    End Sub

    Public Sub INICIALIZAR(Optional ByVal MAXIMO_HORIZONTAL As Integer = 6)
        MAXIMO_PELIS_HORIZONTAL = MAXIMO_HORIZONTAL
        If POS.X = 0 And POS.Y = 0 Then
            POS.X = X_INICIAL
            POS.Y = Y_INICIAL
        End If
    End Sub

    Public Sub ResetScroll()
        pcontenedor.AutoScroll = False
        pcontenedor.AutoScrollPosition = New Point(0, 0)
        pcontenedor.AutoScroll = True
    End Sub
#End Region

#Region "Agregar"
    Public Function AddImg(Optional ByVal RUTA_PELICULA As String = "") As Boolean
        ResetScroll()
        If contador_objetos < MAXIMO_PERMITIDO Then
            contador_objetos += 1
            Dim n_pelicula As String = ""
            If My.Computer.FileSystem.FileExists(RUTA_PELICULA) Then
                n_pelicula = IO.Path.GetFileNameWithoutExtension(RUTA_PELICULA)
            Else : n_pelicula = RUTA_PELICULA
            End If

            voMain.FiltrarCadenas(n_pelicula, True)
            Dim rImg As String = main.GetImagenDefecto(n_pelicula)

            If Not nombres.Items.Contains(n_pelicula.ToUpper) Then
                Try
                    Dim pic As New PictureBox
                    pic.BackColor = Color.Black
                    pic.BorderStyle = BorderStyle.FixedSingle
                    pic.Name = "IMAGEN_" & n_pelicula
                    pic.Tag = RUTA_PELICULA
                    ToolTip1.SetToolTip(pic, "[Clic] Seleccionar: " & n_pelicula & vbCr & "[DobleClic] Filtrar por este título")

                    If SIZE_IMGs = "3" Then
                        pic.Size = New Size(250, 285)
                    ElseIf SIZE_IMGs = "2" Then
                        pic.Size = New Size(150, 185)
                    Else : pic.Size = New Size(100, 135)
                    End If

                    pic.Location = New Point(POS.X, POS.Y)
                    pic.SizeMode = PictureBoxSizeMode.StretchImage
                    pic.Cursor = Cursors.Hand
                    AddHandler pic.MouseClick, AddressOf EVENTO_PULSACION1
                    AddHandler pic.MouseDoubleClick, AddressOf EVENTO_PULSACION2
                    AddHandler pic.MouseEnter, AddressOf EVENTO_MOUSEENTER
                    AddHandler pic.MouseLeave, AddressOf EVENTO_MOUSELEAVE
                    Try
                        pic.Load(rImg)
                        pcontenedor.Controls.Add(pic)
                        OrdenarImagenes()

                        Dim Nombre_Peli As String = ""
                        If My.Computer.FileSystem.FileExists(pic.Tag) Then
                            Nombre_Peli = IO.Path.GetFileNameWithoutExtension(pic.Tag)
                        Else : Nombre_Peli = pic.Tag
                        End If
                        nombres.Items.Add(Nombre_Peli.ToUpper)
                        directorios.Items.Add(RUTA_PELICULA)
                        If TIPO_CONTROL = "favs" Then
                            GuardarListaFavs()
                        End If
                    Catch ex As Exception
                        If contador_objetos > 0 Then : contador_objetos -= 1 : End If

                    End Try
                Catch ex As Exception
                    If contador_objetos > 0 Then : contador_objetos -= 1 : End If

                End Try

                eval_cantidad()
                Return True
            Else : contador_objetos -= 1 : Return False
            End If
        Else
            Return False
        End If
    End Function
#End Region

#Region "Eventos"
    Public Sub EVENTO_PULSACION2(ByVal Sender As Object, ByVal e As MouseEventArgs)
        ActualizarRecomendacion()
    End Sub
    Public Sub EVENTO_PULSACION1(ByVal Sender As Object, ByVal e As MouseEventArgs)
        Dim c_pelicula As String = CType(Sender, PictureBox).Tag
        d_peliculas = IO.Path.GetDirectoryName(c_pelicula)

        Try
            If CARTEL_TITULO.Text <> "Nada seleccionado" Then
                nombres.Text = CARTEL_TITULO.Text
            Else : nombres.SelectedIndex = -1
            End If
            eval_buttons()
        Catch ex As Exception
            Dim info As New info_avanzada
            info.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Se ha producido un error al cargar el archivo seleccionado")
            If info.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
        End Try
    End Sub
    Public Sub EVENTO_MOUSEENTER(ByVal Sender As Object, ByVal e As EventArgs)
        Dim cTitulo As String = CType(Sender, PictureBox).Tag
        Dim nTitulo As String = ""

        If My.Computer.FileSystem.FileExists(cTitulo) Then
            nTitulo = IO.Path.GetFileNameWithoutExtension(cTitulo)
        Else
            nTitulo = IO.Path.GetFileNameWithoutExtension(cTitulo)
            titulo_aux = nTitulo.Replace("_", "").Replace("-", "").ToUpper
        End If
        CARTEL_TITULO.Text = nTitulo
        CType(Sender, PictureBox).BorderStyle = BorderStyle.FixedSingle
    End Sub
    Public Sub EVENTO_MOUSELEAVE(ByVal Sender As Object, ByVal e As EventArgs)
        CARTEL_TITULO.Text = "Nada seleccionado"
        CType(Sender, PictureBox).BorderStyle = BorderStyle.FixedSingle
    End Sub
    Public Sub eval_cantidad()
        CARTEL_CANTIDAD.Text = "Películas: " & contador_objetos
    End Sub
    Private Sub nombres_SelectedIndexChanged(sender As Object, e As EventArgs) Handles nombres.SelectedIndexChanged
        eval_buttons()
    End Sub
#End Region

#Region "Notificar"
    Public Sub eval_buttons()
        directorios.SelectedIndex = nombres.SelectedIndex
        Try
            If My.Computer.FileSystem.FileExists(directorios.Text) Then
                btn_play.Enabled = True
            Else : btn_play.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub ActualizarRecomendacion(Optional ByVal ForzarTitulo As String = "")
        If ForzarTitulo = "" Then
            If My.Computer.FileSystem.FileExists(directorios.Text) Then
                ForzarTitulo = IO.Path.GetFileNameWithoutExtension(directorios.Text)
            Else
                ForzarTitulo = directorios.Text
            End If
        End If

        voMain.FiltrarCadenas(ForzarTitulo, True)
        SOLICITUD_GUARDAR_RECOMENDACION = ForzarTitulo
        SOLICITUD_ACTUALIZAR = modos.SelectedIndex
    End Sub
    Public Sub Reproducir()
        If My.Computer.FileSystem.FileExists(directorios.Text) Then
            Try
                SOLICITUD_REPRODUCIR = directorios.Text
                If actualizar.Checked Then
                    If TIPO_CONTROL <> "favs" Then
                        ActualizarRecomendacion()
                    End If
                End If
            Catch ex As Exception
                Dim info As New info_avanzada
                info.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Se ha producido un error al cargar el archivo seleccionado")
                If info.ShowDialog = Windows.Forms.DialogResult.Yes Then
                End If
            End Try
        End If
    End Sub
#End Region

#Region "Ordenar"
    Public Sub BorrarSeleccion()
        If nombres.SelectedIndex <> -1 Then
            For Each ss As PictureBox In pcontenedor.Controls
                Dim nm_pic As String = ss.Name.ToLower.Replace("imagen_", "")
                Dim nm_list As String = nombres.Text.ToLower
                voMain.FiltrarCadenas(nm_list, True)
                nm_list = nm_list.ToLower
                If nm_pic = nm_list Then
                    ss.Visible = False
                    directorios.Items.RemoveAt(nombres.SelectedIndex)
                    nombres.Items.RemoveAt(nombres.SelectedIndex)
                    Try : ss.Dispose()
                    Catch ex As Exception

                    End Try
                    contador_objetos -= 1
                    eval_cantidad()
                    btn_del.Enabled = False
                    Exit For
                End If
            Next
            OrdenarImagenes()
        Else
            btn_del.Enabled = False
        End If

        If TIPO_CONTROL = "favs" Then
            GuardarListaFavs()
        End If
    End Sub
    Public Sub OrdenarImagenes()
        ResetScroll()

        If SIZE_IMGs = "3" Then
            MAXIMO_PELIS_HORIZONTAL = CalcularMaximo(272)
        ElseIf SIZE_IMGs = "2" Then
            MAXIMO_PELIS_HORIZONTAL = CalcularMaximo(150)
        Else : MAXIMO_PELIS_HORIZONTAL = CalcularMaximo(100)
        End If

        POS.X = 20 : POS.Y = 20
        Dim VISIBLES_HORIZONTAL As Integer = 0
        For Each poster As Windows.Forms.PictureBox In pcontenedor.Controls
            If poster.Visible Then
                poster.Location = New Point(POS.X, POS.Y)
                VISIBLES_HORIZONTAL += 1

                If VISIBLES_HORIZONTAL >= MAXIMO_PELIS_HORIZONTAL Then
                    POS.X = X_INICIAL
                    POS.Y = POS.Y + (poster.Height + 10)
                    VISIBLES_HORIZONTAL = 0
                Else : POS.X = POS.X + (poster.Width + 10)
                End If
            End If
        Next
    End Sub
    Private Sub btn_play_Click(sender As Object, e As EventArgs) Handles btn_play.Click
        Reproducir()
    End Sub
    Private Sub btn_del_Click(sender As Object, e As EventArgs) Handles btn_del.Click
        BorrarSeleccion()
    End Sub
    Private Sub FavControl_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        OrdenarImagenes()

    End Sub
    Public Function CalcularMaximo(ByVal ANCHO_IMG As Integer) As Integer
        Dim Ancho_total As Integer = Width

        Dim VISIBLES_HORIZONTAL As Integer = 0
        VISIBLES_HORIZONTAL = Ancho_total / (ANCHO_IMG + 10)

        If VISIBLES_HORIZONTAL < 1 Then
            Return 1
        ElseIf VISIBLES_HORIZONTAL > 11 Then
            Return 11
        Else : Return VISIBLES_HORIZONTAL
        End If
    End Function
#End Region

#Region "Borrar"
    Private Sub btn_del_all_Click(sender As Object, e As EventArgs) Handles btn_del_all.Click
        BorrarTodo(True)
    End Sub
    Public Sub BorrarTodo(ByVal confirmar As Boolean)
        If confirmar Then
            If pcontenedor.Controls.Count <> 0 Then
                Dim info As New info_avanzada
                info.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas borrar la lista actual ??")
                If info.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    AccionBorrar()
                End If
            Else
                Dim info As New info_avanzada
                info.aviso_extendido(main.TIPO_AVISO.DONE, "No hay ningún título en la lista actual")
                If info.ShowDialog = Windows.Forms.DialogResult.Yes Then
                End If
            End If
        Else : AccionBorrar()
        End If

        If TIPO_CONTROL = "favs" Then
            GuardarListaFavs()
        End If
    End Sub
    Public Sub AccionBorrar()
        pcontenedor.Controls.Clear()
        contador_objetos = 0
        nombres.Items.Clear()
        directorios.Items.Clear()
        actores.Items.Clear()
        actores.Visible = False

        eval_buttons()
        eval_cantidad()
    End Sub
#End Region

#Region "Tick y Scroll"
    Private Sub tcontrol_Tick(sender As Object, e As EventArgs) Handles tcontrol.Tick
        If Me.Visible Then
            If nombres.SelectedIndex <> -1 Then
                btn_del.Enabled = True
            Else
                btn_play.Enabled = False
                btn_del.Enabled = False
            End If

            If nombres.Items.Count <> 0 Then
                btn_del_all.Enabled = True
            Else : btn_del_all.Enabled = False
            End If

        End If
    End Sub
    Private Sub pcontenedor_Scroll(sender As Object, e As ScrollEventArgs) Handles pcontenedor.Scroll

    End Sub
#End Region

    Private Sub last_poster_Click(sender As Object, e As EventArgs) Handles last_poster.Click
        If MsgBox("Deseas reproducir la siguiente película ??" & vbCr & vbCr & " [" & last_titulo.Text & "]", MsgBoxStyle.YesNo, "Confirmar") = MsgBoxResult.Yes Then
            SOLICITUD_REPRODUCIR = last_titulo.Text
        End If
    End Sub

    Private Sub btn_refresh_Click(sender As Object, e As EventArgs) Handles btn_refresh.Click
        SOLICITUD_ACTUALIZAR = modos.SelectedIndex
    End Sub
    Public Sub GuardarListaFavs()
        Dim contador As Integer = 0
        If NOMBRE_USUARIO <> "" Then
            Try
                f_favs = d_recomendaciones & NOMBRE_USUARIO.ToUpper & "_favs.ini"
                If nombres.Items.Count <> 0 Then
                    Dim OBJ_ESCRITOR As New System.IO.StreamWriter(f_favs, False, System.Text.Encoding.Default)
                    While contador < nombres.Items.Count
                        OBJ_ESCRITOR.WriteLine(nombres.Items.Item(contador).ToString)
                        contador = contador + 1
                    End While
                    OBJ_ESCRITOR.Close()
                Else
                    My.Computer.FileSystem.DeleteFile(f_favs)
                End If
            Catch ex As Exception

            End Try
        End If

    End Sub
    Private Sub actores_SelectedIndexChanged(sender As Object, e As EventArgs) Handles actores.SelectedIndexChanged
        If actores.SelectedIndex > 0 Then SOLICITUD_ACTUALIZAR_ACTOR = actores.Text
    End Sub
End Class
