Imports System.Drawing.Drawing2D

Namespace UICustomPanel
''' <summary>
''' Its base type and component container are declared in the designer-generated partial.
''' It paints its background as a gradient from BackgroundColor1 to BackgroundColor2 in the
''' direction of GradientMode (a background image, where one is set, is painted instead), and a
''' border in BorderColor where that is set.
''' </summary>
Class CustomPanel
    ''' <summary>
    ''' Each value selects a LinearGradientMode in OnPaintBackground: LinearHorisontal to
    ''' Horizontal, LinearVertical to Vertical, LinearDiagonal to ForwardDiagonal.
    ''' </summary>
    Public Enum EnumGradientMode
        LinearHorisontal
        LinearVertical
        LinearDiagonal
    End Enum

    Private _BackgroundColor1 As Color = Color.White
    Private _BackgroundColor2 As Color = Color.White
    ''' <summary>
    ''' Color.Empty means no border, because OnPaint tests IsEmpty; Color.Transparent is not empty
    ''' and still goes through the drawing call.
    ''' </summary>
    Private _BorderColor As Color = Color.Empty
    Private _GradientMode As EnumGradientMode = EnumGradientMode.LinearHorisontal

    Public Sub New()
        InitializeComponent()
        ' ResizeRedraw repaints the whole panel on resize, which is needed because the gradient is
        ' stretched across the full ClientRectangle; double buffering keeps the fill and border
        ' from flickering between passes.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property BackgroundColor1() As Color
        Get
            Return _BackgroundColor1
        End Get
        Set(ByVal value As Color)
            ' Each setter calls Invalidate so the new value shows on the next repaint without the
            ' caller asking.
            _BackgroundColor1 = value : Invalidate()
        End Set
    End Property

    Public Property BackgroundColor2() As Color
        Get
            Return _BackgroundColor2
        End Get
        Set(ByVal value As Color)
            _BackgroundColor2 = value : Invalidate()
        End Set
    End Property

    Public Property BorderColor() As Color
        Get
            Return _BorderColor
        End Get
        Set(ByVal value As Color)
            _BorderColor = value : Invalidate()
        End Set
    End Property

    Public Property GradientMode() As EnumGradientMode
        Get
            Return _GradientMode
        End Get
        Set(ByVal value As EnumGradientMode)
            _GradientMode = value : Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        ' A LinearGradientBrush cannot be built on a zero-width or zero-height rectangle, so those
        ' sizes fall back to the base painting, as a set BackgroundImage does.
        If BackgroundImage IsNot Nothing OrElse ClientRectangle.Width = 0 OrElse ClientRectangle.Height = 0 Then
            MyBase.OnPaintBackground(e)
            Exit Sub
        End If
        ' Horizontal is the default, so LinearHorisontal and any value not tested below both give
        ' a horizontal gradient.
        Dim Mode As LinearGradientMode = LinearGradientMode.Horizontal
        If _GradientMode = EnumGradientMode.LinearVertical Then Mode = LinearGradientMode.Vertical
        If _GradientMode = EnumGradientMode.LinearDiagonal Then Mode = LinearGradientMode.ForwardDiagonal
        Using Brush As New LinearGradientBrush(ClientRectangle, _BackgroundColor1, _BackgroundColor2, Mode)
            e.Graphics.FillRectangle(Brush, ClientRectangle)
        End Using
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' The base paint runs first, so the border is drawn over whatever it paints.
        MyBase.OnPaint(e)
        If _BorderColor.IsEmpty Then Exit Sub
        Using BorderPen As New Pen(_BorderColor)
            ' The minus one is needed because DrawRectangle with a one-pixel pen covers width plus
            ' one pixels; a 100 by 50 client gives 0,0,99,49, which ends on the last visible
            ' column and row.
            e.Graphics.DrawRectangle(BorderPen, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
        End Using
    End Sub
End Class
End Namespace
