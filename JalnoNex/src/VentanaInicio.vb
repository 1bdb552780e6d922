''' <summary>
''' Start window, opened by main.ventana_inicio while the collection is empty. The caller sets
''' ANIMACIONES_ACTIVADAS, d_peliculas (saved films folder), d_peliculas_def (default folder) and
''' OPC4 before showing it. OK returns the chosen option in OPC_SELECTED: "1a" saved folder,
''' "1b" default folder, "1c" choose a folder, "2" add entries, "3" assistant. Clicking OPC4
''' returns Retry so main reloads the list with or without the virtual entries.
''' </summary>
Public Class VentanaInicio
    Public ANIMACIONES_ACTIVADAS As Boolean = False
    Public d_peliculas As String = ""
    Public d_peliculas_def As String = ""
    Public OPC_SELECTED As String = ""

    Private Sub VentanaInicio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The saved folder can only be loaded if it still exists.
        If d_peliculas <> "" AndAlso My.Computer.FileSystem.DirectoryExists(d_peliculas) Then
            OPC1a.Enabled = True
            ToolTip1.SetToolTip(OPC1a, d_peliculas)
        Else
            OPC1a.Enabled = False
        End If
        ToolTip1.SetToolTip(OPC1b, d_peliculas_def)

        If ANIMACIONES_ACTIVADAS Then
            Me.Opacity = 0
            tfade.Enabled = True
        End If
    End Sub

    Private Sub tfade_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tfade.Tick
        If Me.Opacity < 1 Then
            Me.Opacity += 0.1
        Else
            tfade.Enabled = False
        End If
    End Sub

    Sub seleccionar(ByVal opcion As String)
        OPC_SELECTED = opcion
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub OPC1a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC1a.Click
        seleccionar("1a")
    End Sub

    Private Sub OPC1b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC1b.Click
        seleccionar("1b")
    End Sub

    Private Sub OPC1c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC1c.Click
        seleccionar("1c")
    End Sub

    Private Sub OPC2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC2.Click
        seleccionar("2")
    End Sub

    Private Sub OPC3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC3.Click
        seleccionar("3")
    End Sub

    Private Sub OPC4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPC4.Click
        ' Click, not CheckedChanged: the caller's preset before showing must not close the window.
        Me.DialogResult = Windows.Forms.DialogResult.Retry
    End Sub

    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
