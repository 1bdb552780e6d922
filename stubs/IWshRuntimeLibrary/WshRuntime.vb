' STAND-IN for the Windows Script Host COM interop (Interop.IWshRuntimeLibrary.dll), which cannot
' be had here (no COM under Mono). It keeps only what ShellLinks/LINK.vb uses: WshShellClass
' makes a shortcut object for a path, and Save writes it there as a small text file holding the
' target and the arguments, so that the shortcut exists on disk and can be deleted as a file.

Public Interface IWshShortcut
    Property TargetPath As String
    Property Arguments As String
    Sub Save()
End Interface

Public Interface WshShell
    Function CreateShortcut(ByVal PathLink As String) As Object
End Interface

Public Class WshShellClass
    Implements WshShell

    ''' <summary>
    ''' Returns the shortcut for PathLink. Nothing is written until its Save.
    ''' </summary>
    Public Function CreateShortcut(ByVal PathLink As String) As Object Implements WshShell.CreateShortcut
        Return New IWshShortcut_Class(PathLink)
    End Function
End Class

Public Class IWshShortcut_Class
    Implements IWshShortcut

    Private ReadOnly _ruta As String

    Public Sub New(ByVal PathLink As String)
        _ruta = PathLink
    End Sub

    Public Property TargetPath As String Implements IWshShortcut.TargetPath
    Public Property Arguments As String Implements IWshShortcut.Arguments

    Public Sub Save() Implements IWshShortcut.Save
        IO.File.WriteAllText(_ruta, "TargetPath=" & TargetPath & vbCrLf & "Arguments=" & Arguments & vbCrLf, Text.Encoding.Default)
    End Sub
End Class
