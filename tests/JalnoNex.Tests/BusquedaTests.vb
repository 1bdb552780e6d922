Imports System.Windows.Forms
Imports JalnoNex

' The search bar of the main window: the "Excluir…" searches (Contiene unchecked) and the synopsis field.
Public Class BusquedaTests
    Inherits Programa

    Public Sub New()
        Apartar(Sistema.d_def_bbdd)
        Sistema.CuentaRate = "99"
        EntrarComoAdministrador()
        For Each p As String() In {({"Alien", "1979", "16"}), ({"Blade Runner", "1982", "12"}), ({"Up", "2009", "0"}), ({"Zodiac", "2007", "18"})}
            Dim r As Integer = m.lista.Rows.Add()
            m.lista("ctitulo", r).Value = p(0)
            m.lista("caño", r).Value = p(1)
            m.lista("clock_index", r).Value = p(2)
        Next
        Sistema.INICIADO = True
    End Sub

    ' Leaves the search bar as it starts, with lista shown again.
    Public Overrides Sub Dispose()
        m.Contiene.Checked = True
        m.t_busq.SelectedIndex = 0
        m.btn_borrar_criterio()
        MyBase.Dispose()
    End Sub

    ' Fills the search bar and unchecks Contiene, which runs the search.
    Private Function Excluir(ByVal campo As Integer, ByVal condicion As Integer, ByVal texto As String) As String()
        m.t_busq.SelectedIndex = campo
        If condicion >= 0 Then m.t_condicionante.SelectedIndex = condicion
        m.busqueda.Text = texto
        m.Contiene.Checked = False
        Return m.lista_filtrado.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("c4").Value)).ToArray()
    End Function

    <Fact>
    Public Sub Excluir_los_años_mayores_deja_los_de_ese_año()
        Assert.Equal({"Alien", "Blade Runner"}, Excluir(5, 0, "1982"))
    End Sub

    <Fact>
    Public Sub Excluir_una_lista_de_calificaciones_deja_una_vez_cada_titulo_con_otra()
        Assert.Equal({"Alien", "Zodiac"}, Excluir(10, -1, "12,tp"))
    End Sub

    <Fact>
    Public Sub Tras_agregar_un_titulo_la_busqueda_en_la_sinopsis_recorre_toda_la_lista()
        Dim sinopsis As String() = {"Un carguero espacial.", "", "Un anciano y su casa.", ""}
        For r As Integer = 0 To 3
            m.lista("csinopsis", r).Value = sinopsis(r)
        Next
        m.BotonAddEntrada(New RichTextBox With {.Text = "Matrix"})
        m.OrdenarXTitulo()
        m.t_busq.SelectedIndex = 9
        m.busqueda.Text = "un "
        m.NewBusqueda()
        Assert.Equal({"Alien", "Up"}, m.lista_filtrado.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("c4").Value)))
    End Sub
End Class
