Imports System.Management

''' <summary>
''' Identificadores del equipo con los que se ligan las licencias.
''' </summary>
Public Class UniqueIDs

    ''' <summary>
    ''' Devuelve el ProcessorId del primer procesador (WMI Win32_Processor). Donde no se puede leer
    ''' (sin WMI, como en Mono) devuelve una cadena vacía en lugar de fallar.
    ''' </summary>
    Public Shared Function GetProcessorId() As String
        Dim id As String = ""
        Try
            Dim buscador As New ManagementObjectSearcher("SELECT ProcessorId FROM Win32_Processor")
            For Each procesador As ManagementObject In buscador.Get()
                If procesador("ProcessorId") IsNot Nothing Then
                    id = procesador("ProcessorId").ToString()
                    Exit For
                End If
            Next
        Catch ex As Exception
            id = ""
        End Try
        Return id
    End Function

End Class
