' Creates, removes and checks Windows shortcut (.lnk) files. Each method builds the shortcut path
' the same way: the full folder path, a backslash, the bare file name of LinkPathName and ".lnk".
' The SpecialFolder overloads resolve the folder with Environment.GetFolderPath and pass the path
' on, and both Update overloads end in realUpdate.
Imports System.IO

Imports IWshRuntimeLibrary

Namespace ShellLinks

Public Class LINK
    Public Shared Function Exists(ByVal DirectoryPath As String, ByVal LinkPathName As String) As Boolean
        Dim LinkDir As New DirectoryInfo(DirectoryPath)
        Dim LinkName As New FileInfo(LinkPathName)

        ' Only the last segment of LinkPathName is kept, so a folder of C:\Links and a name of
        ' D:\apps\Tool give C:\Links\Tool.lnk. realUpdate repeats this rule, so Exists and
        ' realUpdate refer to the same file.
        Dim CompleteLinkName As String = LinkDir.FullName + "\" + LinkName.Name + ".lnk"

        Dim CompleteLink As New FileInfo(CompleteLinkName)

        Return CompleteLink.Exists
    End Function

    Public Shared Function Exists(ByVal folder As System.Environment.SpecialFolder, ByVal LinkPathName As String) As Boolean
        Return Exists(System.Environment.GetFolderPath(folder), LinkPathName)
    End Function

    Public Shared Sub Update(ByVal folder As System.Environment.SpecialFolder, ByVal TargetPathName As String, ByVal LinkPathName As String, ByVal install As Boolean, ByVal argumentos As String)
        realUpdate(System.Environment.GetFolderPath(folder), TargetPathName, LinkPathName, install, argumentos)
    End Sub

    Public Shared Sub Update(ByVal DirectoryPath As String, ByVal TargetPathName As String, ByVal LinkPathName As String, ByVal install As Boolean, ByVal argumentos As String)
        realUpdate(DirectoryPath, TargetPathName, LinkPathName, install, argumentos)
    End Sub

    Public Shared Sub realUpdate(ByVal DirectoryPath As String, ByVal TargetPathName As String, ByVal LinkPathName As String, ByVal Create As Boolean, ByVal argumentos As String)
        Dim LinkDir As New DirectoryInfo(DirectoryPath)
        Dim LinkName As New FileInfo(LinkPathName)

        Dim CompleteLinkName As String = LinkDir.FullName + "\" + LinkName.Name + ".lnk"

        Dim CompleteLink As New FileInfo(CompleteLinkName)

        ' When Create is set, an existing shortcut is left untouched, so a new target or argument
        ' string is not written into it. When Create is cleared, a missing shortcut is skipped.
        ' Failures are shown in a message box and not rethrown.
        If Create Then
            If CompleteLink.Exists Then
                GoTo done
            End If

            Try
                Dim Shell As WshShell = New WshShellClass
                Dim Link As IWshRuntimeLibrary.IWshShortcut
                ' The Windows Script Host shell object builds the shortcut in memory, and nothing
                ' reaches disk until Save runs.
                Link = CType(Shell.CreateShortcut(CompleteLink.FullName), IWshRuntimeLibrary.IWshShortcut)
                Link.TargetPath = TargetPathName
                Link.Arguments = argumentos
                Link.Save()
            Catch
                MessageBox.Show("Se ha producido un error al crear el acceso directo: " + CompleteLinkName, "Patriot Link Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            If Not CompleteLink.Exists Then
                GoTo done
            End If

            Try
                CompleteLink.Delete()
            Catch
                MessageBox.Show("Se ha producido un error al quitar el acceso directo: " + CompleteLinkName, "Patriot Link Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
done:
    End Sub
End Class
End Namespace
