' Lets the user pick five table colours through labels that act as swatches, and saves or loads
' them as named .sch scheme files in the d_schemes folder. Each label keeps its colour in
' BackColor and again as "R;G;B" text, with ForeColor set equal to BackColor so the text stays
' hidden. Saving writes those five texts as lines, and loading parses them back. On load the form
' lists the schemes and restores Ultimo.sch, and accepting writes the current colours to
' Ultimo.sch, so that file carries the last accepted choice.
Option Explicit On
Imports System.IO

Public Class SeleccionColorTablas
    ''' <summary>
    ''' Folder holding the .sch files. It must be set before the form loads, because Load lists and
    ''' reads from it at once, and every scheme path is built by plain concatenation with it.
    ''' </summary>
    Public d_schemes As String = ""

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Closes the modal form without saving, so Ultimo.sch keeps its previous contents.
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Writes the current colours to Ultimo.sch before closing with OK; the write swallows
        ' errors, so the form still closes if it fails.
        guardar_config_color()
        DialogResult = DialogResult.OK
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Each colour button opens the picker for one swatch: Button3, Button4, Button1, Button6
        ' and Button7 serve preview1 to preview5 in that order.
        SelectColor(preview1)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        SelectColor(preview2)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SelectColor(preview3)
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        SelectColor(preview4)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        SelectColor(preview5)
    End Sub

    ''' <summary>
    ''' Shows the colour dialog CD and, on OK, paints the label and stores the colour as text;
    ''' cancelling leaves the label unchanged.
    ''' </summary>
    Sub SelectColor(ByVal preview_box As Label)
        If CD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim R As String = CD.Color.R
            Dim G As String = CD.Color.G
            Dim B As String = CD.Color.B

            ' Pads each component to three digits: 7 becomes "007", 45 becomes "045", and 200
            ' stays as it is. The padding is only for display, since CInt reads "007" back as 7.
            If Len(R) = 1 Then
                R = "00" & R
            ElseIf Len(R) = 2 Then
                R = "0" & R
            End If

            If Len(G) = 1 Then
                G = "00" & G
            ElseIf Len(G) = 2 Then
                G = "0" & G
            End If

            If Len(B) = 1 Then
                B = "00" & B
            ElseIf Len(B) = 2 Then
                B = "0" & B
            End If

            preview_box.BackColor = CD.Color
            ' A ForeColor equal to BackColor hides the text, so the label shows as a plain swatch
            ' while its Text holds the value that guardar_config_color saves.
            preview_box.ForeColor = CD.Color
            ' Uses "; " separators, for example "007; 045; 200", which saving strips to
            ' "007;045;200".
            preview_box.Text = R & "; " & G & "; " & B
        End If
    End Sub

    ''' <summary>
    ''' Rewrites the label's text from its current BackColor, unpadded, for example "12; 34; 56", so
    ''' a label with no stored value still gets saved with its present colour.
    ''' </summary>
    Sub ColoresActuales(ByVal preview_box As Label)
        Try
            Dim R As String = preview_box.BackColor.R
            Dim G As String = preview_box.BackColor.G
            Dim B As String = preview_box.BackColor.B

            preview_box.ForeColor = preview_box.BackColor
            preview_box.Text = R & "; " & G & "; " & B
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SeleccionColorTablas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sorting keeps the scheme names alphabetical whatever order GetFiles returns them in.
        estilos.Sorted = True
        CargarEstilos()

        ' An empty path never exists, so this falls back to Ultimo.sch in d_schemes.
        cargar_config_color("")
    End Sub

    Sub CargarEstilos()
        ' Clears before the Try, so a missing or unreadable folder leaves an empty list rather
        ' than stale names.
        estilos.Items.Clear()
        Try
            Dim folder As DirectoryInfo = New DirectoryInfo(d_schemes)
            ' Searches only the top folder and matches the extension case-insensitively. The save
            ' dialog only lists the top folder.
            Dim Files() As System.IO.FileInfo = folder.GetFiles("**", SearchOption.TopDirectoryOnly)
            For Each ff As FileInfo In Files
                If ff.Extension.ToLower = ".sch" Then
                    ' Only the bare name is shown; selecting and deleting add d_schemes and ".sch"
                    ' back to it.
                    estilos.Items.Add(Path.GetFileNameWithoutExtension(ff.FullName))
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Sub cargar_config_color(ByVal f_esquema As String)
        ' A missing file, including the empty path from Load, falls back to Ultimo.sch; if that is
        ' missing too, the reader throws and the outer Catch applies the current colours.
        If My.Computer.FileSystem.FileExists(f_esquema) = False Then
            f_esquema = d_schemes & "\Ultimo.sch"
        End If
        Try
            Dim StreamReader As New StreamReader(f_esquema, System.Text.Encoding.Default, True)

            ' ReadLine returns Nothing past the end, and VB compares Nothing equal to "", so in a
            ' file with fewer than five lines the missing rows count as empty.
            Dim row1 As String = StreamReader.ReadLine
            Dim row2 As String = StreamReader.ReadLine
            Dim row3 As String = StreamReader.ReadLine
            Dim row4 As String = StreamReader.ReadLine
            Dim row5 As String = StreamReader.ReadLine
            StreamReader.Close()

            ' An empty row shows the label's current colour instead. A row with fewer than three
            ' parts, a non-number, or a value outside 0 to 255 throws inside the inner Try and
            ' leaves this label as it was.
            If row1 <> "" Then
                Try
                    Dim part = row1.Split(";"c)
                    Dim r As Integer = CInt(part(0))
                    Dim g As Integer = CInt(part(1))
                    Dim b As Integer = CInt(part(2))

                    preview1.BackColor = Color.FromArgb(r, g, b)
                    preview1.ForeColor = preview1.BackColor
                    ' Reloaded text has no padding or spaces, for example "007;045;200" becomes
                    ' "7;45;200", and it is saved again in that form.
                    preview1.Text = r & ";" & g & ";" & b
                Catch ex As Exception

                End Try
            Else
                ColoresActuales(preview1)
            End If

            ' The same parsing repeats for each remaining swatch, and each row has its own Try, so
            ' one bad line does not stop the others.
            If row2 <> "" Then
                Try
                    Dim part = row2.Split(";"c)
                    Dim r As Integer = CInt(part(0))
                    Dim g As Integer = CInt(part(1))
                    Dim b As Integer = CInt(part(2))

                    preview2.BackColor = Color.FromArgb(r, g, b)
                    preview2.ForeColor = preview2.BackColor
                    preview2.Text = r & ";" & g & ";" & b
                Catch ex As Exception

                End Try
            Else
                ColoresActuales(preview2)
            End If

            If row3 <> "" Then
                Try
                    Dim part = row3.Split(";"c)
                    Dim r As Integer = CInt(part(0))
                    Dim g As Integer = CInt(part(1))
                    Dim b As Integer = CInt(part(2))

                    preview3.BackColor = Color.FromArgb(r, g, b)
                    preview3.ForeColor = preview3.BackColor
                    preview3.Text = r & ";" & g & ";" & b
                Catch ex As Exception

                End Try
            Else
                ColoresActuales(preview3)
            End If

            If row4 <> "" Then
                Try
                    Dim part = row4.Split(";"c)
                    Dim r As Integer = CInt(part(0))
                    Dim g As Integer = CInt(part(1))
                    Dim b As Integer = CInt(part(2))

                    preview4.BackColor = Color.FromArgb(r, g, b)
                    preview4.ForeColor = preview4.BackColor
                    preview4.Text = r & ";" & g & ";" & b
                Catch ex As Exception

                End Try
            Else
                ColoresActuales(preview4)
            End If

            If row5 <> "" Then
                Try
                    Dim part = row5.Split(";"c)
                    Dim r As Integer = CInt(part(0))
                    Dim g As Integer = CInt(part(1))
                    Dim b As Integer = CInt(part(2))

                    preview5.BackColor = Color.FromArgb(r, g, b)
                    preview5.ForeColor = preview5.BackColor
                    preview5.Text = r & ";" & g & ";" & b
                Catch ex As Exception

                End Try
            Else
                ColoresActuales(preview5)
            End If
        Catch ex As Exception
            'Mandamos la configuración por defecto... y si no pues a ver...
            PorDefecto()
        End Try

    End Sub


    Sub guardar_config_color(Optional ByVal f_esquema As String = "")
        ' An empty or omitted path targets Ultimo.sch, the file that accepting the form writes.
        If f_esquema = "" Then
            f_esquema = d_schemes & "\Ultimo.sch"
        End If

        ' Removes spaces so the rows match the "r;g;b" form that the loader splits on.
        Dim row1 As String = preview1.Text.Replace(" ", "")
        Dim row2 As String = preview2.Text.Replace(" ", "")
        Dim row3 As String = preview3.Text.Replace(" ", "")
        Dim row4 As String = preview4.Text.Replace(" ", "")
        Dim row5 As String = preview5.Text.Replace(" ", "")

        Try
            ' False overwrites any existing file; write errors are swallowed, so a failed save
            ' gives no message.
            Dim StreamWriter As New StreamWriter(f_esquema, False, System.Text.Encoding.Default)

            StreamWriter.WriteLine(row1)
            StreamWriter.WriteLine(row2)
            StreamWriter.WriteLine(row3)
            StreamWriter.WriteLine(row4)
            StreamWriter.WriteLine(row5)
            StreamWriter.Close()
        Catch ex As Exception

        End Try
    End Sub

    Sub PorDefecto()
        ' Keeps whatever colours the labels already have and only writes them out as text, so they
        ' are saved unchanged.
        ColoresActuales(preview1)
        ColoresActuales(preview2)
        ColoresActuales(preview3)
        ColoresActuales(preview4)
        ColoresActuales(preview5)
    End Sub

    Private Sub estilos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles estilos.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is chosen; delete is enabled only while a scheme is
        ' selected.
        If estilos.SelectedIndex <> -1 Then
            ' Builds the path from the shown name; if that file is missing, cargar_config_color
            ' falls back to Ultimo.sch.
            cargar_config_color(d_schemes & estilos.Text & ".sch")
            btn_del.Enabled = True
        Else
            btn_del.Enabled = False
        End If
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ' Set only once the name is new or overwriting has been confirmed.
        Dim guardar As Boolean = False
        Dim dialogo_nombre = New RenameBox
        Try
            Dim folder As DirectoryInfo = New DirectoryInfo(d_schemes)
            Dim Files() As System.IO.FileInfo = folder.GetFiles("*.sch", SearchOption.TopDirectoryOnly)

            ' Existing scheme names feed the name box's autocomplete; if the folder cannot be
            ' read, the list stays empty and saving goes on.
            dialogo_nombre.nombre.AutoCompleteCustomSource.Clear()
            For Each ff As FileInfo In Files
                Dim titulo As String = Path.GetFileNameWithoutExtension(ff.FullName)
                dialogo_nombre.nombre.AutoCompleteCustomSource.Add(titulo)
            Next
        Catch ex As Exception

        End Try

        dialogo_nombre.Text = "Introduce el nombre del esquema.."
        ' Repeats the name dialog until a save happens or the user cancels. An empty name shows a
        ' warning and the dialog opens again.
        While dialogo_nombre.ShowDialog() = Windows.Forms.DialogResult.OK
            If dialogo_nombre.nombre.Text <> "" Then
                Dim nuevo As String = d_schemes & dialogo_nombre.nombre.Text & ".sch"

                If My.Computer.FileSystem.FileExists(d_schemes & dialogo_nombre.nombre.Text & ".sch") Then
                    ' Yes overwrites the file, No reopens the name dialog, and Cancel ends without
                    ' saving.
                    Select Case MsgBox("Ya existe un esquema con el nombre indicado deseas sustituirlo ??", MsgBoxStyle.YesNoCancel, "Confirmación")
                        Case MsgBoxResult.Yes
                            guardar = True
                        Case MsgBoxResult.No
                            Continue While
                        Case Else
                            Exit While
                    End Select
                Else
                    guardar = True
                End If

                If guardar = True Then
                    guardar_config_color(nuevo)
                    ' Reloads the list so the new name appears in it.
                    CargarEstilos()
                End If
                Exit While
            Else
                Dim info As New info_avanzada
                info.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Debes introducir un nombre para el esquema !!")
                If info.ShowDialog() = Windows.Forms.DialogResult.Yes Then

                End If
            End If
        End While
    End Sub

    Private Sub btn_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_del.Click
        Dim info As New info_avanzada
        ' Asks for confirmation; only Yes deletes the file behind the selected name.
        info.aviso_extendido(main.TIPO_AVISO.QUESTION, "Deseas borrar el esquema seleccionado ??")
        If info.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            Borrar(d_schemes & estilos.Text & ".sch")
        End If
    End Sub

    Sub Borrar(ByVal f As String)
        Try
            ' Deletion errors, such as a missing file, are ignored, and the list is reloaded
            ' either way so it matches the folder.
            My.Computer.FileSystem.DeleteFile(f)
        Catch ex As Exception

        End Try

        CargarEstilos()
    End Sub

End Class
