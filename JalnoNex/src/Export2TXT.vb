''' <summary>
''' A dialog for building an export text template from "##"-prefixed pattern markers, and for
''' picking, loading and saving such templates. On load, the template list gets three built-in
''' entries plus each .txt file in Sistema.d_plantillas, and the first entry is selected. Selecting
''' an entry loads its text through plantillas_SelectedIndexChanged, and picking a pattern appends
''' its marker to that text. Every text change re-checks the markers and enables or disables Save
''' and OK. OK and Cancel only set DialogResult, so the caller reads the result.
''' </summary>
Public Class Export2TXT
    Private Sub btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub patrones_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles patrones.SelectedIndexChanged
        ' Entries containing "----" act as separators, so the selection moves on to the next item.
        ' That assignment raises this event again, which adds the next item. Past the end, the
        ' exception resets the selection to index 0.
        If patrones.SelectedIndex <> -1 Then
            If patrones.Text.Contains("----") Then
                Try
                    patrones.SelectedIndex += 1
                Catch ex As Exception
                    patrones.SelectedIndex = 0
                End Try
                Exit Sub
            End If
            addPATRON()
        End If
    End Sub
    Public Sub addPATRON()
        Try
            ' The marker goes on a new line joined with a bare carriage return, e.g. pattern
            ' "FECHA" appends Cr & "##FECHA".
            plantilla.Text &= ControlChars.Cr & "##" & patrones.Text
            ' Clearing the selection lets the same pattern be picked again, and the -1 guard stops
            ' the re-raised event from doing anything.
            patrones.SelectedIndex = -1
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Exprt2TXT_CSV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Cargar_platillas()
    End Sub
    Public Sub Cargar_platillas()
        plantillas.Items.Clear()
        ' These three entries sit at indices 0 to 2, which plantillas_SelectedIndexChanged maps to
        ' the built-in texts.
        plantillas.Items.Add("Defecto 1")
        plantillas.Items.Add("Defecto 2")
        plantillas.Items.Add("Defecto 3")

        'Obtener las plantillas
        Try : My.Computer.FileSystem.CreateDirectory(Sistema.d_plantillas) : Catch ex As Exception : End Try
        Dim dirInfo As New System.IO.DirectoryInfo(Sistema.d_plantillas)
        Dim FileInfo_list() As System.IO.FileInfo = dirInfo.GetFiles("*.txt", IO.SearchOption.TopDirectoryOnly)
        For Each f2 As System.IO.FileInfo In FileInfo_list
            Dim nom_objeto As String = System.IO.Path.GetFileNameWithoutExtension(f2.FullName)
            ' Files named like a built-in entry, in any letter case, are skipped so the list has
            ' no duplicate names.
            If nom_objeto.ToLower <> "defecto 1" And nom_objeto.ToLower <> "defecto 2" And nom_objeto.ToLower <> "defecto 3" Then
                plantillas.Items.Add(nom_objeto)
            End If
        Next
        ' Selecting index 0 raises SelectedIndexChanged, which shows the first built-in text.
        plantillas.SelectedIndex = 0
    End Sub
    Public Sub cargar_plantilla_seleccionada()
        ' The path is plain concatenation, e.g. item "Ventas" becomes Sistema.d_plantillas &
        ' "Ventas.txt".
        Dim plantilla_src As String = Sistema.d_plantillas & plantillas.Text & ".txt"
        Try : My.Computer.FileSystem.CreateDirectory(Sistema.d_plantillas) : Catch ex As Exception : End Try
        If My.Computer.FileSystem.FileExists(plantilla_src) Then
            Try
                ' This uses the system default encoding with byte-order-mark detection, matching
                ' the writer in guardar_plantilla. Read errors are ignored and the text stays as
                ' it was.
                Dim archivo As New System.IO.StreamReader(plantilla_src, System.Text.Encoding.Default, True)
                plantilla.Text = archivo.ReadToEnd()
                archivo.Close()
            Catch ex As Exception

            End Try
        End If
    End Sub
    Public Sub guardar_plantilla()
' An invalid name or a "No" to overwriting jumps back here and opens a fresh name box.
Repetir:
        'pedir nombre
        Dim f2 As New RenameBox
        f2.Text = "Introduce el nombre de la plantilla:"
        If f2.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        If f2.nombre.Text.ToLower = "defecto 1" Or f2.nombre.Text.ToLower = "defecto 2" Or f2.nombre.Text.ToLower = "defecto 3" Then
            Dim x As New info_avanzada
            x.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Nombre no válido")
            If x.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
            GoTo Repetir
        End If
        Dim plantilla_src As String = Sistema.d_plantillas & f2.nombre.Text & ".txt"
        Try : My.Computer.FileSystem.CreateDirectory(Sistema.d_plantillas) : Catch ex As Exception : End Try
        If My.Computer.FileSystem.FileExists(plantilla_src) Then
            Dim resp As Windows.Forms.DialogResult
            ' A Yes answer falls through and overwrites the file, and Cancel drops the save.
            resp = MsgBox("Ya existe una plantilla con ese nombre, deseas sustituirla ??", MsgBoxStyle.YesNoCancel, "Aviso")
            If resp = Windows.Forms.DialogResult.Yes Then
            ElseIf resp = Windows.Forms.DialogResult.No Then
                GoTo Repetir
            ElseIf resp = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End If
        Try
            ' Passing False truncates any existing file instead of appending to it.
            Dim objArchivo As New System.IO.StreamWriter(plantilla_src, False, System.Text.Encoding.Default)
            objArchivo.Write(plantilla.Text)
            objArchivo.Close()
            ' FindStringExact ignores case, so a name already listed in another case is not added
            ' twice.
            If plantillas.FindStringExact(f2.nombre.Text) = -1 Then plantillas.Items.Add(f2.nombre.Text)
            Dim x As New info_avanzada
            x.aviso_extendido(main.TIPO_AVISO.DONE, "Plantilla guardada con éxito.")
            If x.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
        Catch ex As Exception
            Dim x As New info_avanzada
            x.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Se ha producido un error al guardar la plantilla actual.")
            If x.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
        End Try
    End Sub
    Private Sub plantillas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles plantillas.SelectedIndexChanged
        If plantillas.SelectedIndex <> -1 Then
            ' Indices 0 to 2 take their text from the plantilla1 to plantilla3 controls, and later
            ' entries are read from disk.
            If plantillas.SelectedIndex = 0 Then : plantilla.Text = plantilla1.Text
            ElseIf plantillas.SelectedIndex = 1 Then : plantilla.Text = plantilla2.Text
            ElseIf plantillas.SelectedIndex = 2 Then : plantilla.Text = plantilla3.Text
            Else
                cargar_plantilla_seleccionada()
            End If
        Else
            plantilla.Text = ""
        End If
    End Sub
    Private Sub plantilla_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles plantilla.TextChanged
        ' The loop stops at the first pattern whose "##" marker appears, in any case, and leaves
        ' the buttons enabled. If no marker matches, the last pass leaves them disabled. With no
        ' patterns, the buttons are left unchanged.
        For Each istr As String In patrones.Items
            If plantilla.Text.ToUpper.Contains("##" & istr.ToUpper) Then
                btnSAVE.Enabled = True
                btn_ok.Enabled = True
                Exit For
            Else
                btnSAVE.Enabled = False
                btn_ok.Enabled = False
            End If
        Next
    End Sub
    Private Sub btnSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSAVE.Click
        guardar_plantilla()
    End Sub
End Class
