' Builds the main form's helper objects and default state, then runs startup in proceso_inicial,
' which must be called after construction. Startup fills the video list, enables the control
' timers, shows the first row's image and synopsis, points two hidden browsers at the system's web
' addresses and resets the search controls. Both hidden browsers block any new windows their pages
' try to open.
Imports System.Data.SqlClient
Imports VideOrganizerTB
Imports System.Math
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Threading
Imports VideOrganizerPC

Partial Public Class main
    Inherits System.Windows.Forms.Form

    Public Sub New()
        goCFG = New panelConfiguracion()
        goProgress = New progress2()
        goAsistente = New asistente()
        goSkin = New skinMaker()
        goFavoritos = New Favoritos()
        goRecomendaciones = New Favoritos()
        goErroresSistema = New ErroresSistema()
        goVideOpedia = New visorVideopedia()
        goPanelReproduccion = New panelReproduccion()
        ESTADO_TOPMOST = False
        MODO_CONSUMO_REDUCIDO = False
        ROWFOLDER = -1
        FA_DESCARGAR_IMAGENES = True
        restartAfterFade = False
        countAfterFade = 0
        fadeOperation = "in"
        ORD_ASCENDENTE1 = True
        ORD_ASCENDENTE2 = True
        diseñoSeleccionado = 0
        ultimaUbicacionXMLFiles = ""
        InitializeComponent()
        Sistema.borrarTemporales()
    End Sub

    Public Sub proceso_inicial()
        t_busq.SelectedIndex = 0
        cargar_dir_videos()
        tcontrol_eventos.Enabled = True
        tcontrol_timers.Enabled = True
        WindowState = FormWindowState.Maximized
        ' Row 0 is read only when the list has rows, so an empty list skips the image and synopsis
        ' load.
        If lista.Rows.Count <> 0 Then
            cargar_imagen(0)
            cargar_sinopsis(0)
        End If
        ' Each navigation has its own Try with an empty Catch, so one failure neither stops the
        ' other nor aborts startup.
        Try
            If My.Computer.Network.IsAvailable Then wbhide1.Navigate(Sistema.web_oficial)
        Catch ex As Exception
        End Try
        Try
            If My.Computer.Network.IsAvailable Then wbhide2.Navigate(Sistema.web_revision1)
        Catch ex As Exception
        End Try
        MostrarSynopsis()
        evaluar_sololectura()
        tipo_busqueda(True)
        eval_contiene()
        ' Index -1 clears any selection before the condition box is disabled.
        t_condicionante.SelectedIndex = -1
        t_condicionante.Enabled = False
    End Sub

    Private Sub wbhide1_NewWindow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles wbhide1.NewWindow
        ' Cancelling NewWindow keeps pages in the hidden browser from opening visible windows.
        e.Cancel = True
    End Sub

    Private Sub wbhide2_NewWindow(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles wbhide2.NewWindow
        e.Cancel = True
    End Sub
End Class
