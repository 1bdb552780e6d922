' Normalizes a synopsis string for display. Hyphens and apostrophes become spaces, spaces are
' collapsed, the text is cut to MAXCHARS or just before a "(FILMAFFINITY)" marker, a "SINOPSIS: "
' prefix is dropped, and one line is chosen. Any exception yields "No hay datos.".
Imports VideOrganizerPC
Imports VideOrganizerTB
Imports System.Drawing.Imaging
Imports IWshRuntimeLibrary
Partial Public Class main
    Inherits System.Windows.Forms.Form

    Function FiltrarSinopsis_INT(ByVal DETALLES As String, Optional ByVal MAXCHARS As Integer = -1) As String
        Try
            DETALLES.Replace(vbLf, "").Replace(vbCr, "").Replace("""", "")
            DETALLES = DETALLES.Replace("-", " ").Replace("'", " ")
            ' One Replace pass leaves runs behind, so it repeats: four spaces become two, then
            ' one.
            While DETALLES.Contains("  ")
                DETALLES = DETALLES.Replace("  ", " ")
            End While
            If Not MAXCHARS = -1 Then
                ' A text shorter than MAXCHARS is kept whole.
                DETALLES = DETALLES.Substring(0, Math.Min(MAXCHARS, DETALLES.Length))
            Else
                Dim Finfaf As Integer = DETALLES.ToUpper.IndexOf("(FILMAFFINITY)")

                ' For "abc (FILMAFFINITY)" the index is 4, which keeps "abc". A missing marker
                ' gives -2 here, so Substring throws and the Catch returns "No hay datos.".
                DETALLES = DETALLES.Substring(0, Finfaf - 1)
            End If
            DETALLES = DETALLES.Replace("SINOPSIS: ", "")

            Dim r As New RichTextBox
            r.Text = DETALLES

            If r.Lines.Length < 1 Then
                DETALLES = "No hay datos."
            Else
                ' With several lines the second one, at index 1, is kept.
                If Not r.Lines.Length = 1 Then
                    DETALLES = r.Lines(1)
                End If
            End If

            QuitarAcentos(DETALLES)

            Return DETALLES
        Catch
            Return "No hay datos."
        End Try
    End Function
End Class
