''' <summary>
''' Chooses the kind of export. OK leaves the choice in TIPO_EXPORTACION, which main.exportar
''' reads: 1 HTML, 2 CSV, 3 TXT, 4 CNT, 5 INT.
''' </summary>
Public Class TiposExport
    Public TIPO_EXPORTACION As Integer = 0

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If opc1.Checked Then
            TIPO_EXPORTACION = 1
        ElseIf opc2.Checked Then
            TIPO_EXPORTACION = 2
        ElseIf opc3.Checked Then
            TIPO_EXPORTACION = 3
        ElseIf opc4.Checked Then
            TIPO_EXPORTACION = 4
        ElseIf opc5.Checked Then
            TIPO_EXPORTACION = 5
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
