''' <summary>
''' Chooses the kind of import. OK leaves the choice in TIPO_IMPORTACION, which
''' main.importar_datos reads: 1 container (.cnt), 2 XML.
''' </summary>
Public Class TiposImport
    Public TIPO_IMPORTACION As Integer = 0

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If opc1.Checked Then
            TIPO_IMPORTACION = 1
        ElseIf opc2.Checked Then
            TIPO_IMPORTACION = 2
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
