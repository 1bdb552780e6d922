Public Class TitulosCNT

    Public CONTADOR_SELECCIONADOS As Integer = 0

    Sub CONTAR()
        Dim i As Integer = 0
        CONTADOR_SELECCIONADOS = 0
        While i < lista.Rows.Count
            If (lista.Item(c0.Index, i).Value = True) Then
                CONTADOR_SELECCIONADOS = CONTADOR_SELECCIONADOS + 1
            End If
            i = i + 1
        End While
    End Sub

    Private Sub lista_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles lista.CellContentClick
        Try
            If e.ColumnIndex = c0.Index Then
                If lista.Item(c0.Index, e.RowIndex).Value = True Then
                    lista.Item(c0.Index, e.RowIndex).Value = False
                Else
                    lista.Item(c0.Index, e.RowIndex).Value = True
                End If
            End If
        Catch ex As Exception

        End Try
        selected.Text = "Seleccionados: " & ContarSeleccion()
    End Sub

    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        Seleccionar("all")
    End Sub

    Private Sub btnNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNone.Click
        Seleccionar("none")
    End Sub

    Private Sub btnInverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInverse.Click
        Seleccionar("inverse")
    End Sub

    Sub Seleccionar(ByVal id As String)
        id = id.ToLower
        Dim i As Integer = 0
        While i < lista.Rows.Count
            If id = "all" Then
                lista.Item(c0.Index, i).Value = True
            ElseIf id = "none" Then
                lista.Item(c0.Index, i).Value = False
            ElseIf id = "inverse" Then
                If lista.Item(c0.Index, i).Value = True Then
                    lista.Item(c0.Index, i).Value = False
                Else
                    lista.Item(c0.Index, i).Value = True
                End If
            End If
            i = i + 1
        End While
        selected.Text = "Seleccionados: " & ContarSeleccion()

    End Sub



    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        CONTAR()
        tcontrol.Enabled = False
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CONTAR()
        tcontrol.Enabled = False
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub TitulosCNT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        tcontrol.Enabled = True
        selected.Text = "Seleccionados: " & ContarSeleccion()
        Try
            lista.Sort(c1, System.ComponentModel.ListSortDirection.Ascending)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub tcontrol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcontrol.Tick
        enco.Text = "Disponibles: " & lista.Rows.Count
    End Sub


    Function ContarSeleccion() As Integer
        Dim i As Integer = 0
        Dim C As Integer = 0
        While i < lista.Rows.Count
            If lista.Item(c0.Index, i).Value = True Then
                C = C + 1
            End If
            i = i + 1
        End While
        Return C
    End Function

End Class
