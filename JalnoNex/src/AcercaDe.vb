''' <summary>
''' Shows an about window whose labels and pictures react to clicks and mouse hover. Clicking a link
''' opens a fixed web address in the default browser through Process.Start. Two of the links first
''' check My.Computer.Network.IsAvailable, and without a network they show an info_avanzada dialog
''' with a critical message instead. Each hover handler changes the label's fore color on enter and
''' sets it back on leave. One set of labels uses GreenYellow and White, another uses Maroon and
''' Blue. The picture handler opens a license PDF from the application folder and falls back to an
''' in-app license window if that fails.
''' </summary>
Public Class AcercaDe

    Private Sub ID_PROGRAMA_Click(sender As Object, e As EventArgs) Handles ID_PROGRAMA.Click
        Dim determ As info_avanzada
        ' Only the local network flag is checked, not the site itself. With a network up but the
        ' site down, the code still reaches Process.Start.
        If My.Computer.Network.IsAvailable Then
            Process.Start("https://www.safecreative.org/work/1002155523969")
        Else
            determ = New info_avanzada
            ' aviso_extendido sets the message type and text before ShowDialog displays it.
            determ.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Imposible contactar con el servidor, no hay red.")
            ' The Yes branch is empty, so the dialog only informs and its result changes nothing.
            If determ.ShowDialog() = DialogResult.Yes Then
            End If
        End If
    End Sub

    Private Sub ID_PROGRAMA_MouseEnter(sender As Object, e As EventArgs) Handles ID_PROGRAMA.MouseEnter
        Me.ID_PROGRAMA.ForeColor = Color.GreenYellow
    End Sub
    Private Sub ID_PROGRAMA_MouseLeave(sender As Object, e As EventArgs) Handles ID_PROGRAMA.MouseLeave
        Me.ID_PROGRAMA.ForeColor = Color.White
    End Sub
    ''' <summary>
    ''' Same address and offline message as ID_PROGRAMA_Click, so edits to one should be copied to
    ''' the other.
    ''' </summary>
    Private Sub ID_SAFECREATIVE_Click(sender As Object, e As EventArgs) Handles ID_SAFECREATIVE.Click
        Dim determ As info_avanzada
        If My.Computer.Network.IsAvailable Then
            Process.Start("https://www.safecreative.org/work/1002155523969")
        Else
            ' error al revisar.
            determ = New info_avanzada
            determ.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Imposible contactar con el servidor, no hay red.")
            If determ.ShowDialog() = DialogResult.Yes Then

            End If
        End If
    End Sub
    Private Sub ID_DRS_Click(sender As Object, e As EventArgs) Handles ID_DRS.Click
        ' Unlike the two links above, this one has no network check before launching.
        Process.Start("http://www.carlosortegaruiz.example")
    End Sub

    Private Sub ID_OFICIAL_Click(sender As Object, e As EventArgs) Handles ID_OFICIAL.Click
        Process.Start("http://www.estudioboreal.example")
    End Sub
    Private Sub ID_DRS_MouseEnter(sender As Object, e As EventArgs) Handles ID_DRS.MouseEnter
        Me.ID_DRS.ForeColor = Color.GreenYellow
    End Sub
    Private Sub ID_DRS_MouseLeave(sender As Object, e As EventArgs) Handles ID_DRS.MouseLeave
        Me.ID_DRS.ForeColor = Color.White
    End Sub
    Private Sub ID_OFICIAL_MouseEnter(sender As Object, e As EventArgs) Handles ID_OFICIAL.MouseEnter
        Me.ID_OFICIAL.ForeColor = Color.GreenYellow
    End Sub
    Private Sub ID_OFICIAL_MouseLeave(sender As Object, e As EventArgs) Handles ID_OFICIAL.MouseLeave
        Me.ID_OFICIAL.ForeColor = Color.White
    End Sub
    Private Sub ID_OFICIAL2_Click(sender As Object, e As EventArgs) Handles ID_OFICIAL2.Click
        Process.Start("http://www.estudioboreal.example")
    End Sub
    Private Sub ID_OFICIAL2_MouseEnter(sender As Object, e As EventArgs) Handles ID_OFICIAL2.MouseEnter
        ' The leave handler sets Blue, not White.
        Me.ID_OFICIAL2.ForeColor = Color.Maroon
    End Sub
    Private Sub ID_OFICIAL2_MouseLeave(sender As Object, e As EventArgs) Handles ID_OFICIAL2.MouseLeave
        Me.ID_OFICIAL2.ForeColor = Color.Blue
    End Sub
    Private Sub ID_OFICIAL3_Click(sender As Object, e As EventArgs) Handles ID_OFICIAL3.Click
        Process.Start("http://www.carlosortegaruiz.example")
    End Sub

    Private Sub ID_OFICIAL3_MouseEnter(sender As Object, e As EventArgs) Handles ID_OFICIAL3.MouseEnter
        Me.ID_OFICIAL3.ForeColor = Color.Maroon
    End Sub
    Private Sub ID_OFICIAL3_MouseLeave(sender As Object, e As EventArgs) Handles ID_OFICIAL3.MouseLeave
        Me.ID_OFICIAL3.ForeColor = Color.Blue
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        Dim f As String
        ' The path is built from the executable's folder plus a fixed relative path with a
        ' backslash.
        f = My.Application.Info.DirectoryPath & "\Docs\Licencia.pdf"
        Try
            Process.Start(f)
        Catch ex As Exception
            Dim LIC As New TextoLicencia
            LIC.ShowDialog()
        End Try
    End Sub
End Class
