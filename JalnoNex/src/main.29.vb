Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Datos de una película tal como los guarda el catálogo y los rellena la búsqueda en la web.
    ''' Mismos campos que filmaffinity.PELICULA de la librería de scripts.
    ''' </summary>
    Structure PELICULA

        'INFO WEB

        Public NOMBRE As String

        Public PUNTUACION As String

        'INFO FICHA

        Public ACTORES As String
        Public DIRECTOR As String

        Public PAIS As String
        Public GENERO As String

        Public AÑO As String

        Public CALIDAD As String

        Public BLOQUEO As String

        Public GUION As String

        Public MUSICA As String

        Public FOTOGRAFIA As String

        Public PRODUCTORA As String

        Public PREMIOS As String


        Public SINOPSIS As String

        'NO IMPORTA SU VALOR, SOLO EXISTE PARA QUE LA DEFINICIÓN DE LA ESTRUCTURA DE LA PELICULA SEA MAS CLARA

        Public NULO As String

    End Structure

End Class
