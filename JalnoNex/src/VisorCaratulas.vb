' Shows a cover image with a film's details and turns its stored text values into icons: the
' format and quality pair, the country flag, the score badge and the age rating. Each is chosen by
' matching a lowercased field against fixed strings. On load the form sets its look, runs the icon
' loaders and starts a timer. After ten counted ticks the timer either runs the VideOpedia cast
' view or shows the navigation buttons. Closing sets CANCELAR, which the timer checks on every
' tick. GuardarImagenDefecto writes a Defecto.ini file that records the current counter as the
' folder's default jpg.
Imports Microsoft.VisualBasic
Imports VSys

Imports System.Windows.Forms
Imports System.Text

Partial Public Class VisorCaratulas
    Inherits System.Windows.Forms.Form

    Private Sub VisorCaratulas_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Every close goes through cerrar, so CANCELAR is raised before the timer's next tick.
        Me.cerrar()
    End Sub

    ''' <summary>
    ''' Raising CANCELAR makes tcontrolBuscador_Tick hide pVideOpedia and return early. Setting
    ''' DialogResult to Cancel ends a modal ShowDialog with that result.
    ''' </summary>
    Public Sub cerrar()
        CANCELAR = True
        Me.DialogResult = DialogResult.Cancel
    End Sub


    ''' <summary>
    ''' Example: img_actual "C:\Imgs\Matrix\003.jpg" gives the directory "C:\Imgs\Matrix" and the
    ''' folder name "Matrix". A counter of 7 gives "007", so Defecto.ini records 007.jpg.
    ''' </summary>
    Public Sub GuardarImagenDefecto()
        Try
            ' Backslashes are turned into the platform separator first, so that the Split below
            ' finds the last folder on any system.
            Dim img As String = System.IO.Path.GetDirectoryName(img_actual.Replace("\", IO.Path.DirectorySeparatorChar))
            Dim aux As String() = img.Split(IO.Path.DirectorySeparatorChar)
            Dim carpeta As String = aux(aux.Length - 1)

            Dim numero As String = Me.contador_actual.Value.ToString()

            ' Pads to three digits: 7 becomes "007" and 12 becomes "012". Values of three or more
            ' digits are left as they are, so 1000 stays "1000".
            If numero.Length = 1 Then
                numero = "00" & numero
            ElseIf numero.Length = 2 Then
                numero = "0" & numero
            End If

            Me.SetImagenDefecto(carpeta, numero)
        Catch ex As Exception
        End Try
        ' Runs even when the path parsing above throws, because the empty Catch swallows the
        ' error.
        Me.inicializarVars()
    End Sub

    ''' <summary>
    ''' Overwrites the Defecto.ini file inside the folder named by nombre, under d_imagenes, with a
    ''' single key line. numero is the image's base name without ".jpg".
    ''' </summary>
    Public Sub SetImagenDefecto(nombre As String, Optional numero As String = "001")
        Call voMain.FiltrarCadenas(nombre, True)
        ' d_imagenes is concatenated directly, so it must already end with a separator for the
        ' file to land inside it.
        Dim filename As String = (d_imagenes & nombre)
        filename += "\Defecto.ini"
        Try
            ' False truncates any existing file rather than appending. Encoding.Default writes in
            ' the system's default code page.
            Dim SW As New IO.StreamWriter(filename, False, System.Text.Encoding.Default)
            SW.WriteLine("VideOrganizer.DefaultImage=" + numero + ".jpg")
            SW.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub caratula_Click(sender As System.Object, e As System.EventArgs)
        ' Hide does not raise FormClosing, so cerrar is not called and CANCELAR stays as it was.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' CALIDAD_ACTUAL is lowercased in place, so the field itself changes. Both format icons are
    ''' reset to iNULL before matching. Matching is exact, so "DVDRip" matches "dvdrip", but "dvdrip
    ''' " with a trailing space falls to Case Else. A Nothing value throws here, since this method
    ''' has no Try.
    ''' </summary>
    Public Sub cargar_icono_calidad()
        Me.CALIDAD_ACTUAL = Me.CALIDAD_ACTUAL.ToLower()

        Me.iconoFORMATO1.Image = iNULL.Image
        Me.iconoFORMATO2.Image = iNULL.Image
        Select Case Me.CALIDAD_ACTUAL
            Case "dvd", "dvdr", "dvdfull"
                Me.iconoFORMATO1.Image = f_dvd.Image
                Me.iconoFORMATO2.Image = e_full.Image
                Me.iconoPAIS.Image = e_full.Image
            Case "hddvd"
                Me.iconoFORMATO1.Image = f_hddvd.Image
                Me.iconoFORMATO2.Image = e_full.Image
            Case "bluray", "br", "bd"
                Me.iconoFORMATO1.Image = f_br.Image
                Me.iconoFORMATO2.Image = e_full.Image
            Case "bdrip", "brrip"
                Me.iconoFORMATO1.Image = f_br.Image
                Me.iconoFORMATO2.Image = e_rip.Image
            Case "dvdrip"
                Me.iconoFORMATO1.Image = f_dvd.Image
                Me.iconoFORMATO2.Image = e_rip.Image
            Case "hdrip"
                Me.iconoFORMATO1.Image = f_hd.Image
                Me.iconoFORMATO2.Image = e_rip.Image
            Case "ts", "tshq", "screener", "tsscr"
                Me.iconoFORMATO1.Image = e_cam.Image
                Me.iconoFORMATO2.Image = e_scr.Image
            Case "dvdscr"
                Me.iconoFORMATO1.Image = f_dvd.Image
                Me.iconoFORMATO2.Image = e_scr.Image
            Case "bdscr", "brscr"
                Me.iconoFORMATO1.Image = f_br.Image
                Me.iconoFORMATO2.Image = e_scr.Image
            Case "line", "linedubbed"
                Me.iconoFORMATO1.Image = e_line.Image
                Me.iconoFORMATO2.Image = iNULL.Image
            Case "hdtv", "hd", "hdtv 1080p", "hd 1080p"
                Me.iconoFORMATO1.Image = f_hd.Image
                Me.iconoFORMATO2.Image = e_full.Image
            Case Else
                Me.iconoFORMATO1.Image = iNULL.Image
                Me.iconoFORMATO2.Image = iNULL.Image
        End Select
    End Sub
    ''' <summary>
    ''' Replaces only the acute-accented vowels, in both cases, and changes the caller's variable
    ''' through ByRef. Other letters such as ñ and ü are kept, which is why "españa" still matches
    ''' in cargar_icono_pais. If str is Nothing, the exception is caught and str stays Nothing.
    ''' </summary>
    Public Sub QuitarAcentos(ByRef str As String)
        Try
            str = str.Replace("á", "a")
            str = str.Replace("é", "e")
            str = str.Replace("í", "i")
            str = str.Replace("ó", "o")
            str = str.Replace("ú", "u")
            str = str.Replace("Á", "A")
            str = str.Replace("É", "E")
            str = str.Replace("Í", "I")
            str = str.Replace("Ó", "O")
            str = str.Replace("Ú", "U")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' PAIS_ACTUAL is lowercased and stripped of accents in place, so "Japón" becomes "japon" and
    ''' "Bélgica" becomes "belgica". It must not be Nothing. Tests run in order and the first
    ''' substring match wins. For "Estados Unidos / Reino Unido", "reino unido" is tested earlier,
    ''' so the UK flag is shown.
    ''' </summary>
    Public Sub cargar_icono_pais()
        Me.PAIS_ACTUAL = Me.PAIS_ACTUAL.ToLower()
        QuitarAcentos(Me.PAIS_ACTUAL)
        Me.iconoPAIS.Image = iND.Image
        If PAIS_ACTUAL.Contains("alemania") Then
            Me.iconoPAIS.Image = iale.Image
        ElseIf PAIS_ACTUAL.Contains("argentina") Then
            Me.iconoPAIS.Image = iarg.Image
        ElseIf PAIS_ACTUAL.Contains("australia") Then
            Me.iconoPAIS.Image = iaus.Image
        ElseIf PAIS_ACTUAL.Contains("belgica") Then
            Me.iconoPAIS.Image = ibel.Image
        ElseIf PAIS_ACTUAL.Contains("brasil") Then
            Me.iconoPAIS.Image = ibrs.Image
        ElseIf PAIS_ACTUAL.Contains("canada") Then
            Me.iconoPAIS.Image = ican.Image
        ElseIf PAIS_ACTUAL.Contains("china") Then
            Me.iconoPAIS.Image = ichn.Image
        ElseIf PAIS_ACTUAL.Contains("egipto") Then
            Me.iconoPAIS.Image = iegp.Image
        ElseIf PAIS_ACTUAL.Contains("españa") Then
            Me.iconoPAIS.Image = iesp.Image
        ElseIf PAIS_ACTUAL.Contains("francia") Then
            Me.iconoPAIS.Image = ifrn.Image
        ElseIf PAIS_ACTUAL.Contains("grecia") Then
            Me.iconoPAIS.Image = igre.Image
        ElseIf PAIS_ACTUAL.Contains("irlanda") Then
            Me.iconoPAIS.Image = iire.Image
        ElseIf PAIS_ACTUAL.Contains("israel") Then
            Me.iconoPAIS.Image = iisr.Image
        ElseIf PAIS_ACTUAL.Contains("italia") Then
            Me.iconoPAIS.Image = iita.Image
        ElseIf PAIS_ACTUAL.Contains("japon") Then
            Me.iconoPAIS.Image = ijpn.Image
        ElseIf PAIS_ACTUAL.Contains("nueva zelanda") Then
            Me.iconoPAIS.Image = inzl.Image
        ElseIf PAIS_ACTUAL.Contains("rusia") Then
            Me.iconoPAIS.Image = irus.Image
        ElseIf PAIS_ACTUAL.Contains("reino unido") Then
            Me.iconoPAIS.Image = iuk.Image
        ElseIf PAIS_ACTUAL.Contains("estados unidos") Then
            Me.iconoPAIS.Image = iusa.Image

        ElseIf PAIS_ACTUAL.Contains("polonia") Then
            Me.iconoPAIS.Image = ipolonia.Image
        ElseIf PAIS_ACTUAL.Contains("austria") Then
            Me.iconoPAIS.Image = iaustria.Image
        ElseIf PAIS_ACTUAL.Contains("dinamarca") Then
            Me.iconoPAIS.Image = idinamarca.Image
        ElseIf PAIS_ACTUAL.Contains("escocia") Then
            Me.iconoPAIS.Image = iescocia.Image
        ElseIf PAIS_ACTUAL.Contains("estonia") Then
            Me.iconoPAIS.Image = iestonia.Image
        ElseIf PAIS_ACTUAL.Contains("finlandia") Then
            Me.iconoPAIS.Image = ifinlandia.Image
        ElseIf PAIS_ACTUAL.Contains("iraq") Then
            Me.iconoPAIS.Image = iiraq.Image
        ElseIf PAIS_ACTUAL.Contains("rumania") Then
            Me.iconoPAIS.Image = irumania.Image
        ElseIf PAIS_ACTUAL.Contains("suecia") Then
            Me.iconoPAIS.Image = isuecia.Image
        ElseIf PAIS_ACTUAL.Contains("noruega") Then
            Me.iconoPAIS.Image = inoruega.Image
        ElseIf PAIS_ACTUAL.Contains("tailandia") Then
            Me.iconoPAIS.Image = itailandia.Image
        ElseIf PAIS_ACTUAL.Contains("holanda") Then
            ' Both "holanda" and "paises bajos" map to the same iholanda image.
            Me.iconoPAIS.Image = iholanda.Image
        ElseIf PAIS_ACTUAL.Contains("paises bajos") Then
            Me.iconoPAIS.Image = iholanda.Image
        ElseIf PAIS_ACTUAL.Contains("bulgaria") Then
            Me.iconoPAIS.Image = ibulgaria.Image
        ElseIf PAIS_ACTUAL.Contains("hong kong") Then
            Me.iconoPAIS.Image = ihongkong.Image
        Else
            Me.iconoPAIS.Image = iND.Image
        End If
    End Sub
    ''' <summary>
    ''' Like the other loaders, this normalises PUNTUACION_ACTUAL in place and then needs an exact
    ''' match. "10 - Excelente" matches, but "9 - muy buena" without the leading zero shows
    ''' iSCORE00.
    ''' </summary>
    Public Sub cargar_icono_puntuacion()
        Me.PUNTUACION_ACTUAL = Me.PUNTUACION_ACTUAL.ToLower()
        QuitarAcentos(Me.PUNTUACION_ACTUAL)

        Me.iconoPUNTUACION.Image = iSCORE00.Image
        Select Case Me.PUNTUACION_ACTUAL
            Case "10 - excelente"
                Me.iconoPUNTUACION.Image = iSCORE10.Image
            Case "09 - muy buena"
                Me.iconoPUNTUACION.Image = iSCORE09.Image
            Case "08 - notable"
                Me.iconoPUNTUACION.Image = iSCORE08.Image
            Case "07 - buena"
                Me.iconoPUNTUACION.Image = iSCORE07.Image
            Case "06 - interesante"
                Me.iconoPUNTUACION.Image = iSCORE06.Image
            Case "05 - pasable"
                Me.iconoPUNTUACION.Image = iSCORE05.Image
            Case "04 - regular"
                Me.iconoPUNTUACION.Image = iSCORE04.Image
            Case "03 - floja"
                Me.iconoPUNTUACION.Image = iSCORE03.Image
            Case "02 - mala"
                Me.iconoPUNTUACION.Image = iSCORE02.Image
            Case "01 - muy mala"
                Me.iconoPUNTUACION.Image = iSCORE01.Image
            Case Else
                Me.iconoPUNTUACION.Image = iSCORE00.Image
        End Select
    End Sub

    Private Sub VisorCaratulas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' In VideOpedia mode the navigation and edit buttons start hidden. The timer decides later
        ' what appears.
        If vVideopediaMostrar Then
            'Cargando Visor de VIDEOPEDIA
            Me.btn_prev.Visible = False
            Me.btn_next.Visible = False
            Me.btn_del.Visible = False
            Me.btn_apply.Visible = False
        End If

        Me.BackgroundImageLayout = ImageLayout.Stretch
        Me.BackgroundImage = Me.fondoWood.Image
        Me.TopMost = True

        ' inicializarVars runs before the icon loaders, which read the *_ACTUAL fields.
        Call inicializarVars()

        Me.caratula.BackgroundImage = iNULL.Image
        ' iAUX is the image that ends up as the cover background.
        Me.caratula.BackgroundImage = iAUX.Image

        Me.ldirector.ForeColor = Color.Gray
        Me.lreparto.ForeColor = Color.Gray
        Me.ldescripcion.ForeColor = Color.Gray

        Me.cargar_calificacion()
        Me.cargar_icono_calidad()
        Me.cargar_icono_pais()
        Me.cargar_icono_puntuacion()

        ' Both counters get a minimum of 1, so the value is at least 1 when GuardarImagenDefecto
        ' pads it.
        Me.contador_total.Minimum = 1
        Me.contador_actual.Minimum = 1

        'Activando/desactivando botones
        Me.btn_del.Enabled = True

        ' The timer is enabled last, after every icon is in place.
        tcontrolBuscador.Enabled = True
    End Sub

    ''' <summary>
    ''' While CANCELAR is set, each tick re-hides pVideOpedia and returns without disabling the
    ''' timer. Otherwise each tick adds one to contEspera. Once it reaches 10, the timer is disabled
    ''' and exactly one branch runs.
    ''' </summary>
    Private Sub tcontrolBuscador_Tick(sender As Object, e As EventArgs) Handles tcontrolBuscador.Tick
        If CANCELAR Then
            pVideOpedia.Visible = False
            Exit Sub
        End If
        If Me.contEspera = 10 Then
            tcontrolBuscador.Enabled = False
            If vVideopediaMostrar Then
                actoresVideOpedia()
            Else
                Me.btn_prev.Visible = True
                Me.btn_next.Visible = True
                Me.btn_del.Visible = True
                Me.btn_apply.Visible = True
            End If
        Else
            Me.contEspera += 1
        End If

    End Sub

    ''' <summary>
    ''' RATE_ACTUAL must match exactly. "07" needs its leading zero, while no rating is "0". A value
    ''' matching no branch leaves PEGI1 showing its previous image.
    ''' </summary>
    Public Sub cargar_calificacion()
        Try
            If Me.RATE_ACTUAL = "0" Then
                Me.PEGI1.Image = auxTP.Image
            ElseIf Me.RATE_ACTUAL = "07" Then
                Me.PEGI1.Image = aux07.Image
            ElseIf Me.RATE_ACTUAL = "12" Then
                Me.PEGI1.Image = aux12.Image
            ElseIf Me.RATE_ACTUAL = "16" Then
                Me.PEGI1.Image = aux16.Image
            ElseIf Me.RATE_ACTUAL = "18" Then
                Me.PEGI1.Image = aux18.Image
            ElseIf Me.RATE_ACTUAL = "99" Then
                Me.PEGI1.Image = aux99.Image
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hovering a field turns it white and the other two gray, so only one field is highlighted at
    ''' a time.
    ''' </summary>
    Private Sub ldirector_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ldirector.MouseEnter
        Me.ldirector.ForeColor = Color.White
        Me.lreparto.ForeColor = Color.Gray
        Me.ldescripcion.ForeColor = Color.Gray
    End Sub

    ''' <summary>
    ''' Only the hovered text field gets a vertical scroll bar. The other field's scroll bar is
    ''' removed.
    ''' </summary>
    Private Sub lreparto_MouseEnter(sender As System.Object, e As System.EventArgs) Handles lreparto.MouseEnter
        Me.ldirector.ForeColor = Color.Gray
        Me.lreparto.ForeColor = Color.White
        Me.ldescripcion.ForeColor = Color.Gray
        Me.lreparto.ScrollBars = ScrollBars.Vertical
        Me.ldescripcion.ScrollBars = ScrollBars.None
    End Sub

    Private Sub ldescripcion_MouseEnter(sender As System.Object, e As System.EventArgs) Handles ldescripcion.MouseEnter
        Me.ldirector.ForeColor = Color.Gray
        Me.lreparto.ForeColor = Color.Gray
        Me.ldescripcion.ForeColor = Color.White
        Me.lreparto.ScrollBars = ScrollBars.None
        Me.ldescripcion.ScrollBars = ScrollBars.Vertical
    End Sub

    ''' <summary>
    ''' Leaving any field returns all three to gray. The two text fields also drop their own scroll
    ''' bar.
    ''' </summary>
    Private Sub ldirector_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ldirector.MouseLeave
        Me.ldirector.ForeColor = Color.Gray
        Me.lreparto.ForeColor = Color.Gray
        Me.ldescripcion.ForeColor = Color.Gray
    End Sub
    Private Sub lreparto_MouseLeave(sender As System.Object, e As System.EventArgs) Handles lreparto.MouseLeave
        Me.ldirector.ForeColor = Color.Gray
        Me.lreparto.ForeColor = Color.Gray
        Me.ldescripcion.ForeColor = Color.Gray
        Me.lreparto.ScrollBars = ScrollBars.None
    End Sub
    Private Sub ldescripcion_MouseLeave(sender As System.Object, e As System.EventArgs) Handles ldescripcion.MouseLeave
        Me.ldirector.ForeColor = Color.Gray
        Me.lreparto.ForeColor = Color.Gray
        Me.ldescripcion.ForeColor = Color.Gray
        Me.ldescripcion.ScrollBars = ScrollBars.None
    End Sub

End Class
