''' <summary>
''' Window around a FavControl. main keeps two: favourites (MiFavControl.TIPO_CONTROL "favs") and
''' recommendations ("recom"). pNoImg tells that there is nothing to show. Closing only asks main
''' to hide the window, under the name that matches its control.
''' </summary>
Public Class Favoritos

    Sub CERRAR()
        If MiFavControl.TIPO_CONTROL = "favs" Then
            voMain.solicitarCierreVentana("favoritos")
        Else
            voMain.solicitarCierreVentana("recomendaciones")
        End If
    End Sub

    Private Sub Favoritos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' As in panelConfiguracion: the window is kept and main hides it.
        e.Cancel = True : CERRAR()
    End Sub

    ''' <summary>
    ''' restaurar brings a minimized window back to its normal size; centrar also centres it.
    ''' </summary>
    Public Sub NORMALIZAR(ByVal restaurar As Boolean, ByVal centrar As Boolean)
        If restaurar AndAlso Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
        End If
        If centrar Then centrarEnPantalla()
    End Sub

    Public Sub centrarEnPantalla()
        Me.CenterToScreen()
    End Sub

End Class
