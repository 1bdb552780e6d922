''' <summary>
''' The video formats the program knows: the extensions (without the dot, lower case) kept one a
''' line in configuración\FormatosVideo.ini. While that file is missing or holds none, the default
''' list is used. The window edits the list (main.MostrarGestorFormatos).
''' </summary>
Public Class GestorFormatos
    Public Shared f_formatos As String = Sistema.d_config + "FormatosVideo.ini"
    Shared ReadOnly FORMATOS_DEFECTO() As String = {"avi", "divx", "mpg", "mpeg", "mkv", "mp4", "m4v", "wmv", "mov", "vob", "flv", "ogm", "rm", "rmvb", "ts", "m2ts", "iso"}

    ''' <summary>
    ''' A new array at each call: the statistics write into the one they get.
    ''' </summary>
    Public Shared Function GetListFormats() As String()
        Dim formatos As New List(Of String)
        If My.Computer.FileSystem.FileExists(f_formatos) Then
            Try
                Dim lector As New IO.StreamReader(f_formatos, System.Text.Encoding.Default, True)
                Do While Not lector.EndOfStream
                    Dim formato As String = NormalizarFormato(lector.ReadLine)
                    If formato <> "" AndAlso Not formatos.Contains(formato) Then formatos.Add(formato)
                Loop
                lector.Close()
            Catch ex As Exception
                formatos.Clear()
            End Try
        End If
        If formatos.Count = 0 Then formatos.AddRange(FORMATOS_DEFECTO)
        Return formatos.ToArray
    End Function

    ''' <summary>
    ''' ext as Path.GetExtension gives it (".avi"); case and the dot don't matter.
    ''' </summary>
    Public Shared Function ExtensionValida(ByVal ext As String) As Boolean
        Return GetListFormats.Contains(NormalizarFormato(ext))
    End Function

    Shared Function NormalizarFormato(ByVal formato As String) As String
        If formato Is Nothing Then Return ""
        Return formato.Trim.Replace(".", "").ToLower
    End Function

#Region "Ventana"
    Private Sub GestorFormatos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lista_formatos.Items.Clear()
        lista_formatos.Items.AddRange(GetListFormats)
    End Sub

    Private Sub btn_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_add.Click
        Dim formato As String = NormalizarFormato(nuevo_formato.Text)
        If formato <> "" AndAlso Not lista_formatos.Items.Contains(formato) Then
            lista_formatos.Items.Add(formato)
        End If
        nuevo_formato.Text = ""
    End Sub

    Private Sub btn_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_del.Click
        If lista_formatos.SelectedIndex <> -1 Then
            lista_formatos.Items.RemoveAt(lista_formatos.SelectedIndex)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            My.Computer.FileSystem.CreateDirectory(Sistema.d_config)
            Dim escritor As New IO.StreamWriter(f_formatos, False, System.Text.Encoding.Default)
            For Each formato As String In lista_formatos.Items
                escritor.WriteLine(formato)
            Next
            escritor.Close()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Dim info As New info_avanzada
            info.aviso_extendido(main.TIPO_AVISO.CRITICAL, "Se ha producido un error al guardar la lista de formatos.")
            If info.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
        End Try
    End Sub

    Private Sub btnCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCANCEL.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
#End Region
End Class
