Imports System.Windows.Forms
Imports JalnoNex

Public Class EstadisticasTests
    Inherits Programa

    Private Shared Function Cantidades(ByVal tabla As DataGridView) As Dictionary(Of String, String)
        Return tabla.Rows.Cast(Of DataGridViewRow)().ToDictionary(Function(r) r.Cells(0).Value.ToString, Function(r) r.Cells(1).Value.ToString)
    End Function

    <Fact>
    Public Sub Las_estadisticas_del_catalogo_cuentan_cada_dato()
        Dim leido As New Dictionary(Of String, Object)
        ' Columnas de lista_aux: imagen, control_lock, Estado, Directorio, Título, Puntuación, Reparto,
        ' Director, País, Género, Año, Tamaño, Calidad, Formato.
        m.lista_aux.Rows.Add(Nothing, "18", "", "", "Alien", "08 - Notable", "Sigourney Weaver, John Hurt", "Ridley Scott", "Reino Unido", "Terror", "1979", "", "DVD", "avi")
        m.lista_aux.Rows.Add(Nothing, "99", "", "", "Blade Runner", "08 - Notable", "Harrison Ford", "Ridley Scott", "Estados Unidos", "Ciencia ficción", "1982", "", "DVD", "mkv")
        m.lista_aux.Rows.Add(Nothing, "7", "", "", "Up", "No vista", "Ed Asner , Harrison Ford", "Pete Docter", "Estados Unidos", "Animación", "2009", "", "HD", "mkv")

        ' The window main shows modally, read and closed from the timer.
        Using Contestar(Sub(v)
                            Dim f As Estadísticas = TryCast(v, Estadísticas)
                            If f Is Nothing Then Exit Sub
                            Try
                                For Each l As Label In {f.G0, f.G1, f.G2, f.G4, f.G5, f.G8, f.M1, f.M3}
                                    leido(l.Name) = l.Text
                                Next
                                leido("Puntuación") = Cantidades(f.lista1)
                                leido("País") = Cantidades(f.lista2)
                                leido("Reparto") = Cantidades(f.lista7)
                                leido("Director") = Cantidades(f.lista8)
                            Finally
                                f.Close()
                            End Try
                        End Sub)
            m.btn_estadisticas2()
        End Using

        Assert.Equal("3", leido("G0"))
        Assert.Equal("2", leido("G1"))
        Assert.Equal("1", leido("G2"))
        Assert.Equal({"1", "1", "1"}, {leido("G4"), leido("G5"), leido("G8")})
        Assert.Equal("2", leido("Puntuación")("08 - Notable"))
        Assert.Equal(New Dictionary(Of String, String) From {{"Reino Unido", "1"}, {"Estados Unidos", "2"}}, leido("País"))
        Assert.Equal(New Dictionary(Of String, String) From {{"Ridley Scott", "2"}, {"Pete Docter", "1"}}, leido("Director"))
        Assert.Equal("2", leido("Reparto")("Harrison Ford"))
        Assert.Equal("4", leido("M1"))
        Assert.Equal("2", leido("M3"))
    End Sub

    <Fact>
    Public Sub El_grafico_tiene_una_porcion_por_dato_con_cantidad()
        Dim porciones As New Dictionary(Of String, List(Of String))
        Using f As New Estadísticas
            f.lista2.Rows.Add("Reino Unido", 1)
            f.lista2.Rows.Add("Estados Unidos", 2)
            f.G1.Text = "2"
            f.G2.Text = "1"
            f.G4.Text = "1"
            f.Show()
            For Each indice As Integer In {0, 1, 2, 6}
                f.categoria.SelectedIndex = indice
                porciones(f.categoria.Text) = f.PieChart1.Items.Select(Function(p) p.Text & "=" & p.Weight).ToList()
            Next
            f.Close()
        End Using

        Assert.Equal({"Películas valoradas=2", "Películas no vistas=1"}, porciones("General > Peliculas"))
        ' Only values above zero get a slice: in the summary only the two countries, of the six
        ' age ratings only one.
        Assert.Equal({"Paises=2"}, porciones("General > Resúmen"))
        Assert.Equal({"Películas bloqueadas=1"}, porciones("General > Calificación"))
        Assert.Equal({"Reino Unido=1", "Estados Unidos=2"}, porciones("País"))
    End Sub

    <Fact>
    Public Sub Las_estadisticas_cuentan_cada_formato_de_los_videos_una_vez()
        ' The catalogue keeps the titles as guardar_datos writes them, in lower case.
        For Each titulo As String In {"alien", "blade runner", "up"}
            m.lista_aux.Rows.Add(Nothing, "0", "", "", titulo, "No vista", "", "", "", "", "", "", "", "")
        Next
        ' The film list shows the file names and the extension in capitals; it also holds a video not in the catalogue.
        For Each video As String() In {({"The Matrix", "MP4"}), ({"Up", "MKV"}), ({"Alien", "AVI"}), ({"Blade Runner", "AVI"})}
            Dim r As DataGridViewRow = m.lista.Rows(m.lista.Rows.Add())
            r.Cells("ctitulo").Value = video(0)
            r.Cells("cformato").Value = video(1)
        Next
        Dim formatos As List(Of String) = Nothing
        Using Contestar(Sub(v)
                            Dim f As Estadísticas = TryCast(v, Estadísticas)
                            If f Is Nothing Then Exit Sub
                            formatos = f.lista6.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString & "=" & r.Cells(1).Value.ToString).ToList()
                            f.Close()
                        End Sub)
            Pulsar(m.mp_btn_08)
        End Using

        Assert.Equal({"AVI=2", "MKV=1"}, formatos.Where(Function(x) Not x.EndsWith("=0")))
        ' Every known format has one row, also those no video has.
        Assert.Equal(formatos.Count, formatos.Select(Function(x) x.Split("="c)(0)).Distinct().Count())
        Assert.Contains("MP4=0", formatos)
    End Sub

    <Fact>
    Public Sub Guardar_grafico_lo_deja_en_la_carpeta_de_graficos()
        ' The dialog leaves gráficos\ as the current folder, and Dispose deletes it.
        Dim carpeta_actual As String = Environment.CurrentDirectory
        Using f As New Estadísticas
            f.lista2.Rows.Add("Reino Unido", 1)
            f.Show()
            f.categoria.SelectedIndex = 6
            ' The save dialog opens in gráficos\ with a suggested name, replaced here.
            Using Contestar(Sub(v)
                                If v.Text.StartsWith("Indica") Then
                                    Controles(v).OfType(Of ComboBox)().First(Function(c) c.Text.StartsWith("grafico")).Text = "pais.png"
                                    Controles(v).OfType(Of Button)().Single(Function(b) b.Text = "Save").PerformClick()
                                ElseIf TypeOf v Is info_avanzada Then
                                    v.DialogResult = DialogResult.Yes
                                End If
                            End Sub)
                Pulsar(f.Button2)
            End Using
            f.Close()
        End Using
        Environment.CurrentDirectory = carpeta_actual

        Assert.True(File.Exists(Sistema.d_graphs.Replace("\", "/") & "pais.png"))
    End Sub

    <Fact>
    Public Sub Con_la_tabla_vacia_se_cuentan_las_peliculas_del_catalogo_guardado()
        EntrarComoAdministrador()
        Sistema.INICIADO = True
        Apartar(Sistema.f_bbdd)
        For Each p As String() In {({"Alien", "Ridley Scott", "Reino Unido", "Terror", "1979"}), ({"Up", "Pete Docter", "Estados Unidos", "Animación", "2009"})}
            Dim r As DataGridViewRow = m.lista.Rows(m.lista.Rows.Add())
            For Each c As String In {"cestado", "cactores", "ccalidad"}
                r.Cells(c).Value = ""
            Next
            For c As Integer = 0 To 4
                r.Cells({"ctitulo", "cdirector", "cpais", "cgenero", "caño"}(c)).Value = p(c)
            Next
            r.Cells("clock_index").Value = "0"
            r.Cells("cformato").Value = "AVI"
        Next
        m.guardar_datos(False)
        m.lista_aux.Rows.Clear()
        Dim paises As Dictionary(Of String, String) = Nothing
        Using Contestar(Sub(v)
                            Dim f As Estadísticas = TryCast(v, Estadísticas)
                            If f Is Nothing Then Exit Sub
                            paises = Cantidades(f.lista2)
                            f.Close()
                        End Sub)
            m.btn_estadisticas2()
        End Using
        Assert.Equal(New Dictionary(Of String, String) From {{"Reino Unido", "1"}, {"Estados Unidos", "1"}}, paises)
    End Sub

End Class
