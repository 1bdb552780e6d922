''' <summary>
''' A dialog for entering a block of names, typed into the nombres box or loaded from a text file,
''' which replaces the box's contents. OK stays disabled while the box is empty, and both buttons
''' only set DialogResult for the code that showed the dialog.
''' </summary>
Public Class NewImgVirtual

    '----------------------------------------------
    '               ADD VIRTUAL FILM
    '----------------------------------------------
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        ' On a form shown with ShowDialog, setting DialogResult closes it and returns this value.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub NewImgVirtual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        nombres.TabIndex = 0
        nombres.Focus()
    End Sub

    Private Sub nombres_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nombres.GotFocus
        nombres.BackColor = Color.Azure
    End Sub

    Private Sub nombres_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nombres.LostFocus
        nombres.BackColor = Color.Lavender
    End Sub

    Private Sub nombres_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nombres.TextChanged
        ' Loading a file also raises this event, so an empty file leaves OK disabled.
        If nombres.Text = "" Then
            btn_ok.Enabled = False
        Else
            btn_ok.Enabled = True
        End If
    End Sub

    Private Sub btnFILE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFILE.Click
        Dim TXT As System.IO.StreamReader
        OFD.FileName = ""
        OFD.InitialDirectory = "C:\"
        OFD.Multiselect = False
        OFD.Title = "Selecciona un archivo de texto:"
        OFD.Filter = "Archivos de texto (*.txt)|*.txt"
        OFD.RestoreDirectory = False

        If OFD.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                ' The True flag lets a byte-order mark override the system default encoding.
                TXT = New System.IO.StreamReader(OFD.FileName, System.Text.Encoding.Default, True)
                nombres.Text = ""
                nombres.Text = TXT.ReadToEnd
                TXT.Close()
            Catch ex As Exception
                ' If opening fails the box keeps its old text; if reading fails it has already
                ' been cleared.
                MessageBox.Show("No se pudo leer el archivo: " & ex.Message, OFD.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

End Class
