''' <summary>
''' The licence shown on first start: the same text as TextoLicencia (it builds on that window),
''' with buttons to accept it. Accepting writes Sistema.f_licenciaAceptada, whose presence is what
''' logo checks to stop showing it.
''' </summary>
Public Class licencia

    Private Sub btn_aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_aceptar.Click
        Try
            ' One line with the moment of acceptance. Only the file's existence is checked.
            Dim archivo As New System.IO.StreamWriter(Sistema.f_licenciaAceptada, False, System.Text.Encoding.Default)
            archivo.WriteLine(DateTime.Now)
            archivo.Close()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Dim info As New info_avanzada
            info.aviso_extendido(3, "Se ha producido un error al guardar la aceptación de la licencia.")
            If info.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Try
    End Sub

    Private Sub btn_rechazar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_rechazar.Click
        ' Nothing is written, so the licence is shown again at the next start.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
