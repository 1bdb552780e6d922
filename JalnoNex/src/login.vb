''' <summary>
''' Shows a login dialog that loads encrypted accounts from Usuarios.ini under the program folder,
''' lets the user pick one and enter its password, and closes with Yes (admin flag and rating in
''' EsCuentaAdm and RATE) or with Cancel. Accounts are loaded on Load into five item lists kept at
''' the same index. Picking an entry in user_upper copies that index's fields into USER_ACTUAL,
''' which ok checks the typed text against. A users file that cannot be read or parsed is deleted,
''' and the dialog cancels after a critical notice. Dragging the logo moves the window.
''' </summary>
Public Class login
    ' cuenta con error critico ?
    Dim ARCHIVO_CORRUPTO As Boolean = False
    ''' <summary>
    ''' EsCuentaAdm and RATE are set only by usuario_ok, so they keep these defaults unless a login
    ''' succeeds.
    ''' </summary>
    Public EsCuentaAdm As Boolean = False
    Public RATE As String = "tp"
    Dim d_programa As String = My.Application.Info.DirectoryPath & "\"
    Dim d_usuarios As String = d_programa & "Usuarios\"
    Dim f_usuarios As String = d_usuarios & "Usuarios.ini"

    ''' <summary>
    ''' Holds the selected account; after CargarDatosUsuario, vlogin is either "automatico" or
    ''' "manual".
    ''' </summary>
    Public Structure USUARIO
        Dim vnombre As String
        Dim vpassword As String
        Dim vtipo As String
        Dim vlogin As String
    End Structure

