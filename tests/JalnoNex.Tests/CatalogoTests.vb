Imports System.Text
Imports System.Windows.Forms
Imports JalnoNex

' The catalogue jobs of the main window, run on Sistema.voMain as the program builds it. The window
' is never shown (its Load would log in), so its grids count as hidden and the code takes the
' lista_filtrado branches where it asks lista.Visible.
Public Class CatalogoTests
    Implements IDisposable

    Private ReadOnly m As main = Sistema.voMain
    Private ReadOnly antes As String()
    Private ReadOnly dirPelis As String = Sistema.d_programa & "PeliculasTest\"

    Public Sub New()
        For Each d As String In {Sistema.d_def_bbdd, Sistema.d_backup}
            If Directory.Exists(d) Then Directory.Delete(d, True)
        Next
        antes = Directory.GetFileSystemEntries(Sistema.d_programa)
        Sistema.LOGUEADO = True
        Sistema.CuentaAdministrador = True
        Sistema.CuentaRate = "99"
        m.GetNewBBDD("")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Sistema.INICIADO = False
        Sistema.LOGUEADO = False
        Sistema.CuentaAdministrador = False
        Sistema.CuentaRate = Nothing
        Grid("lista").Rows.Clear()
        Grid("lista_filtrado").Rows.Clear()
        Grid("lista_aux").Rows.Clear()
        CType(m.Controls.Find("lista_imagenes", True)(0), ListBox).Items.Clear()
        Directory.Delete(Sistema.d_def_bbdd, True)
        For Each entrada As String In Directory.GetFileSystemEntries(Sistema.d_programa)
            If Not antes.Contains(entrada) Then
                If Directory.Exists(entrada) Then Directory.Delete(entrada, True) Else File.Delete(entrada)
            End If
        Next
    End Sub

    Private Function Grid(nombre As String) As DataGridView
        Return CType(m.Controls.Find(nombre, True)(0), DataGridView)
    End Function

    Private Function Celda(nombre As String, fila As Integer, columna As String) As Object
        Return Grid(nombre).Rows(fila).Cells(columna).Value
    End Function

    Private Function Imagen(nombre As String) As Drawing.Image
        Return CType(m.Controls.Find(nombre, True)(0), PictureBox).Image
    End Function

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

    ' Answers the program's modal dialogs: Yes to info_avanzada, the first copy in SeleccionCopias.
    Private Shared Function ResponderDialogos() As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If TypeOf f Is SeleccionCopias Then
                        CType(f.Controls.Find("CopiaSeleccionada", True)(0), ComboBox).SelectedIndex = 0
                        f.DialogResult = DialogResult.Yes
                    ElseIf TypeOf f Is info_avanzada Then
                        f.DialogResult = DialogResult.Yes
                    End If
                Next
            End Sub
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub Los_videos_de_la_carpeta_son_filas_con_los_datos_del_catalogo()
        Escribir(dirPelis & "Alien.avi", "v")
        Escribir(dirPelis & "Blade Runner.mkv", "v")
        Escribir(dirPelis & "notas.txt", "t")
        Escribir(Sistema.f_bbdd, Registro("Alien", "Ridley Scott", "16"))

        m.CargarDirConcreto(dirPelis)

        Dim l As DataGridView = Grid("lista")
        Assert.Equal(2, l.Rows.Count)
        Assert.Equal({"Alien", "Blade Runner"}, {Celda("lista", 0, "ctitulo"), Celda("lista", 1, "ctitulo")})
        Assert.Equal({"AVI", "MKV"}, {Celda("lista", 0, "cformato"), Celda("lista", 1, "cformato")})
        Assert.Equal("Ridley Scott", Celda("lista", 0, "cdirector"))
        Assert.Equal("16", Celda("lista", 0, "clock_index"))
        Assert.Equal("", Celda("lista", 1, "cdirector"))
    End Sub

    <Fact>
    Public Sub Con_entradas_de_la_bbdd_los_titulos_sin_archivo_son_filas_ENTRADA_BBDD()
        Escribir(dirPelis & "Alien.avi", "v")
        Escribir(Sistema.f_bbdd, Registro("Alien", "Ridley Scott", "16") & Registro("Matrix", "Wachowski", "12"))
        Sistema.CuentaAdministrador = False
        m.CargarDirConcreto(dirPelis)
        Try
            m.btn_img_virtuales(True)

            Assert.Equal(2, Grid("lista").Rows.Count)
            Assert.Equal("Matrix", Celda("lista", 1, "ctitulo"))
            Assert.Equal(Sistema.EXTENSION_IMAGEN, Celda("lista", 1, "cformato"))
            Assert.Equal("Wachowski", Celda("lista", 1, "cdirector"))
            Assert.Equal("AVI", Celda("lista", 0, "cformato"))
        Finally
            m.btn_img_virtuales(False)
        End Try
    End Sub

    <Fact>
    Public Sub La_imagen_de_calificacion_sale_del_codigo_de_bloqueo()
        Assert.NotSame(Imagen("rate16"), Imagen("rateTP"))
        Assert.Same(Imagen("rate99"), m.GetRateImage("99"))
        Assert.Same(Imagen("rate16"), m.GetRateImage("16"))
        Assert.Same(Imagen("rate07"), m.GetRateImage("07"))
        Assert.Same(Imagen("rateTP"), m.GetRateImage("0"))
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
    Public Sub Un_prestamo_pendiente_marca_el_titulo_como_prestado()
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

        Assert.Equal(2, Grid("lista").Rows.Count)
        Assert.Equal(2, Grid("lista_aux").Rows.Count)
        Assert.Equal("Alien", Celda("lista", 0, "ctitulo"))
        Assert.Equal(Sistema.EXTENSION_IMAGEN, Celda("lista", 1, "cformato"))
        Assert.Equal("The Matrix", Celda("lista_aux", 1, "a4"))
    End Sub

    <Fact>
    Public Sub La_sinopsis_y_los_comentarios_se_separan_por_la_linea_de_guiones()
        Escribir(Sistema.d_sinopsis & "Alien.ini", "Un carguero." & vbCrLf & New String("-"c, 40) & vbCrLf & "Muy buena.")
        Grid("lista_filtrado").Rows.Add()
        Grid("lista_filtrado").Rows(0).Cells("c4").Value = "Alien"
        Grid("lista_filtrado").Rows(0).Cells("c1").Value = "0"

        m.cargar_sinopsis(0)

        Assert.Equal("Un carguero.", m.Controls.Find("tbSinopsis", True)(0).Text)
        Assert.Equal("Muy buena.", m.Controls.Find("tbComentarios", True)(0).Text)
    End Sub

    <Fact>
    Public Sub Una_pelicula_por_encima_de_la_edad_de_la_cuenta_queda_bloqueada()
        Escribir(Sistema.d_sinopsis & "Alien.ini", "Un carguero.")
        Sistema.CuentaAdministrador = False
        Sistema.CuentaRate = "12"
        Grid("lista_filtrado").Rows.Add()
        Grid("lista_filtrado").Rows(0).Cells("c4").Value = "Alien"
        Grid("lista_filtrado").Rows(0).Cells("c1").Value = "18"

        Assert.True(m.fila_bloqueada_para_usuario_actual(0))
        m.cargar_sinopsis(0)
        Assert.Equal("El contenido de esta película esta bloqueado", m.Controls.Find("tbSinopsis", True)(0).Text)
    End Sub

    <Fact>
    Public Sub Calificar_las_filas_seleccionadas_cambia_su_codigo_en_las_dos_listas()
        m.BotonAddEntrada(New RichTextBox With {.Text = "Alien"})
        Dim f As DataGridView = Grid("lista_filtrado")
        f.Rows.Add()
        f.Rows(0).Cells("c4").Value = "Alien"
        f.Rows(0).Cells("c1").Value = "0"
        f.Rows(0).Selected = True

        m.bloquear_video("18")

        Assert.Equal("18", Celda("lista_filtrado", 0, "c1"))
        Assert.Same(Imagen("rate18"), Celda("lista_filtrado", 0, "c2"))
        Assert.Equal("18", Celda("lista", 0, "clock_index"))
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

End Class
