Imports System.Reflection
Imports System.Windows.Forms
Imports JalnoNex

' The program's state lives in shared fields (Sistema) and its windows share one message loop,
' so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests that run the program on Sistema.voMain as the program builds it (never shown
''' unless a test shows it, so its grids count as hidden and the code takes the lista_filtrado
''' branches). Dispose logs out, empties main's grids and leaves the program folder as it was:
''' what the test added is deleted and what it set aside (Apartar) is put back.
''' </summary>
Public MustInherit Class Programa
    Implements IDisposable

    Protected ReadOnly m As main = Sistema.voMain
    Private Shared ReadOnly raiz As String = Sistema.d_programa.Replace("\", "/")
    Private ReadOnly antes As New HashSet(Of String)(Directory.GetFileSystemEntries(raiz, "*", SearchOption.AllDirectories))
    ' Set-aside files with their bytes, and folders (Nothing), to put back in Dispose.
    Private ReadOnly apartados As New List(Of KeyValuePair(Of String, Byte()))
    ' Modal windows that nobody answered (Contestar), which Dispose fails the test with; and the
    ' Contestar that watches for them while the test has none of its own running.
    Private Shared ReadOnly sinContestar As New List(Of String)
    Private ReadOnly vigia As Timer

    ' The settings file, which the program rewrites from many places, in the folder that the
    ' program's start always makes and guardar_config writes into.
    Protected Sub New()
        Apartar(Sistema.f_config)
        Directory.CreateDirectory(Sistema.d_config)
        vigia = Contestar(Sub(f)
                          End Sub)
    End Sub

    ''' <summary>Logs in an administrator on the default catalogue (GetNewBBDD("")).</summary>
    Protected Sub EntrarComoAdministrador()
        Sistema.LOGUEADO = True
        Sistema.CuentaAdministrador = True
        m.GetNewBBDD("")
    End Sub

    ''' <summary>Adds a film to lista_filtrado (the grid the code takes while main is hidden).</summary>
    Protected Function Fila(ByVal titulo As String, Optional ByVal bloqueo As String = "0") As DataGridViewRow
        Dim r As DataGridViewRow = m.lista_filtrado.Rows(m.lista_filtrado.Rows.Add())
        r.Cells("c4").Value = titulo
        r.Cells("c1").Value = bloqueo
        Return r
    End Function

    ''' <summary>Takes files or folders away for the test; Dispose puts them back as they were.</summary>
    Protected Sub Apartar(ByVal ParamArray rutas() As String)
        For Each ruta As String In rutas.Select(Function(r) r.Replace("\", "/").TrimEnd("/"c))
            If File.Exists(ruta) Then
                apartados.Add(New KeyValuePair(Of String, Byte())(ruta, File.ReadAllBytes(ruta)))
                File.Delete(ruta)
            ElseIf Directory.Exists(ruta) Then
                For Each d As String In {ruta}.Concat(Directory.GetDirectories(ruta, "*", SearchOption.AllDirectories))
                    apartados.Add(New KeyValuePair(Of String, Byte())(d, Nothing))
                Next
                For Each f As String In Directory.GetFiles(ruta, "*", SearchOption.AllDirectories)
                    apartados.Add(New KeyValuePair(Of String, Byte())(f, File.ReadAllBytes(f)))
                Next
                Directory.Delete(ruta, True)
            End If
        Next
    End Sub

    ''' <summary>A Private field of main (goCFG, goSkin…), which InternalsVisibleTo does not open.</summary>
    Protected Function Privado(Of T)(ByVal nombre As String) As T
        Return CType(GetType(main).GetField(nombre, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(m), T)
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        vigia.Dispose()
        Sistema.INICIADO = False
        Sistema.LOGUEADO = False
        Sistema.CuentaAdministrador = False
        Sistema.CuentaRate = Nothing
        m.lista.Rows.Clear()
        m.lista_filtrado.Rows.Clear()
        m.lista_aux.Rows.Clear()
        m.lista_imagenes.Items.Clear()
        For Each entrada As String In Directory.GetFileSystemEntries(raiz, "*", SearchOption.AllDirectories).Where(Function(e) Not antes.Contains(e)).OrderBy(Function(e) e, StringComparer.Ordinal)
            If Directory.Exists(entrada) Then
                Directory.Delete(entrada, True)
            ElseIf File.Exists(entrada) Then
                File.Delete(entrada)
            End If
        Next
        For Each a As KeyValuePair(Of String, Byte()) In apartados
            Directory.CreateDirectory(If(a.Value Is Nothing, a.Key, Path.GetDirectoryName(a.Key)))
            If a.Value IsNot Nothing Then File.WriteAllBytes(a.Key, a.Value)
        Next
        ' The windows the test let go are finalized now, not during a later test: Mono's stand-in
        ' browser engine resets its shared state whenever a WebBrowser is finalized, and a browser
        ' created just before then can no longer navigate.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Dim ventanas As String = String.Join(", ", sinContestar)
        sinContestar.Clear()
        If ventanas <> "" Then Assert.Fail("Unanswered modal windows, closed after 5 s: " & ventanas)
    End Sub

    ''' <summary>
    ''' Until disposed, a timer hands each visible window to responder, as the user would answer it
    ''' (a window already being answered is not handed again); a modal one still open after 5 s it
    ''' closes instead, so that nothing hangs, and the test fails (Dispose).
    ''' </summary>
    Protected Shared Function Contestar(ByVal responder As Action(Of Form)) As Timer
        Dim t As New Timer With {.Interval = 100}
        Dim ticks As New Dictionary(Of Form, Integer)
        Dim atendidas As New HashSet(Of Form)
        AddHandler t.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not f.Visible OrElse atendidas.Contains(f) Then Continue For
                    ticks(f) = If(ticks.ContainsKey(f), ticks(f), 0) + 1
                    If ticks(f) > 50 Then
                        If f.Modal Then
                            sinContestar.Add(f.GetType.Name)
                            f.Close()
                        End If
                        Continue For
                    End If
                    atendidas.Add(f)
                    Try
                        responder(f)
                    Finally
                        atendidas.Remove(f)
                    End Try
                Next
            End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>Raises a control's, window's or timer's protected On… (OnClick, OnLoad, OnTick…) as Windows does.</summary>
    Protected Shared Sub Lanzar(ByVal objeto As Object, ByVal evento As String)
        objeto.GetType.GetMethod(evento, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {GetType(EventArgs)}, Nothing).Invoke(objeto, {EventArgs.Empty})
    End Sub

    ''' <summary>A click by the user, also on a window never shown (where PerformClick does nothing).</summary>
    Protected Shared Sub Pulsar(ByVal control As Object)
        Lanzar(control, "OnClick")
    End Sub

    ''' <summary>A window's controls and all the controls inside them.</summary>
    Protected Shared Function Controles(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Controles(x)))
    End Function

    ''' <summary>A small cover of the catalogue: Imagenes\titulo\numero.jpg (one already there is set aside).</summary>
    Protected Sub Caratula(ByVal titulo As String, Optional ByVal numero As String = "001")
        Dim carpeta As String = Sistema.d_imagenes.Replace("\", "/") & titulo
        Apartar(carpeta & "/" & numero & ".jpg")
        Directory.CreateDirectory(carpeta)
        Using b As New Drawing.Bitmap(4, 4)
            b.Save(carpeta & "/" & numero & ".jpg", Drawing.Imaging.ImageFormat.Jpeg)
        End Using
    End Sub

End Class
