''' <summary>
''' Shows a top-most message dialog whose background, title, sound and buttons are chosen by the
''' numeric kind passed to aviso_extendido. The caller must call aviso_extendido before showing the
''' form, because the Load handler copies the stored captions onto the buttons and hides the second
''' button when its caption is empty. Pressing b1 closes the dialog with Yes and b2 with Cancel.
''' </summary>
Public Class info_avanzada
    ''' <summary>
    ''' Captions held until Load applies them; being public, a caller may also set them directly
    ''' instead of through aviso_extendido.
    ''' </summary>
    Public b1_text, b2_text As String
    Private Sub b2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b2.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
    Private Sub b1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b1.Click
        Me.DialogResult = DialogResult.Yes
    End Sub
    Private Sub ventana_info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        b1.Text = b1_text
        b2.Text = b2_text
        ' Cases 1, 3 and 4 leave this empty, so only b1 is shown.
        If b2_text = "" Then b2.Hide()
    End Sub
    Public Sub aviso_extendido(ByVal id As Integer, ByVal mensaje As String)
        Me.Text = "Información avanzada"
        info.TextAlign = ContentAlignment.MiddleLeft
        ' An id outside 1 to 4 matches no case and changes nothing but the window text and
        ' alignment set above.
        Select Case id
            Case 1
                Me.BackgroundImage = e1.Image
                BackgroundImageLayout = ImageLayout.Stretch
                titulo.Text = "Operación terminada."
                titulo.ForeColor = Color.White
                info.Text = mensaje
                b1_text = "Aceptar"
                b2_text = ""
                Sistema.sonido("ok", -1)
            Case 2
                Me.BackgroundImage = e2.Image
                BackgroundImageLayout = ImageLayout.Stretch
                titulo.Text = "Se necesita confirmación.."
                titulo.ForeColor = Color.Black
                info.Text = mensaje
                b1_text = "Aceptar"
                b2_text = "Cancelar"
                Sistema.sonido("no", -1)
            Case 3
                Me.BackgroundImage = e3.Image
                BackgroundImageLayout = ImageLayout.Stretch
                titulo.Text = "Se ha producido un error."
                titulo.ForeColor = Color.White
                info.Text = mensaje
                b1_text = "Aceptar"
                b2_text = ""
                Sistema.sonido("no", -1)
            Case 4
                Me.BackgroundImage = e4.Image
                BackgroundImageLayout = ImageLayout.Stretch
                titulo.Text = "Información adicional."
                titulo.ForeColor = Color.White
                info.Text = mensaje
                b1_text = "Aceptar"
                b2_text = ""
                Sistema.sonido("ok", -1)
        End Select
    End Sub
End Class
