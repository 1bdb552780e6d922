Imports System.Windows.Forms
Imports JalnoNex

' The maintenance jobs of the options window (goCFG).
Public Class ConfiguracionTests
    Inherits Programa

    Private ReadOnly cfg As panelConfiguracion = Privado(Of panelConfiguracion)("goCFG")
    Private ReadOnly dirPelis As String = Sistema.d_programa.Replace("\", "/") & "PelisConfig/"

    Public Sub New()
        Directory.CreateDirectory(dirPelis)
    End Sub

    <Fact>
    Public Sub El_gestor_de_archivos_normaliza_los_nombres_de_todos_los_videos_de_la_carpeta()
        File.WriteAllText(dirPelis & "the matrix.avi", "v")
        File.WriteAllText(dirPelis & "ALIEN.mkv", "v")
        cfg.d_peliculas.Text = dirPelis
        Dim r As renombrador = Nothing
        ' The renamer works from a timer of its own, so that its notice is answered like any other.
        Dim paso As New Timer With {.Interval = 200}
        AddHandler paso.Tick, Sub()
                                  paso.Stop()
                                  r.cargarARCHIVOS(False)
                                  r.soloSeleccionados.Checked = False
                                  r.Procesar()
                                  r.DialogResult = DialogResult.Cancel
                              End Sub
        Using Contestar(Sub(f)
                            If TypeOf f Is renombrador AndAlso r Is Nothing Then
                                r = f : paso.Start()
                            ElseIf TypeOf f Is info_avanzada Then
                                f.DialogResult = DialogResult.Yes
                            End If
                        End Sub)
            Pulsar(cfg.Button2)
        End Using

        Assert.True(File.Exists(dirPelis & "The Matrix.avi"))
        Assert.True(File.Exists(dirPelis & "Alien.mkv"))
    End Sub

    <Fact>
    Public Sub Ordenar_archivos_lleva_cada_video_a_la_carpeta_de_su_inicial()
        File.WriteAllText(dirPelis & "Alien.avi", "v")
        Using Contestar(Sub(f)
                            If TypeOf f Is info_avanzada Then
                                ' The closing notice offers to open the folder: no.
                                f.DialogResult = DialogResult.Cancel
                            ElseIf f.GetType.FullName.StartsWith("System.Windows.Forms.") Then
                                m.FBD.SelectedPath = dirPelis.TrimEnd("/"c)
                                f.DialogResult = DialogResult.OK
                            End If
                        End Sub)
            Pulsar(cfg.Button3)
        End Using

        Assert.True(File.Exists(dirPelis & "A/Alien.avi"))
    End Sub

End Class
