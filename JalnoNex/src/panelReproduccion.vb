Public Class panelReproduccion
    Private Moviendose As Boolean = False
    Private PrimerMov As Boolean = False
    Private posicionInicialCursorX As Integer = 0
    Private posicionInicialCursorY As Integer = 0
    Private fade As String = "in"
    Private contEspera As Integer = 0
#Region "Funciones de mover FORM"
    Private Sub ptop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown, titulo.MouseDown, poster.MouseDown, reparto.MouseDown
        Moviendose = True
    End Sub
    Private Sub ptop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp, titulo.MouseUp, poster.MouseUp, reparto.MouseUp
        Moviendose = False
        PrimerMov = False
    End Sub
    Private Sub ptop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove, titulo.MouseMove, poster.MouseMove, reparto.MouseMove
        MoveForm(e)
    End Sub
    Public Sub MoveForm(ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If Moviendose Then
                If Not PrimerMov Then
                    PrimerMov = True
                    posicionInicialCursorX = e.X
                    posicionInicialCursorY = e.Y
                End If
                Location = New System.Drawing.Point(e.X + Location.X - posicionInicialCursorX, e.Y + Location.Y - posicionInicialCursorY)
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
    Private Sub panelReproduccion_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        e.Cancel = True
        cerrar()
    End Sub
    Sub cerrar()
        tcontrol.Enabled = False
        tespera.Enabled = False
        Sistema.voMain.solicitarCierreVentana(Me.Name)
    End Sub
    Sub cargarDatos(ByVal pster As Image, ByVal tapa As Image, ByVal tit As String, ByVal rep As String, ByVal det As String)
        Me.Opacity() = 0
        Me.TopMost = True
        Me.ShowInTaskbar = False
        Me.Location() = New Point(My.Computer.Screen.WorkingArea.Width - (Me.Width() + 10), 20)
        Me.poster.BackgroundImageLayout = ImageLayout.Stretch
        Me.poster.SizeMode = PictureBoxSizeMode.StretchImage
        Me.poster.BackgroundImage() = pster
        Me.poster.Image() = tapa
        Me.titulo.Text() = tit
        Me.detalles.Text() = det
        Me.reparto.Text() = rep
        Me.contEspera = 0
        Me.fade = "in"
        Me.tcontrol.Enabled() = True
    End Sub
    Private Sub tcontrol_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcontrol.Tick
        If Not Me.TopMost() Then Me.TopMost() = True
        If Me.fade = "in" Then
            Me.tcontrol.Interval() = 50
            If Me.Opacity() = 1 Then
                Me.tcontrol.Enabled() = False
                Me.tespera.Enabled() = True
            Else
                Me.Opacity() = Me.Opacity() + 0.1
            End If
        ElseIf Me.fade = "out" Then
            Me.tcontrol.Interval() = 100
            If Me.Opacity() = 0 Then
                Me.cerrar()
            Else
                Me.Opacity() = Me.Opacity() - 0.1
            End If
        End If
    End Sub
    Private Sub tespera_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tespera.Tick
        If Me.contEspera = 12 Then
            Me.fade = "out"
            Me.contEspera = 0
            Me.tespera.Enabled() = False
            Me.tcontrol.Enabled() = True
        Else
            Me.contEspera += 1
        End If
    End Sub
    Private Sub closePanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles closePanel.Click
        Me.cerrar()
    End Sub
End Class
