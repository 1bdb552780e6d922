' SCAFFOLD (temporary): library types, replaced by the real libraries and stubs.
Namespace Global.VORTB
    Public Class AlphaBlendTextBox
        Inherits TextBox
        Public Property BackAlpha As Integer
    End Class
End Namespace
Namespace Global.VideOrganizerPC
    Public Class visorVideopedia
        Inherits Form
        Public busq As New TextBox
        Public disponibles1 As New ComboBox
        Public disponibles2 As New ComboBox
        Public listaMiniaturas2 As New ImageList
        Public Sub buscador()
        End Sub
        Public Sub validarNombre(ByRef nombre As String)
        End Sub
    End Class
End Namespace
Namespace Global.IWshRuntimeLibrary
    Public Interface IWshShortcut
        Property TargetPath As String
        Property Arguments As String
        Sub Save()
    End Interface
    Public Interface WshShell
        Function CreateShortcut(ByVal path As String) As Object
    End Interface
    Public Class WshShellClass
        Implements WshShell
        Public Function CreateShortcut(ByVal path As String) As Object Implements WshShell.CreateShortcut
            Return Nothing
        End Function
    End Class
End Namespace
