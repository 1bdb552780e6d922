''' <summary>
''' Picks a score for main.CambiarPuntuacion, which writes NewScore.Text into the score column, so
''' the values are the ones that column's list holds ("No vista", "10 - Excelente" … "01 - Muy
''' mala").
''' </summary>
Public Class ScoreBox

    Private Sub NewScore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewScore.SelectedIndexChanged
        btnOK.Enabled = (NewScore.SelectedIndex <> -1)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
