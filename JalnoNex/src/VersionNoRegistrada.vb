''' <summary>
''' Shown at each start while the copy is unregistered (main.CheckVersionRegistrada). It only
''' informs: registering is not done here, and main checks the licence again after it closes.
''' </summary>
Public Class VersionNoRegistrada

    Private Sub btn_continuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_continuar.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
