''' <summary>
''' Dialog that returns OK or Cancel through DialogResult and ties the cantidad list to two size
''' options: SIZE_1 clears and disables it, SIZE_2 enables it with its first entry picked.
''' </summary>
Public Class CNTsize

    'BOTON CANCELAR
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click

        ' Setting DialogResult on a form shown with ShowDialog closes it and passes the value to
        ' the caller.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    'BOTON ACEPTAR
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub


    Private Sub SIZE_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SIZE_1.CheckedChanged
        ' An index of -1 leaves no entry selected.
        cantidad.SelectedIndex = -1
        cantidad.Enabled = False
    End Sub

    Private Sub SIZE_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SIZE_2.CheckedChanged
        cantidad.SelectedIndex = 0
        cantidad.Enabled = True
    End Sub

    Private Sub cantidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cantidad.SelectedIndexChanged
        Try
            ' The SIZE handlers' index changes also raise this event, so the form recentres after
            ' each option switch.
            Me.CenterToScreen()
        Catch ex As Exception

        End Try

    End Sub

End Class
