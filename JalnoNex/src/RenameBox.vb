''' <summary>
''' Asks for a name. The caller sets Text (the prompt) and may preset nombre and its
''' AutoCompleteCustomSource. OK is allowed with an empty name: the callers check it. The same
''' instance can be shown again, as in the callers' retry loops.
''' </summary>
Public Class RenameBox

    Private Sub RenameBox_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Each time it is shown the current name is selected, ready to be replaced.
        nombre.Focus()
        nombre.SelectAll()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub nombre_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nombre.GotFocus
        nombre.BackColor = Color.Azure
    End Sub

    Private Sub nombre_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nombre.LostFocus
        nombre.BackColor = Color.Lavender
    End Sub
End Class
