Imports System.Drawing
Imports System.Windows.Forms

Public Class LibreriasTests

    <Fact>
    Public Sub AlphaBlendTextBox_lays_its_BackColor_over_the_parent_with_BackAlpha()
        Using padre As New Panel With {.BackColor = Color.Red, .Size = New Size(120, 80)}
            Dim caja As New VORTB.AlphaBlendTextBox With {.Multiline = True, .BorderStyle = BorderStyle.None,
                                                        .Location = New Point(10, 10), .Size = New Size(100, 60)}
            padre.Controls.Add(caja)
            caja.BackAlpha = 50
            caja.BackColor = Color.White
            Assert.Equal(Color.White.ToArgb, caja.BackColor.ToArgb)

            Using bmp As New Bitmap(caja.Width, caja.Height)
                caja.DrawToBitmap(bmp, New Rectangle(0, 0, caja.Width, caja.Height))
                Dim pixel As Color = bmp.GetPixel(caja.Width - 5, caja.Height - 5)
                Assert.Equal(255, CInt(pixel.R))
                Assert.InRange(CInt(pixel.G), 120, 135)
                Assert.InRange(CInt(pixel.B), 120, 135)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub LINK_makes_a_shortcut_that_exists_and_removes_it()
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "jn_links_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(carpeta)
        Try
            Dim programa As String = Path.Combine(carpeta, "JalnoNex")
            JalnoNex.ShellLinks.LINK.realUpdate(carpeta, programa & ".exe", programa, True, "-inicio")
            Assert.True(JalnoNex.ShellLinks.LINK.Exists(carpeta, programa))
            JalnoNex.ShellLinks.LINK.realUpdate(carpeta, programa & ".exe", programa, False, "")
            Assert.False(JalnoNex.ShellLinks.LINK.Exists(carpeta, programa))
        Finally
            Directory.Delete(carpeta, True)
        End Try
    End Sub

    <Fact>
    Public Sub visorVideopedia_validarNombre_makes_the_picture_file_name()
        Using visor As New VideOrganizerPC.visorVideopedia
            Dim nombre As String = " José O'Brien"
            visor.validarNombre(nombre)
            Assert.Equal("jose obrien", nombre)
        End Using
    End Sub

End Class
