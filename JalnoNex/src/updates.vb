' Checks at startup whether a newer release is published, and limits how many failed checks in a
' row are allowed. buscarActualizaciones reads a version number from a web page and returns 1
' (newer), 0 (same or older), -1 (three failed attempts) or -2 (no network). A newer version wipes
' the licence folder, shows a notice and ends the program. Each failed check appends a timestamp
' to a counter file in the config folder, and a successful check deletes it.
Imports System.IO
Imports System.Text

Public Class updates


    ''' <summary>
    ''' This is the number of timestamp lines the counter file may hold: failures one to seven are
    ''' recorded, and the eighth in a row ends the program.
    ''' </summary>
    Private Const max_conexiones_fallidas As Integer = 7

    Public Shared Sub buscar_actualizaciones()
        Dim d_juego As String = Sistema.d_config + "UnableToConnect.ini"
        ' With no network reported, nothing happens, so offline runs neither count as failures nor
        ' reset the counter.
        If My.Computer.Network.IsAvailable = True Then
            Dim resultado_act As Integer = buscarActualizaciones()
            If resultado_act = 1 Then
                Try : My.Computer.FileSystem.DeleteDirectory(Sistema.d_licencias, FileIO.DeleteDirectoryOption.DeleteAllContents) : Catch ex As Exception : End Try
                Dim nueva_act As New aviso_version_1_5_7
                nueva_act.ShowDialog()
                salir()
            ElseIf resultado_act = -1 Then
                If Not My.Computer.FileSystem.FileExists(d_juego) Then
                    Try
                        My.Computer.FileSystem.CreateDirectory(Sistema.d_config)
                        Dim archivo As New StreamWriter(d_juego, False, Encoding.Default)
                        archivo.WriteLine(DateTime.Now)
                        archivo.Close()
                    Catch ex As Exception
                        error_conexion()
                    End Try
                Else
                    Try
                        Dim lineas As Integer = 0
                        Dim archivo_leer As New StreamReader(d_juego, Encoding.Default, True)
                        Dim linea As String
                        Do While archivo_leer.EndOfStream = False
                            linea = archivo_leer.ReadLine
                            lineas = lineas + 1
                        Loop
                        archivo_leer.Close()
                        ' Lines are counted before appending, so a file with 6 lines gets a
                        ' seventh, while one that already has 7 triggers the exit.
                        If lineas >= max_conexiones_fallidas Then
                            error_conexion()
                        Else
                            Dim archivo As New StreamWriter(d_juego, True, Encoding.Default)
                            archivo.WriteLine(DateTime.Now)
                            archivo.Close()
                        End If
                    Catch ex As Exception
                        error_conexion()
                    End Try
                End If
            Else
                ' A result of 0, or -2 if the network dropped between the two checks, removes the
                ' counter so counting restarts from zero.
                Try : My.Computer.FileSystem.DeleteFile(d_juego) : Catch ex As Exception : End Try
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Shows the contact message, opens the download site in the default browser and ends the
    ''' process, so callers never continue past it.
    ''' </summary>
    Private Shared Sub error_conexion()
        MsgBox("Ha sido imposible contactar con el servidor oficial, para verificar la versión actual." + ControlChars.Cr + ControlChars.Cr + "Para continuar deberás descargar el programa de nuevo." + ControlChars.Cr + ControlChars.Cr + "Si el error persiste por favor ponte en contacto con nosotros a través de la siguiente dirección de correo electrónico:" + ControlChars.Cr + ControlChars.Cr + "ayuda@videoapp-support.example", MsgBoxStyle.Exclamation, "Aviso")
        actualizar()
        salir()
    End Sub


    Private Shared Sub actualizar()
        Process.Start("http://www.videoapp-home.example/")
    End Sub

    ''' <summary>
    ''' The bare End statement stops the process at once, without closing forms.
    ''' </summary>
    Private Shared Sub salir()
        End
    End Sub

    Public Shared Function buscarActualizaciones() As Integer
        Dim resultado As Integer
        ' i counts attempts. A failure while i is 1 or 2 retries, so the request is made at most
        ' three times before -1 is returned.
        Dim i As Integer = 1
        While True
            Dim contenido As String = ""
            If My.Computer.Network.IsAvailable Then
                Try
                    Dim sol As Net.WebRequest = Net.WebRequest.Create("http://www.videoapp-updates.example/conexion/videorganizer_free_version_1564.html")
                    Using respuesta As Net.WebResponse = sol.GetResponse
                        Using lector As New StreamReader(respuesta.GetResponseStream())
                            contenido = lector.ReadToEnd
                        End Using
                    End Using
                    ' The body must parse as a decimal in the current culture, and a parse error
                    ' uses up an attempt like a network error. For example, "1.57" exceeds 1.564
                    ' and yields 1.
                    Dim numero As Decimal = CType(contenido, Decimal)
                    If numero > 1.564D Then
                        resultado = 1
                        Exit While
                    ElseIf numero = 1.564D Then
                        resultado = 0
                        Exit While
                    ElseIf numero < 1.564D Then
                        resultado = 0
                        Exit While
                    End If
                Catch ex As Exception
                    If i < 3 Then
                        i = i + 1
                        Continue While
                    End If
                    resultado = -1
                    Exit While
                End Try
                Exit While
            Else
                resultado = -2
                Exit While
            End If
        End While
        Return resultado
    End Function

End Class
