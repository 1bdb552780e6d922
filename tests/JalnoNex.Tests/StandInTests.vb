''' <summary>
''' The program's film-site scraper (VideorganizerScripts' filmaffinity.buscarInfo, loaded by main.9.vb) reads
''' the pages of the stand-in web server (stubs/WebStandIn) reached as an HTTP proxy.
''' </summary>
Public Class StandInTests

    <Fact>
    Public Sub filmaffinity_buscarInfo_reads_a_film_several_results_and_no_result_from_the_stand_in()
        Dim servidor As New ServidorStandIn
        Dim d_imagenes As String = Path.Combine(Path.GetTempPath(), "standin" & servidor.Puerto) & Path.DirectorySeparatorChar
        Dim salida As String = Path.GetTempFileName()
        Try
            Directory.CreateDirectory(d_imagenes)
            Dim fa As New VideorganizerScripts.filmaffinity
            fa.DescargarImagenes(True)
            fa.SetRutaImagenes(d_imagenes)
            Dim leer = Function() File.ReadAllText(salida, Text.Encoding.Default).Split({vbCrLf, vbLf}, StringSplitOptions.None)

            ' One match: the search is redirected to the film page, every field is read and the poster saved.
            fa.buscarInfo("el Laberinto del Fauno", 0, "", salida)
            Assert.Equal({"el Laberinto del Fauno",
                          "Ivana Baquero, Sergi López, Maribel Verdú, Doug Jones, Ariadna Gil, Álex Angulo",
                          "2006", "Guillermo del Toro", "Fantástico, Drama, Bélico", "España",
                          "SINOPSIS: España, 1944. Ofelia se muda con su madre, enferma, al molino donde el capitán Vidal persigue a los maquis. En un laberinto cercano un fauno le revela que quizá sea la princesa de un reino subterráneo, y le encarga tres pruebas."}, leer())
            Dim poster As Byte() = File.ReadAllBytes(d_imagenes & "el Laberinto del Fauno.jpg")
            Assert.Equal({&HFF, &HD8}, poster.Take(2).Select(Function(b) CInt(b)).ToArray())

            ' Two films share "guerra": the results page gives "varios".
            fa.buscarInfo("la Guerra", 0, "", salida)
            Assert.Equal({"varios", "", "", "", "", "", ""}, leer())

            ' No film: only the title, every field empty.
            fa.buscarInfo("Pelicula Inexistente", 0, "", salida)
            Assert.Equal({"Pelicula Inexistente", "", "", "", "", "", ""}, leer())
        Finally
            servidor.Dispose()
            File.Delete(salida)
            If Directory.Exists(d_imagenes) Then Directory.Delete(d_imagenes, True)
        End Try
    End Sub

End Class
