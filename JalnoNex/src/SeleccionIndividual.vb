Public Class SeleccionIndividual
    Public VALOR As String
    Public MOSTRAR_CADENA_ORIGINAL As Boolean = True
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub btn_play_Click(sender As System.Object, e As System.EventArgs) Handles btn_ok.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub
    Sub EVAL_LISTA()
        If lista.SelectedIndex <> -1 Then
            btn_ok.Enabled = True
        Else
            btn_ok.Enabled = False
        End If
    End Sub
    Private Sub SeleccionIndividual_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tcontrol.Enabled = False
    End Sub
    Private Sub SeleccionIndividual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim text As String
        Dim valores() As String
        lista.Items.Clear()
        If MOSTRAR_CADENA_ORIGINAL = True Then
            lista.Items.Add(VALOR)
        End If
        VALOR = VALOR.Replace(" , ", ",")
        VALOR = VALOR.Replace(", ", ",")
        VALOR = VALOR.Replace(" ,", ",")

        valores = VALOR.Split(","c)
        For Each text In valores
            lista.Items.Add(text)
        Next
        tcontrol.Enabled = True
    End Sub

    Private Sub tcontrol_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcontrol.Tick
        Call EVAL_LISTA()
    End Sub
End Class
