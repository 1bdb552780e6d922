''' <summary>
''' Checks a license string against the processor ID encrypted eight rounds with itself as key, but
''' only while no usage code has been set through SetCodigo.
''' </summary>
Public Class Functions

    Private CODIGO_DE_USO As String = ""

    Public Sub SetCodigo(cod As String)
        CODIGO_DE_USO = cod
    End Sub

    Public Function CheckLicense(LICENCIA_TO_CHECK As String) As Boolean
        Try
            ' Any non-empty code set by SetCodigo makes every check fail.
            If CODIGO_DE_USO = "" Then

                Dim cpuid As String = UniqueIDs.GetProcessorId()

                Dim A As String = cpuid
                Dim B As String = cpuid
                Dim S As String = DES.CicloEncriptar(A, B, 8)


                If S = LICENCIA_TO_CHECK Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
