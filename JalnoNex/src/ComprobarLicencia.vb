' Checks a license by passing a license file's text to PhoenixLicenser.dll, which must sit beside
' the program. getCodeCurrentPC builds a per-machine license path in the Licencias folder, and
' checkLicense uses that path when the given file is missing.
Imports System.IO

Public Class ComprobarLicencia
    Private Shared d_programa As String = My.Application.Info.DirectoryPath & "\"
    Private Shared d_licencias As String = d_programa & "Licencias\"

    Public Shared Function getCodeCurrentPC() As String
        Dim key As String
        Try
            ' Any failure to create the folder is ignored; the path is still returned.
            My.Computer.FileSystem.CreateDirectory(d_licencias)
        Catch ex As Exception

        End Try

        key = UniqueIDs.GetProcessorId()
        key = DES.CicloEncriptar(key, "CLAVE_CIFRADO_AQUI", 3)
        ' A 25-character key becomes 19 characters, while a 20-character key is kept whole.
        If key.Length > 20 Then key = key.Substring(0, 19)
        Return d_licencias & key & ".dll"
    End Function

    Public Shared Function checkLicense(ByVal f_Licencia As String, Optional ByVal avisar As Boolean = True) As Boolean
        Dim licenciador As String = d_programa & "PhoenixLicenser.dll"

        If Not My.Computer.FileSystem.FileExists(licenciador) Then
            If avisar Then
                Dim info As New info_avanzada
                info.aviso_extendido(3, "Se ha producido un error al comprobar la licencia de usuario." & vbCr & vbCr & "Falta la libreria: PhoenixLicenser.dll")
                info.ShowDialog()
            End If
            Return False
        Else
            ' Falls back to this machine's license path when the given file does not exist.
            If Not My.Computer.FileSystem.FileExists(f_Licencia) Then f_Licencia = getCodeCurrentPC()
            If My.Computer.FileSystem.FileExists(f_Licencia) Then
                Try
                    Dim lector As New StreamReader(f_Licencia, System.Text.Encoding.Default, True)
                    Dim contenido As String = lector.ReadToEnd()
                    lector.Close()
                    ' The library is loaded at run time, so the calls below are late-bound through
                    ' Object.
                    Dim ensamblado As System.Reflection.Assembly = System.Reflection.Assembly.LoadFrom(licenciador)
                    Dim funciones As Object = ensamblado.CreateInstance("PhoenixLicenser.Functions")
                    funciones.SetCodigo("CODIGO_PRODUCTO_AQUI")
                    If funciones.CheckLicense(contenido) = True Then
                        Return True
                    End If
                    Return False
                Catch ex As Exception
                    Return False
                End Try
            Else
                Return False
            End If
        End If
    End Function
End Class