#Region "Mover formulario"
    ''' <summary>
    ''' Moviendose is true while the button is held on the logo; PrimerMov marks that the grab point
    ''' of the current drag has been recorded.
    ''' </summary>
    Private Moviendose As Boolean = False
    Private PrimerMov As Boolean = False
    Private posicionInicialCursorX As Integer = 0
    Private posicionInicialCursorY As Integer = 0

    Private Sub ptop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles logo.MouseDown
        Moviendose = True
    End Sub
    Private Sub ptop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles logo.MouseUp
        Moviendose = False
        PrimerMov = False
    End Sub

    Private Sub ptop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles logo.MouseMove
        MoveForm(e)
    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to the logo, which moves with the form, so the form shifts by the
    ''' cursor's distance from the grab point. Example: grabbed at (10,5), cursor now at (15,8)
    ''' gives a move of 5 right and 3 down. Any exception is swallowed.
    ''' </summary>
    Sub MoveForm(ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If Moviendose Then
                ' Only the first move after a press records the grab point; MouseUp clears
                ' PrimerMov for the next drag.
                If PrimerMov = False Then
                    PrimerMov = True
                    'Posición inicial del cursor al comienzo del movimiento
                    posicionInicialCursorX = e.X
                    posicionInicialCursorY = e.Y
                End If

                'Hago que el formulario se mueve junto al curso
                Me.Location = New Point(e.X + Me.Location.X - posicionInicialCursorX, e.Y + Me.Location.Y - posicionInicialCursorY)
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region 'mover formulario

    Private Sub login_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' ocultar opcion si no existe la dll necesaria para generar el acceso directo
        If My.Computer.FileSystem.FileExists(sistema.d_programa & "Interop.IWshRuntimeLibrary.dll") = False Then
            OPC_DesktopShortcut.Enabled = False
        End If

        ' configurar acceso directo en el escritorio
        If sistema.shortcuts_Verificar(OPC_DesktopShortcut.Checked, False, False) = False Then
            ' error, no se puede configurar esa opcion, deshabilitar.
            OPC_DesktopShortcut.Enabled = False
            OPC_DesktopShortcut.Visible = False
        End If

        ' mostrar algo al inicio
        user.Focus()

        ' cargar los usuarios
        cargar_usuarios(False)
    End Sub

    Private Sub OPC_DesktopShortcut_CheckedChanged(sender As Object, e As EventArgs) Handles OPC_DesktopShortcut.CheckedChanged
        sistema.shortcuts_Escritorio(OPC_DesktopShortcut.Checked)
    End Sub

    ''' <summary>
    ''' Each file line is decrypted on its own and split on "|" into name, user, password, type,
    ''' admin and an optional login mode. Accepted entries are appended at the same position in
    ''' user_upper, user, real_pass, real_tipo and real_login, and CargarDatosUsuario relies on that
    ''' to read one account by a single index. v(0) and v(4) only decide acceptance and are not
    ''' stored.
    ''' </summary>
    Sub cargar_usuarios(ByVal avisar As Boolean)
        Dim lector As System.IO.StreamReader = Nothing
        Try
            Dim linea As String = ""
            Dim v(8) As String ' 0-nombre  - 1-valor 
            Dim key As String = DES.CicloEncriptar("032506", "032506", 4)
            ' If the file does not exist, this throws and the handler finds nothing to delete, so
            ' the lists stay empty and no notice appears.
            lector = New System.IO.StreamReader(f_usuarios, System.Text.Encoding.Default, True)
            Do While Not lector.EndOfStream
                'leer el contenido
                linea = AES.Decrypt(lector.ReadLine, key, "s@lTvAlUe", "SHA1", 5, "@1B2c3D4e5F6g7H8", 256)

                'dividir los elementos
                v = linea.Split("|")

                Dim Vnombre As String = v(0) ' antes era "real_user" hasta 1.2.15
                Dim Vuser As String = v(1) 'antes era "user" hasta 1.2.15
                Dim Vpass As String = v(2)
                Dim Vtipo As String = v(3)
                Dim Vadmin As String = v(4)
                Dim Vlogin As String = ""

                ' si es una version anterior, no debe de generar errores, tomara todos los valores como default.
                Try
                    Vlogin = v(5)
                Catch ex As Exception
                    Vlogin = "Manual"
                End Try

                'meter en la lista
                If Not Vnombre = "" And Not Vuser = "" And Not Vpass = "" And Not Vtipo = "" And Not Vadmin = "" Then
                    user_upper.Items.Add(Vuser.ToUpper)
                    user.Items.Add(Vuser)
                    real_pass.Items.Add(Vpass)
                    real_tipo.Items.Add(Vtipo)
                    real_login.Items.Add(Vlogin)
                End If
            Loop
            lector.Close()
        Catch ex As Exception
            ' The reader is closed before the delete so the open handle does not block it.
            If lector IsNot Nothing Then lector.Close()
            ' si hay error, borrar y avisar
            If My.Computer.FileSystem.FileExists(f_usuarios) Then
                Try
                    ' If the delete throws, the flag stays False and cancelar is not called, so no
                    ' notice is shown.
                    My.Computer.FileSystem.DeleteFile(f_usuarios)
                    ARCHIVO_CORRUPTO = True
                    cancelar()
                Catch ex2 As Exception

                End Try
            End If
        End Try
    End Sub

    Private Sub user_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        aviso_error.Text = ""
        user.Text = ""
        user.BackColor = Color.Azure
    End Sub

    Private Sub user_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            pass.Focus()
        End If
    End Sub

    Private Sub user_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        user.BackColor = Color.Lavender
    End Sub

    Private Sub pass_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles pass.GotFocus
        pass.Text = ""
        pass.BackColor = Color.Azure
    End Sub

    Private Sub pass_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles pass.LostFocus
        pass.BackColor = Color.Lavender
    End Sub

    Private Sub pass_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles pass.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' al mandar la confirmacion tambien
            ok()
        Else
            aviso_error.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Enter on the OK button refuses when either field is empty, which is looser than the Click
    ''' checks below.
    ''' </summary>
    Private Sub Button1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnOK.KeyDown
        If e.KeyCode = Keys.Enter Then
            If user.Text = "" Or pass.Text = "" Then
                aviso_error.Text = "Rellena todos los datos"
                pass.Focus()
            Else
                ok()
            End If
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Checks run in order: both fields empty, no account selected, password empty; ok runs
        ' only when all pass.
        If user.Text = "" And pass.Text = "" Then
            aviso_error.Text = "Rellena todos los datos"
            pass.Text = ""
            pass.Focus()
        Else
            If user.SelectedIndex = -1 Then
                aviso_error.Text = "Selecciona un usuario"
                pass.Text = ""
                user.Focus()
            Else
                If pass.Text = "" Then
                    aviso_error.Text = "Introduce la contraseña"
                    pass.Focus()
                Else
                    ok()
                End If
            End If
        End If
    End Sub

    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cancelar()
    End Sub

    ''' <summary>
    ''' The notice's answer is ignored; both paths close the dialog with Cancel.
    ''' </summary>
    Sub cancelar()
        ' comprobar si había error critico.....
        If ARCHIVO_CORRUPTO = True Then
            Dim Vavisos As New info_avanzada
            Vavisos.aviso_extendido(main.TIPO_AVISO.CRITICAL, "El archivo de usuarios esta corrupto." & vbCr & vbCr & _
                                       "Debes reiniciar el programa para continuar..")
            If Vavisos.ShowDialog() = DialogResult.Yes Then
            End If
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    ''' <summary>
    ''' Reads the index of user, which the user_upper handler keeps equal to its own. Automatic
    ''' accounts get the stored password filled and the box locked, so ok matches without typing.
    ''' Any other mode, including the "Manual" default, becomes "manual".
    ''' </summary>
    Sub CargarDatosUsuario()
        Dim pos As Integer
        pos = user.SelectedIndex
        USER_ACTUAL.vnombre = user_upper.Items.Item(pos).ToString
        USER_ACTUAL.vpassword = real_pass.Items.Item(pos).ToString
        USER_ACTUAL.vtipo = real_tipo.Items.Item(pos).ToString
        USER_ACTUAL.vlogin = real_login.Items.Item(pos).ToString.ToLower
        If USER_ACTUAL.vlogin = "automatico" Then
            pass.Enabled = False
            pass.Text = USER_ACTUAL.vpassword
        Else
            pass.Enabled = True
            USER_ACTUAL.vlogin = "manual"
            pass.Focus()
        End If
    End Sub

    Dim USER_ACTUAL As USUARIO

    Sub ok()
        ' Accepts only when an account is selected, the typed user matches case-insensitively and
        ' the password matches exactly. The type is tested by substring in fixed order, and the
        ' first hit wins: "16" gives RATE "16" with no admin, "tp" gives "0", and no hit gives
        ' admin with "99". A type containing both "18" and "12" yields "18".
        If USER_ACTUAL.vnombre IsNot Nothing AndAlso (user.Text.ToLower = USER_ACTUAL.vnombre.ToLower And pass.Text = USER_ACTUAL.vpassword) Then
            If USER_ACTUAL.vtipo.ToLower.Contains("18") Then
                usuario_ok(False, "18")
            ElseIf USER_ACTUAL.vtipo.ToLower.Contains("16") Then
                usuario_ok(False, "16")
            ElseIf USER_ACTUAL.vtipo.ToLower.Contains("12") Then
                usuario_ok(False, "12")
            ElseIf USER_ACTUAL.vtipo.ToLower.Contains("07") Then
                usuario_ok(False, "07")
            ElseIf USER_ACTUAL.vtipo.ToLower.Contains("tp") Then
                usuario_ok(False, "0")
            Else
                usuario_ok(True, "99")
            End If
        Else
            aviso_error.Text = "Datos incorrectos"
            pass.Text = ""
            pass.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Setting DialogResult closes the modal dialog; the caller then reads EsCuentaAdm and RATE.
    ''' </summary>
    Sub usuario_ok(ByVal ESADM As Boolean, ByVal Rvalor As String)
        Me.EsCuentaAdm = ESADM
        Me.RATE = Rvalor
        ' send to GUI
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub user_upper_SelectedIndexChanged(sender As Object, e As EventArgs) Handles user_upper.SelectedIndexChanged
        ' Aligns user to the same index before loading, since CargarDatosUsuario reads
        ' user.SelectedIndex.
        user.SelectedIndex = user_upper.SelectedIndex
        CargarDatosUsuario()
    End Sub

    Private Sub user_upper_MouseClick(sender As Object, e As MouseEventArgs) Handles user_upper.MouseClick
        aviso_error.Text = ""
    End Sub

    Private Sub pass_MouseClick(sender As Object, e As MouseEventArgs) Handles pass.MouseClick
        aviso_error.Text = ""
    End Sub

    Private Sub btnCANCEL_Click(sender As Object, e As EventArgs) Handles btnCANCEL.Click
        ' Closes directly, skipping the corrupt-file notice that cancelar would show.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
