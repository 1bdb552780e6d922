Imports System.Reflection
Imports System.Windows.Forms
Imports JalnoNex

' Las ventanas que abren los controles de la ventana principal (Sistema.voMain, nunca mostrada: sus
' tablas cuentan como ocultas y el código usa lista_filtrado). Un temporizador contesta o cierra
' cada diálogo modal que se abre.
Public Class VentanasAbiertasTests
    Implements IDisposable

    Private ReadOnly m As main = Sistema.voMain
    Private ReadOnly antes As String()
    Private ReadOnly prestamosPrevios As New Dictionary(Of String, Byte())
    Private ReadOnly t As New Timer With {.Interval = 100}
    ' Lo que hace el temporizador con cada ventana visible.
    Private accion As Action(Of Form) = Sub(f As Form) Return

    Public Sub New()
        antes = Directory.GetFileSystemEntries(Sistema.d_programa)
        If Directory.Exists(Sistema.d_prestamos) Then
            For Each f As String In Directory.GetFiles(Sistema.d_prestamos)
                prestamosPrevios(f) = File.ReadAllBytes(f)
                File.Delete(f)
            Next
        End If
        m.GetNewBBDD("")
        m.lista_filtrado.Rows.Clear()
        m.lista_filtrado.Rows.Add()
        m.lista_filtrado.Rows(0).Cells("c4").Value = "Alien"
        m.lista_filtrado.Rows(0).Cells("c1").Value = "0"
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Visible Then accion(f)
                               Next
                           End Sub
        t.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        t.Dispose()
        m.lista.Rows.Clear()
        m.lista_filtrado.Rows.Clear()
        m.lista_aux.Rows.Clear()
        m.lista_imagenes.Items.Clear()
        File.Delete(Sistema.d_sinopsis & "Alien.ini")
        For Each entrada As String In Directory.GetFileSystemEntries(Sistema.d_programa)
            If Not antes.Contains(entrada) Then
                If Directory.Exists(entrada) Then Directory.Delete(entrada, True) Else File.Delete(entrada)
            End If
        Next
        If Directory.Exists(Sistema.d_prestamos) Then
            For Each f As String In Directory.GetFiles(Sistema.d_prestamos)
                File.Delete(f)
            Next
        End If
        For Each previo As KeyValuePair(Of String, Byte()) In prestamosPrevios
            File.WriteAllBytes(previo.Key, previo.Value)
        Next
    End Sub

    ' Pulsa un botón, una etiqueta o una opción de menú por su propio OnClick, como el usuario.
    Private Shared Sub Pulsar(ByVal c As Object)
        Dim tipo As Type = If(TypeOf c Is ToolStripItem, GetType(ToolStripItem), GetType(Control))
        tipo.GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Prestar_marca_la_pelicula_como_prestada_y_el_gestor_la_devuelve()
        Dim pedido As Boolean = False
        accion = Sub(f As Form)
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
                 End Sub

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
    End Sub

    <Fact>
    Public Sub Agregar_titulo_pide_los_titulos_en_NewImgVirtual()
        accion = Sub(f As Form)
                     If TypeOf f Is NewImgVirtual Then
                         DirectCast(f, NewImgVirtual).nombres.Text = "Alien" & vbLf & "The Matrix"
                         DirectCast(f, NewImgVirtual).btn_ok.PerformClick()
                     End If
                 End Sub

        Pulsar(m.btn_add)

        Assert.Equal({"Alien", "The Matrix"}, m.lista.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("ctitulo").Value)).ToArray())
    End Sub

    <Fact>
    Public Sub Los_trailers_se_ven_en_YouTubePlayer_con_el_titulo_seleccionado()
        Dim url As String = Nothing
        accion = Sub(f As Form)
                     If TypeOf f Is info_avanzada Then
                         f.DialogResult = DialogResult.Yes
                     ElseIf TypeOf f Is YouTubePlayer Then
                         url = DirectCast(f, YouTubePlayer).URL_REQUEST
                         f.DialogResult = DialogResult.Cancel
                     End If
                 End Sub

        Pulsar(m.TrailersDisponiblesToolStripMenuItem)

        Assert.Equal(Sistema.f_youtube, url)
        Assert.Contains("list=Alien%20trailer", File.ReadAllText(Sistema.f_youtube))
    End Sub

    <Fact>
    Public Sub La_foto_de_una_persona_de_videOpedia_se_captura_en_navegatorIMDB()
        Dim persona As Object = Nothing
        accion = Sub(f As Form)
                     If TypeOf f Is navegatorIMDB Then
                         persona = f.Tag
                         f.DialogResult = DialogResult.Cancel
                     End If
                 End Sub

        m.capturarImagenVideOpedia("sigourney weaver")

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
        Dim admin As Boolean = Sistema.CuentaAdministrador
        Dim solo As Boolean = m.SoloLectura.Checked
        Dim foco As Action(Of Control, String) =
            Sub(c As Control, evento As String)
                GetType(Control).GetMethod(evento, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
            End Sub
        File.WriteAllText(Sistema.d_sinopsis & "Alien.ini", "Un carguero." & vbCrLf & New String("-"c, 40) & vbCrLf & "Muy buena.")
        Try
            Sistema.CuentaAdministrador = True
            m.SoloLectura.Checked = False
            m.cargar_sinopsis(0)
            foco(m.tbSinopsis, "OnGotFocus")
            m.tbSinopsis.Text = "Un carguero espacial."
            foco(m.tbSinopsis, "OnLostFocus")
            m.cargar_sinopsis(0)
            Assert.Equal("Un carguero espacial.", m.tbSinopsis.Text)
            Assert.Equal("Muy buena.", m.tbComentarios.Text)

            m.SoloLectura.Checked = True
            foco(m.tbComentarios, "OnGotFocus")
            m.tbComentarios.Text = "Otra cosa."
            foco(m.tbComentarios, "OnLostFocus")
            m.cargar_sinopsis(0)
            Assert.Equal("Muy buena.", m.tbComentarios.Text)
        Finally
            Sistema.CuentaAdministrador = admin
            m.SoloLectura.Checked = solo
        End Try
    End Sub

End Class
