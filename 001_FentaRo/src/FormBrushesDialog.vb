''' <summary>
''' Lets the user pick a brush from the CGraphics brush list, showing each brush twice: as small
''' swatches laid out in a grid in cpnCustom, and as wider swatches with their names stacked in
''' cpnWeb. The constructor disables the calling form and builds every swatch, and FormClosing
''' enables it again. Clicking a swatch reads the brush index back from the panel's name, stores
''' that brush in SelectedColor and closes with OK, while Cancel closes without setting it.
''' </summary>
Public Class FormBrushesDialog

    Dim CallerForm As Form = Nothing
    Dim BrushAR As ArrayList = CGraphics.BrushColorListAL
    Dim BrushNameAR As ArrayList = CGraphics.BrushColorNameListAL
    Public SelectedColor As Brush = Nothing

    Public Sub New(ByVal _CallerForm As Form)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CallerForm = _CallerForm
        ' The caller stays disabled until FormClosing runs, so every way of dismissing this dialog
        ' has to go through Close.
        CallerForm.Enabled = False

        Load_CustomColor()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FormBrushesDialog_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        If CallerForm IsNot Nothing Then
            CallerForm.Enabled = True
            CallerForm.BringToFront()
        End If

    End Sub

    Private Sub FormBrushesDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Load_CustomColor()

        cpnCustom.Controls.Clear()

        Dim PW As Single = cpnCustom.Width
        Dim nRowHeight As Single = cpnCustom.Height
        Dim nColWidth As Single = 20
        Dim nRowSpan As Single = 20
        Dim nWSpan As Single = 4
        Dim nHSpan As Single = 4
        Dim nColCount As Integer = Math.Floor(PW / (nColWidth + nWSpan))
        Dim nL As Single = 2
        Dim nT As Single = 2
        Dim TmpL As Single = nL
        Dim TmpT As Single = nT
        For iC As Integer = 0 To BrushAR.Count - 1

            Dim BImg As New Bitmap(CInt(nColWidth), CInt(nRowSpan))
            Dim g As Graphics = Graphics.FromImage(BImg)
            g.FillRectangle(CType(BrushAR.Item(iC), Brush), New Rectangle(0, 0, nColWidth, nRowSpan))
            Dim p As Panel = New Panel
            ' The loop index in the name is the only link back to the brush, because the click
            ' handler strips the "pnCustom" prefix and parses what remains.
            p.Name = "pnCustom" & iC
            p.Parent = cpnCustom
            p.Width = nColWidth
            p.Height = nRowSpan
            p.Left = TmpL
            p.Top = TmpT

            p.BackgroundImage = BImg
            p.BackgroundImageLayout = ImageLayout.Stretch
            AddHandler p.Click, AddressOf Me.pnCustomBoxColor_Click


            ' This checks whether the next 20-pixel swatch, placed 24 pixels further right, would
            ' pass the panel width. For example, with PW = 100 and TmpL = 74, the sum is 74 + 44 =
            ' 118, so the next swatch wraps to left 2, one row (24 pixels) down.
            If TmpL + nColWidth + nWSpan + nColWidth > PW Then
                TmpL = nL
                TmpT += nRowSpan + nHSpan
            Else
                TmpL += nColWidth + nWSpan
            End If


            g.Dispose()

        Next


        Dim bf As New Font("Arial", 10)

        Dim webW As Single = 60
        Dim webH As Single = 20
        TmpL = nL
        TmpT = nT
        ' This loop indexes BrushNameAR with the same index as BrushAR, so the two lists must
        ' share their order, and there must be a name for every brush.
        For iC As Integer = 0 To BrushAR.Count - 1

            Dim BImg As New Bitmap(CInt(webW), CInt(webH))
            Dim g As Graphics = Graphics.FromImage(BImg)
            g.FillRectangle(CType(BrushAR.Item(iC), Brush), New Rectangle(0, 0, webW, webH))
            Dim p As Panel = New Panel
            p.Name = "pnWeb" & iC
            p.Parent = cpnWeb
            p.Width = webW
            p.Height = webH
            p.Left = TmpL
            p.Top = TmpT

            p.BackgroundImage = BImg
            p.BackgroundImageLayout = ImageLayout.Stretch
            AddHandler p.Click, AddressOf Me.pnWebBoxColor_Click
            Dim lb As New Label
            lb.Name = "lbWeb" & iC
            lb.Parent = cpnWeb
            lb.Width = 200
            lb.Height = webH
            lb.Left = TmpL + webW + nWSpan
            lb.Top = TmpT
            lb.Text = BrushNameAR.Item(iC)

            ' Every named swatch gets a row of its own, each row 24 pixels below the last.
            TmpT += webH + nHSpan


            g.Dispose()

        Next
        bf.Dispose()

    End Sub

    Private Sub pnCustomBoxColor_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A panel named "pnCustom7" gives "7", which selects BrushAR item 7.
        SelectedColor = BrushAR.Item(CInt(CType(sender, Panel).Name.Replace("pnCustom", "")))
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub pnWebBoxColor_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A panel named "pnWeb3" likewise gives brush index 3 from the same list.
        SelectedColor = BrushAR.Item(CInt(CType(sender, Panel).Name.Replace("pnWeb", "")))
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
