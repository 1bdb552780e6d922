Public Class NuevoPrestamo
    Dim d_programa As String = My.Application.Info.DirectoryPath & "\"
    Dim d_prestamos As String = d_programa & "prestamos\"
    Dim f_lista_conocidos As String = d_prestamos & "ListaConocidos.ini"

    Private Sub NuevoPrestamo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        tcontrol.Enabled = True
        My.Computer.FileSystem.CreateDirectory(d_prestamos)
        CargarAmigos()

        Try
            fecha1.Value = Now.Date
            fecha2.Value = Now.Date
        Catch ex As Exception

        End Try

    End Sub

    Public Sub CargarAmigos()
        Dim valor As String = ""
        lista_amigos.Items.Clear()

        Try
            Dim objReader As New System.IO.StreamReader(f_lista_conocidos, System.Text.Encoding.Default, True)
            Do While objReader.EndOfStream = False
                valor = objReader.ReadLine
                If lista_amigos.Items.Contains(valor) = False Then
                    lista_amigos.Items.Add(valor)
                End If
            Loop
            objReader.Close()
            lista_amigos.Sorted = True
        Catch ex As Exception

        End Try
    End Sub

    Public Sub GuardarAmigos()
        Dim cont As Integer
        If lista_amigos.Items.Count <> Nothing Then
            cont = 0
            Try
                Dim objWriter As New System.IO.StreamWriter(f_lista_conocidos, False, System.Text.Encoding.Default)
                Do While cont < lista_amigos.Items.Count
                    objWriter.WriteLine(lista_amigos.Items.Item(cont).ToString)
                    cont = cont + 1
                Loop
                objWriter.Close()
            Catch ex As Exception

            End Try
        Else
            Try
                My.Computer.FileSystem.DeleteFile(f_lista_conocidos)
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub btn_cancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btn_ok_Click(sender As System.Object, e As System.EventArgs) Handles btn_ok.Click
        If lista_amigos.Items.Contains(amigo.Text) = False Then
            lista_amigos.Items.Add(amigo.Text)
        End If
        Me.Enabled = False
        GuardarAmigos()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub lista_amigos_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lista_amigos.SelectedIndexChanged
        If lista_amigos.Text <> "" Then
            amigo.Text = lista_amigos.Text
        End If
    End Sub

    Private Sub btn2_Click(sender As System.Object, e As System.EventArgs) Handles btn_del.Click
        If lista_amigos.Items.Count <> Nothing Then

            If My.Computer.Keyboard.CtrlKeyDown = True Then
                Dim aviso As New info_avanzada
                aviso.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas borrar la lista de amigos / conocidos ??")
                If aviso.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                    lista_amigos.Items.Clear()
                End If
            Else
                If lista_amigos.SelectedIndex <> -1 Then
                    lista_amigos.Items.RemoveAt(lista_amigos.SelectedIndex)
                Else
                    Dim aviso As New info_avanzada
                    aviso.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Debes seleccionar un elemento")
                    If aviso.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                    End If
                End If
            End If
        Else
            Dim aviso As New info_avanzada
            aviso.aviso_extendido(main.TIPO_AVISO.CRITICAL, "No hay ningún elemento en la lista")
            If aviso.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            End If
        End If
        GuardarAmigos()
    End Sub

    Private Sub tcontrol_Tick(sender As System.Object, e As System.EventArgs) Handles tcontrol.Tick
        If amigo.Text = "" Then
            btn_ok.Enabled = False
        Else
            btn_ok.Enabled = True
        End If

        If lista_amigos.Items.Count = Nothing Then
            btn_del.Enabled = False
        Else
            btn_del.Enabled = True
        End If
    End Sub


End Class
