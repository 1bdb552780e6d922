''' <summary>
''' Navigates the wb browser to URL_REQUEST when the form loads, so callers must set that field
''' before showing the form; no network connection or an empty address goes to show_error instead.
''' </summary>
Public Class YouTubePlayer

    Public URL_REQUEST As String

    Private Sub YouTubePlayer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If My.Computer.Network.IsAvailable Then
            If Not URL_REQUEST = "" Then
                Me.wb.Navigate(URL_REQUEST)
            Else
                'ERROR
                show_error()
            End If
        Else
            'ERROR de conexion a internet.
            show_error()
        End If
    End Sub

    Public Sub show_error()
        Dim f As New info_avanzada
        f.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Archivo no encontrado")
        If f.ShowDialog() = Windows.Forms.DialogResult.Yes Then
        End If
        f.Dispose()
        ' Hiding is queued with BeginInvoke so it runs after the current handler, such as Load,
        ' has returned.
        Me.BeginInvoke(New Windows.Forms.MethodInvoker(AddressOf Me.Hide))
    End Sub

    Private Sub btn_youtube_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_youtube.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub

End Class
