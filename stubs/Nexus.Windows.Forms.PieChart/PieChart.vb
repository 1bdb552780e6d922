' Sustituto del control de gráfico circular externo Nexus.Windows.Forms.PieChart (no se puede
' obtener aquí): pinta un gráfico circular en relieve con las porciones de Items, solo con las
' propiedades que ajusta la ventana de estadísticas.
Imports System.Drawing.Drawing2D

''' <summary>
''' Gráfico circular visto en perspectiva: una elipse superior repartida en porciones según su peso y
''' el lateral delantero con el grosor indicado. La porción bajo el ratón es la enfocada: se pinta con
''' los valores Focused* y muestra su ayuda emergente.
''' </summary>
Public Class PieChart
    Inherits Control

    Public Enum TextDisplayTypes
        Always
    End Enum

    ' Hueco que deja AutoSizePie entre el gráfico y los bordes del control.
    Private Const MARGEN As Single = 20
    ' Ángulo máximo, en radianes, entre dos puntos seguidos de un arco.
    Private Const PASO As Double = Math.PI / 90

    Private ReadOnly _items As PieChartItemCollection
    Private ReadOnly ayuda As New ToolTip
    Private enfocada As PieChartItem

    Private _radius As Single = 200
    Private _thickness As Single = 10
    Private _rotation As Single = 0
    Private _inclination As Single = CSng(Math.PI / 4)
    Private _autoSizePie As Boolean = False
    Private _showEdges As Boolean = True
    Private _textDisplayMode As TextDisplayTypes = TextDisplayTypes.Always
    Private _surfaceTransparency As Single = 0
    Private _focusedSurfaceTransparency As Single = 0
    Private _surfaceBrightness As Single = 0
    Private _focusedSurfaceBrightness As Single = 0
    Private _edgeBrightness As Single = 0
    Private _focusedEdgeBrightness As Single = 0

    Public Sub New()
        _items = New PieChartItemCollection(Me)
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public ReadOnly Property Items As PieChartItemCollection
        Get
            Return _items
        End Get
    End Property

    ''' <summary>Radio en píxeles; no cuenta mientras AutoSizePie esté activado.</summary>
    Public Property Radius As Single
        Get
            Return _radius
        End Get
        Set(ByVal value As Single)
            _radius = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Grosor del lateral en píxeles, visto de frente.</summary>
    Public Property Thickness As Single
        Get
            Return _thickness
        End Get
        Set(ByVal value As Single)
            _thickness = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Giro en radianes del comienzo de la primera porción, en el sentido de las agujas del reloj.</summary>
    Public Property Rotation As Single
        Get
            Return _rotation
        End Get
        Set(ByVal value As Single)
            _rotation = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Inclinación en radianes: cerca de 0 se ve de canto, en PI / 2 desde arriba.</summary>
    Public Property Inclination As Single
        Get
            Return _inclination
        End Get
        Set(ByVal value As Single)
            _inclination = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Ajusta el radio al tamaño del control.</summary>
    Public Property AutoSizePie As Boolean
        Get
            Return _autoSizePie
        End Get
        Set(ByVal value As Boolean)
            _autoSizePie = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Pinta el contorno de cada porción.</summary>
    Public Property ShowEdges As Boolean
        Get
            Return _showEdges
        End Get
        Set(ByVal value As Boolean)
            _showEdges = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Muestra el ToolTipText de la porción bajo el ratón.</summary>
    Public Property ShowToolTips As Boolean
        Get
            Return ayuda.Active
        End Get
        Set(ByVal value As Boolean)
            ayuda.Active = value
        End Set
    End Property

    ''' <summary>Always pinta el texto de cada porción sobre ella.</summary>
    Public Property TextDisplayMode As TextDisplayTypes
        Get
            Return _textDisplayMode
        End Get
        Set(ByVal value As TextDisplayTypes)
            _textDisplayMode = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Transparencia de las porciones, de 0 (opacas) a 1 (invisibles).</summary>
    Public Property SurfaceTransparency As Single
        Get
            Return _surfaceTransparency
        End Get
        Set(ByVal value As Single)
            _surfaceTransparency = value
            Invalidate()
        End Set
    End Property

    Public Property FocusedSurfaceTransparency As Single
        Get
            Return _focusedSurfaceTransparency
        End Get
        Set(ByVal value As Single)
            _focusedSurfaceTransparency = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Brillo de las porciones, de -1 (negro) a 1 (blanco); 0 deja su color.</summary>
    Public Property SurfaceBrightness As Single
        Get
            Return _surfaceBrightness
        End Get
        Set(ByVal value As Single)
            _surfaceBrightness = value
            Invalidate()
        End Set
    End Property

    Public Property FocusedSurfaceBrightness As Single
        Get
            Return _focusedSurfaceBrightness
        End Get
        Set(ByVal value As Single)
            _focusedSurfaceBrightness = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Brillo de los contornos frente al color de su porción, de -1 a 1.</summary>
    Public Property EdgeBrightness As Single
        Get
            Return _edgeBrightness
        End Get
        Set(ByVal value As Single)
            _edgeBrightness = value
            Invalidate()
        End Set
    End Property

    Public Property FocusedEdgeBrightness As Single
        Get
            Return _focusedEdgeBrightness
        End Get
        Set(ByVal value As Single)
            _focusedEdgeBrightness = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then ayuda.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ' Centro y semiejes de la elipse superior y altura visible del lateral.
    Private Sub medidas(ByRef cx As Single, ByRef cy As Single, ByRef rx As Single, ByRef ry As Single, ByRef alto As Single)
        Dim seno As Double = Math.Sin(_inclination)
        alto = CSng(_thickness * Math.Cos(_inclination))
        Dim r As Double = _radius
        If _autoSizePie Then
            r = Math.Min((Width - 2 * MARGEN) / 2, (Height - 2 * MARGEN - alto) / (2 * seno))
        End If
        rx = CSng(Math.Max(r, 0))
        ry = CSng(rx * seno)
        cx = Width / 2.0F
        cy = (Height - alto) / 2.0F
    End Sub

    ' Las porciones de peso positivo con su ángulo de comienzo y de fin. El comienzo de la primera
    ' queda entre 0 y 2 PI; cada fin es el comienzo de la siguiente.
    Private Function porciones() As List(Of KeyValuePair(Of PieChartItem, Double()))
        Dim lista As New List(Of KeyValuePair(Of PieChartItem, Double()))
        Dim total As Double = 0
        For Each item As PieChartItem In _items
            If item.Weight > 0 Then total += item.Weight
        Next
        If total <= 0 Then Return lista
        Dim a0 As Double = _rotation Mod (2 * Math.PI)
        If a0 < 0 Then a0 += 2 * Math.PI
        For Each item As PieChartItem In _items
            If item.Weight > 0 Then
                Dim a1 As Double = a0 + 2 * Math.PI * item.Weight / total
                lista.Add(New KeyValuePair(Of PieChartItem, Double())(item, New Double() {a0, a1}))
                a0 = a1
            End If
        Next
        Return lista
    End Function

    ' Puntos de la elipse superior de a0 a a1, bajados dy píxeles.
    Private Shared Function arco(ByVal a0 As Double, ByVal a1 As Double, ByVal cx As Single, ByVal cy As Single, ByVal rx As Single, ByVal ry As Single, ByVal dy As Single) As List(Of PointF)
        Dim puntos As New List(Of PointF)
        Dim n As Integer = Math.Max(2, CInt(Math.Ceiling((a1 - a0) / PASO)))
        For k As Integer = 0 To n
            Dim t As Double = a0 + (a1 - a0) * k / n
            puntos.Add(New PointF(CSng(cx + rx * Math.Cos(t)), CSng(cy + ry * Math.Sin(t) + dy)))
        Next
        Return puntos
    End Function

    ' f > 0 acerca el color al blanco y f < 0 al negro.
    Private Shared Function brillo(ByVal c As Color, ByVal f As Single, ByVal alfa As Integer) As Color
        f = Math.Max(-1, Math.Min(1, f))
        If f >= 0 Then
            Return Color.FromArgb(alfa, CInt(c.R + (255 - c.R) * f), CInt(c.G + (255 - c.G) * f), CInt(c.B + (255 - c.B) * f))
        End If
        Return Color.FromArgb(alfa, CInt(c.R * (1 + f)), CInt(c.G * (1 + f)), CInt(c.B * (1 + f)))
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim lista As List(Of KeyValuePair(Of PieChartItem, Double())) = porciones()
        If lista.Count = 0 Then Exit Sub
        Dim cx, cy, rx, ry, alto As Single
        medidas(cx, cy, rx, ry, alto)
        If rx <= 0 Then Exit Sub
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias

        For Each p As KeyValuePair(Of PieChartItem, Double()) In lista
            Dim foco As Boolean = p.Key Is enfocada
            Dim transparencia As Single = If(foco, _focusedSurfaceTransparency, _surfaceTransparency)
            Dim alfa As Integer = CInt(255 * (1 - Math.Max(0, Math.Min(1, transparencia))))
            Dim luz As Single = If(foco, _focusedSurfaceBrightness, _surfaceBrightness)
            Dim borde As Color = brillo(p.Key.Color, If(foco, _focusedEdgeBrightness, _edgeBrightness), 255)

            ' Solo se ve el lateral de la mitad delantera (seno positivo): de 0 a PI y de 2 PI a 3 PI.
            If alto > 0 Then
                For Each mitad As Double In New Double() {0, 2 * Math.PI}
                    Dim s As Double = Math.Max(p.Value(0), mitad)
                    Dim f As Double = Math.Min(p.Value(1), mitad + Math.PI)
                    If f > s Then
                        Dim lateral As List(Of PointF) = arco(s, f, cx, cy, rx, ry, 0)
                        Dim abajo As List(Of PointF) = arco(s, f, cx, cy, rx, ry, alto)
                        abajo.Reverse()
                        lateral.AddRange(abajo)
                        Using b As New SolidBrush(brillo(p.Key.Color, luz - 0.3F, alfa))
                            g.FillPolygon(b, lateral.ToArray)
                        End Using
                        If _showEdges Then
                            Using lapiz As New Pen(borde)
                                g.DrawPolygon(lapiz, lateral.ToArray)
                            End Using
                        End If
                    End If
                Next
            End If

            Dim cara As List(Of PointF) = arco(p.Value(0), p.Value(1), cx, cy, rx, ry, 0)
            cara.Insert(0, New PointF(cx, cy))
            Using b As New SolidBrush(brillo(p.Key.Color, luz, alfa))
                g.FillPolygon(b, cara.ToArray)
            End Using
            If _showEdges Then
                Using lapiz As New Pen(borde)
                    g.DrawPolygon(lapiz, cara.ToArray)
                End Using
            End If
        Next

        If _textDisplayMode = TextDisplayTypes.Always Then
            Using b As New SolidBrush(ForeColor), formato As New StringFormat
                formato.Alignment = StringAlignment.Center
                formato.LineAlignment = StringAlignment.Center
                For Each p As KeyValuePair(Of PieChartItem, Double()) In lista
                    Dim t As Double = (p.Value(0) + p.Value(1)) / 2
                    g.DrawString(p.Key.Text, Font, b, CSng(cx + 0.6 * rx * Math.Cos(t)), CSng(cy + 0.6 * ry * Math.Sin(t)), formato)
                Next
            End Using
        End If
    End Sub

    ' La porción cuya cara superior está bajo el punto, o Nothing.
    Private Function porcion_en(ByVal punto As Point) As PieChartItem
        Dim cx, cy, rx, ry, alto As Single
        medidas(cx, cy, rx, ry, alto)
        If rx <= 0 OrElse ry <= 0 Then Return Nothing
        Dim u As Double = (punto.X - cx) / rx
        Dim v As Double = (punto.Y - cy) / ry
        If u * u + v * v > 1 Then Return Nothing
        Dim t As Double = Math.Atan2(v, u)
        For Each p As KeyValuePair(Of PieChartItem, Double()) In porciones()
            ' El mismo punto de la elipse con el ángulo que cae en el tramo de la porción.
            For Each vuelta As Double In New Double() {-2 * Math.PI, 0, 2 * Math.PI, 4 * Math.PI}
                If t + vuelta >= p.Value(0) AndAlso t + vuelta < p.Value(1) Then Return p.Key
            Next
        Next
        Return Nothing
    End Function

    Private Sub enfocar(ByVal item As PieChartItem)
        If item Is enfocada Then Exit Sub
        enfocada = item
        ayuda.SetToolTip(Me, If(item Is Nothing, Nothing, item.ToolTipText))
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        enfocar(porcion_en(e.Location))
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        enfocar(Nothing)
    End Sub

End Class
