Imports System.IO
Imports System.Text


Public Class ErroresSistema

    Public f_reg1 As String
    Public f_reg2 As String

    Dim d_programa As String = My.Application.Info.DirectoryPath & "\"
    Dim d_config As String = d_programa & "configuración" & "\"
    Dim d_errores As String = d_config & "errores sistema" & "\"
    Dim f_log2 As String = d_errores & "ErroresSistema.ini"
    Dim f_log3 As String = d_errores & "ErrorsLog.ini"

    Private Sub LogReg_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If p2.Visible = True Then
            'cerrar formulario
            e.Cancel = True
            cerrar()
        End If


    End Sub

    Sub cerrar()
        'solicitar el cierre de la ventana
        Sistema.voMain.solicitarCierreVentana(Me.Name)

    End Sub

    Private Sub LogReg_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Me.TopMost = True
        tcontrol.Enabled = True
    End Sub

    Sub tipoREGISTRO(ByVal id As Integer)

        'para cargar el tipo de registro actual

        p1.Visible = False
        p2.Visible = False
        p3.Visible = False

        If id = 1 Then
            Me.Text = "Registro de información buscada.."
            p1.Visible = True
            cargar_regs(True)
        ElseIf id = 2 Then

            Me.Text = "Registro de carga de imágenes.."
            p2.Visible = True

        ElseIf id = 3 Then

            Me.Text = "Registro de errores.."
            p3.Visible = True

        End If

    End Sub

    Sub cargar_regs(ByVal ShowIMG As Boolean)

        Try

            'cargar un documento en el navegador
            p1.BackColor = Color.Transparent

            If ShowIMG Then
                If My.Computer.FileSystem.FileExists(f_reg1) Then
                    wb.Navigate(f_reg1)
                Else
                    aviso1.Visible = True
                    wb.Visible = False
                End If
            Else
                If My.Computer.FileSystem.FileExists(f_reg2) Then
                    wb.Navigate(f_reg2)
                Else
                    aviso1.Visible = True
                    wb.Visible = False
                End If
            End If

        Catch ex As Exception

            aviso1.Visible = True
            wb.Visible = False

        End Try


    End Sub

    Private Sub BorrarElRegistroActualToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BorrarElRegistroActualToolStripMenuItem.Click

        'borrar el registro actual
        Dim info As New info_avanzada
        info.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas borrar el registro actual ??")

        If info.ShowDialog = Windows.Forms.DialogResult.Yes Then

            Try
                My.Computer.FileSystem.DeleteFile(f_reg1)
                My.Computer.FileSystem.DeleteFile(f_reg2)
                cargar_regs(True)
            Catch ex As Exception
                Dim se As New info_avanzada
                se.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Se ha producido un error al borrar el registro")

                If se.ShowDialog = Windows.Forms.DialogResult.Yes Then

                End If

            End Try

        End If


    End Sub

    Private Sub MostrarImágenesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MostrarImágenesToolStripMenuItem.Click

        If MostrarImágenesToolStripMenuItem.Checked = True Then
            MostrarImágenesToolStripMenuItem.Checked = False
            cargar_regs(False)
        Else
            MostrarImágenesToolStripMenuItem.Checked = True
            cargar_regs(True)
        End If

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        'borrar el registro de errores
        Dim info As New info_avanzada
        info.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas borrar el registro actual ??")

        If info.ShowDialog = Windows.Forms.DialogResult.Yes Then

            Try

                My.Computer.FileSystem.DeleteFile(f_log2)

            Catch ex As Exception

                Dim se As New info_avanzada
                se.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Se ha producido un error al realizar la operación.")
                If se.ShowDialog = Windows.Forms.DialogResult.Yes Then

                End If

            End Try

        End If

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        cerrar()
    End Sub

    Private Sub tipo_error_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles tipo_error.MouseDoubleClick

        Try

            mensaje.SelectedIndex = tipo_error.SelectedIndex
            Dim win As New info_avanzada
            win.aviso_extendido(main.TIPO_AVISO.CRITICAL, "DETALLES:" & vbCr & vbCr & mensaje.Text)
            If win.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If

        Catch ex As Exception

            Dim win As New info_avanzada
            win.aviso_extendido(main.TIPO_AVISO.CRITICAL, "DETALLES:" & vbCr & vbCr & "No hay datos")
            If win.ShowDialog = Windows.Forms.DialogResult.Yes Then

            End If

        End Try

    End Sub

    Private Sub tipo_error_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles tipo_error.SelectedIndexChanged
        mensaje.SelectedIndex = tipo_error.SelectedIndex
    End Sub

    Private Sub tcontrol_Tick(sender As System.Object, e As System.EventArgs) Handles tcontrol.Tick

        'controlar la presencia del fichero del log
        If My.Computer.FileSystem.FileExists(f_log2) = False Or tipo_error.Items.Count = 0 Then


            tipo_error.Items.Clear()
            mensaje.Items.Clear()
            Button1.Visible = False
            Button2.Visible = False
            tipo_error.Visible = False
            aviso_info.Visible = False
            Me.BackColor = Color.Silver
            aviso2.Visible = True

        Else

            'si el contenido de los ficheros no está vacío realizar el siguiente codigo

            Button1.Visible = True
            Button2.Visible = True

            tipo_error.Visible = True
            aviso_info.Visible = True
            Me.BackColor = Color.White
            aviso2.Visible = False

        End If


    End Sub
    Sub showRegErrores()

        If My.Computer.FileSystem.FileExists(f_log3) Then

            Try

                'OBTENER EL CONTENIDO DEL ULTIMO ARCHIVO DE ERRORS LOG
                Dim str As New StreamReader(f_log3, Encoding.Default, True)
                reg.Text = str.ReadToEnd
                str.Close()

            Catch ex As Exception

                reg.Text = ""

            End Try

        End If

    End Sub
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        'cancelar
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        'aceptar
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
