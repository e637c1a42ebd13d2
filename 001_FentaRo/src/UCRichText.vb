' Shows text in a rich text box with a painted line-number gutter beside it, turns markers of the
' form "#LN:id:title#" into clickable link labels, and offers copy, paste, search, export, print
' preview, font and colour through a context menu. Each paint of the gutter draws the numbers of
' the visible lines. The first paint with links enabled rewrites the markers to their titles and
' fills four parallel lists, one entry per line, which later paints read to place link labels.
' Clicking a link asks the host for the linked content by its ID, through the GetTextData
' delegate, and opens it in a new form. Scrolling repaints the gutter, so numbers and links follow
' the view.
Imports System.Windows.Forms

Public Class UCRichText
    ''' <summary>
    ''' Delegate untuk pengiriman teks ke form client, menggunakan datatype Object karena blm tahu mau dijadiin string atau apa
    ''' </summary>
    ''' <param name="DataID">ID dari data yg mau diambil datanya</param>
    ''' <returns>Object, harus di CTYPE kan dulu untuk dapat datanya</returns>
    ''' <remarks></remarks>
    Public Delegate Function GetTextData(DataID As Integer) As Object

    ''' <summary>
    ''' Delegate untuk pengiriman form child agar Ada tampilan di tab
    ''' </summary>
    ''' <param name="ChildForm">Form yang akan ditampilkan di tabControl</param>
    ''' <remarks></remarks>
    Public Delegate Sub SetChildForm(ChildForm As Form)

    ''' <summary>
    ''' The delimiter defaults to two line feeds and is only passed on to the print preview form;
    ''' either delegate may be Nothing.
    ''' </summary>
    Public Sub New(Optional DelimiterSplittingData As String = vbLf & vbLf, Optional IsDrawLink As Boolean = False, Optional AcceptorTextData As GetTextData = Nothing, Optional SearchText As String = "", Optional TitleText As String = Nothing, Optional vAcceptorChildForm As SetChildForm = Nothing)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.DelimiterSplittingData = DelimiterSplittingData
        Me.IsDrawLink = IsDrawLink
        Me.AcceptTextData = AcceptorTextData
        Me.SearchText = SearchText
        Me.TitleText = TitleText
        Me.AcceptorChildForm = vAcceptorChildForm
    End Sub

    Dim DelimiterSplittingData As String = Nothing
    Dim OriginalTextColor As Color = Nothing

    ''' <summary>
    ''' Opening of a link marker; a full marker reads "#LN:id:title#", and its title replaces it in
    ''' the text.
    ''' </summary>
    Dim _strMarkedLink As String = "#LN:"

    'Flag to draw link or not
    Private IsDrawLink As Boolean = False

    'Flag to identify if this Form has been loaded or not yet
    Private IsFormAlreadyLoad As Boolean = False

    'Flag to identify if the links have been calculated or not yet
    Private IsAlreadyCalculateLink As Boolean = False

    Private AcceptTextData As GetTextData

    ''' <summary>
    ''' These four lists are parallel and indexed by line number, with one entry per line. This one
    ''' holds the line's own index, or -1 for a line without a link. The others hold the pixel width
    ''' of the text before the marker, the title and the ID, or -1 and Nothing for a line without a
    ''' link.
    ''' </summary>
    Private ARLinkPositionLine As New ArrayList

    Private ARLinkPositionIndex As New ArrayList

    Private ARLinkTitle As New ArrayList

    Private ARLinkID As New ArrayList

    ''' <summary>
    ''' Highlighted in each form that a link click opens.
    ''' </summary>
    Private SearchText As String = Nothing

    ''' <summary>
    ''' When Nothing, export and print preview use the parent form's caption as the title.
    ''' </summary>
    Public TitleText As String = Nothing

    Private AcceptorChildForm As SetChildForm

    ''' <summary>
    ''' Paints the gutter once with a temporary Graphics. It also records the text colour that
    ''' searches pass to HighlightWords as the normal colour.
    ''' </summary>
    Private Sub UCRichText_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Using g As Graphics = pbNumber.CreateGraphics
            DrawRichTextBoxLineNumbers(g)
        End Using
        OriginalTextColor = txtContent.ForeColor
        IsFormAlreadyLoad = True
    End Sub

    Private Sub DrawRichTextBoxLineNumbers(ByRef g As Graphics)
        ' Content whose RTF string is at most 131 characters draws nothing, not even a cleared
        ' background.
        If txtContent.Rtf.Length <= 131 Then Exit Sub

        'get line width
        Dim y1 As Point
        Dim y2 As Point
        ' A missing line (index -1) gives Point.Empty, as on Windows; Mono's call throws on it.
        y1 = If(txtContent.GetFirstCharIndexFromLine(2) < 0, Point.Empty, txtContent.GetPositionFromCharIndex(txtContent.GetFirstCharIndexFromLine(2)))
        y2 = If(txtContent.GetFirstCharIndexFromLine(1) < 0, Point.Empty, txtContent.GetPositionFromCharIndex(txtContent.GetFirstCharIndexFromLine(1)))
        Dim LineWidth As Single = Math.Abs(y1.Y - y2.Y)
        If LineWidth <= 0 Then Exit Sub 'biar tdk bisa pembagian dgn 0

        'get the first visible line 
        Dim pos As New Point(0, CInt(g.VisibleClipBounds.Y + LineWidth / 3))
        Dim index As Integer = txtContent.GetCharIndexFromPosition(pos)
        Dim firstLine As Integer = txtContent.GetLineFromCharIndex(index)

        'get the y coordinate 
        Dim y As Integer = txtContent.GetPositionFromCharIndex(index).Y

        'draw numbers 
        g.Clear(Color.White)
        Dim i As Integer = firstLine
        Dim j As Single = 0
        Dim vFont As Font = txtContent.Font

        While j < g.VisibleClipBounds.Y + g.VisibleClipBounds.Height
            ' Number i goes on the row of zero-based line i - 1, so the display is one-based. With
            ' y 5, LineWidth 16 and firstLine 10, i = 10 lands at -9 (the partly hidden row above)
            ' and i = 11 lands at 7. The loop tests the previous j, so one number past the bottom
            ' is drawn.
            j = (y + 2 + LineWidth * (i - firstLine - 1))
            If i > 0 Then
                ' Right-aligns each number against the gutter's right edge.
                g.DrawString(i.ToString, vFont, Brushes.DarkGray, pbNumber.Width - g.MeasureString(i.ToString(), txtContent.Font).Width, j)
            End If
            i += 1
        End While

        ' Marker rewriting runs only once, because it changes the text and appends to the lists; a
        ' second run would append a further entry for every line.
        If IsDrawLink Then
            If IsAlreadyCalculateLink = False Then
                Calculate_Link()
                IsAlreadyCalculateLink = True
            End If

            If Me.ARLinkPositionLine.Count > 0 Then DrawLink(firstLine, index)
        End If
    End Sub

    ''' <summary>
    ''' Removes the old labels, then walks the lines from the first visible one. A running character
    ''' count plus BaseIndex lands near the end of line x, and that character's Y gives the label's
    ''' row.
    ''' </summary>
    Private Sub DrawLink(ByVal FirstLine As Integer, ByVal FirstIndex As Integer)
        txtContent.Controls.Clear()
        txtContent.Refresh()
        Dim vFont As Font = txtContent.Font
        Dim currentLengthText As Integer
        Dim lines = txtContent.Lines
        Dim BaseIndex As Integer = FirstIndex - 1
        currentLengthText = 0
        Dim vHeight As Single = Me.txtContent.DisplayRectangle.Height
        Dim vWidth As Single = Me.txtContent.DisplayRectangle.Width
        Dim LinkCount As Integer = 0

        Dim label As LinkLabel
        Dim ptPosition As Point
        Dim LinkTitle As String

        For x As Integer = FirstLine To lines.Length - 1
            currentLengthText += (lines(x).Length + 1)

            ' Needs an entry for every line, which Calculate_Link adds.
            If ARLinkPositionLine.Item(x) <> -1 Then
                ptPosition = txtContent.GetPositionFromCharIndex(BaseIndex + currentLengthText - 1)
                LinkTitle = ARLinkTitle.Item(x)
                'Tambah Di Form
                label = New LinkLabel
                label.Name = "LLLink" & x
                label.Tag = x
                label.Parent = Me.txtContent

                label.Font = vFont
                label.Text = LinkTitle
                label.ForeColor = Color.Blue
                label.BackColor = Color.Transparent
                ' The measured width of the text before the marker, less 10 pixels, puts the label
                ' over the title that replaced the marker.
                label.Left = ARLinkPositionIndex(x) - 10

                label.Top = ptPosition.Y
                label.Width = TextRenderer.MeasureText(LinkTitle, vFont).Width
                label.Height = vFont.Height

                label.Margin = New System.Windows.Forms.Padding(0)
                AddHandler label.Click, AddressOf Link_Click
                LinkCount += 1

                ' Stops once a label lands below the visible area, so only visible links and the
                ' first one past the bottom get labels.
                If ptPosition.Y > vHeight Then Exit Sub
            End If
        Next
    End Sub

    Private Sub Link_Click(sender As Object, e As EventArgs)
        ' Tag holds the line index, which selects the title and ID from the parallel lists; with
        ' no GetTextData delegate, the new form shows empty content.
        Dim vIndex As Integer = CType(sender, LinkLabel).Tag
        Dim vTitle As String = Me.ARLinkTitle.Item(vIndex)
        Dim vContent As String = CType(If(AcceptTextData IsNot Nothing, AcceptTextData(ARLinkID.Item(vIndex)), ""), String)

        Dim vForm As New FormShowText(Me.ParentForm, vTitle, vContent, True)
        vForm.WindowState = FormWindowState.Maximized
        vForm.Show()

        'JIka perlu pencarian
        CUIController.HighlightWords(vForm._UC.txtContent, SearchText, Color.Red, vForm._UC.txtContent.ForeColor, False, True, False, False)
    End Sub

    Private Sub Calculate_Link()
        Try
            Dim vFont As Font = txtContent.Font
            Dim currentLengthText As Integer = 0
            For NomorLine As Integer = 0 To txtContent.Lines.Length - 1
                ' A marker counts only with its closing "#" on the same line; a line whose marker
                ' is not closed there gets the entries of a line without a link.
                If System.Text.RegularExpressions.Regex.IsMatch(txtContent.Lines(NomorLine), _strMarkedLink & ".*#") Then
                    Dim MarkedLinkData As String = Nothing
                    Dim GabunganKata As String = Nothing
                    ' For the line "See #LN:12:Rule 5# here", GabunganKata becomes "See ".
                    ' MarkedLinkData reads "LN:12:Rule 5", starting just after the opening #, and
                    ' the split gives ID "12" and title "Rule 5". The line becomes "See Rule 5
                    ' here".
                    Dim MarkedLinkStartIndex As Integer = txtContent.Lines(NomorLine).IndexOf(_strMarkedLink)
                    For i As Integer = 0 To MarkedLinkStartIndex - 1
                        GabunganKata &= txtContent.Lines(NomorLine).Chars(i)
                    Next
                    Dim j As Integer = MarkedLinkStartIndex + 1
                    Do While txtContent.Lines(NomorLine).Chars(j) <> "#"
                        MarkedLinkData &= txtContent.Lines(NomorLine).Chars(j)
                        j += 1
                    Loop
                    Dim vSplit As String() = Split(MarkedLinkData, ":")
                    ' Replace acts on the whole text, so identical markers on other lines are
                    ' rewritten at once; Lines is reread on each pass, so later lines are checked
                    ' after the earlier rewrites.
                    txtContent.Text = txtContent.Text.Replace("#" & MarkedLinkData & "#", vSplit(2))
                    Me.ARLinkPositionLine.Add(NomorLine)
                    Me.ARLinkPositionIndex.Add(TextRenderer.MeasureText(GabunganKata, vFont).Width)
                    Me.ARLinkTitle.Add(vSplit(2))
                    Me.ARLinkID.Add(vSplit(1))
                Else
                    'No have link again
                    Me.ARLinkPositionLine.Add(-1)
                    Me.ARLinkPositionIndex.Add(-1)
                    Me.ARLinkTitle.Add(Nothing)
                    Me.ARLinkID.Add(Nothing)
                End If
                currentLengthText += (txtContent.Lines(NomorLine).Length + 1)
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub pbNumber_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pbNumber.Paint
        ' Every repaint, including the ones scrolling triggers, redraws the numbers and the link
        ' labels.
        DrawRichTextBoxLineNumbers(e.Graphics)
    End Sub

    Private Sub txtContent_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtContent.KeyUp
        ' Ctrl+F, checked on key release, opens the same search as the Find menu item.
        If e.Control = True Then
            If e.KeyValue = Keys.F Then
                Do_SearchText()
            End If
        End If
    End Sub

    Private Sub txtContent_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles txtContent.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Paste is hidden for read-only content. Copy is enabled only when the selection's RTF
            ' is longer than 49 characters, and the menu opens at the mouse pointer either way.
            If txtContent.ReadOnly = True Then
                PasteToolStripMenuItem.Visible = False
            Else
                PasteToolStripMenuItem.Visible = True
            End If
            If txtContent.SelectedRtf.Length > 49 Then
                CopyToolStripMenuItem.Enabled = True
                cmsResultText.Show()
                cmsResultText.Left = MousePosition.X
                cmsResultText.Top = MousePosition.Y
            Else
                CopyToolStripMenuItem.Enabled = False
                cmsResultText.Show()
                cmsResultText.Left = MousePosition.X
                cmsResultText.Top = MousePosition.Y
            End If
        End If
    End Sub

    Private Sub txtContent_Resize(sender As System.Object, e As System.EventArgs) Handles txtContent.Resize
    End Sub

    Private Sub txtContent_VScroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContent.VScroll
        pbNumber.Refresh()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        ' SendKeys reaches only the active window, which Mono does not know without a window manager.
        txtContent.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        txtContent.Paste()
    End Sub

    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        ' FormExports calls back Do_Export with the chosen format.
        Dim FormExports As New FormExports(Me.ParentForm, AddressOf Do_Export)
        FormExports.Show()
    End Sub

    Private Sub Do_Export(FormatType As CDefined.EExportType)
        ' Formats other than Excel and Word do nothing; the title is TitleText, or the parent
        ' form's caption when that is Nothing.
        Select Case FormatType
            Case CDefined.EExportType.Excel
                CExcel.TextToExcel(txtContent.Text, "$Sheet1", IIf(TitleText Is Nothing, Me.ParentForm.Text, TitleText), 0, "")
            Case CDefined.EExportType.Word
                CWord.TextToWord(txtContent.Text, IIf(TitleText Is Nothing, Me.ParentForm.Text, TitleText))
        End Select
    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        Dim vForm As New FormPrintMenu1(Me.ParentForm, txtContent.Text, IIf(TitleText Is Nothing, Me.ParentForm.Text, TitleText), Me.DelimiterSplittingData, txtContent.Font)
        vForm.Show()
        ' Once shown, the preview form is handed to the host, when a delegate was given, so the
        ' host can display it in its tabs.
        If AcceptorChildForm IsNot Nothing Then
            AcceptorChildForm.Invoke(vForm)
        End If
    End Sub

    Private Sub FontToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FontToolStripMenuItem.Click
        Dim FontDialog As New FontDialog
        FontDialog.Font = txtContent.Font
        If FontDialog.ShowDialog = DialogResult.OK Then
            txtContent.Font = FontDialog.Font
        End If
    End Sub

    Private Sub BackColorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackColorToolStripMenuItem.Click
        Dim ColorDialog As New ColorDialog
        ColorDialog.Color = txtContent.BackColor
        If ColorDialog.ShowDialog = DialogResult.OK Then
            txtContent.BackColor = ColorDialog.Color
        End If
    End Sub

    Private Sub TextColorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TextColorToolStripMenuItem.Click
        Dim ColorDialog As New ColorDialog
        ColorDialog.Color = txtContent.ForeColor
        If ColorDialog.ShowDialog = DialogResult.OK Then
            txtContent.ForeColor = ColorDialog.Color
            ' Later searches then pass the new colour as the normal text colour.
            OriginalTextColor = txtContent.ForeColor
        End If
    End Sub

    Private Sub Do_SearchText()

        Dim s As String = InputBox("Masukkan kata kunci", "Pencarian Kata")
        ' A cancelled or empty input does nothing; otherwise the number of matches that
        ' HighlightWords returns is reported.
        If s <> "" Then
            Dim k As Integer = CUIController.HighlightWords(txtContent, s, Color.Red, OriginalTextColor, False, True, False, False)
            MsgBox("Ditemukan " & k & " kata yang cocok", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub FindToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FindToolStripMenuItem.Click
        Do_SearchText()
    End Sub
End Class
