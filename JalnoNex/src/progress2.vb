Public Class progress2

    Public CIERRE_AUTORIZADO As Boolean = False
    ''' <summary>
    ''' Closing is refused until the caller sets CIERRE_AUTORIZADO to True, so Close alone leaves
    ''' the window open.
    ''' </summary>
    Private Sub progress_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not CIERRE_AUTORIZADO Then
            e.Cancel = True
        End If
    End Sub

    Private Sub progress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Restablecer()
        TopMost = True
        ' With a 1920x1040 working area and a 372x134 form, this puts the window at 1508, 826.
        Me.Left = My.Computer.Screen.WorkingArea.Width - (Me.Width + 40)
        Me.Top = My.Computer.Screen.WorkingArea.Height - (Me.Height + 80)


    End Sub

    Public SOLICITUD_CANCELAR As Boolean = False
    Public Sub Restablecer()
        SOLICITUD_CANCELAR = False
        btn_cancel.Enabled = True
        btn_cancel.Text = "Cancelar"

    End Sub
    Public Sub NoCancelable()
        SOLICITUD_CANCELAR = False
        btn_cancel.Enabled = False
        btn_cancel.Text = "Esta operación no puede cancelarse."

    End Sub
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        ' Nothing stops here; the running work has to poll SOLICITUD_CANCELAR.
        SOLICITUD_CANCELAR = True
        btn_cancel.Enabled = False
        btn_cancel.Text = "Cancelando la operación, espera unos instantes.."

    End Sub
    Private Sub progress_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Opacity = 1
    End Sub

End Class
