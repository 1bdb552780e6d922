Imports System.IO

Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "COPIAS DE SEGURIDAD"

    ''' <summary>
    ''' Las copias se guardan en backup\dd.mm.aaaa\ (una por día) con el contenido de la base de
    ''' datos actual: Datos, Imagenes y Sinopsis.
    ''' </summary>
    Public Sub ObtenerDirCopiasDeHoy()
        Dim dia As String = Now.Day
        Dim mes As String = Now.Month
        If dia.Length = 1 Then dia = "0" + dia
        If mes.Length = 1 Then mes = "0" + mes
        NewDirCopias = d_backup & dia & "." & mes & "." & Now.Year & "\"
    End Sub

    Public Sub HacerCopia()
        BAJO_CONSUMO(True, False)
        ObtenerDirCopiasDeHoy()
        Dim aviso As New info_avanzada
        Try
            My.Computer.FileSystem.CreateDirectory(NewDirCopias)
            My.Computer.FileSystem.CopyDirectory(d_padre, NewDirCopias, True)
            aviso.aviso_extendido(TIPO_AVISO.DONE, "Copia de seguridad realizada con éxito.")
        Catch ex As Exception
            aviso.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al realizar la copia de seguridad.")
        End Try
        If aviso.ShowDialog = Windows.Forms.DialogResult.Yes Then
        End If
        BAJO_CONSUMO(False, False)
    End Sub

    Public Sub RestaurarCopia()
        BAJO_CONSUMO(True, False)
        OcultarGlobales(True)
        Dim copias As New SeleccionCopias
        If copias.ShowDialog = Windows.Forms.DialogResult.Yes Then
            Dim aviso As New info_avanzada
            Try
                ' Los datos de la copia sustituyen a los actuales y la lista se vuelve a cargar sin
                ' guardar antes, para no escribir encima de la copia restaurada.
                My.Computer.FileSystem.CopyDirectory(d_backup & copias.CopiaSeleccionada.Text & "\", d_padre, True)
                lista_aux.Rows.Clear()
                actualizar_lista(False, True)
                aviso.aviso_extendido(TIPO_AVISO.DONE, "Copia de seguridad restaurada con éxito.")
            Catch ex As Exception
                aviso.aviso_extendido(TIPO_AVISO.CRITICAL, "Se ha producido un error al restaurar la copia de seguridad.")
            End Try
            If aviso.ShowDialog = Windows.Forms.DialogResult.Yes Then
            End If
        End If
        BAJO_CONSUMO(False, False)
    End Sub

#End Region

#Region "CONTROL DE DATOS"

    ''' <summary>
    ''' Pasa a su carpeta las carátulas sueltas y reescribe la base de datos depurada (títulos
    ''' normalizados, sin repetidos y con calificaciones válidas), como hace la primera carga de
    ''' guardar_datos.
    ''' </summary>
    Public Sub DATOS_revisar()
        BAJO_CONSUMO(True, False)
        Actualizar_imagenes_version_1_5("", False, False)
        lista_aux.Rows.Clear()
        guardar_datos(False)
        cargar_datos_solo_bbdd()
        evaluar_txt_img_all()
        ocultar_progreso(True)
        BAJO_CONSUMO(False, False)

        Dim aviso As New info_avanzada
        aviso.aviso_extendido(TIPO_AVISO.DONE, "Base de datos revisada con éxito." & vbCr & vbCr & "Entradas: " & lista_aux.Rows.Count)
        If aviso.ShowDialog = Windows.Forms.DialogResult.Yes Then
        End If
    End Sub

    ''' <summary>
    ''' Borra las entradas, carátulas y sinopsis de los títulos que no están en la lista.
    ''' </summary>
    Public Sub DATOS_borrar_no_existente()
        Dim pregunta As New info_avanzada
        pregunta.aviso_extendido(TIPO_AVISO.QUESTION, "Se borrará la información, carátulas y sinopsis de los títulos que no estan en la lista actual." & vbCr & vbCr & "Deseas continuar ??")
        If pregunta.ShowDialog <> Windows.Forms.DialogResult.Yes Then Exit Sub

        BAJO_CONSUMO(True, False)
        If lista_filtrado.Visible = True Then actualizar_datos_tabla_original_de_tabla_filtrado()
        If lista_aux.Rows.Count = 0 Then cargar_datos_solo_bbdd()

        Dim titulo As String = ""
        Dim en_lista As New ListBox
        Dim fila As Integer = 0
        While fila < lista.Rows.Count
            titulo = lista.Item(ctitulo.Index, fila).Value
            FiltrarCadenas(titulo, True)
            en_lista.Items.Add(titulo.ToLower)
            fila += 1
        End While

        fila = 0
        While fila < lista_aux.Rows.Count
            titulo = lista_aux.Item(a4.Index, fila).Value
            FiltrarCadenas(titulo, True)
            If en_lista.Items.Contains(titulo.ToLower) Then
                fila += 1
            Else
                lista_aux.Rows.RemoveAt(fila)
            End If
        End While

        Try
            For Each carpeta As DirectoryInfo In New DirectoryInfo(d_imagenes).GetDirectories()
                If carpeta.Name <> "Miniaturas" And en_lista.Items.Contains(carpeta.Name.ToLower) = False Then
                    My.Computer.FileSystem.DeleteDirectory(carpeta.FullName, FileIO.DeleteDirectoryOption.DeleteAllContents)
                End If
            Next
            For Each archivo As FileInfo In New DirectoryInfo(d_sinopsis).GetFiles("*.ini")
                If en_lista.Items.Contains(Path.GetFileNameWithoutExtension(archivo.FullName).ToLower) = False Then
                    My.Computer.FileSystem.DeleteFile(archivo.FullName)
                End If
            Next
        Catch ex As Exception
        End Try

        ' Sin el archivo, guardar_datos escribe solo lo que queda en lista_aux y en la lista.
        Try
            My.Computer.FileSystem.DeleteFile(f_bbdd)
        Catch ex As Exception
        End Try
        guardar_datos(False)
        evaluar_txt_img_all()
        cargar_imagen(-1)
        cargar_sinopsis(-1)
        ocultar_progreso(True)
        BAJO_CONSUMO(False, False)

        Dim aviso As New info_avanzada
        aviso.aviso_extendido(TIPO_AVISO.DONE, "Operación terminada con éxito.")
        If aviso.ShowDialog = Windows.Forms.DialogResult.Yes Then
        End If
    End Sub

    ''' <summary>
    ''' Borra toda la información de la base de datos actual: datos, carátulas y sinopsis.
    ''' </summary>
    Public Sub DATOS_borrar_todo()
        Dim pregunta As New info_avanzada
        pregunta.aviso_extendido(TIPO_AVISO.QUESTION, "Se borrará toda la información de la base de datos actual, incluidas las carátulas y las sinopsis." & vbCr & vbCr & "Deseas continuar ??")
        If pregunta.ShowDialog <> Windows.Forms.DialogResult.Yes Then Exit Sub

        BAJO_CONSUMO(True, False)
        Try
            My.Computer.FileSystem.DeleteDirectory(d_datos, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception
        End Try
        Try
            My.Computer.FileSystem.DeleteDirectory(d_imagenes, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception
        End Try
        Try
            My.Computer.FileSystem.DeleteDirectory(d_sinopsis, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception
        End Try
        GetNewBBDD(n_bbdd)

        lista_aux.Rows.Clear()
        lista_imagenes.Items.Clear()
        actualizar_lista(False, True)
        BAJO_CONSUMO(False, False)

        Dim aviso As New info_avanzada
        aviso.aviso_extendido(TIPO_AVISO.DONE, "Operación terminada con éxito.")
        If aviso.ShowDialog = Windows.Forms.DialogResult.Yes Then
        End If
    End Sub

#End Region

End Class
