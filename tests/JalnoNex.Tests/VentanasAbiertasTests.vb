Imports System.Windows.Forms
Imports JalnoNex

' Las ventanas que abren los controles de la ventana principal. Un temporizador contesta o cierra
' cada diálogo modal que se abre.
Public Class VentanasAbiertasTests
    Inherits Programa

    ' Sin préstamos previos ni sesión abierta; una película en lista_filtrado.
    Public Sub New()
        Apartar(Sistema.d_prestamos)
        m.GetNewBBDD("")
        m.lista_filtrado.Rows.Clear()
        Fila("Alien")
    End Sub

    <Fact>
    Public Sub Prestar_marca_la_pelicula_como_prestada_y_el_gestor_la_devuelve()
        Dim pedido As Boolean = False
        Using Contestar(Sub(f As Form)
                            If TypeOf f Is info_avanzada Then
                                f.DialogResult = DialogResult.Yes
                            ElseIf TypeOf f Is NuevoPrestamo Then
                                Dim np As NuevoPrestamo = DirectCast(f, NuevoPrestamo)
                                np.amigo.Text = "Ana"
                                If np.btn_ok.Enabled Then np.btn_ok.PerformClick()
                            ElseIf TypeOf f Is GestorPrestamos Then
                                Dim gp As GestorPrestamos = DirectCast(f, GestorPrestamos)
                                If CStr(gp.lista.Rows(0).Cells(4).Value) = gp.V_DEVUELTO Then
                                    gp.Close()
                                ElseIf Not pedido Then
                                    pedido = True
                                    gp.lista.Rows(0).Selected = True
                                    gp.BeginInvoke(New Action(Sub() Pulsar(gp.TerminarLosPrestamosSeleccionadosToolStripMenuItem)))
                                End If
                            End If
                        End Sub)

            ' Con filas en la tabla, el temporizador de main deja activo su menú contextual.
            m.CM_TABLA.Enabled = True
            Pulsar(m.btn_prestar)

            Dim linea As String = File.ReadAllLines(Sistema.f_prestamos).Single()
            Assert.StartsWith("Alien|Ana|", linea)
            Assert.EndsWith("|pendiente", linea)
            Assert.Equal("1", m.lista_filtrado.Rows(0).Cells("c18").Value)

            Pulsar(m.btn_prestamos)

            Assert.True(pedido)
            Assert.Equal("0", m.lista_filtrado.Rows(0).Cells("c18").Value)
            Assert.EndsWith("|terminado", File.ReadAllLines(Sistema.d_prestamos & "ListaPrestamosTerminados.ini").Single())
        End Using
    End Sub

    <Fact>
    Public Sub Agregar_titulo_pide_los_titulos_en_NewImgVirtual()
        Using Contestar(Sub(f As Form)
                            If TypeOf f Is NewImgVirtual Then
                                DirectCast(f, NewImgVirtual).nombres.Text = "Alien" & vbLf & "The Matrix"
                                DirectCast(f, NewImgVirtual).btn_ok.PerformClick()
                            End If
                        End Sub)
            Pulsar(m.btn_add)
        End Using

        Assert.Equal({"Alien", "The Matrix"}, m.lista.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("ctitulo").Value)).ToArray())
    End Sub

    <Fact>
    Public Sub Los_trailers_se_ven_en_YouTubePlayer_con_el_titulo_seleccionado()
        Dim url As String = Nothing
        Using Contestar(Sub(f As Form)
                            If TypeOf f Is info_avanzada Then
                                f.DialogResult = DialogResult.Yes
                            ElseIf TypeOf f Is YouTubePlayer Then
                                url = DirectCast(f, YouTubePlayer).URL_REQUEST
                                f.DialogResult = DialogResult.Cancel
                            End If
                        End Sub)
            Pulsar(m.TrailersDisponiblesToolStripMenuItem)
        End Using

        Assert.Equal(Sistema.f_youtube, url)
        Assert.Contains("list=Alien%20trailer", File.ReadAllText(Sistema.f_youtube))
    End Sub

    <Fact>
    Public Sub Buscar_el_titulo_en_ZonaDvd_busca_el_seleccionado_en_ese_sitio()
        Dim url As String = Nothing
        Using Contestar(Sub(f As Form)
                            If TypeOf f Is info_avanzada Then
                                f.DialogResult = DialogResult.Yes
                            ElseIf TypeOf f Is navegator Then
                                url = DirectCast(f, navegator).URL_REQUEST
                                f.DialogResult = DialogResult.Cancel
                            End If
                        End Sub)
            m.lista_filtrado.Rows(0).Selected = True
            Pulsar(m.BuscarTítuloActualEnZonaDvdcomToolStripMenuItem)
        End Using
        ' The tray notice that the page is loading.
        For Each aviso As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.Name = "BalloonWindow").ToList()
            aviso.Close()
        Next

        Assert.Equal("http://www.google.es/search?q=site:www.zonadvd.com+Alien", url)
    End Sub

    <Fact>
    Public Sub La_foto_de_una_persona_de_videOpedia_se_captura_en_navegatorIMDB()
        Dim persona As Object = Nothing
        Using Contestar(Sub(f As Form)
                            If TypeOf f Is navegatorIMDB Then
                                persona = f.Tag
                                f.DialogResult = DialogResult.Cancel
                            End If
                        End Sub)
            m.capturarImagenVideOpedia("sigourney weaver")
        End Using

        Assert.Equal("sigourney weaver", persona)
    End Sub

    <Fact>
    Public Sub El_aviso_de_version_no_registrada_abre_Registro()
        ' Sin la web de registro, Registro da paso al usuario (Continuar): borra las licencias
        ' antiguas y, en su Load, se cierra.
        If Not File.Exists(Sistema.f_licenciaAceptada) Then File.WriteAllText(Sistema.f_licenciaAceptada, "")
        File.WriteAllText(Sistema.d_programa & "Licencia.ini", "")

        Pulsar(m.aviso_registro)

        Assert.False(File.Exists(Sistema.d_programa & "Licencia.ini"))
        Assert.True(Application.OpenForms.OfType(Of Registro).All(Function(f) f.IsDisposed))
    End Sub

    <Fact>
    Public Sub Lo_escrito_en_la_sinopsis_se_guarda_al_salir_del_cuadro_salvo_en_solo_lectura()
        Dim solo As Boolean = m.SoloLectura.Checked
        File.WriteAllText(Sistema.d_sinopsis & "Alien.ini", "Un carguero." & vbCrLf & New String("-"c, 40) & vbCrLf & "Muy buena.")
        Try
            Sistema.CuentaAdministrador = True
            m.SoloLectura.Checked = False
            m.cargar_sinopsis(0)
            Lanzar(m.tbSinopsis, "OnGotFocus")
            m.tbSinopsis.Text = "Un carguero espacial."
            Lanzar(m.tbSinopsis, "OnLostFocus")
            m.cargar_sinopsis(0)
            Assert.Equal("Un carguero espacial.", m.tbSinopsis.Text)
            Assert.Equal("Muy buena.", m.tbComentarios.Text)

            m.SoloLectura.Checked = True
            Lanzar(m.tbComentarios, "OnGotFocus")
            m.tbComentarios.Text = "Otra cosa."
            Lanzar(m.tbComentarios, "OnLostFocus")
            m.cargar_sinopsis(0)
            Assert.Equal("Muy buena.", m.tbComentarios.Text)
        Finally
            m.SoloLectura.Checked = solo
        End Try
    End Sub

    <Fact>
    Public Sub El_registro_de_informacion_buscada_se_abre_desde_su_menu()
        m.ToolStripMenuItem14.PerformClick()
        Dim registro As ErroresSistema = Application.OpenForms.OfType(Of ErroresSistema).Single(Function(f) f.Visible)
        Try
            Assert.Equal("Registro de información buscada..", registro.Text)
            Assert.Equal(Sistema.d_datos & "registro_eventos1.html", registro.f_reg1)
        Finally
            registro.Close()
        End Try
    End Sub

End Class
