' SCAFFOLD (temporary): main's missing catalogue/list members (group A).
Partial Public Class main
    Public Shared Function GetImagenDefecto(ByVal titulo As String) As String
        Return ""
    End Function
    Public Function GetNumImagenDefecto(ByVal titulo As String) As String
        Return ""
    End Function
    Public Sub SetImagenDefecto(ByVal titulo As String, ByVal numero As String)
    End Sub
    Public Sub cargar_imagen(ByVal fila As Integer)
    End Sub
    Public Sub cargar_sinopsis(ByVal fila As Integer)
    End Sub
    Public Function buscarEnArray(ByVal arr As Object, ByVal valor As String) As Integer
        Return 0
    End Function
    Public Function SiNo(ByVal a As Integer, ByVal b As Integer) As Integer
        Return 0
    End Function
    Public Function GetRateImage(ByVal rate As String) As Image
        Return Nothing
    End Function
    Public Function GetRateActual(ByVal titulo As String) As String
        Return ""
    End Function
    Public Sub QuitarPalabrasCortas(ByRef s As String)
    End Sub
    Public Sub actualizar_lista(ByVal a As Boolean, ByVal b As Boolean)
    End Sub
    Public Function Prestada(ByVal titulo As String) As Boolean
        Return False
    End Function
    Public Sub CargarDirConcreto(ByVal d As String)
    End Sub
    Public Sub borrar_listas_auxiliares(ByVal n As Integer)
    End Sub
    Public Sub SeleccionarPrimeraFila()
    End Sub
    Public Function fila_bloqueada_para_usuario_actual(ByVal fila As Integer) As Boolean
        Return False
    End Function
    Public Sub evaluar_txt_img_all()
    End Sub
    Public Sub eval_titulo()
    End Sub
    Public Function ContarFilasSeleccionadas(ByVal dgv As DataGridView) As Integer
        Return 0
    End Function
    Public Function ContarArchivosDir(ByVal d As String, ByVal a As Boolean, ByVal ext As String) As Integer
        Return 0
    End Function
    Public Sub BotonAddEntrada(ByVal rtb As RichTextBox)
    End Sub
    Public Sub seleccionar_dir_pelis_inicio()
    End Sub
    Public Function obtener_putuacion(ByVal v As String) As String
        Return ""
    End Function
    Public Sub eval_busqueda_por_fecha()
    End Sub
    Public Sub cargar_dir_videos()
    End Sub
    Public Sub btn_autocompletar_todo()
    End Sub
    Public Sub bloquear_video(ByVal r As String)
    End Sub
    Public Sub RestaurarCopia()
    End Sub
    Public Sub HacerCopia()
    End Sub
    Public Sub ObtenerDirCopiasDeHoy()
    End Sub
    Public Sub DATOS_revisar()
    End Sub
    Public Sub DATOS_borrar_todo()
    End Sub
    Public Sub DATOS_borrar_no_existente()
    End Sub
End Class
