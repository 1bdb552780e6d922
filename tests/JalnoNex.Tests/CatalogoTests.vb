Imports System.Text
Imports System.Windows.Forms
Imports JalnoNex

' The catalogue jobs of the main window.
Public Class CatalogoTests
    Inherits Programa

    Private ReadOnly dirPelis As String = Sistema.d_programa & "PeliculasTest\"

    ' Starts with no catalogue and no backups.
    Public Sub New()
        Apartar(Sistema.d_def_bbdd, Sistema.d_backup)
        Sistema.CuentaRate = "99"
        EntrarComoAdministrador()
    End Sub

    Private Shared Function Registro(titulo As String, director As String, bloqueo As String) As String
        Return "<PELICULA id=""1"">" & vbCrLf & "<NOMBRE> " & titulo & " </NOMBRE>" & vbCrLf &
            "<PUNTUACION> No vista </PUNTUACION>" & vbCrLf & "<ACTORES>  </ACTORES>" & vbCrLf &
            "<DIRECTOR> " & director & " </DIRECTOR>" & vbCrLf & "<PAIS>  </PAIS>" & vbCrLf &
            "<GENERO>  </GENERO>" & vbCrLf & "<AÑO>  </AÑO>" & vbCrLf & "<CALIDAD> DVDRip </CALIDAD>" & vbCrLf &
            "<BLOQUEO> " & bloqueo & " </BLOQUEO>" & vbCrLf & "</PELICULA>" & vbCrLf & vbCrLf
    End Function

    Private Shared Sub Escribir(ruta As String, texto As String)
        Directory.CreateDirectory(Path.GetDirectoryName(ruta.Replace("\", "/")))
        File.WriteAllText(ruta, texto, New UTF8Encoding(True))
    End Sub

    ' Yes to info_avanzada, the first copy in SeleccionCopias.
    Private Shared Function ResponderDialogos() As Timer
        Return Contestar(Sub(f)
                             If TypeOf f Is SeleccionCopias Then
                                 CType(f, SeleccionCopias).CopiaSeleccionada.SelectedIndex = 0
                                 f.DialogResult = DialogResult.Yes
                             ElseIf TypeOf f Is info_avanzada Then
                                 f.DialogResult = DialogResult.Yes
                             End If
                         End Sub)
    End Function

    <Fact>
    Public Sub Los_videos_de_la_carpeta_son_filas_con_los_datos_del_catalogo()
        Escribir(dirPelis & "Alien.avi", "v")
        Escribir(dirPelis & "Blade Runner.mkv", "v")
        Escribir(dirPelis & "notas.txt", "t")
        Escribir(Sistema.f_bbdd, Registro("Alien", "Ridley Scott", "16"))

        m.CargarDirConcreto(dirPelis)

        Assert.Equal(2, m.lista.Rows.Count)
        Assert.Equal({"Alien", "Blade Runner"}, {m.lista("ctitulo", 0).Value, m.lista("ctitulo", 1).Value})
        Assert.Equal({"AVI", "MKV"}, {m.lista("cformato", 0).Value, m.lista("cformato", 1).Value})
        Assert.Equal("Ridley Scott", m.lista("cdirector", 0).Value)
        Assert.Equal("16", m.lista("clock_index", 0).Value)
        Assert.Equal("", m.lista("cdirector", 1).Value)
    End Sub

    <Fact>
    Public Sub Con_entradas_de_la_bbdd_los_titulos_sin_archivo_son_filas_ENTRADA_BBDD()
        Escribir(dirPelis & "Alien.avi", "v")
        Escribir(Sistema.f_bbdd, Registro("Alien", "Ridley Scott", "16") & Registro("Matrix", "Wachowski", "12"))
        Sistema.CuentaAdministrador = False
        m.CargarDirConcreto(dirPelis)
        Try
            m.btn_img_virtuales(True)

            Assert.Equal(2, m.lista.Rows.Count)
            Assert.Equal("Matrix", m.lista("ctitulo", 1).Value)
            Assert.Equal(Sistema.EXTENSION_IMAGEN, m.lista("cformato", 1).Value)
            Assert.Equal("Wachowski", m.lista("cdirector", 1).Value)
            Assert.Equal("AVI", m.lista("cformato", 0).Value)
        Finally
            m.btn_img_virtuales(False)
        End Try
    End Sub

    <Fact>
    Public Sub La_imagen_de_calificacion_sale_del_codigo_de_bloqueo()
        Assert.NotSame(m.rate16.Image, m.rateTP.Image)
        Assert.Same(m.rate99.Image, m.GetRateImage("99"))
        Assert.Same(m.rate16.Image, m.GetRateImage("16"))
        Assert.Same(m.rate07.Image, m.GetRateImage("07"))
        Assert.Same(m.rateTP.Image, m.GetRateImage("0"))
    End Sub

    <Fact>
    Public Sub La_caratula_por_defecto_es_la_que_marca_Defecto_ini()
        Escribir(Sistema.d_imagenes & "Alien\001.jpg", "1")
        Escribir(Sistema.d_imagenes & "Alien\002.jpg", "2")
        Assert.Equal(Path.GetFullPath(Sistema.d_imagenes & "Alien\001.jpg"), Path.GetFullPath(main.GetImagenDefecto("Alien")))

        m.SetImagenDefecto("alien", "002")

        Assert.Equal(Path.GetFullPath(Sistema.d_imagenes & "Alien\002.jpg"), Path.GetFullPath(main.GetImagenDefecto("Alien [DVDRip]")))
        Assert.Equal("002", m.GetNumImagenDefecto("Alien"))
    End Sub

    <Fact>
    Public Sub En_el_visor_de_caratulas_aplicar_deja_por_defecto_la_que_se_ve()
        Caratula("Alien", "001")
        Caratula("Alien", "002")
        Dim r As DataGridViewRow = Fila("Alien")
        For Each c As String In {"c5", "c8", "c11"}
            r.Cells(c).Value = ""
        Next
        r.Selected = True
        Using Contestar(Sub(f)
                            If TypeOf f Is VisorCaratulas Then
                                Pulsar(CType(f, VisorCaratulas).btn_next)
                                Pulsar(CType(f, VisorCaratulas).btn_apply)
                            End If
                        End Sub)
            m.ToolStripMenuItem6.PerformClick()
        End Using
        Assert.Equal("002", m.GetNumImagenDefecto("Alien"))
    End Sub

    <Fact>
    Public Sub Un_prestamo_pendiente_marca_el_titulo_como_prestado()
        Apartar(Sistema.f_prestamos)
        Escribir(Sistema.f_prestamos, "Alien|Ana|01/12/2024|15/12/2024|pendiente" & vbCrLf &
                                      "Blade Runner|Luis|01/11/2024|15/11/2024|terminado" & vbCrLf)
        Assert.True(m.Prestada("Alien [DVDRip]"))
        Assert.False(m.Prestada("Blade Runner"))
        Assert.False(m.Prestada("Matrix"))
    End Sub

    <Fact>
    Public Sub La_copia_de_seguridad_guarda_el_catalogo()
        Escribir(Sistema.f_bbdd, Registro("Alien", "Ridley Scott", "16"))
        Escribir(Sistema.d_sinopsis & "Alien.ini", "Texto")
        Using t As Timer = ResponderDialogos()
            m.HacerCopia()
        End Using

        Assert.StartsWith(Sistema.d_backup, Sistema.NewDirCopias)
        Assert.Equal(File.ReadAllText(Sistema.f_bbdd), File.ReadAllText(Sistema.NewDirCopias & "Datos\VideOrganizer.vdb"))
        Assert.Equal("Texto", File.ReadAllText(Sistema.NewDirCopias & "Sinopsis\Alien.ini"))
    End Sub

    <Fact>
    Public Sub Restaurar_una_copia_devuelve_su_catalogo()
        Escribir(Sistema.d_backup & "01.01.2025\Datos\VideOrganizer.vdb", Registro("Alien", "Ridley Scott", "16"))
        Escribir(Sistema.f_bbdd, Registro("Matrix", "Wachowski", "12"))
        Using t As Timer = ResponderDialogos()
            m.RestaurarCopia()
        End Using

        Assert.Contains("<NOMBRE> Alien </NOMBRE>", File.ReadAllText(Sistema.f_bbdd))
        Assert.DoesNotContain("Matrix", File.ReadAllText(Sistema.f_bbdd))
    End Sub

    <Fact>
    Public Sub Agregar_titulos_crea_una_entrada_BBDD_por_linea()
        Dim rtb As New RichTextBox With {.Text = "alien" & vbCr & "The Matrix"}
        m.BotonAddEntrada(rtb)

        Assert.Equal(2, m.lista.Rows.Count)
        Assert.Equal(2, m.lista_aux.Rows.Count)
        Assert.Equal("Alien", m.lista("ctitulo", 0).Value)
        Assert.Equal(Sistema.EXTENSION_IMAGEN, m.lista("cformato", 1).Value)
        Assert.Equal("The Matrix", m.lista_aux("a4", 1).Value)
        ' A mark standing alone between two words leaves no word repeated.
        m.BotonAddEntrada(New RichTextBox With {.Text = "tom . jerry"})
        Assert.Equal("Tom Jerry", m.lista("ctitulo", 2).Value)
    End Sub

    <Fact>
    Public Sub La_sinopsis_y_los_comentarios_se_separan_por_la_linea_de_guiones()
        Escribir(Sistema.d_sinopsis & "Alien.ini", "Un carguero." & vbCrLf & New String("-"c, 40) & vbCrLf & "Muy buena.")
        Fila("Alien")

        m.cargar_sinopsis(0)

        Assert.Equal("Un carguero.", m.tbSinopsis.Text)
        Assert.Equal("Muy buena.", m.tbComentarios.Text)
    End Sub

    <Fact>
    Public Sub Una_pelicula_por_encima_de_la_edad_de_la_cuenta_queda_bloqueada()
        Escribir(Sistema.d_sinopsis & "Alien.ini", "Un carguero.")
        Sistema.CuentaAdministrador = False
        Sistema.CuentaRate = "12"
        Fila("Alien", "18")

        Assert.True(m.fila_bloqueada_para_usuario_actual(0))
        m.cargar_sinopsis(0)
        Assert.Equal("El contenido de esta película esta bloqueado", m.tbSinopsis.Text)
    End Sub

    <Fact>
    Public Sub Calificar_las_filas_seleccionadas_cambia_su_codigo_en_las_dos_listas()
        m.BotonAddEntrada(New RichTextBox With {.Text = "Alien"})
        Fila("Alien").Selected = True

        m.bloquear_video("18")

        Assert.Equal("18", m.lista_filtrado("c1", 0).Value)
        Assert.Same(m.rate18.Image, m.lista_filtrado("c2", 0).Value)
        Assert.Equal("18", m.lista("clock_index", 0).Value)
    End Sub

    <Fact>
    Public Sub Borrar_lo_que_no_esta_en_la_lista_quita_sus_datos_caratulas_y_sinopsis()
        Escribir(Sistema.f_bbdd, Registro("Alien", "Ridley Scott", "16") & Registro("Matrix", "Wachowski", "12"))
        Escribir(Sistema.d_imagenes & "Alien\001.jpg", "1")
        Escribir(Sistema.d_imagenes & "Matrix\001.jpg", "1")
        Escribir(Sistema.d_sinopsis & "Matrix.ini", "Neo")
        m.BotonAddEntrada(New RichTextBox With {.Text = "Alien"})
        Sistema.INICIADO = True

        Using t As Timer = ResponderDialogos()
            m.DATOS_borrar_no_existente()
        End Using

        Assert.True(File.Exists(Sistema.d_imagenes & "Alien\001.jpg"))
        Assert.False(Directory.Exists(Sistema.d_imagenes & "Matrix"))
        Assert.False(File.Exists(Sistema.d_sinopsis & "Matrix.ini"))
        Assert.Contains("<NOMBRE> Alien </NOMBRE>", File.ReadAllText(Sistema.f_bbdd))
        Assert.DoesNotContain("Matrix", File.ReadAllText(Sistema.f_bbdd))
    End Sub

    ' A search that shows only lista's row filaLista, selected; renaming it (btn_changename) to
    ' nuevo gives the notices shown.
    Private Function RenombrarEnBusqueda(titulo As String, filaLista As Integer, nuevo As String) As List(Of String)
        Dim r As DataGridViewRow = Fila(titulo)
        r.Cells("c3").Value = m.lista("cdir", filaLista).Value
        r.Cells("c12").Value = "AVI"
        r.Selected = True
        Dim avisos As New List(Of String)
        Using Contestar(Sub(f)
                            If TypeOf f Is RenameBox Then
                                CType(f, RenameBox).nombre.Text = nuevo
                                f.DialogResult = DialogResult.OK
                            ElseIf TypeOf f Is info_avanzada Then
                                avisos.Add(CType(f, info_avanzada).info.Text)
                                f.DialogResult = DialogResult.Yes
                            End If
                        End Sub)
            Pulsar(m.btn_changename)
        End Using
        Return avisos
    End Function

    <Fact>
    Public Sub Renombrar_durante_una_busqueda_cambia_en_lista_la_fila_de_ese_archivo()
        Escribir(dirPelis & "Alien.avi", "v")
        Escribir(dirPelis & "Blade Runner.avi", "v")
        m.CargarDirConcreto(dirPelis)

        RenombrarEnBusqueda("Blade Runner", 1, "Blade Runner 2")

        Assert.True(File.Exists(dirPelis & "Blade Runner 2.avi"))
        Assert.Equal({"Alien", "Blade Runner 2"}, {m.lista("ctitulo", 0).Value, m.lista("ctitulo", 1).Value})
        Assert.Equal(dirPelis.Replace("\", "/") & "Blade Runner 2.avi", m.lista("cdir", 1).Value)

        ' In a folder named as the film, the folder keeps its name.
        Dim carpeta As String = dirPelis & "Alien\"
        Escribir(carpeta & "Alien.avi", "v")
        m.CargarDirConcreto(carpeta)
        RenombrarEnBusqueda("Alien", 0, "Aliens")
        Assert.Equal(carpeta.Replace("\", "/") & "Aliens.avi", m.lista("cdir", 0).Value)
        Assert.Equal(m.lista("cdir", 0).Value, m.lista_filtrado("c3", 0).Value)
    End Sub

    <Fact>
    Public Sub Renombrar_a_un_nombre_que_ya_existe_avisa_y_no_cambia_nada()
        Escribir(dirPelis & "Alien.avi", "v")
        Escribir(dirPelis & "Aliens.avi", "v")
        Escribir(Sistema.d_sinopsis & "Alien.ini", "Un carguero.")
        m.CargarDirConcreto(dirPelis)

        Assert.Equal({"No se pudo renombrar el archivo"}, RenombrarEnBusqueda("Alien", 0, "Aliens"))
        Assert.Equal("Alien", m.lista("ctitulo", 0).Value)
        Assert.True(File.Exists(Sistema.d_sinopsis & "Alien.ini"))
    End Sub

    <Fact>
    Public Sub En_el_visor_de_caratulas_borrar_la_caratula_101_deja_las_100_primeras_numeradas()
        EntrarComoAdministrador()
        For n As Integer = 1 To 101
            Caratula("Alien", n.ToString("000"))
        Next
        Dim r As DataGridViewRow = Fila("Alien")
        For Each c As String In {"c5", "c8", "c11"}
            r.Cells(c).Value = ""
        Next
        r.Selected = True
        Dim borrada As Boolean = False
        Using Contestar(Sub(f)
                            If TypeOf f Is VisorCaratulas And Not borrada Then
                                borrada = True
                                CType(f, VisorCaratulas).contador_actual.Value = 101
                                f.BeginInvoke(New Action(Sub()
                                                             Pulsar(CType(f, VisorCaratulas).btn_del)
                                                             f.Close()
                                                         End Sub))
                            ElseIf TypeOf f Is info_avanzada Then
                                f.DialogResult = DialogResult.Yes
                            End If
                        End Sub)
            m.ToolStripMenuItem6.PerformClick()
        End Using
        Dim caratulas As IEnumerable(Of String) = Directory.GetFiles(Sistema.d_imagenes.Replace("\", "/") & "Alien", "*.jpg").Select(Function(a) Path.GetFileName(a)).OrderBy(Function(a) a)
        Assert.Equal(Enumerable.Range(1, 100).Select(Function(n) n.ToString("000") & ".jpg"), caratulas)
    End Sub

    <Fact>
    Public Sub Añadir_un_genero_contenido_en_otro_de_la_celda_lo_añade()
        Dim r As DataGridViewRow = Fila("Titanic")
        r.Cells("c9").Value = "Drama romántico"
        r.Selected = True
        Using Contestar(Sub(f)
                            If TypeOf f Is GeneroSelector Then
                                CType(f, GeneroSelector).genero.Text = "Drama"
                                Pulsar(CType(f, GeneroSelector).btnOK1)
                            End If
                        End Sub)
            m.CambiarGenero()
        End Using
        Assert.Equal("Drama romántico, Drama", r.Cells("c9").Value)
    End Sub

End Class
