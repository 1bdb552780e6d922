''' <summary>
''' The help assistant: ayuda\index.html (Sistema.f_asistente) in a browser. main shows and hides
''' the same instance (btn_asistente); closing it only asks main to hide it.
''' </summary>
Public Class asistente

    Sub CERRAR()
        voMain.solicitarCierreVentana(Me.Name)
    End Sub

    Private Sub asistente_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' As in panelConfiguracion: the window is kept and main hides it.
        e.Cancel = True : CERRAR()
    End Sub

    Private Sub asistente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            wb.Navigate(Sistema.f_asistente)
        Catch ex As Exception
        End Try
    End Sub

End Class
