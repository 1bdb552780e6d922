Imports System.Text
Imports System.Windows.Forms
Imports JalnoNex

' The main window's menus, strip buttons and option items, clicked (PerformClick). Modal dialogs
' are answered from a timer.
Public Class MenusTests
    Inherits Programa

    ' Starts with no catalogue.
    Public Sub New()
        Apartar(Sistema.d_def_bbdd)
        Sistema.CuentaRate = "99"
        EntrarComoAdministrador()
    End Sub

    Public Overrides Sub Dispose()
        m.ocultar_menu()
        MyBase.Dispose()
    End Sub

    Private Shared Function Visibles(ByVal ParamArray botones() As ToolStripItem) As Boolean()
        Return botones.Select(Function(b) b.Available).ToArray()
    End Function

    <Fact>
    Public Sub Archivo_agrega_un_titulo_y_lo_guarda_en_el_catalogo()
        m.MENU_archivo.PerformClick()
        Assert.Equal(1, Sistema.MENU_SELECCIONADO)
        Assert.All(Visibles(m.mp_btn_01, m.mp_btn_02, m.mp_btn_03, m.mp_btn_06), Sub(v) Assert.True(v))
        Assert.False(m.mp_btn_14.Available)

        Using Contestar(Sub(f)
                            If TypeOf f Is NewImgVirtual Then
                                CType(f, NewImgVirtual).nombres.Text = "Alien"
                                CType(f, NewImgVirtual).btn_ok.PerformClick()
                            End If
                        End Sub)
            m.mp_btn_01.PerformClick()
        End Using
        Assert.Equal("Alien", m.lista.Rows(0).Cells("ctitulo").Value)

        Sistema.INICIADO = True
        Using Contestar(Sub(f) f.DialogResult = DialogResult.Yes)
            m.mp_btn_03.PerformClick()
        End Using
        Assert.Contains("<NOMBRE> Alien </NOMBRE>", File.ReadAllText(Sistema.f_bbdd))

        m.mp_btn_00.PerformClick()
        Assert.Equal(0, Sistema.MENU_SELECCIONADO)
        Assert.False(m.mp_btn_01.Available)
    End Sub

    <Fact>
    Public Sub Exportar_la_tabla_escribe_sus_filas()
        Dim archivo As String = Sistema.d_export & "tabla_menu.csv"
        For Each t As String In {"Alien", "Blade Runner"}
            Dim r As Integer = m.lista_filtrado.Rows.Add()
            m.lista_filtrado.Rows(r).Cells("c4").Value = t
            m.lista_filtrado.Rows(r).Cells("c7").Value = "Ridley Scott"
        Next

        m.MenuexportarToolStripMenuItem.PerformClick()
        Assert.Equal(5, Sistema.MENU_SELECCIONADO)
        Assert.All(Visibles(m.mp_btn_14, m.mp_btn_15, m.mp_btn_16, m.mp_btn_17), Sub(v) Assert.True(v))

        Using Contestar(Sub(f)
                            If TypeOf f Is TiposExport Then
                                CType(f, TiposExport).opc2.Checked = True
                                CType(f, TiposExport).btnOK.PerformClick()
                            ElseIf TypeOf f Is RenameBox Then
                                CType(f, RenameBox).nombre.Text = "tabla_menu"
                                f.DialogResult = DialogResult.OK
                            Else
                                f.DialogResult = DialogResult.Yes
                            End If
                        End Sub)
            m.mp_btn_15.PerformClick()
        End Using

        Dim lineas As String() = File.ReadAllLines(archivo, Encoding.Default)
        Assert.Equal(3, lineas.Length)
        Assert.StartsWith("""Alien"";"""";""Ridley Scott""", lineas(1))
        Assert.StartsWith("""Blade Runner""", lineas(2))
    End Sub

    <Fact>
    Public Sub Exportar_a_INT_pone_la_sinopsis_sin_el_credito_del_sitio()
        Dim r As DataGridViewRow = Fila("Alien")
        For Each c As String In {"c5", "c6", "c7", "c8", "c9", "c10"}
            r.Cells(c).Value = "-"
        Next
        Directory.CreateDirectory(Sistema.d_sinopsis)
        File.WriteAllText(Sistema.d_sinopsis & "Alien.ini", "SINOPSIS: Un carguero vuelve a la Tierra. (FILMAFFINITY)", Encoding.Default)
        Using Contestar(Sub(f)
                            If TypeOf f Is TiposExport Then
                                CType(f, TiposExport).opc5.Checked = True
                                CType(f, TiposExport).btnOK.PerformClick()
                            Else
                                f.DialogResult = DialogResult.Yes
                            End If
                        End Sub)
            m.mp_btn_15.PerformClick()
        End Using
        Assert.Contains("<b>Alien</b>", File.ReadAllText(Sistema.d_export & "INT/index.html", Encoding.Default))
        Assert.Contains("<br>Un carguero vuelve a la Tierra.</td>", File.ReadAllText(Sistema.d_export & "INT/index.html", Encoding.Default))
    End Sub

    <Fact>
    Public Sub Estadisticas_muestra_las_del_catalogo_y_las_de_la_lista_actual()
        m.lista_aux.Rows.Add(Nothing, "18", "", "", "Alien", "08 - Notable", "Sigourney Weaver", "Ridley Scott", "Reino Unido", "Terror", "1979", "", "DVD", "avi")
        ' The catalogue keeps the title as the program saved it, the list shows the file's name.
        m.lista_aux.Rows.Add(Nothing, "0", "", "", "Mar Adentro", "No vista", "Javier Bardem", "Alejandro Amenábar", "España", "Drama", "2004", "", "HD", "mkv")
        Fila("Mar adentro")
        m.MENU_estadisticas.PerformClick()
        Assert.All(Visibles(m.mp_btn_07, m.mp_btn_08), Sub(v) Assert.True(v))

        Dim leido As New List(Of String)
        Using Contestar(Sub(f)
                            If TypeOf f Is Estadísticas Then
                                Dim e As Estadísticas = CType(f, Estadísticas)
                                leido.Add(e.estado.Text & ": " & e.G0.Text & ", " & String.Join("|", e.lista8.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value)))
                                f.Close()
                            End If
                        End Sub)
            m.mp_btn_08.PerformClick()
            m.mp_btn_07.PerformClick()
        End Using
        Assert.Equal({"Estadísticas de todo el catálogo: 2, Ridley Scott|Alejandro Amenábar", "Estadísticas de la lista actual: 1, Alejandro Amenábar"}, leido)
    End Sub

    <Fact>
    Public Sub Diseño_cambia_la_cubierta_y_abre_el_editor_de_skins_y_los_colores_de_las_tablas()
        m.MENU_diseño.PerformClick()
        Assert.All(Visibles(m.mp_btn_23, m.mp_btn_24, m.mp_btn_27), Sub(v) Assert.True(v))

        Dim coberturas As ToolStripMenuItem() = {m.cobertura0, m.cobertura1, m.cobertura2, m.cobertura3, m.cobertura4, m.cobertura5, m.cobertura6, m.cobertura7, m.cobertura8, m.cobertura9}
        Dim previa As Integer = Array.FindIndex(coberturas, Function(c) c.Checked)
        m.cobertura5.PerformClick()
        Assert.Same(m.tapa5.Image, m.tapa.Image)
        m.TeclaRapida_next_cobertura.PerformClick()
        Assert.True(m.cobertura6.Checked)
        Assert.False(m.cobertura5.Checked)
        m.cargar_cobertura(Math.Max(previa, 0))

        m.mp_btn_24.PerformClick()
        Assert.True(Application.OpenForms.OfType(Of skinMaker)().Single().Visible)
        m.mp_btn_24.PerformClick()
        Assert.False(Application.OpenForms.OfType(Of skinMaker)().Any(Function(f) f.Visible))

        Apartar(Sistema.d_schemes & "Ultimo.sch")
        Directory.CreateDirectory(Sistema.d_schemes)
        Try
            Using Contestar(Sub(f)
                                If TypeOf f Is SeleccionColorTablas Then
                                    CType(f, SeleccionColorTablas).preview1.Text = "010; 020; 030"
                                    CType(f, SeleccionColorTablas).Button2.PerformClick()
                                End If
                            End Sub)
                m.mp_btn_27.PerformClick()
            End Using
            Assert.Equal(Drawing.Color.FromArgb(10, 20, 30), m.lista_filtrado.RowsDefaultCellStyle.BackColor)
        Finally
            File.Delete(Sistema.d_schemes & "Ultimo.sch")
            m.cargar_config_color()
        End Try
    End Sub

    <Fact>
    Public Sub Añadir_dos_veces_un_titulo_a_favoritos_lo_guarda_una_vez()
        Apartar(Sistema.d_recomendaciones)
        Directory.CreateDirectory(Sistema.d_recomendaciones.Replace("\", "/"))
        Caratula("Alien")
        Dim r As DataGridViewRow = Fila("Alien")
        For Each c As String In {"c3", "c5", "c8", "c11"}
            r.Cells(c).Value = ""
        Next
        r.Selected = True
        m.InicializarVariables()
        m.indicador_cuenta.Text = "[ANA]"
        Dim favoritos As FavControl = Privado(Of Favoritos)("goFavoritos").MiFavControl
        favoritos.AccionBorrar()
        ' With rows in the grid, main's timer leaves its context menu enabled.
        m.CM_TABLA.Enabled = True
        Try
            Pulsar(m.btn_recom2)
            Pulsar(m.btn_recom2)
            Assert.Equal(1, favoritos.pcontenedor.Controls.Count)
            Assert.Equal(1, favoritos.contador_objetos)
            Assert.Equal({"ALIEN"}, File.ReadAllLines(Sistema.d_recomendaciones & "ANA_favs.ini"))
        Finally
            favoritos.AccionBorrar()
            Privado(Of Favoritos)("goFavoritos").Hide()
        End Try
    End Sub

    <Fact>
    Public Sub Reproducir_desde_favoritos_abre_el_archivo_con_mayusculas_en_su_ruta()
        Dim video As String = Sistema.d_programa.Replace("\", "/") & "Videos/Alien.sh"
        Directory.CreateDirectory(Path.GetDirectoryName(video))
        File.WriteAllText(video, "#!/bin/sh" & vbLf & "touch ""$0.visto""" & vbLf)
        Process.Start("chmod", "+x " & video).WaitForExit()
        Caratula("Alien")
        m.lista.Rows(m.lista.Rows.Add()).Cells(m.ctitulo.Index).Value = "Alien"
        m.lista.Rows(0).Cells(m.cdir.Index).Value = video
        Dim favoritos As FavControl = Privado(Of Favoritos)("goFavoritos").MiFavControl
        Try
            favoritos.AddImg(video)
            favoritos.nombres.SelectedIndex = 0
            Pulsar(favoritos.btn_play)
            ' What main's timer does with the request (the whole tick also updates the toolbar).
            Dim ficha As String = favoritos.SOLICITUD_REPRODUCIR
            favoritos.SOLICITUD_REPRODUCIR = ""
            Using Contestar(Sub(f) If TypeOf f Is info_avanzada Then f.DialogResult = DialogResult.Yes)
                m.solicitar_cambios_favoritos("S_REPRODUCIR", ficha)
            End Using
            For i As Integer = 1 To 50
                If File.Exists(video & ".visto") Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.True(File.Exists(video & ".visto"))
        Finally
            favoritos.AccionBorrar()
        End Try
    End Sub

    <Fact>
    Public Sub Ver_oculta_y_muestra_sus_columnas()
        Dim opciones As ToolStripMenuItem() = {m.OPC_VER1, m.OPC_VER2, m.OPC_VER3, m.OPC_VER4, m.OPC_VER5, m.OPC_VER6, m.OPC_VER7}
        Dim estado As Boolean() = opciones.Select(Function(o) o.Checked).ToArray()
        Try
            m.MarcarTodasToolStripMenuItem.PerformClick()
            m.OPC_VER3.PerformClick()
            Assert.False(m.OPC_VER3.Checked)
            Assert.False(m.cformato.Visible)
            Assert.False(m.c12.Visible)
            Assert.True(m.ccalidad.Visible)

            m.DesmarcarTodasToolStripMenuItem.PerformClick()
            Assert.All(New DataGridViewColumn() {m.cestado, m.c5, m.cimagen, m.c14, m.clock, m.c2}, Sub(c) Assert.False(c.Visible))
            m.OPC_VER6.PerformClick()
            Assert.True(m.cprestada.Visible)
            Assert.True(m.c16.Visible)
        Finally
            For i As Integer = 0 To opciones.Length - 1
                If opciones(i).Checked <> estado(i) Then opciones(i).PerformClick()
            Next
        End Try
    End Sub

    <Fact>
    Public Sub Apariencia_marca_los_paneles_y_los_comentarios()
        Dim sinopsis As Boolean = m.btnPanelSinopsis.Checked
        Dim auxiliar As Boolean = m.btnPanelAuxiliar.Checked
        Dim comentarios As Boolean = m.OPC_ShowComentarios1.Checked
        Try
            m.btnHideAllPanels.PerformClick()
            Assert.False(m.btnPanelSinopsis.Checked Or m.btnPanelAuxiliar.Checked)
            m.btnPanelAuxiliar.PerformClick()
            Assert.True(m.btnPanelAuxiliar.Checked)
            m.btnShowAllPanels.PerformClick()
            Assert.True(m.btnPanelSinopsis.Checked And m.btnPanelAuxiliar.Checked)

            m.OPC_ShowComentarios2.PerformClick()
            Assert.NotEqual(comentarios, m.OPC_ShowComentarios1.Checked)
            m.OPC_ShowComentarios1.PerformClick()
            Assert.Equal(comentarios, m.OPC_ShowComentarios2.Checked)
        Finally
            m.btnPanelSinopsis.Checked = sinopsis
            m.btnPanelAuxiliar.Checked = auxiliar
        End Try
    End Sub

    <Fact>
    Public Sub Las_recomendaciones_por_titulo_incluyen_un_titulo_de_una_sola_palabra()
        Apartar(Sistema.d_recomendaciones)
        Directory.CreateDirectory(Sistema.d_recomendaciones.Replace("\", "/"))
        m.indicador_cuenta.Text = "[ANA]"
        File.WriteAllLines(Sistema.d_recomendaciones.Replace("\", "/") & "ANA.ini", {"El padrino parte II", "", "", "", "", ""})
        For Each titulo As String In {"Padrino", "Alien"}
            Caratula(titulo)
            Dim r As DataGridViewRow = m.lista.Rows(m.lista.Rows.Add())
            r.Cells("ctitulo").Value = titulo
            r.Cells("cestado").Value = "No vista"
            r.Cells("cdir").Value = ""
        Next
        Dim modos As RadioButton() = Privado(Of panelConfiguracion)("goCFG").Controls.Find("Recom_titulo", True)(0).Parent.Controls.OfType(Of RadioButton)().ToArray()
        Dim previo As RadioButton = modos.FirstOrDefault(Function(b) b.Checked)
        Dim recom As Favoritos = Privado(Of Favoritos)("goRecomendaciones")
        modos.Single(Function(b) b.Name = "Recom_titulo").Checked = True
        Try
            m.Recomendaciones(False)
            Assert.Equal({"PADRINO"}, recom.MiFavControl.nombres.Items.Cast(Of String)())
        Finally
            If previo IsNot Nothing Then previo.Checked = True
            recom.MiFavControl.AccionBorrar()
            recom.Hide()
        End Try
    End Sub

End Class
