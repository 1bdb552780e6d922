Public Class TextoLicencia
    Private Sub TextoLicencia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.CenterToScreen()
        Catch ex As Exception

        End Try

    End Sub

End Class
