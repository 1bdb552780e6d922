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

End Class
