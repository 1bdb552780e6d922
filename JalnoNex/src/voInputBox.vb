''' <summary>
''' Text entry dialog in which valor gets focus on load, OK and Cancel report through DialogResult,
''' and OK is enabled only while valor holds text.
''' </summary>
Public Class voInputBox
    Private Sub voInputBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        valor.Focus()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub valor_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valor.GotFocus
        ' Azure marks the focused box; LostFocus sets it back to Lavender.
        valor.BackColor = Color.Azure
    End Sub

    Private Sub valor_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valor.LostFocus
        valor.BackColor = Color.Lavender
    End Sub

    Private Sub valor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valor.TextChanged
        ' Checked on each edit: clearing valor to "" disables OK, and typing a single character
        ' enables it again.
        If valor.Text = "" Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If
    End Sub
End Class
