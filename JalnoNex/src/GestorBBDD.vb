''' <summary>
''' Names a catalogue (database). main.NuevaBBDD shows bbdd_NUEVAS to type a new name,
''' main.LoadBBDD shows bbdd_DISPONIBLES to pick one of the catalogues under Sistema.d_bbdd (one
''' folder each). Both read the choice after OK.
''' </summary>
Public Class GestorBBDD

    Private Sub GestorBBDD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cargar_disponibles()
    End Sub

    Sub cargar_disponibles()
        bbdd_DISPONIBLES.Items.Clear()
        Try
            ' A missing bbdd folder leaves the list empty.
            Dim di As New IO.DirectoryInfo(Sistema.d_bbdd)
            For Each carpeta As IO.DirectoryInfo In di.GetDirectories("*", IO.SearchOption.TopDirectoryOnly)
                bbdd_DISPONIBLES.Items.Add(carpeta.Name)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
