Imports System.Windows.Forms
Imports JalnoNex

Public Class EstadisticasTests

    ' Columnas de lista_aux: imagen, control_lock, Estado, Directorio, Título, Puntuación, Reparto,
    ' Director, País, Género, Año, Tamaño, Calidad, Formato.
    Private Shared Function MainConFilas() As main
        Dim m As main = Sistema.voMain
        Dim aux As DataGridView = m.lista_aux
        aux.Rows.Clear()
        aux.Rows.Add(Nothing, "18", "", "", "Alien", "08 - Notable", "Sigourney Weaver, John Hurt", "Ridley Scott", "Reino Unido", "Terror", "1979", "", "DVD", "avi")
        aux.Rows.Add(Nothing, "99", "", "", "Blade Runner", "08 - Notable", "Harrison Ford", "Ridley Scott", "Estados Unidos", "Ciencia ficción", "1982", "", "DVD", "mkv")
        aux.Rows.Add(Nothing, "7", "", "", "Up", "No vista", "Ed Asner , Harrison Ford", "Pete Docter", "Estados Unidos", "Animación", "2009", "", "HD", "mkv")
        Return m
    End Function

    ' Runs main's statistics and hands the window it shows modally to leer, then closes it from a
    ' timer. Any other modal window still open after 10 s is closed so that nothing hangs.
    Private Shared Sub VerEstadisticas(ByVal m As main, ByVal leer As Action(Of Estadísticas))
        Dim ticks As Integer = 0
        Using reloj As New Timer With {.Interval = 50}
            AddHandler reloj.Tick,
                Sub()
                    ticks += 1
                    Dim f As Estadísticas = Application.OpenForms.OfType(Of Estadísticas)().FirstOrDefault()
                    If f IsNot Nothing AndAlso f.Visible Then
                        reloj.Stop()
                        Try
                            leer(f)
                        Finally
                            f.Close()
                        End Try
                    ElseIf ticks > 200 Then
                        reloj.Stop()
                        For Each abierta As Form In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal).ToList()
                            abierta.Close()
                        Next
                    End If
                End Sub
            reloj.Start()
            m.btn_estadisticas2()
        End Using
    End Sub

    Private Shared Function Cantidades(ByVal f As Form, ByVal lista As String) As Dictionary(Of String, String)
        Dim tabla As DataGridView = f.Controls.Find(lista, True)(0)
        Return tabla.Rows.Cast(Of DataGridViewRow)().ToDictionary(Function(r) r.Cells(0).Value.ToString, Function(r) r.Cells(1).Value.ToString)
    End Function

    Private Shared Function Texto(ByVal f As Form, ByVal nombre As String) As String
        Return f.Controls.Find(nombre, True)(0).Text
    End Function

    <Fact>
    Public Sub Las_estadisticas_del_catalogo_cuentan_cada_dato()
        Dim leido As New Dictionary(Of String, Object)
        Dim m As main = MainConFilas()
        Try
            VerEstadisticas(m,
                Sub(f)
                    For Each n As String In {"G0", "G1", "G2", "G4", "G5", "G8", "M1", "M3"}
                        leido(n) = Texto(f, n)
                    Next
                    leido("Puntuación") = Cantidades(f, "lista1")
                    leido("País") = Cantidades(f, "lista2")
                    leido("Reparto") = Cantidades(f, "lista7")
                    leido("Director") = Cantidades(f, "lista8")
                End Sub)
        Finally
            m.lista_aux.Rows.Clear()
        End Try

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
            DirectCast(f.Controls.Find("lista2", True)(0), DataGridView).Rows.Add("Reino Unido", 1)
            DirectCast(f.Controls.Find("lista2", True)(0), DataGridView).Rows.Add("Estados Unidos", 2)
            f.Controls.Find("G1", True)(0).Text = "2"
            f.Controls.Find("G2", True)(0).Text = "1"
            f.Controls.Find("G4", True)(0).Text = "1"
            f.Show()
            Dim categoria As ComboBox = f.Controls.Find("categoria", True)(0)
            Dim grafico As Nexus.Windows.Forms.PieChart = f.Controls.Find("PieChart1", True)(0)
            For Each indice As Integer In {0, 1, 2, 6}
                categoria.SelectedIndex = indice
                porciones(categoria.Text) = grafico.Items.Select(Function(p) p.Text & "=" & p.Weight).ToList()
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
