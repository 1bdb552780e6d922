' Sustituto del control de gráfico circular externo Nexus.Windows.Forms.PieChart (no se puede
' obtener aquí): porción del gráfico y colección de porciones, solo con lo que usa el programa.

''' <summary>
''' Una porción: su peso frente a la suma de todas, su color, el texto que se pinta sobre ella y el
''' que muestra la ayuda emergente.
''' </summary>
Public Class PieChartItem

    Public Sub New(ByVal weight As Double, ByVal color As Color, ByVal text As String, ByVal toolTipText As String)
        Me.Weight = weight
        Me.Color = color
        Me.Text = text
        Me.ToolTipText = toolTipText
    End Sub

    Public Property Weight As Double
    Public Property Color As Color
    Public Property Text As String
    Public Property ToolTipText As String

End Class

''' <summary>
''' Las porciones del gráfico, en el orden en que se pintan. Cada cambio vuelve a pintar el gráfico.
''' </summary>
Public Class PieChartItemCollection
    Inherits System.Collections.ObjectModel.Collection(Of PieChartItem)

    Private ReadOnly grafico As PieChart

    Friend Sub New(ByVal grafico As PieChart)
        Me.grafico = grafico
    End Sub

    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As PieChartItem)
        MyBase.InsertItem(index, item)
        grafico.Invalidate()
    End Sub

    Protected Overrides Sub ClearItems()
        MyBase.ClearItems()
        grafico.Invalidate()
    End Sub

End Class
