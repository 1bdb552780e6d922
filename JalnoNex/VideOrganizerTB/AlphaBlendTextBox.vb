Imports System.ComponentModel

''' <summary>
''' TextBox whose background is its BackColor laid with the opacity BackAlpha over what lies
''' behind it (the parent's background and painting), so the skin shows through the box.
''' BackAlpha goes from 0 (only the text is drawn over the skin) to 100 (plain BackColor).
''' </summary>
''' <remarks>
''' BackColor here is the box's own colour, without the opacity, as the skins save and load it.
''' The control underneath holds that colour with the alpha of BackAlpha, and its own painting
''' lays it over the parent painted by OnPaintBackground.
''' </remarks>
Public Class AlphaBlendTextBox
    Inherits TextBox

    Private _backAlpha As Integer = 100
    Private _backColor As Color

    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        _backColor = MyBase.BackColor
    End Sub

    ''' <summary>
    ''' Opacity of the background in percent, 0 to 100.
    ''' </summary>
    <DefaultValue(100)>
    Public Property BackAlpha As Integer
        Get
            Return _backAlpha
        End Get
        Set(ByVal value As Integer)
            _backAlpha = value
            aplicarFondo()
        End Set
    End Property

    Public Shadows Property BackColor As Color
        Get
            Return _backColor
        End Get
        Set(ByVal value As Color)
            _backColor = value
            aplicarFondo()
        End Set
    End Property

    Private Sub aplicarFondo()
        MyBase.BackColor = Color.FromArgb(_backAlpha * 255 \ 100, _backColor)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        If _backAlpha >= 100 OrElse Parent Is Nothing Then
            MyBase.OnPaintBackground(e)
            Exit Sub
        End If
        ' What lies behind the box is the parent's background and painting at this place, so the
        ' parent is drawn here moved by the box's location. Only that is drawn: the box's own
        ' painting then lays the BackColor over it once, with its alpha.
        Dim estado As Drawing2D.GraphicsState = e.Graphics.Save()
        e.Graphics.TranslateTransform(-Left, -Top)
        Dim clip As Rectangle = e.ClipRectangle
        clip.Offset(Left, Top)
        ' The PaintEventArgs is not disposed: the Graphics is the caller's.
        Dim pe As New PaintEventArgs(e.Graphics, clip)
        InvokePaintBackground(Parent, pe)
        InvokePaint(Parent, pe)
        e.Graphics.Restore(estado)
    End Sub

End Class
