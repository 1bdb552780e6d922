''' <summary>
''' Shown by updates.buscar_actualizaciones when the server reports a newer version; the program
''' ends after it. Descargar opens the page where the new version is downloaded.
''' </summary>
Public Class aviso_version_1_5_7

    Private Sub btn_descargar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_descargar.Click
        Try
            Process.Start("http://www.videoapp-home.example/")
        Catch ex As Exception
        End Try
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btn_cerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cerrar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
