''' <summary>
''' A dialog that builds a comma-separated genre list in the genero box, either typed by hand or
''' appended from the generos and topics lists. Each list pick is appended through addVALOR and then
''' deselected so the same entry can be picked again. Either OK button normalizes separators with
''' filtrarGENERO and sets tipo to tell the caller whether to add or replace.
''' </summary>
Public Class GeneroSelector
    Public tipo As String = ""
    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub btnOK1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK1.Click
        tipo = "añadir" : filtrarGENERO() : DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub btnOK2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK2.Click
        tipo = "reemplazar" : filtrarGENERO() : DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Sub filtrarGENERO()
        Try
            Dim cadena As String = genero.Text
            ' Every comma form becomes ",," and the loop collapses runs, so "a , b,c" becomes
            ' "a,,,b,c", then "a,b,c", then "a, b, c".
            cadena = cadena.Replace(", ", ",,").Replace(" , ", ",,").Replace(" ,", ",,")
            ' One Replace pass only shortens a run of commas, so it repeats until no ",," is left.
            While cadena.Contains(",,") : cadena = cadena.Replace(",,", ",") : End While
            cadena = cadena.Replace(",", ", ")
            genero.Text = cadena
        Catch ex As Exception
        End Try
    End Sub

    Sub addVALOR(ByVal v As String)
        If genero.Text = "" Then : genero.Text = v : Exit Sub : End If
        genero.Text += ", " + v
    End Sub

    ''' <summary>
    ''' The OK buttons are enabled only while the text is non-empty.
    ''' </summary>
    Private Sub calidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles genero.TextChanged
        If genero.Text = "" Then
            btnOK1.Enabled = False
            btnOK2.Enabled = False
        Else
            btnOK1.Enabled = True
            btnOK2.Enabled = True
        End If
    End Sub

    Private Sub btnDEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDEL.Click
        Dim form As New info_avanzada
        form.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Deseas borrar el género seleccionado ??")
        If form.ShowDialog = Windows.Forms.DialogResult.Yes Then genero.Text = ""
    End Sub

    Private Sub generos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles generos.SelectedIndexChanged
        If generos.SelectedIndex = -1 Then Exit Sub
        ' Resetting to -1 fires this handler again, which exits at the check above.
        addVALOR(generos.Text) : generos.SelectedIndex = -1
    End Sub

    Private Sub topics_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles topics.SelectedIndexChanged
        If topics.Items.Count <= 0 Then Exit Sub
        ' Entries containing "----" act as separators. Moving past one fires this handler again,
        ' so the next entry is added; past the end it falls back to index 0, then to -1.
        If topics.Text.Contains("----") Then
            Try : topics.SelectedIndex += 1 : Catch ex As Exception : Try : topics.SelectedIndex = 0 : Catch ex2 As Exception : topics.SelectedIndex = -1 : End Try : End Try
        Else
            If topics.SelectedIndex = -1 Then Exit Sub
            addVALOR(topics.Text) : topics.SelectedIndex = -1
        End If

    End Sub
End Class
