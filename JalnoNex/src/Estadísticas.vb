Public Class Estadísticas

    ' True si los datos son los de la lista que se ve en la ventana principal, False si son los de
    ' todo el catálogo (btn_estadisticas2 cuenta lista_aux).
    Public tipo_lista_actual As Boolean

    ' Colores de las porciones del gráfico, en orden.
    Private ReadOnly COLORES() As Color = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Chocolate, Color.CadetBlue, Color.OliveDrab, Color.PaleVioletRed, Color.SlateGray, Color.DarkKhaki, Color.Teal}

    ' Las barras y casillas de ajuste ya cambian sus valores mientras InitializeComponent crea la
    ' ventana; no pasan al gráfico hasta que Load las ha puesto de acuerdo con él.
    Private ajustes_activos As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Estadísticas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If tipo_lista_actual = True Then
            estado.Text = "Estadísticas de la lista actual"
        Else
            estado.Text = "Estadísticas de todo el catálogo"
        End If

        ' Contenido del listado: cuántos datos distintos hay en cada tabla.
        M1.Text = datos_distintos(lista7)
        M2.Text = datos_distintos(lista8)
        M3.Text = datos_distintos(lista2)
        M4.Text = datos_distintos(lista3)
        M5.Text = datos_distintos(lista4)
        M6.Text = datos_distintos(lista5)
        M7.Text = datos_distintos(lista6)

        trkRadius.Value = PieChart1.Radius
        ajustes_activos = True
        aplicar_ajustes()
        vistasPredefinidas.SelectedIndex = 0
        categoria.SelectedIndex = 0
        tcontrol.Enabled = True
    End Sub

    Private Sub Estadísticas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tcontrol.Enabled = False
    End Sub

    ' Filas con cantidad mayor que cero (la tabla de formatos lista también los que no aparecen).
    Private Function datos_distintos(ByVal tabla As DataGridView) As Integer
        Dim n As Integer = 0
        For Each fila As DataGridViewRow In tabla.Rows
            If Val(fila.Cells(1).Value) > 0 Then n += 1
        Next
        Return n
    End Function

    ' La tabla de la pestaña elegida, o Nothing en General y en Gráficos.
    Private Function tabla_actual() As DataGridView
        For Each c As Control In Tabs.SelectedTab.Controls
            If TypeOf c Is DataGridView Then Return c
        Next
        Return Nothing
    End Function

    ' Filtrar por selección solo tiene sentido con una fila elegida en una tabla.
    Private Sub tcontrol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcontrol.Tick
        Dim tabla As DataGridView = tabla_actual()
        If tabla Is Nothing OrElse tabla.CurrentRow Is Nothing Then
            btn_filtrar_x_seleccion.Enabled = False
            Contiene.Enabled = False
        Else
            btn_filtrar_x_seleccion.Enabled = True
            Contiene.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Busca en la ventana principal el dato de la fila elegida, en la columna de búsqueda (t_busq)
    ''' que corresponde a su tabla.
    ''' </summary>
    Private Sub btn_filtrar_x_seleccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_filtrar_x_seleccion.Click
        Dim tabla As DataGridView = tabla_actual()
        If tabla Is Nothing OrElse tabla.CurrentRow Is Nothing Then Exit Sub
        Dim TIPO_BUSQ As Integer
        If tabla Is lista7 Then
            TIPO_BUSQ = 1 ' Reparto
        ElseIf tabla Is lista8 Then
            TIPO_BUSQ = 2 ' Director
        ElseIf tabla Is lista2 Then
            TIPO_BUSQ = 3 ' País
        ElseIf tabla Is lista3 Then
            TIPO_BUSQ = 4 ' Género
        ElseIf tabla Is lista4 Then
            TIPO_BUSQ = 5 ' Año
        ElseIf tabla Is lista5 Then
            TIPO_BUSQ = 6 ' Calidad
        ElseIf tabla Is lista6 Then
            TIPO_BUSQ = 7 ' Formato
        Else
            TIPO_BUSQ = 11 ' Puntuación (lista1)
        End If
        voMain.filtrado_estadisticas(TIPO_BUSQ, tabla.CurrentRow.Cells(0).Value.ToString, Contiene.Checked)
    End Sub

