Public Class SeleccionCopias
    Dim d_backup As String = My.Application.Info.DirectoryPath & "\backup\"

    Private Sub SeleccionCopias_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tcontrol.Enabled = False
    End Sub

    Private Sub SeleccionCopias_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        tcontrol.Enabled = True
        My.Computer.FileSystem.CreateDirectory(d_backup)
        cargar_copias()
    End Sub

    Private Sub btn_cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Public Sub cargar_copias()
        My.Computer.FileSystem.CreateDirectory(d_backup)
        CopiaSeleccionada.Items.Clear()
        Dim d As System.IO.DirectoryInfo = _
        New System.IO.DirectoryInfo(d_backup)

        Dim Folders() As System.IO.DirectoryInfo = d.GetDirectories()

        For Each dir As System.IO.DirectoryInfo In Folders

            If Not CopiaSeleccionada.Items.Contains(dir.Name) Then
                CopiaSeleccionada.Items.Add(dir.Name)
            End If

        Next
    End Sub

    Private Sub btn_del_Click(sender As System.Object, e As System.EventArgs) Handles btn_del.Click
        Dim msg As New info_avanzada
        msg.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas borrar esta copia de seguridad ??")
        If msg.ShowDialog = Windows.Forms.DialogResult.Yes Then
            Button1.Enabled = False
            btn_cancel.Enabled = False
            btn_del.Enabled = False
            Application.DoEvents()
            borrar_copia_seleccionada()
            Button1.Enabled = True
            btn_cancel.Enabled = True
            btn_del.Enabled = True
        End If
    End Sub
    Sub borrar_copia_seleccionada()
        Try

            If My.Computer.FileSystem.DirectoryExists(d_backup & CopiaSeleccionada.Text) Then
                My.Computer.FileSystem.DeleteDirectory(d_backup & CopiaSeleccionada.Text, _
         Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)
                cargar_copias()
                Dim msg As New info_avanzada
                msg.aviso_extendido(main.TIPO_AVISO.DONE, "Copia de seguridad borrada con exito")
                If msg.ShowDialog = Windows.Forms.DialogResult.Yes Then

                End If
            Else
                cargar_copias()
                Dim msg As New info_avanzada
                msg.aviso_extendido(main.TIPO_AVISO.DONE, "Copia de seguridad borrada con exito")
                If msg.ShowDialog = Windows.Forms.DialogResult.Yes Then

                End If
            End If

        Catch ex As Exception
            Dim msg As New info_avanzada
            msg.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Se ha producido un error al realizar la operación")
            If msg.ShowDialog = Windows.Forms.DialogResult.Yes Then

            End If
        End Try
    End Sub

    Private Sub tcontrol_Tick(sender As System.Object, e As System.EventArgs) Handles tcontrol.Tick
        If CopiaSeleccionada.SelectedIndex = -1 Or CopiaSeleccionada.Items.Count = 0 Then
            btn_del.Enabled = False
            Button1.Enabled = False
        Else
            btn_del.Enabled = True
            Button1.Enabled = True
        End If
    End Sub
End Class
