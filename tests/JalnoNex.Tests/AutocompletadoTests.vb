Imports System.Windows.Forms
Imports JalnoNex

''' <summary>
''' Filling films from the film site through the program's own path (main.datos_automaticos,
''' which loads scripts\VideorganizerScripts.dll) against the stand-in web server.
''' </summary>
Public Class AutocompletadoTests
    Inherits Programa

    Private ReadOnly servidor As New ServidorStandIn
    Private ReadOnly cfg As panelConfiguracion = Privado(Of panelConfiguracion)("goCFG")
    Private ReadOnly descargar As Boolean = cfg.OPC_descargarImagenes.Checked
    Private ReadOnly redimensionar As Boolean = cfg.OPC_redimensionar.Checked

    Public Sub New()
        cfg.OPC_descargarImagenes.Checked = True
        cfg.OPC_redimensionar.Checked = True
        EntrarComoAdministrador()
    End Sub

    Public Overrides Sub Dispose()
        servidor.Dispose()
        cfg.OPC_descargarImagenes.Checked = descargar
        cfg.OPC_redimensionar.Checked = redimensionar
        MyBase.Dispose()
    End Sub

    Private Shared Function Valores(ByVal r As DataGridViewRow) As Object()
        Return {"c6", "c7", "c8", "c9", "c10"}.Select(Function(c) r.Cells(c).Value).ToArray()
    End Function

    ' Acts on the first list of results (buscarResultadosFA) that main opens, in place of its browser's
    ' events (under Mono its WebBrowser loads no page) or of the user; a later one is cancelled.
    Private Shared Function EnLaLista(ByVal accion As Action(Of buscarResultadosFA)) As Timer
        Dim hecho As Boolean = False
        Return Contestar(Sub(f)
                             Dim lista As buscarResultadosFA = TryCast(f, buscarResultadosFA)
                             If lista Is Nothing OrElse lista.DialogResult <> DialogResult.None Then Exit Sub
                             Try
                                 If Not hecho Then hecho = True : accion(lista)
                             Finally
                                 If lista.DialogResult = DialogResult.None Then lista.DialogResult = DialogResult.Cancel
                             End Try
                         End Sub)
    End Function

    <Fact>
    Public Sub Rellenar_dos_peliculas_escribe_sus_datos_sinopsis_y_caratulas()
        Dim fauno As DataGridViewRow = Fila("El laberinto del fauno")
        fauno.Selected = True
        Dim mar As DataGridViewRow = Fila("Mar adentro [DVDRip]")
        mar.Selected = True

        m.datos_automaticos("diferentes")

        Assert.Equal(New Object() {"Ivana Baquero, Sergi López, Maribel Verdú, Doug Jones, Ariadna Gil, Álex Angulo",
                                   "Guillermo del Toro", "España", "Fantástico, Drama, Bélico", "2006"}, Valores(fauno))
        Assert.Equal(New Object() {"Javier Bardem, Belén Rueda, Lola Dueñas, Mabel Rivera, Celso Bugallo",
                                   "Alejandro Amenábar", "España", "Drama", "2004"}, Valores(mar))
        Assert.StartsWith("SINOPSIS: Ramón lleva casi treinta años en cama", File.ReadAllText(Sistema.d_sinopsis & "Mar Adentro.ini", Text.Encoding.Default))
        Using caratula As New Drawing.Bitmap(Path.Combine(Sistema.d_imagenes.Replace("\", "/"), "El Laberinto del Fauno", "001.jpg"))
            Assert.Equal(New Drawing.Size(386, 548), caratula.Size)
        End Using
        Assert.True(File.Exists(Sistema.d_imagenes & "Mar Adentro\001.jpg"))
    End Sub

    <Fact>
    Public Sub Un_titulo_que_el_sitio_no_conoce_deja_la_fila_como_estaba()
        Dim r As DataGridViewRow = Fila("Pelicula Inexistente")
        r.Selected = True
        r.Cells("c7").Value = "Nadie"
        Dim buscado As String = ""

        Using EnLaLista(Sub(lista)
                            buscado = lista.busq.Text
                            lista.btnAbortar1.PerformClick()
                        End Sub)
            m.datos_automaticos("diferentes")
        End Using

        Assert.Equal("Pelicula Inexistente", buscado)
        Assert.Equal(New Object() {Nothing, "Nadie", Nothing, Nothing, Nothing}, Valores(r))
        Assert.False(File.Exists(Sistema.d_sinopsis & "Pelicula Inexistente.ini"))
    End Sub

    <Fact>
    Public Sub Con_varios_resultados_la_ficha_elegida_en_la_lista_rellena_la_fila()
        Dim r As DataGridViewRow = Fila("La guerra")
        r.Selected = True
        Dim resultados As String = Sistema.d_programa & "resultados.html"
        Dim paginas As Boolean() = Nothing

        Using EnLaLista(Sub(lista)
                            ' The search pages as the list's hidden browser would load them: films
                            ' on the first, none on the next, then the page of results.
                            Dim busqueda As String = "http://www.filmaffinity.com/es/search.php?stext=" & lista.busq.Text & "&stype=title&from="
                            paginas = {lista.getInfoActual(lista.getSourceCode(busqueda & "0")), lista.getInfoActual(lista.getSourceCode(busqueda & "20"))}
                            lista.cargarResultados()
                            ' A click on the second film: the browser's status text is its link.
                            Dim pagina As String = File.ReadAllText(resultados, Text.Encoding.Default)
                            Dim enlace As String = Text.RegularExpressions.Regex.Match(pagina, "<a href=""([^""]*)""><b>La guerra de los mundos</b>").Groups(1).Value
                            lista.seleccionarFicha(New Uri(resultados.Replace("\", "/")).AbsoluteUri & enlace)
                        End Sub)
            m.datos_automaticos("diferentes")
        End Using

        Assert.Equal({True, False}, paginas)
        Assert.Equal(New Object() {"Tom Cruise, Dakota Fanning, Tim Robbins, Justin Chatwin, Miranda Otto",
                                   "Steven Spielberg", "Estados Unidos", "Ciencia ficción, Thriller", "2005"}, Valores(r))
        Assert.True(File.Exists(Sistema.d_imagenes & "La Guerra\001.jpg"))
    End Sub

    <Fact>
    Public Sub Una_entrada_parecida_elegida_da_a_la_fila_su_sinopsis_y_su_caratula()
        ' An earlier entry whose title holds the chosen one.
        m.lista_aux.Rows.Add(Nothing, "0", "", "", "El Laberinto del Fauno 2", "", "", "", "", "", "", "", "", "")
        Dim aux As DataGridViewRow = m.lista_aux.Rows(m.lista_aux.Rows.Add())
        For Each c As String In {"a5", "a6", "a7", "a8", "a9", "a10", "a11"}
            aux.Cells(c).Value = ""
        Next
        aux.Cells("a4").Value = "El Laberinto del Fauno"
        aux.Cells("a1").Value = "0"
        File.WriteAllText(Sistema.d_sinopsis & "El Laberinto del Fauno.ini", "Ofelia y el fauno.", Text.Encoding.Default)
        Caratula("El Laberinto del Fauno")
        Dim r As DataGridViewRow = Fila("El laberinto [DVDRip]")
        r.Cells("c5").Value = "" : r.Cells("c8").Value = "" : r.Cells("c11").Value = ""
        r.Selected = True

        Using Contestar(Sub(f)
                            Dim eleccion As SeleccionIndividual = TryCast(f, SeleccionIndividual)
                            If eleccion Is Nothing Then Exit Sub
                            eleccion.lista.SelectedItem = "el laberinto del fauno"
                            eleccion.DialogResult = DialogResult.Yes
                        End Sub)
            m.datos_automaticos("iguales")
        End Using

        Assert.Equal("Ofelia y el fauno.", m.tbSinopsis.Text)
        Assert.True(File.Exists(main.GetImagenDefecto("El laberinto [DVDRip]")))
    End Sub

End Class