#Region "Gráfico"

    Private Sub categoria_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles categoria.SelectedIndexChanged
        cargar_grafico()
    End Sub

    ' Una porción por cada dato de la categoría elegida con cantidad mayor que cero.
    Private Sub cargar_grafico()
        PieChart1.Items.Clear()
        Select Case categoria.SelectedIndex
            Case 0 ' General > Peliculas
                añadir_porcion(Label2.Text, G1.Text)
                añadir_porcion(Label3.Text, G2.Text)
            Case 1 ' General > Resúmen
                añadir_porcion(Label9.Text, M1.Text)
                añadir_porcion(Label10.Text, M2.Text)
                añadir_porcion(Label11.Text, M3.Text)
                añadir_porcion(Label12.Text, M4.Text)
                añadir_porcion(Label13.Text, M5.Text)
                añadir_porcion(Label14.Text, M6.Text)
                añadir_porcion(Label15.Text, M7.Text)
            Case 2 ' General > Calificación
                añadir_porcion(Label6.Text, G4.Text)
                añadir_porcion(Label8.Text, G5.Text)
                añadir_porcion(Label17.Text, G6.Text)
                añadir_porcion(Label18.Text, G7.Text)
                añadir_porcion(Label21.Text, G8.Text)
                añadir_porcion(Label23.Text, G9.Text)
            Case 3
                añadir_tabla(lista1)
            Case 4
                añadir_tabla(lista7)
            Case 5
                añadir_tabla(lista8)
            Case 6
                añadir_tabla(lista2)
            Case 7
                añadir_tabla(lista3)
            Case 8
                añadir_tabla(lista4)
            Case 9
                añadir_tabla(lista5)
            Case 10
                añadir_tabla(lista6)
        End Select
    End Sub

    Private Sub añadir_tabla(ByVal tabla As DataGridView)
        For Each fila As DataGridViewRow In tabla.Rows
            añadir_porcion(fila.Cells(0).Value.ToString, fila.Cells(1).Value.ToString)
        Next
    End Sub

    Private Sub añadir_porcion(ByVal dato As String, ByVal cantidad As String)
        dato = dato.TrimEnd(":"c)
        If Val(cantidad) > 0 Then
            PieChart1.Items.Add(New Nexus.Windows.Forms.PieChartItem(Val(cantidad), COLORES(PieChart1.Items.Count Mod COLORES.Length), dato, dato & ": " & cantidad))
        End If
    End Sub

    ' Rotación, inclinación y grosor de cada vista predefinida.
    Private Sub vistasPredefinidas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vistasPredefinidas.SelectedIndexChanged
        Select Case vistasPredefinidas.SelectedIndex
            Case 0
                poner_vista(0, 40, 30)
            Case 1
                poner_vista(90, 30, 60)
            Case 2
                poner_vista(180, 45, 15)
            Case 3
                poner_vista(270, 20, 100)
            Case 4
                poner_vista(45, 50, 0)
            Case 5
                poner_vista(135, 10, 150)
        End Select
    End Sub

    Private Sub poner_vista(ByVal rotacion As Integer, ByVal inclinacion As Integer, ByVal grosor As Integer)
        trkRotation.Value = rotacion
        trkIncline.Value = inclinacion
        trkThickness.Value = grosor
    End Sub

    ' Reiniciar visor: vuelve a la primera vista.
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        vistasPredefinidas.SelectedIndex = 0
        vistasPredefinidas_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub ajustes_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkRotation.ValueChanged, trkIncline.ValueChanged, trkThickness.ValueChanged, trkRadius.ValueChanged, trkSurfaceTransparency.ValueChanged, trkFocusedSurfaceTransparency.ValueChanged, trkEdgeBrightness.ValueChanged, trkFocusedEdgeBrightness.ValueChanged, trkSurfaceBrightness.ValueChanged, trkFocusedSurfaceBrightness.ValueChanged, chkShowEdges.CheckedChanged, chkAutoSizeRadius.CheckedChanged, chkShowToolTips.CheckedChanged
        If ajustes_activos = True Then aplicar_ajustes()
    End Sub

    ' Pasa al gráfico lo que marcan las barras (grados y porcentajes) y las casillas.
    Private Sub aplicar_ajustes()
        PieChart1.Rotation = trkRotation.Value * Math.PI / 180
        PieChart1.Inclination = trkIncline.Value * Math.PI / 180
        PieChart1.Thickness = trkThickness.Value
        PieChart1.AutoSizePie = chkAutoSizeRadius.Checked
        trkRadius.Enabled = Not chkAutoSizeRadius.Checked
        PieChart1.Radius = trkRadius.Value
        PieChart1.ShowEdges = chkShowEdges.Checked
        PieChart1.ShowToolTips = chkShowToolTips.Checked
        PieChart1.SurfaceTransparency = trkSurfaceTransparency.Value / 100
        PieChart1.FocusedSurfaceTransparency = trkFocusedSurfaceTransparency.Value / 100
        PieChart1.EdgeBrightness = trkEdgeBrightness.Value / 100
        PieChart1.FocusedEdgeBrightness = trkFocusedEdgeBrightness.Value / 100
        PieChart1.SurfaceBrightness = trkSurfaceBrightness.Value / 100
        PieChart1.FocusedSurfaceBrightness = trkFocusedSurfaceBrightness.Value / 100
    End Sub

    ' Guardar gráfico actual: lo que se ve del gráfico, como imagen, en la carpeta de gráficos.
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        My.Computer.FileSystem.CreateDirectory(d_graphs)
        SFD.Title = "Indica el nombre del gráfico.."
        SFD.RestoreDirectory = False
        SFD.InitialDirectory = d_graphs
        SFD.Filter = "Imagen PNG|*.png|Imagen JPG|*.jpg|Imagen BMP|*.bmp"
        SFD.AddExtension = True
        SFD.FileName = "grafico_" & Now.Day & "-" & Now.Month & "-" & Now.Year
        If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim INFO_AVANZ As New info_avanzada
            Try
                Dim formato As Drawing.Imaging.ImageFormat = Drawing.Imaging.ImageFormat.Png
                If IO.Path.GetExtension(SFD.FileName).ToLower = ".jpg" Then formato = Drawing.Imaging.ImageFormat.Jpeg
                If IO.Path.GetExtension(SFD.FileName).ToLower = ".bmp" Then formato = Drawing.Imaging.ImageFormat.Bmp
                Using imagen As New Bitmap(PieChart1.Width, PieChart1.Height)
                    PieChart1.DrawToBitmap(imagen, New Rectangle(0, 0, imagen.Width, imagen.Height))
                    imagen.Save(SFD.FileName.Replace("\", IO.Path.DirectorySeparatorChar), formato)
                End Using
                INFO_AVANZ.aviso_extendido(main.TIPO_AVISO.DONE, "El gráfico se ha guardado correctamente.")
            Catch ex As Exception
                INFO_AVANZ.aviso_extendido(main.TIPO_AVISO.CRITICAL, "No se ha podido guardar el gráfico.")
            End Try
            INFO_AVANZ.ShowDialog()
        End If
    End Sub

#End Region

End Class
