''' <summary>
''' User accounts. Each row of lista is one user, kept in Usuarios\Usuarios.ini as one line
''' "nombre|usuario|contraseña|tipo|admin|login", each line encrypted as login and main read it.
''' The tipo decides the films the user may see (login looks for 18, 16, 12, 07 or tp in it; any
''' other tipo is an administrator).
''' Results: Yes = saved (at first start main restarts, saving the configuration); Abort = leave
''' the program; Cancel = closed without saving (at first start main asks to log in again).
''' </summary>
Public Class AdminUsuarios
    Dim d_usuarios As String = Sistema.d_programa & "Usuarios\"
    Dim f_usuarios As String = d_usuarios & "Usuarios.ini"

    Const TIPO_ADMINISTRADOR As String = "Administrador"

    ''' <summary>
    ''' Same key, salt, hash, iterations, vector and size as login.cargar_usuarios and
    ''' main.loginCuenta.
    ''' </summary>
    Private Function ClaveUsuarios() As String
        Return DES.CicloEncriptar("032506", "032506", 4)
    End Function

    Private Sub AdminUsuarios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cargar_usuarios()
    End Sub

    Sub cargar_usuarios()
        Dim lector As System.IO.StreamReader = Nothing
        lista.Rows.Clear()
        If Not My.Computer.FileSystem.FileExists(f_usuarios) Then Exit Sub
        Try
            Dim key As String = ClaveUsuarios()
            lector = New System.IO.StreamReader(f_usuarios, System.Text.Encoding.Default, True)
            Do While Not lector.EndOfStream
                Dim linea As String = AES.Decrypt(lector.ReadLine, key, "s@lTvAlUe", "SHA1", 5, "@1B2c3D4e5F6g7H8", 256)
                Dim v() As String = linea.Split("|")
                ' Files of versions without the login field take "Manual", as login does.
                Dim Vlogin As String = "Manual"
                If v.Length > 5 Then Vlogin = v(5)
                ' A value the lists don't hold yet is added, so the row can be shown.
                If Not c_tipo.Items.Contains(v(3)) Then c_tipo.Items.Add(v(3))
                If Not c_login.Items.Contains(Vlogin) Then c_login.Items.Add(Vlogin)
                lista.Rows.Add(v(0), v(1), v(2), v(3), Vlogin)
            Loop
            lector.Close()
        Catch ex As Exception
            If lector IsNot Nothing Then lector.Close()
            Dim info As New info_avanzada
            info.aviso_extendido(main.TIPO_AVISO.CRITICAL, "El archivo de usuarios esta corrupto.")
            If info.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes every complete row. Each row needs all its fields, and at least one account must be
    ''' an administrator, or nobody could manage the users afterwards.
    ''' </summary>
    Function guardar_usuarios() As Boolean
        Dim hay_admin As Boolean = False
        For Each fila As DataGridViewRow In lista.Rows
            If fila.IsNewRow Then Continue For
            For Each celda As DataGridViewCell In fila.Cells
                If celda.Value Is Nothing OrElse celda.Value.ToString = "" Then
                    Dim info As New info_avanzada
                    info.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Rellena todos los datos de cada usuario.")
                    If info.ShowDialog = Windows.Forms.DialogResult.Yes Then
                    End If
                    Return False
                End If
            Next
            ' As login: a tipo without 18, 16, 12, 07 or tp is an administrator.
            Dim t As String = fila.Cells(c_tipo.Index).Value.ToString.ToLower
            If Not (t.Contains("18") Or t.Contains("16") Or t.Contains("12") Or t.Contains("07") Or t.Contains("tp")) Then hay_admin = True
        Next
        If hay_admin = False Then
            Dim info As New info_avanzada
            info.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Debe existir al menos una cuenta de administrador.")
            If info.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
            Return False
        End If

        Try
            Dim key As String = ClaveUsuarios()
            My.Computer.FileSystem.CreateDirectory(d_usuarios)
            Dim escritor As New System.IO.StreamWriter(f_usuarios, False, System.Text.Encoding.Default)
            For Each fila As DataGridViewRow In lista.Rows
                If fila.IsNewRow Then Continue For
                Dim tipo As String = fila.Cells(c_tipo.Index).Value.ToString
                Dim admin As String = "No"
                If tipo = TIPO_ADMINISTRADOR Then admin = "Si"
                Dim linea As String = fila.Cells(c_nombre.Index).Value.ToString & "|" & _
                                      fila.Cells(c_usuario.Index).Value.ToString & "|" & _
                                      fila.Cells(c_pass.Index).Value.ToString & "|" & _
                                      tipo & "|" & admin & "|" & _
                                      fila.Cells(c_login.Index).Value.ToString
                escritor.WriteLine(AES.Encrypt(linea, key, "s@lTvAlUe", "SHA1", 5, "@1B2c3D4e5F6g7H8", 256))
            Next
            escritor.Close()
            Return True
        Catch ex As Exception
            Dim info As New info_avanzada
            info.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Se ha producido un error al guardar los usuarios.")
            If info.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
            Return False
        End Try
    End Function

    Private Sub lista_DefaultValuesNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles lista.DefaultValuesNeeded
        e.Row.Cells(c_tipo.Index).Value = TIPO_ADMINISTRADOR
        e.Row.Cells(c_login.Index).Value = "Manual"
    End Sub

    Private Sub btn_guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_guardar.Click
        lista.EndEdit()
        If guardar_usuarios() Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Private Sub btn_borrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_borrar.Click
        ' Only from the grid: the file changes when the list is saved.
        For Each fila As DataGridViewRow In lista.SelectedRows
            If Not fila.IsNewRow Then lista.Rows.Remove(fila)
        Next
    End Sub

    Private Sub btn_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salir.Click
        Me.DialogResult = Windows.Forms.DialogResult.Abort
    End Sub
End Class
