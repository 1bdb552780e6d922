Public Class soporte

#Region "Héroes y ciudadanos de Tebas:"
    Private OCUPADO As Boolean = False

#End Region

    Public Sub noticiasYupdates()
        If My.Computer.Network.IsAvailable Then
            Me.wbNoticias.Navigate("http://www.lanrofen.com/servicios/noticias/loading.html")
            Me.wbUpdates.Navigate("http://www.lanrofen.com/servicios/noticias/videorganizer/loading.html")
        Else
        End If
    End Sub

    Public Sub evaluar_red()
        If My.Computer.Network.IsAvailable Then
            Me.TBC.Enabled = True
            Me.wbNoticias.Visible = True
            Me.wbUpdates.Visible = True
            Me.paviso.Visible = False
        Else
            Me.SelectTab("news")
            Me.TBC.Enabled = False
            Me.wbNoticias.Visible = False
            Me.wbUpdates.Visible = False
            Me.a1.ForeColor = Color.Pink
            Me.a1.Text = "Imposible acceder al servidor."
            Me.a2.Text = "No se puede contactar con el servidor no hay acceso a la red."
            Me.paviso.Visible = True
        End If
    End Sub

    Public Sub SelectTab(ByVal tab As String)
        tab = tab.ToLower
        If tab = "news" Then
            Me.TBC.SelectedIndex = 0
        ElseIf tab = "log" Then
            Me.TBC.SelectedIndex = 1
        ElseIf tab = "updates" Then
            Me.TBC.SelectedIndex = 2
        Else
            Me.TBC.SelectedIndex = 0
        End If
    End Sub

    Private Sub tcontrol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcontrol.Tick
        If Not OCUPADO Then
            Me.Enabled = True
        Else
            Me.Enabled = False
        End If
        If Me.Enabled = True Then
            evaluar_red()
        Else

        End If
    End Sub

    Private Sub soporte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        noticiasYupdates()
        tcontrol.Enabled = True
    End Sub
End Class
