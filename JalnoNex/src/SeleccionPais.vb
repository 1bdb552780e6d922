''' <summary>
''' Picks the country that main.CambiarPais writes into the selected rows. The list holds the
''' countries the cover viewer has a flag for; any other name can be typed.
''' </summary>
Public Class SeleccionPais

    Private Sub pais_seleccionado_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pais_seleccionado.TextChanged
        btnOK.Enabled = (pais_seleccionado.Text <> "")
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
