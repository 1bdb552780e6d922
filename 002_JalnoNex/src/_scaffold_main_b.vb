' SCAFFOLD (temporary): main's missing window/UI members (group B).
Public Class PrintDGV
    Public Shared Sub Print_DataGridView(ByVal dgv As DataGridView)
    End Sub
End Class
Partial Public Class main
    Public Enum TIPO_AVISO
        DONE = 1
        QUESTION = 2
        CRITICAL = 3
        INFORMATION = 4
    End Enum
    Public Sub BAJO_CONSUMO(ByVal a As Boolean, ByVal b As Boolean)
    End Sub
    Public Sub OcultarGlobales(ByVal a As Boolean)
    End Sub
    Public Sub DeSeleccionarTodo()
    End Sub
    Public Sub ocultar()
    End Sub
    Public Sub mostrar()
    End Sub
    Public Sub mostrarOcultarVideOpedia(ByVal a As Boolean, ByVal b As Boolean)
    End Sub
    Public Function estaMinimizada() As Boolean
        Return False
    End Function
    Public Sub MostrarSynopsis()
    End Sub
    Public Sub reproducir()
    End Sub
    Public Sub evaluar_registro_errores_sistema()
    End Sub
    Public Sub cambiarOpacidadCuadros()
    End Sub
    Public Sub Activo(ByVal a As Boolean)
    End Sub
    Public Sub solicitudActualizarSkin()
    End Sub
    Public Sub showPanelReproduccion(ByVal p As PELICULA)
    End Sub
    Public Sub seleccionar_imagen_web()
    End Sub
    Public Sub seleccionar_imagen_local()
    End Sub
    Public Sub popUpShow(ByVal a As String, ByVal b As String, ByVal c As Object, ByVal d As Boolean)
    End Sub
    Public Sub ocultar_menu()
    End Sub
    Public Sub exportar_csv(ByVal tipo As String)
    End Sub
    Public Sub cargar_cobertura(ByVal n As Integer)
    End Sub
    Public Sub cargar_botones_menu_nuevo()
    End Sub
    Public Sub RestaurarFuente()
    End Sub
    Public Sub DesactivarAllCants()
    End Sub
    Public Sub CargarExtras(ByVal url As String, ByVal msg As String)
    End Sub
End Class
