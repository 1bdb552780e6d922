' SCAFFOLD (temporary): missing windows and classes of the program.
Public Class asistente
    Inherits Form
End Class
Public Class Favoritos
    Inherits Form
    Public MiFavControl As New FavControl
    Public pNoImg As New Panel
    Public Sub NORMALIZAR(ByVal a As Boolean, ByVal b As Boolean)
    End Sub
    Public Sub centrarEnPantalla()
    End Sub
End Class
Public Class licencia
    Inherits Form
End Class
Public Class RenameBox
    Inherits Form
    Public nombre As New TextBox
End Class
Public Class AdminUsuarios
    Inherits Form
    Public ptools As New Panel
    Public lista As New DataGridView
End Class
Public Class VersionNoRegistrada
    Inherits Form
End Class
Public Class VentanaInicio
    Inherits Form
    Public ANIMACIONES_ACTIVADAS As Boolean
    Public d_peliculas As String
    Public d_peliculas_def As String
    Public OPC4 As New CheckBox
    Public OPC_SELECTED As String
End Class
Public Class TiposExport
    Inherits Form
    Public TIPO_EXPORTACION As Integer
End Class
Public Class TiposImport
    Inherits Form
    Public TIPO_IMPORTACION As Integer
End Class
Public Class SearchCNTinWeb
    Inherits Form
End Class
Public Class GestorBBDD
    Inherits Form
    Public bbdd_NUEVAS As New TextBox
    Public bbdd_DISPONIBLES As New ComboBox
End Class
Public Class ScoreBox
    Inherits Form
    Public NewScore As New ComboBox
End Class
Public Class SeleccionPais
    Inherits Form
    Public pais_seleccionado As New ComboBox
End Class
Public Class GestorFormatos
    Inherits Form
    Public Shared Function GetListFormats() As String()
        Return Nothing
    End Function
    Public Shared Function ExtensionValida(ByVal ext As String) As Boolean
        Return False
    End Function
End Class
Public Class aviso_version_1_5_7
    Inherits Form
End Class
Public Class REGEDIT
    Public Shared Sub setClave_IE_DisableScriptDebugger(ByVal valor As Boolean)
    End Sub
End Class
