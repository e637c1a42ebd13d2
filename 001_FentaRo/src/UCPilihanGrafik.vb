''' <summary>
''' Draws a table's Column2 against its Column1 as bars, with the title and the titles of both
''' axes. FormPilihanGrafik hands it the table through DATAKIRIMAN. A value that is not a number
''' counts as 0.
''' </summary>
Public Class UCPilihanGrafik
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Set only by DATAKIRIMAN and read by OnPaint; with no table, nothing is drawn.
    ''' </summary>
    Private dt As DataTable = Nothing
    Private Judul, JudulSbX, JudulSbY As String

    Public Sub New()
        BackColor = Color.White
        DoubleBuffered = True
        ' Every position is worked out from Width and Height, so a resize repaints the whole
        ' control.
        ResizeRedraw = True
    End Sub

    Public Sub DATAKIRIMAN(ByVal dt As DataTable, ByVal Judul As String, ByVal JudulSbX As String, ByVal JudulSbY As String)
        Me.dt = dt
        Me.Judul = Judul
        Me.JudulSbX = JudulSbX
        Me.JudulSbY = JudulSbY
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Const PinggirArea As Integer = 50
        ' A 50-pixel margin on each side holds the titles and labels: a 300 by 200 control plots
        ' in 50,50 to 250,150, and one 100 pixels wide or less draws nothing.
        Dim Area As New Rectangle(PinggirArea, PinggirArea, Width - 2 * PinggirArea, Height - 2 * PinggirArea)
        If dt Is Nothing OrElse Area.Width <= 0 OrElse Area.Height <= 0 Then Exit Sub

        Dim g As Graphics = e.Graphics
        Dim Center As New StringFormat With {.Alignment = StringAlignment.Center}
        Dim Right As New StringFormat With {.Alignment = StringAlignment.Far}
        g.DrawString(Judul, New Font(Font, FontStyle.Bold), Brushes.Black, Width / 2, 10, Center)
        g.DrawString(JudulSbY, Font, Brushes.Black, Area.Left, Area.Top - 20, Center)
        g.DrawString(JudulSbX, Font, Brushes.Black, Area.Left + Area.Width / 2, Area.Bottom + 20, Center)
        g.DrawLine(Pens.Black, Area.Left, Area.Bottom, Area.Right, Area.Bottom)
        g.DrawLine(Pens.Black, Area.Left, Area.Top, Area.Left, Area.Bottom)

        Dim MaxValue As Double = 0
        For Each Row As DataRow In dt.Rows
            MaxValue = Math.Max(MaxValue, Val(Row(1).ToString))
        Next
        g.DrawString(MaxValue, Font, Brushes.Black, Area.Left - 2, Area.Top, Right)
        g.DrawString("0", Font, Brushes.Black, Area.Left - 2, Area.Bottom - Font.Height, Right)

        ' Each row gets an equal slot with a centred bar half as wide; with 200 pixels and 4 rows
        ' the second bar spans 112.5 to 137.5.
        Dim BarStep As Single = Area.Width / Math.Max(1, dt.Rows.Count)
        For i As Integer = 0 To dt.Rows.Count - 1
            ' 30 against a maximum of 60 in a 100-pixel plot gives 50 pixels; with no positive
            ' value every bar is flat.
            Dim BarHeight As Single = IIf(MaxValue > 0, Val(dt.Rows(i)(1).ToString) / MaxValue * Area.Height, 0)
            g.FillRectangle(Brushes.SteelBlue, Area.Left + i * BarStep + BarStep / 4, Area.Bottom - BarHeight, BarStep / 2, BarHeight)
            g.DrawString(dt.Rows(i)(0).ToString, Font, Brushes.Black, Area.Left + i * BarStep + BarStep / 2, Area.Bottom + 2, Center)
        Next
    End Sub
End Class
