Public Class Export2HTML

    Public d_export As String
    Public Sub volver(ByVal OK As Boolean)

        tcontrol.Enabled = False

        If OK = True Then
            DialogResult = Windows.Forms.DialogResult.OK
        Else
            DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        volver(False)
    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        volver(True)
    End Sub

    Private Sub Imagenes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Imagenes.CheckedChanged
        SIZE1.Enabled = Imagenes.Checked
        SIZE2.Enabled = Imagenes.Checked
        SIZE3.Enabled = Imagenes.Checked

    End Sub

    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_select.Click

        Dim dia As String = Now.Day
        Dim mes As String = Now.Month

        If dia.Length = 1 Then
            dia = "0" + dia
        End If

        If mes.Length = 1 Then
            mes = "0" + mes
        End If


        SFD.FileName = "VideOrganizer_catalogo_html_" & dia & "." & mes & "." & Now.Year & ".html"
        SFD.InitialDirectory = d_export
        SFD.DefaultExt = ".html"
        SFD.RestoreDirectory = False

        SFD.Title = "Indica donde quieres guardar los datos.."

        If SFD.ShowDialog = Windows.Forms.DialogResult.OK Then

            RUTA.Text = SFD.FileName

        End If
    End Sub

    Private Sub SizeSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tcontrol.Enabled = True
    End Sub

    Private Sub tcontrol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcontrol.Tick

        If RUTA.Text = "" Then
            btn_ok.Enabled = False
        Else
            btn_ok.Enabled = True
        End If

        If MPuntuacion.Checked = True Then
            MPuntuacion.ForeColor = Color.Black
        Else
            MPuntuacion.ForeColor = Color.Maroon
        End If

        If MDirector.Checked = True Then
            MDirector.ForeColor = Color.Black
        Else
            MDirector.ForeColor = Color.Maroon
        End If

        If MPais.Checked = True Then
            MPais.ForeColor = Color.Black
        Else
            MPais.ForeColor = Color.Maroon
        End If

        If MGenero.Checked = True Then
            MGenero.ForeColor = Color.Black
        Else
            MGenero.ForeColor = Color.Maroon
        End If

        If MAño.Checked = True Then
            MAño.ForeColor = Color.Black
        Else
            MAño.ForeColor = Color.Maroon
        End If

        If MReparto.Checked = True Then
            MReparto.ForeColor = Color.Black
        Else
            MReparto.ForeColor = Color.Maroon
        End If

        If SinImagenes.Checked = True Then
            SinImagenes.ForeColor = Color.Black
        Else
            SinImagenes.ForeColor = Color.Maroon
        End If

        If SinSinopsis.Checked = True Then
            SinSinopsis.ForeColor = Color.Black
        Else
            SinSinopsis.ForeColor = Color.Maroon
        End If

        If Imagenes.Checked = True Then
            Imagenes.ForeColor = Color.Black
        Else
            Imagenes.ForeColor = Color.Maroon
        End If

        If SIZE1.Checked = True Then
            SIZE1.ForeColor = Color.Black
        Else
            SIZE1.ForeColor = Color.Maroon
        End If

        If SIZE2.Checked = True Then
            SIZE2.ForeColor = Color.Black
        Else
            SIZE2.ForeColor = Color.Maroon
        End If

        If SIZE3.Checked = True Then
            SIZE3.ForeColor = Color.Black
        Else
            SIZE3.ForeColor = Color.Maroon
        End If
    End Sub


End Class
