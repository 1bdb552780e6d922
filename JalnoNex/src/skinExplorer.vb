''' <summary>
''' Shows a skin catalog page in the embedded browser wb and downloads the skin the user picks from
''' it. cargarListaSkins picks one of two catalog pages by license state, records its name in CLAVE
''' and navigates. The first DocumentCompleted after that only reveals the browser, or shows a
''' network failure, and sets menuCargado. Each later DocumentCompleted reads the browser status
''' text as "base#name", builds the .voskin and .jpg URLs and local paths, checks that both paths
''' stay in the skins folder, and asks the user before downloading.
''' </summary>
Public Class skinExplorer

    Dim webSkins1 As String = "http://www.skin-server.example/catalog/skins/si_registrado.html"
    Dim webSkins2 As String = "http://www.skin-server.example/catalog/skins/no_registrado.html"
    Dim menuCargado As Boolean = False

    Private CLAVE As String = ""

    ''' <summary>
    ''' Returns True when VERSION_REGISTRADA is False, so True selects the unregistered catalog.
    ''' </summary>
    Public Function CerrojoLicencia() As Boolean
        If VERSION_REGISTRADA = False Then
            Return True
        End If
        Return False
    End Function

    Private Sub skinExplorer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ptop2.Visible = True
        cargarListaSkins()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        cargarListaSkins()
    End Sub

    Sub cargarListaSkins()
        ' Clearing the flag makes the next DocumentCompleted count as the catalog finishing
        ' loading, not as a skin selection.
        menuCargado = False
        avisoCargando()
        paviso.Visible = True
        wb.Visible = False
        If CerrojoLicencia() = False Then
            ' CLAVE must equal the page's file name, because DocumentCompleted removes CLAVE +
            ' ".html" from the status URL to get the base folder.
            CLAVE = "si_registrado"
            wb.Navigate(webSkins1)
        Else
            CLAVE = "no_registrado"
            wb.Navigate(webSkins2)
        End If
    End Sub

    Private Sub wb_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles wb.DocumentCompleted

        Dim cortar()

        If menuCargado = True Then

            cortar = wb.StatusText.Split("#")

            If cortar.Length < 2 Then
                actual.Text = "En espera."
                actual.ForeColor = Drawing.Color.Black
                Exit Sub
            End If

            Dim url1, url2
            Dim destino1, destino2

            url1 = cortar(0).ToString.Replace(CLAVE + ".html", "") + "/skins/" & cortar(1) & ".voskin"
            url2 = cortar(0).ToString.Replace(CLAVE + ".html", "") + "/skins/" & cortar(1) & ".jpg"

            url1 = url1.ToString.Replace("//", "/")
            destino1 = d_skins_main & cortar(1) & ".voskin"
            destino2 = d_skins_main & cortar(1) & ".jpg"

            actual.Text = "Verificando existencia del archivo: " & cortar(1) & ".voskin"
            actual.ForeColor = Drawing.Color.Blue

            Try
                ' Both targets must resolve to the same directory as d_skins_main. A name with
                ' path separators or ".." fails this check, and the catch below shows the generic
                ' error.
                If Not rutaEnCarpetaSkins(destino1) OrElse Not rutaEnCarpetaSkins(destino2) Then
                    Throw New System.IO.IOException("Nombre de archivo no válido: " & cortar(1))
                End If

                If My.Computer.FileSystem.FileExists(destino1) = True Then

                    Dim fi1 As New System.IO.FileInfo(destino1)
                    Dim fecha As String
                    ' CreationTime is converted implicitly to a string for the dialog text.
                    fecha = fi1.CreationTime
                    actual.Text = "El archivo seleccionado ya existe."
                    actual.ForeColor = Drawing.Color.Maroon
                    Dim aviso As New info_avanzada
                    aviso.aviso_extendido(main.TIPO_AVISO.CRITICAL, "El archivo seleccionado ya fue descargado el día: " + vbCr + vbCr + fecha)
                    If aviso.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    End If
                Else
                    actual.Text = "El archivo seleccionado no existe, esperando confirmación.."
                    actual.ForeColor = Drawing.Color.Green
                    Dim aviso As New info_avanzada
                    aviso.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas descargar el siguiente archivo ??" & vbCr & vbCr & cortar(1))
                    If aviso.ShowDialog = Windows.Forms.DialogResult.Yes Then
                        actual.Text = "Descargando archivo.."
                        actual.ForeColor = Drawing.Color.Green
                        url1 = url1.ToString.Replace("http:/", "http://")
                        ' Arguments are empty credentials, progress UI shown, a 1000 ms timeout
                        ' and overwrite. A failure throws into the outer catch.
                        My.Computer.Network.DownloadFile(url1, destino1, "", "", True, 1000, True)
                        Try
                            ' Errors in the preview image download are swallowed, so a missing
                            ' .jpg does not fail the skin download.
                            My.Computer.Network.DownloadFile(url2, destino2, "", "", True, 1000, True)
                        Catch ex As Exception

                        End Try
                        ' Success is judged only by whether the .voskin file now exists.
                        If My.Computer.FileSystem.FileExists(destino1) = True Then
                            actual.Text = "Archivo descargado con éxito."
                            actual.ForeColor = Drawing.Color.Blue
                            Dim avisosuper As New info_avanzada
                            avisosuper.aviso_extendido(main.TIPO_AVISO.DONE, "Archivo descargado con éxito.")
                            If avisosuper.ShowDialog = Windows.Forms.DialogResult.Yes Then
                            End If
                        Else
                            actual.Text = "Se ha producido un error."
                            actual.ForeColor = Drawing.Color.Maroon
                            Dim aviso2 As New info_avanzada
                            aviso2.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Se ha producido un error al descargar el archivo seleccionado.")
                            If aviso2.ShowDialog = Windows.Forms.DialogResult.Yes Then
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                actual.Text = "Se ha producido un error."
                actual.ForeColor = Drawing.Color.Maroon
                Dim aviso2 As New info_avanzada
                aviso2.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Se ha producido un error al descargar el archivo seleccionado.")
                If aviso2.ShowDialog = Windows.Forms.DialogResult.Yes Then
                End If
            End Try

        Else
            ' This is the first completion after navigation, and network availability decides
            ' between showing the catalog and showing the failure panel.
            If My.Computer.Network.IsAvailable = True Then
                wb.Visible = True
                paviso.Visible = False
                menuCargado = True
            Else

                avisoFalloRed()
                wb.Visible = False
                paviso.Visible = True
            End If
        End If


        ' Reached by every path except the early exit above, so the status line always returns to
        ' idle.
        actual.Text = "En espera."
        actual.ForeColor = Drawing.Color.Black

    End Sub

    Private Function rutaEnCarpetaSkins(ByVal ruta As String) As Boolean
        ' The "x" is a dummy file name, so GetDirectoryName yields the folder that names built as
        ' d_skins_main & name land in. The targets are built the same way, so the case-insensitive
        ' comparison matches only plain file names.
        Dim carpeta As String = System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(d_skins_main & "x"))
        Dim destino As String = System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(ruta))
        Return String.Equals(carpeta, destino, StringComparison.OrdinalIgnoreCase)
    End Function

    Sub avisoCargando()
        a1.Text = "Buscando Resultados.."
        a1.ForeColor = Drawing.Color.GreenYellow
        a2.Text = "Se está conectando con el servidor por favor espera unos instantes."
    End Sub

    Sub avisoFalloRed()
        a1.Text = "Se ha producido un error."
        a1.ForeColor = Drawing.Color.Pink
        a2.Text = "No se puede contactar con el servidor, no hay acceso a la red."
    End Sub

End Class
