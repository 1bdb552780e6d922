''' <summary>
''' Looks for containers (.cnt) on the web: the servers listed in configuración\ServidoresCnt.ini
''' (one address a line) are offered in servidores and opened in the browser; a link to a .cnt
''' file is downloaded into contenedores\ (Sistema.d_cnt), where the container import looks.
''' main.SearchCNTs only opens it when there is network.
''' </summary>
Public Class SearchCNTinWeb
    Dim f_servidores As String = Sistema.d_config & "ServidoresCnt.ini"

    Private Sub SearchCNTinWeb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cargar_servidores()
        If servidores.Items.Count > 0 Then servidores.SelectedIndex = 0
    End Sub

    Sub cargar_servidores()
        servidores.Items.Clear()
        Try
            Dim lector As New IO.StreamReader(f_servidores, System.Text.Encoding.Default, True)
            Do While Not lector.EndOfStream
                Dim linea As String = lector.ReadLine.Trim
                If linea <> "" Then servidores.Items.Add(linea)
            Loop
            lector.Close()
        Catch ex As Exception
            actual.Text = "No se ha encontrado la lista de servidores, escribe una dirección."
        End Try
    End Sub

    Private Sub btn_ir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ir.Click
        navegar()
    End Sub

    Sub navegar()
        If servidores.Text <> "" Then
            actual.Text = "Conectando con: " & servidores.Text
            wb.Navigate(servidores.Text)
        End If
    End Sub

    Private Sub servidores_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles servidores.SelectedIndexChanged
        navegar()
    End Sub

    Private Sub wb_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles wb.Navigating
        If e.Url.AbsolutePath.ToLower.EndsWith(".cnt") Then
            ' The container is saved instead of opened.
            e.Cancel = True
            descargar_contenedor(e.Url)
        End If
    End Sub

    Sub descargar_contenedor(ByVal url As Uri)
        Dim nombre As String = IO.Path.GetFileName(Uri.UnescapeDataString(url.AbsolutePath))
        Dim destino As String = Sistema.d_cnt & nombre
        Try
            My.Computer.FileSystem.CreateDirectory(Sistema.d_cnt)
            If My.Computer.FileSystem.FileExists(destino) Then
                Dim aviso As New info_avanzada
                aviso.aviso_extendido(main.TIPO_AVISO.QUESTION, "El contenedor " & nombre & " ya existe, deseas sustituirlo ??")
                If aviso.ShowDialog <> Windows.Forms.DialogResult.Yes Then Exit Sub
            End If
            actual.Text = "Descargando: " & nombre
            My.Computer.Network.DownloadFile(url, destino, "", "", True, 10000, True)
            actual.Text = "Contenedor descargado: " & nombre
            Dim ok As New info_avanzada
            ok.aviso_extendido(main.TIPO_AVISO.DONE, "Contenedor descargado con éxito." & vbCr & vbCr & "Puedes agregarlo desde Importar > Contenedor multimedia.")
            If ok.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
        Catch ex As Exception
            actual.Text = "Se ha producido un error."
            Dim err As New info_avanzada
            err.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Se ha producido un error al descargar el contenedor seleccionado.")
            If err.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
        End Try
    End Sub

End Class
