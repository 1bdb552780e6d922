''' <summary>
''' Registry settings the program needs. Called at every start (MyApplication).
''' </summary>
Public Class REGEDIT
    Const CLAVE_IE As String = "Software\Microsoft\Internet Explorer\Main"

    ''' <summary>
    ''' Sets Internet Explorer's "Disable Script Debugger" for the current user ("yes" when
    ''' desactivar is True, else "no"), so the script errors of the pages shown in the program's
    ''' browsers don't open the debugger. Errors are ignored.
    ''' </summary>
    Public Shared Sub setClave_IE_DisableScriptDebugger(ByVal desactivar As Boolean)
        Try
            Dim clave As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(CLAVE_IE)
            If desactivar Then
                clave.SetValue("Disable Script Debugger", "yes")
            Else
                clave.SetValue("Disable Script Debugger", "no")
            End If
            clave.Close()
        Catch ex As Exception
        End Try
    End Sub
End Class
