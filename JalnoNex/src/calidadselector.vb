''' <summary>
''' Dialog for choosing a value: picking a list entry copies it into the calidad box, and OK is
''' enabled only while that box holds text.
''' </summary>
Public Class CalidadSelector

    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult closes a form shown with ShowDialog and returns this value to its
        ' caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub calidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles calidad.TextChanged
        If (calidad.Text = "") Then
            btnOK.Enabled = False
        Else
            btnOK.Enabled = True
        End If
    End Sub

    Private Sub disponibles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles disponibles.SelectedIndexChanged
        Try
            calidad.Text = disponibles.Text
        Catch ex As Exception
            ' Clearing the box also disables OK through calidad_TextChanged.
            calidad.Text = ""
        End Try
    End Sub

End Class
