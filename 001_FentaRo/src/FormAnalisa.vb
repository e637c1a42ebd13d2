' Compares a chosen surah, or one page of its verses, in two modes picked from cbbAnalisa. One
' mode counts letter groups in the Arabic text and the other counts words in a translation. Each
' run fills the DGV grid and dtGraphic, then draws a bar chart into a new bitmap inside pnGraphic
' and shows the text in a lazily created UCRichText, where the selected grid row can be
' highlighted. Load_Analisa is the single entry point, and the surah, verse, page-size, option and
' page-link controls all re-enter it. IsFormAlreadyLoad and IsProcessBeingLoad stop those handlers
' from firing while Load and Load_NomorAyat fill the controls. The paging fields CurrentPage,
' PageCount and htLinkClick are shared by all three text loaders.
Imports System.Data.OleDb
Imports System.Text


Public Class FormAnalisa
    ''' <summary>
    ''' The form that opened this one; it is enabled and brought forward again when this form
    ''' closes.
    ''' </summary>
    Private CallerForm As Form = Nothing
    ''' <summary>
    ''' Set through SetChildForm, which is passed as a callback to UCRichText; Activated keeps this
    ''' form in front.
    ''' </summary>
    Private ChildForm As Form = Nothing

    ''' <summary>
    ''' Rows of HurufGroup from the letter mode. HighLightWords and the word mode's Clear both
    ''' expect it to exist already, which holds because Load always runs the letter mode first.
    ''' </summary>
    Private dtMain As DataTable = Nothing
    ''' <summary>
    ''' Two columns, a label and a count, one row per bar; the parameterless Load_Graphic redraws
    ''' from it after a style change.
    ''' </summary>
    Private dtGraphic As DataTable = Nothing

    ''' <summary>
    ''' False until Load finishes, so control events raised while the form fills itself do not start
    ''' an analysis.
    ''' </summary>
    Private IsFormAlreadyLoad As Boolean = False
    ''' <summary>
    ''' One-based surah number from the caller; Load turns it into a combo index by subtracting one.
    ''' </summary>
    Private SelSurahID As Integer = 0
    ''' <summary>
    ''' One-based page of verses shown when "(Semua)" is selected; the page links, the page-size
    ''' handler and Load_NomorAyat change it.
    ''' </summary>
    Private CurrentPage As Integer = 1
    ''' <summary>
    ''' Keys are page numbers already visited, whose links Create_Page colours differently; page 1
    ''' counts as visited after each surah load.
    ''' </summary>
    Private htLinkClick As New Hashtable
    ''' <summary>
    ''' Number of page links, recomputed as total verses divided by page size, rounded up, each time
    ''' a page is loaded.
    ''' </summary>
    Private PageCount As Integer = 1
    ''' <summary>
    ''' Added times 10 to the base point size of the text box (20 in letter mode, 10 in word mode);
    ''' Zoom changes it in steps of 0.2.
    ''' </summary>
    Private ScalingFactor As Single = 0.0
    Private Enum EZoomType
        ZoomIn = 0
        ZoomOut = 1
    End Enum
    ''' <summary>
    ''' True only while Load_NomorAyat sets nudPageSplit, so the ValueChanged handler does not run
    ''' an analysis with a stale verse list.
    ''' </summary>
    Private IsProcessBeingLoad As Boolean = False
    ''' <summary>
    ''' Mirrors cbAutoHighlight; when False, selecting a grid row clears colours and highlighting
    ''' waits for the link.
    ''' </summary>
    Private IsAutoHighLight As Boolean = True

    ''' <summary>
    ''' Created on first use by Load_Surah or Load_Terjemah and then reused for both modes.
    ''' </summary>
    Private _UCSuratArabic As UCRichText = Nothing

    'GRAPIX
    Private GraphicFontDataX As New Font("Arial", 20)
    ' The analysis whose default GraphicFontDataX was last given; a font chosen from the graph menu
    ' stays until the analysis changes.
    Private GraphicFontDataXAnalisa As String = Nothing
    Private GraphicFontDataY As New Font("Arial", 6)
    Private GraphicFontLegendX As New Font("Arial", 10)
    Private GraphicFontLegendY As New Font("Arial", 10)

    Private GraphicTextColorDataX As Brush = Brushes.Black
    Private GraphicTextColorDataY As Brush = Brushes.Black
    Private GraphicTextColorLegendX As Brush = Brushes.Blue
    Private GraphicTextColorLegendY As Brush = Brushes.Blue
    Private GraphicTextColorValueY As Brush = Brushes.Green

    Private GraphicColorLineX As Pen = Pens.Black
    Private GraphicColorLineY As Pen = Pens.Black
    ''' <summary>
    ''' Bar width in pixels, set through the numeric input box; bars are centred on their tick.
    ''' </summary>
    Private GraphicBarWidth As Single = 10.0F
    Private GraphicBarColor As Brush = Brushes.Navy
    ''' <summary>
    ''' The last drawn graph, kept for Save to Image and released before the next one is drawn.
    ''' </summary>
    Private CurrentGraphicBitmap As Bitmap = Nothing
    ''' <summary>
    ''' Holds CurrentGraphicBitmap as its background inside pnGraphic; released together with the
    ''' bitmap.
    ''' </summary>
    Private CurrentGraphicPanel As Panel = Nothing

    ''' <summary>
    ''' The caller stays the owner of SelectedSurahID's meaning: it must be the one-based surah
    ''' number matching the combo order.
    ''' </summary>
    Public Sub New(ByVal _CallerForm As Form, _
                   ByVal SelectedSurahID As Integer)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CallerForm = _CallerForm
        SelSurahID = SelectedSurahID
    End Sub
    ''' <summary>
    ''' A disabled child cannot be activated, so it is enabled just long enough to be brought to the
    ''' front and then disabled again; an enabled child is simply activated.
    ''' </summary>
    Private Sub FormAnalisa_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If ChildForm IsNot Nothing Then
            If ChildForm.Enabled = False Then
                ChildForm.Enabled = True
                ChildForm.BringToFront()
                ChildForm.Enabled = False
            Else
                ChildForm.Activate()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Callback passed to UCRichText so a form it opens becomes ChildForm.
    ''' </summary>
    Private Sub SetChildForm(ByVal F As Form)
        ChildForm = F
    End Sub
    ''' <summary>
    ''' The flag is cleared before the caller is re-enabled.
    ''' </summary>
    Private Sub FormAnalisa_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CUIController.IsStopLooping = False 'Biar Muncul Dulu
        If CallerForm IsNot Nothing Then
            CallerForm.Enabled = True
            CallerForm.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the analysis list and surah list must be filled before the verse list, and
    ''' the verse list before Load_Analisa reads the verse count, page size and selection.
    ''' </summary>
    Private Sub FormAnalisa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'GRAPHIC
        Load_cbbAnalisa()

        Load_NamaSurat()
        ' Assumes SuratHeader rows come back in surah-number order starting at 1, so index =
        ' number - 1; other methods use SelectedIndex + 1 the other way.
        cbbSurah.SelectedIndex = SelSurahID - 1
        Load_NomorAyat(SelSurahID)

        ' Called directly because the SelectedIndexChanged handlers ignore events until
        ' IsFormAlreadyLoad is set on the next line.
        Load_Analisa()
        IsFormAlreadyLoad = True

        'GRAPH
        pnGraphic.Refresh()

    End Sub
    Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' The two item texts are compared literally in Load_Analisa, Load_Graphic, HighLightWords and
    ''' Load_Graphic's default-font choice, so renaming one here needs the same change there.
    ''' </summary>
    Private Sub Load_cbbAnalisa()
        cbbAnalisa.Items.Clear()
        cbbAnalisa.Items.Add("Distribusi Huruf Hijaiyah")
        cbbAnalisa.Items.Add("Analisa Distribusi Kata")
        cbbAnalisa.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Binds the surah combo to a table whose display text is "number - name" and whose value is
    ''' the number.
    ''' </summary>
    Private Sub Load_NamaSurat()
        Dim SQL As String = "SELECT NomorSurat,CONCAT(CSTR(NomorSurat),' - ',NamaSurat) as NamaSurat FROM SuratHeader"
        Dim dt As New DataTable
        dt = CCommand.ExecDataAdapter(SQL, False, False, Nothing)

        'MasterDetail
        Me.cbbSurah.ValueMember = "NomorSurat"
        Me.cbbSurah.DisplayMember = "NamaSurat"
        Me.cbbSurah.DataSource = dt
    End Sub
    ''' <summary>
    ''' Resets paging to page 1 with only page 1 marked visited, then fills the verse combo with
    ''' "(Semua)" followed by 1..JumlahAyat, so verse n sits at index n and Items.Count - 1 is the
    ''' verse count.
    ''' </summary>
    Private Sub Load_NomorAyat(ByVal NomorSurat As Integer)
        CurrentPage = 1
        htLinkClick.Clear()
        htLinkClick.Add(1, 1)

        cbbAyat.Items.Clear()
        CUIController.IsStopLooping = True
        Dim JumlahAyat As Integer = Get_JumlahAyat(NomorSurat)
        cbbAyat.Items.Add("(Semua)")
        For iAyat As Integer = 1 To JumlahAyat
            cbbAyat.Items.Add(iAyat)
        Next

        ' nudPageSplit's maximum is the verse count and its value is 10, or the count when a surah
        ' has fewer than 10 verses; e.g. a surah of 7 verses gives maximum 7 and value 7.
        IsProcessBeingLoad = True 'Because Affect Other
        nudPageSplit.Maximum = JumlahAyat
        If nudPageSplit.Maximum < 10 Then
            nudPageSplit.Value = nudPageSplit.Maximum
        Else
            nudPageSplit.Value = 10
        End If
        IsProcessBeingLoad = False

        ' Items.Clear left the index at -1, so this assignment always raises SelectedIndexChanged,
        ' which reruns the analysis once the form is loaded.
        cbbAyat.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Builds the query by concatenating the integer number.
    ''' </summary>
    Private Function Get_JumlahAyat(ByVal NomorSurat As Integer) As Integer
        Return CCommand.ExecScalar("SELECT JumlahAyat FROM SuratHeader WHERE NomorSurat=" & NomorSurat, "")
    End Function


    ''' <summary>
    ''' Letter-group mode: for each HurufGroup row, counts every comma-separated form in its
    ''' CharText across the verses of the selected verse or current page, writes the count into the
    ''' grid's extra column and dtGraphic, then draws the graph, loads the Arabic text and
    ''' optionally highlights. Any exception is shown in a message box and stops the run.
    ''' </summary>
    Private Sub Analisa_DistribusiHurufHijaiyah()
        Try
            'BERSIH2
            DGV.DataSource = Nothing 'Clear
            If _UCSuratArabic IsNot Nothing Then
                _UCSuratArabic.txtContent.Text = ""
            End If
            pnGraphic.Controls.Clear() 'OK GRAPHIC BERSIH DULU

            Dim Ayat As Integer
            ' Subtracting one removes "(Semua)", giving the verse count filled in by
            ' Load_NomorAyat.
            Dim TotalAyat As Integer = cbbAyat.Items.Count - 1 'Jumlah Ayat (Minus Semua=1) (Jadi : IsProcessBeingLoad False)
            Dim Per As Integer = nudPageSplit.Value

            Dim AyatStart As Integer = 0
            Dim AyatEnd As Integer = 0
            Dim AyatCount As Integer = 0

            If cbbAyat.Text <> "(Semua)" Then
                AyatStart = cbbAyat.SelectedItem
                AyatEnd = cbbAyat.SelectedItem
            Else
                ' Example: 286 verses with Per = 10 gives PageCount 29; page 29 then covers verses
                ' 281 to 290, clipped below to 286.
                PageCount = Math.Ceiling(TotalAyat / Per)
                Create_Page()
                Application.DoEvents()
                AyatStart = (CurrentPage - 1) * Per + 1
                AyatEnd = CurrentPage * Per
                ' Clips the last page to the verse count; earlier pages always hold exactly Per
                ' verses.
                AyatEnd = IIf(TotalAyat < AyatEnd, TotalAyat, AyatEnd)
            End If

            Dim NomorSurat As Integer = cbbSurah.SelectedIndex + 1

            ' Column order matters: index 2 is the character code, 3 the font id, 4 the
            ' comma-separated forms searched in the text.
            Dim SQL As String = "SELECT HurufGroupID,HurufGroupName,CSTR(DefaultChar),FontID,CharText FROM HurufGroup ORDER BY HurufGroupID"
            dtMain = New DataTable
            dtMain = CCommand.ExecDataAdapter(SQL, False, False, Nothing)
            ' Becomes grid column 5, where each row's count is written in the loop below.
            dtMain.Columns.Add("Jumlah Huruf") 'KOLOM TAMBAHAN

            'dtGraphic
            DGV.DataSource = dtMain
            DGV.Columns(0).Visible = False
            DGV.Columns(0).Width = 50
            DGV.Columns(1).Width = 50
            DGV.Columns(1).HeaderText = "Nama Huruf"
            DGV.Columns(2).Width = 70
            DGV.Columns(2).HeaderText = "Karakter"
            DGV.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGV.Columns(3).Visible = False
            DGV.Columns(4).Visible = False

            'GRAPH
            dtGraphic = New DataTable
            dtGraphic.Columns.Add("Karakter")
            dtGraphic.Columns.Add("Jumlah Huruf")
            Dim LimitAyat As String = ""
            ' Verse number (column 0) is read back to tell verse 1 apart when the opening phrase
            ' is left out.
            Dim SQLIsiSurat As String = "SELECT Ayat,IsiSurat FROM SuratIsi2 WHERE IDSurat=" & NomorSurat
            Dim FiltAyat As String = Nothing
            If cbbAyat.Text <> "(Semua)" Then
                FiltAyat = " AND Ayat=" & cbbAyat.Text
            Else
                FiltAyat = " AND (Ayat BETWEEN " & AyatStart & " AND " & AyatEnd & ")"
            End If
            LimitAyat = SQLIsiSurat & FiltAyat

            Dim F1 As New Font("HQPB1", 20) 'Huruf Baru
            Dim F2 As New Font("HQPB2", 20) '65 - 122

            Dim i As Integer = 0
            ' Row count of the letter-group table; the loop, the progress bar and the final total
            ' all index by it.
            Dim JumlahHurufTotal As Integer = dtMain.Rows.Count 'DGV.Rows.Count

            'GRAPHIX1
            Dim Col As Integer = 0

            Dim JumlahHurufTotal2 As Integer = 0


            ProgressBar1.Visible = True
            lbStatus.Visible = True
            lbStatus.Text = "Finding Character Count ..."
            ' The verse query runs again for each letter group, and DoEvents at the end of each
            ' pass keeps the form painting and responsive.
            For iRow As Integer = 0 To JumlahHurufTotal - 1
                ' Percentage done; e.g. row index 2 of 30 groups gives 3 / 30 * 100 = 10.
                ProgressBar1.Value = (iRow + 1) / JumlahHurufTotal * 100

                'GRAPHIC1
                Dim DRGraphic As DataRow = Nothing
                DRGraphic = dtGraphic.NewRow


                ' FontID 1 picks the first font, any other value the second; the shown glyph is
                ' the byte code in column 2 turned into a character.
                DGV.Rows(iRow).Cells(2).Style.Font = IIf(dtMain.Rows(iRow).Item(3) = 1, F1, F2)
                DGV.Rows(iRow).Cells(2).Value = Chr(CByte(dtMain.Rows(iRow).Item(2)))
                ' The graph label is the group's CharText read back from grid column 4.
                DRGraphic.Item(0) = DGV.Rows(iRow).Cells(4).Value

                Dim dt2 As New DataTable
                dt2 = CCommand.ExecDataAdapter(LimitAyat, False, False, Nothing)

                Dim Ketemu1 As Integer = 0
                For iRow2 As Integer = 0 To dt2.Rows.Count - 1
                    If cbDenganBismilah.Checked = False Then
                        ' Without the option, verse 1 has the phrase removed before three
                        ' diacritic marks are stripped, because the stored phrase still carries
                        ' those marks; other verses are only stripped. IIf evaluates both branches
                        ' every time.
                        Dim Pecah As String() = Split(dtMain.Rows(iRow).Item(4), ",")
                        For iPecah As Integer = 0 To Pecah.Length - 1
                            'TANPA BISM
                            Ketemu1 += CStrings.CountOfOccurence(IIf(dt2.Rows(iRow2).Item(0) <> 1, _
                                                            dt2.Rows(iRow2).Item(1).ToString.Replace("ِ", "").Replace("ّ", "").Replace("َ", ""), _
                                                            dt2.Rows(iRow2).Item(1).ToString.Replace("بِسْمِ اللَّهِ الرَّحْمَٰنِ الرَّحِيمِ", "").ToString.Replace("ِ", "").Replace("ّ", "").Replace("َ", "")), _
                                                            Pecah(iPecah), False, False)
                        Next
                    Else
                        'ADA BISM
                        Dim Pecah As String() = Split(dtMain.Rows(iRow).Item(4), ",")
                        For iPecah As Integer = 0 To Pecah.Length - 1
                            ' With the option, every verse is only stripped of the three marks, so
                            ' the phrase's letters are counted too.
                            Ketemu1 += CStrings.CountOfOccurence(dt2.Rows(iRow2).Item(1).ToString.Replace("ِ", "").Replace("ّ", "").Replace("َ", ""), Pecah(iPecah), False, False)
                        Next
                    End If
                Next

                ' Written to the grid cell directly; the bound dtMain column receives it through
                ' data binding.
                DGV.Rows(iRow).Cells(5).Value = Ketemu1

                'GRAPHIC2
                DRGraphic(1) = Ketemu1
                dtGraphic.Rows.Add(DRGraphic)

                'APPLY
                If dtMain.Rows(iRow).Item(4).ToString.Contains("ء") = False And dtMain.Rows(iRow).Item(4).ToString.Contains("لا") = False Then
                    ' Only groups whose CharText contains neither of the two tested strings add to
                    ' the running total.
                    JumlahHurufTotal2 += Ketemu1
                End If

                Application.DoEvents()
            Next

            DGV.AutoResizeRows()

            Application.DoEvents()

            ' The counts of the last two grid rows, in HurufGroupID order, are subtracted from the
            ' running total, so the table must have at least two rows.
            txtJumlahHuruf.Text = JumlahHurufTotal2 - DGV.Rows(JumlahHurufTotal - 1).Cells(5).Value - DGV.Rows(JumlahHurufTotal - 2).Cells(5).Value

            lbStatus.Text = "Loading Graphic ..."
            ' The chart title is the mode name from cbbAnalisa.
            Load_Graphic(cbbAnalisa.Text, "Karakter", "Jumlah Huruf", dtGraphic)
            Application.DoEvents()

            lbStatus.Text = "Loading Surah ..."
            Load_Surah()
            Application.DoEvents()

            ' Highlighting needs the text just loaded by Load_Surah, so it comes after it.
            If IsAutoHighLight = True Then
                CUIController.IsStopLooping = False
                lbStatus.Text = "Highlighting Selected Character ..."
                HighLightWords()
            End If

            ProgressBar1.Visible = False
            lbStatus.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a vertical bar chart of dt (column 0 label, column 1 numeric value) onto a new bitmap
    ''' sized to fit every bar, and places it as the background of a new panel in pnGraphic. A null
    ''' dt draws nothing.
    ''' </summary>
    Private Sub Load_Graphic(ByVal Title As String, ByVal XTitle As String, ByVal YTitle As String, ByVal dt As DataTable)
        If dt Is Nothing Then
            Exit Sub
        End If

        pnGraphic.Controls.Clear()

        'CEK
        ' GraphicFontDataX gets the mode's default only when the mode changes, before any
        ' measuring, so later redraws keep a font chosen from the graph menu.
        If GraphicFontDataXAnalisa <> cbbAnalisa.Text Then
            GraphicFontDataXAnalisa = cbbAnalisa.Text
            Select Case cbbAnalisa.Text
                Case "Distribusi Huruf Hijaiyah"
                    GraphicFontDataX = New Font("Times New Roman", 20)
                Case "Analisa Distribusi Kata"
                    GraphicFontDataX = New Font("Arial", 10)
            End Select
        End If


        Dim PinggirKiri As Single = 5.0F
        Dim PinggirAtas As Single = 5.0F

        Dim CountSumbu As Integer = 10 'Statis
        Dim JarakDuaSumbu As Single = 0.0F
        ' Usable bar height: panel height minus top and bottom margins, both label font heights
        ' and 20 pixels; the Y axis is divided into 10 equal steps of this height.
        Dim TinggiTotalTampil As Single = pnGraphic.Height - 2 * PinggirAtas - GraphicFontLegendY.Height - GraphicFontDataX.Height - 20
        JarakDuaSumbu = TinggiTotalTampil / CountSumbu

        Dim Xlegend As Single = 0.0F
        Dim Ylegend As Single = 0.0F
        Dim WXLegend As Single = 0.0F
        Dim WYLegend As Single = 0.0F
        Dim sizeFloat As SizeF

        sizeFloat = TextRenderer.MeasureText(YTitle, GraphicFontLegendY)
        ' Half the Y title width, so the Y axis at x sits under the centre of its title.
        Ylegend = sizeFloat.Width / 2
        sizeFloat = TextRenderer.MeasureText(XTitle, GraphicFontLegendX)
        WXLegend = sizeFloat.Width

        Dim sFormatLegend As New StringFormat
        sFormatLegend.Alignment = StringAlignment.Center
        sFormatLegend.LineAlignment = StringAlignment.Far

        Dim sFormatSXBot As New StringFormat
        sFormatSXBot.Alignment = StringAlignment.Center
        sFormatSXBot.LineAlignment = StringAlignment.Near

        Dim sFormatSXLeft As New StringFormat
        sFormatSXLeft.Alignment = StringAlignment.Far
        sFormatSXLeft.LineAlignment = StringAlignment.Center

        Dim sFormatSYLeft As New StringFormat
        sFormatSYLeft.Alignment = StringAlignment.Near
        sFormatSYLeft.LineAlignment = StringAlignment.Center

        Dim PiceLine As Single = 2.0F
        Dim BarWidth As Single = 2.0F 'Biar Center Antara Sumbu
        Dim MaxWBot As Single = 0.0F
        Dim MaxValue As Single = 0.0F
        ' Finds the widest label and the largest value; the largest value sets the top of the Y
        ' scale.
        For iRow As Integer = 0 To dt.Rows.Count - 1
            Dim NewWBot As Single = TextRenderer.MeasureText(dt.Rows(iRow).Item(0), GraphicFontDataX).Width
            If MaxWBot < NewWBot Then
                MaxWBot = NewWBot
            End If
            If MaxValue < dt.Rows(iRow).Item(1) Then
                MaxValue = dt.Rows(iRow).Item(1)
            End If
        Next
        ' Column step is the widest label width minus 30 plus PiceLine; e.g. a widest label of 40
        ' px gives a step of 12 px.
        MaxWBot -= 30

        'INISIALISASI KOORDINAT
        Dim x As Single = PinggirKiri + Ylegend
        ' Baseline of the bars, leaving room below for the X labels.
        Dim yBot As Single = pnGraphic.Height - PinggirAtas - GraphicFontDataX.Height - 20

        'Grafik Terlalu Besar
        Dim LengthX As Integer = 2 * PinggirKiri + Ylegend + (MaxWBot + PiceLine) * (dt.Rows.Count + 1) + WXLegend
        ' Bitmap width covers both margins, the Y title half-width, one step per row plus one, and
        ' the X title.
        Dim LengthY As Integer = pnGraphic.Height
        ' Above 100000 pixels the user is asked whether to continue; answering No keeps the old
        ' panel's contents cleared and draws nothing.
        If LengthX > 100000 Then
            If MsgBox("Grafik yang akan diproses sangat besar" + vbNewLine + _
                      "Akan membutuhkan waktu yang lama untuk memprosesnya" + vbNewLine + _
                      "Apakah Anda ingin melanjutkan proses tersebut ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then

            Else
                Exit Sub
            End If
        End If
        ' The previous graph's panel and bitmap, already taken off pnGraphic, are released.
        If CurrentGraphicPanel IsNot Nothing Then CurrentGraphicPanel.Dispose()
        If CurrentGraphicBitmap IsNot Nothing Then CurrentGraphicBitmap.Dispose()
        ' Height always equals the panel height, so the panel scrolls only horizontally.
        CurrentGraphicBitmap = New Bitmap(LengthX, LengthY)
        Dim gCU As Graphics = Graphics.FromImage(CurrentGraphicBitmap)

        '//////SUMBU Y////
        'Label Y
        gCU.DrawString(YTitle, GraphicFontLegendY, GraphicTextColorLegendY, x, PinggirAtas + (GraphicFontLegendY.Height) - 2, sFormatLegend)
        'Value X
        Dim xk As Single = x + MaxWBot + PiceLine
        ' Ticks and labels start one step right of the Y axis, one per row; afterwards xk is the
        ' end of the X axis.
        For i As Integer = 0 To dt.Rows.Count - 1
            gCU.DrawLine(GraphicColorLineX, xk, yBot - 2, xk, yBot + 2) 'GARIS SUMBU
            gCU.DrawString(dt.Rows(i).Item(0), GraphicFontDataX, GraphicTextColorDataX, xk, yBot, sFormatSXBot)
            xk += MaxWBot + PiceLine 'Tergantung Banyak Divisi
        Next

        '//////SUMBU X////
        'Value Y
        Dim yk As Single = yBot
        'Tergantung Diagram
        Dim HasilBagi As Single = 0.0F
        ' Ten Y ticks from 0 to MaxValue; e.g. MaxValue 50 gives labels 0, 5, ... 50, spaced by
        ' JarakDuaSumbu.
        HasilBagi = MaxValue / CountSumbu
        Dim ValueY As Single = 0.0F
        ' Runs 11 times (0 to 10), so ValueY ends equal to MaxValue, which the bar heights below
        ' rely on.
        For i As Integer = 0 To CountSumbu 'Selalu 10
            ValueY = HasilBagi * i
            gCU.DrawLine(GraphicColorLineY, x - 2, yk, x + 2, yk) 'GARIS SUMBU
            gCU.DrawString(ValueY, GraphicFontDataY, GraphicTextColorDataY, x - 2, yk, sFormatSXLeft)
            yk -= JarakDuaSumbu 'Sesuai Pembagian
        Next


        'Label X
        gCU.DrawString(XTitle, GraphicFontLegendX, GraphicTextColorLegendX, xk, yBot, sFormatSYLeft)
        ' X axis from the Y axis to just past the last tick.
        gCU.DrawLine(GraphicColorLineX, x, yBot, xk, yBot) 'GARIS SUMBU
        gCU.DrawLine(GraphicColorLineY, x, yBot, x, PinggirAtas + GraphicFontLegendX.Height) 'GARIS SUMBU

        'Bar
        Dim xgb As Single = x + MaxWBot + PiceLine
        Dim hgb As Single = 0.0F
        For i As Integer = 0 To dt.Rows.Count - 1
            ' Heights scale against MaxValue; e.g. 25 of a maximum of 50 gives half of
            ' TinggiTotalTampil. When every value is 0 all bars get height 0.
            hgb = IIf(ValueY <> 0, dt.Rows(i).Item(1) / ValueY * TinggiTotalTampil, 0)
            gCU.FillRectangle(GraphicBarColor, xgb - GraphicBarWidth / 2, yBot - hgb, GraphicBarWidth, hgb)
            gCU.DrawString(dt.Rows(i).Item(1), GraphicFontDataY, GraphicTextColorValueY, xgb + GraphicBarWidth / 2, yBot - hgb, sFormatSYLeft)
            xgb += MaxWBot + PiceLine
        Next
        gCU.Dispose()

        ' The new panel is remembered so the next drawing can release it along with the bitmap.
        Dim pn As New Panel
        CurrentGraphicPanel = pn
        pn.Parent = pnGraphic
        pn.Width = CurrentGraphicBitmap.Width
        pn.Height = CurrentGraphicBitmap.Height
        pn.BackgroundImage = CurrentGraphicBitmap
    End Sub

    ''' <summary>
    ''' Loads the Arabic text of the selected verse or current page into the rich text box, one
    ''' verse per line, and recomputes paging and the page links exactly as the letter-count method
    ''' does. A query failure is reported and leaves the box unchanged.
    ''' </summary>
    Private Sub Load_Surah()
        Dim TotalAyat As Integer = cbbAyat.Items.Count - 1 'Jumlah Ayat (Minus Semua=1) (Jadi : IsProcessBeingLoad False)
        Dim Per As Integer = nudPageSplit.Value

        Dim AyatStart As Integer = 0
        Dim AyatEnd As Integer = 0
        Dim AyatCount As Integer = 0

        If cbbAyat.Text <> "(Semua)" Then
            AyatStart = cbbAyat.SelectedItem
            AyatEnd = cbbAyat.SelectedItem
        Else
            ' Same paging arithmetic as the analysis methods, so the text always matches the range
            ' that was counted.
            PageCount = Math.Ceiling(TotalAyat / Per)
            Create_Page()
            Application.DoEvents()
            AyatStart = (CurrentPage - 1) * Per + 1
            AyatEnd = CurrentPage * Per
            AyatEnd = IIf(TotalAyat < AyatEnd, TotalAyat, AyatEnd)
        End If

        Dim NomorSurat As Integer = cbbSurah.SelectedIndex + 1

        Dim sbSuratAsli As New StringBuilder
        Try 'SURAT ASLI

            ' "WHERE 1=1" lets both filters be appended with AND.
            Dim SQL As String = "SELECT IsiSurat,Ayat FROM SuratIsi2"
            Dim Where As String = " WHERE 1=1"
            Dim WHEREFIL As String = Nothing
            Dim FiltSurah As String = Nothing
            Dim FiltAyat As String = Nothing
            FiltSurah = " AND IDSurat=" & NomorSurat
            If cbbAyat.Text <> "(Semua)" Then
                FiltAyat = " AND Ayat=" & cbbAyat.Text
            Else
                FiltAyat = " AND (Ayat BETWEEN " & AyatStart & " AND " & AyatEnd & ")"
            End If
            WHEREFIL = FiltSurah & FiltAyat

            Dim dtSuratAsli As New DataTable
            dtSuratAsli = CCommand.ExecDataAdapter(SQL & Where & WHEREFIL, False, False, Nothing)

            Dim RowCount As Integer = dtSuratAsli.Rows.Count
            Dim NewLine As String = vbLf
            For iRow As Integer = 0 To RowCount - 1
                ' Each verse is followed by its verse number in brackets, one verse per line.
                sbSuratAsli.Append(dtSuratAsli.Rows(iRow).Item(0) & " (" & _
                       dtSuratAsli.Rows(iRow).Item(1) & ")" & NewLine)
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        Dim MySuratAsliText As String = sbSuratAsli.ToString
        ' These two replacements change the text shown, not the counts, which were taken from the
        ' unchanged database text.
        MySuratAsliText = MySuratAsliText.Replace("لَا", "لاََ") 'Technique Only
        MySuratAsliText = MySuratAsliText.Replace("لِإِ", "لإِ") 'Technique Only

        ' Without the option the phrase is removed from the whole text.
        If cbDenganBismilah.Checked = False Then
            MySuratAsliText = MySuratAsliText.Replace("بِسْمِ اللَّهِ الرَّحْمَٰنِ الرَّحِيمِ", "")
        End If

        ' Built only once; the right alignment is applied while the box still holds its initial
        ' text.
        If _UCSuratArabic Is Nothing Then
            _UCSuratArabic = New UCRichText(vbLf & vbLf, False, Nothing, _
                                     "", Nothing, _
                                     AddressOf SetChildForm)
            _UCSuratArabic.Parent = pnSurahText
            _UCSuratArabic.Dock = DockStyle.Fill
            _UCSuratArabic.txtContent.ReadOnly = True

            _UCSuratArabic.txtContent.SelectAll()
            _UCSuratArabic.txtContent.SelectionAlignment = HorizontalAlignment.Right
        End If
        Try
            ' Base size 20 in letter mode plus the zoom factor; e.g. factor 0.4 gives 24 points.
            _UCSuratArabic.txtContent.Font = New Font("Times New Roman", 20 + ScalingFactor * 10)
            _UCSuratArabic.txtContent.Text = MySuratAsliText

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds one link per page, laid out left to right with a 2-pixel gap, each measured to fit
    ''' its number plus 2 pixels. Visited pages are coloured, and the panel scrolls to the current
    ''' page's link when it overflows.
    ''' </summary>
    Private Sub Create_Page()
        pnPage.Controls.Clear()
        Dim X As Integer = 2
        Dim WidCont As Single = X
        Dim WidCTotal As Single = 0
        For p As Integer = 0 To PageCount - 1
            Dim llb As New LinkLabel
            llb.Name = "llbPage" & p
            llb.Parent = pnPage
            llb.Text = p + 1
            Dim W As Single = TextRenderer.MeasureText(llb.Text, llb.Font).Width
            llb.Width = W + 2 'Karena Ada Margin
            llb.Left = WidCont
            llb.Top = 5
            AddHandler llb.LinkClicked, AddressOf llb_LinkClicked
            ' Hashtable returns Nothing for a missing key, so only pages in htLinkClick get the
            ' visited colour.
            If htLinkClick.Item(p + 1) IsNot Nothing Then
                llb.LinkColor = Color.SteelBlue
            End If
            ' Pages are numbered from 1 but p starts at 0, so the current page's link is where p =
            ' CurrentPage - 1.
            If p = CurrentPage - 1 Then 'ARRAY MULAI DARI NOL
                WidCTotal = WidCont
            End If
            WidCont += llb.Width + X
        Next

        If pnPage.HorizontalScroll.Visible = True Then
            pnPage.AutoScrollPosition = New Point(WidCTotal, 0)
        End If

        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' The clicked link's text is its page number; the page is marked visited and the analysis
    ''' reruns for it.
    ''' </summary>
    Private Sub llb_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim llb As LinkLabel = sender
        CurrentPage = llb.Text
        If htLinkClick.Item(CurrentPage) Is Nothing Then
            htLinkClick.Add(CurrentPage, CurrentPage)
        End If
        Load_Analisa()
    End Sub
    ''' <summary>
    ''' Resets the whole text to its normal colour, then colours the selected grid row's text red.
    ''' Letter mode colours each comma-separated form of the row's CharText; word mode colours the
    ''' word in column 0. Nothing happens without a selected row, and the text box must already
    ''' exist.
    ''' </summary>
    Private Function HighLightWords() As Integer
        If DGV.SelectedRows.Count = 0 Then
            Exit Function
        End If

        ' The grid row index equals the dtMain row index only while the grid is not sorted.
        Dim RowIdx As Integer = DGV.SelectedRows(0).Index

        ''CEK!!!
        CUIController.IsStopLooping = True
        _UCSuratArabic.txtContent.SelectAll()
        _UCSuratArabic.txtContent.SelectionColor = _UCSuratArabic.txtContent.ForeColor


        Select Case cbbAnalisa.Text
            Case "Distribusi Huruf Hijaiyah"
                ' Resetting the font here keeps the current zoom applied before highlighting.
                _UCSuratArabic.txtContent.Font = New Font("Times New Roman", 20 + ScalingFactor * 10)
                Dim aStr As String() = Split(dtMain.Rows(RowIdx).Item(4), ",")
                CUIController.IsStopLooping = False
                For iArr As Integer = 0 To aStr.Length - 1
                    CUIController.HighlightWords(_UCSuratArabic.txtContent, aStr(iArr), Color.Red, _UCSuratArabic.txtContent.ForeColor, True, True, False, False)
                Next

            Case "Analisa Distribusi Kata"
                _UCSuratArabic.txtContent.Font = New Font("Arial", 10 + ScalingFactor * 10)
                CUIController.IsStopLooping = False
                CUIController.HighlightWords(_UCSuratArabic.txtContent, DGV.Rows(RowIdx).Cells(0).Value, Color.Red, _
                                             _UCSuratArabic.txtContent.ForeColor, True, True, False, True)
        End Select
    End Function

    ''' <summary>
    ''' Changing the mode reruns the analysis once the form is loaded.
    ''' </summary>
    Private Sub cbbAnalisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbAnalisa.SelectedIndexChanged
        If IsFormAlreadyLoad = True Then
            Load_Analisa()
        End If
    End Sub
    ''' <summary>
    ''' Dispatches on the mode text; the opening-phrase option applies only to the letter mode, so
    ''' it is hidden in word mode.
    ''' </summary>
    Private Sub Load_Analisa()
        Select Case cbbAnalisa.Text
            Case "Distribusi Huruf Hijaiyah"
                cbDenganBismilah.Visible = True
                Analisa_DistribusiHurufHijaiyah()

            ' Word mode always reads translation type 2.
            Case "Analisa Distribusi Kata"
                cbDenganBismilah.Visible = False
                AnalisaDistribusiKata(2, cbbSurah.SelectedIndex + 1)
        End Select

    End Sub
    ''' <summary>
    ''' Reloading the verse list resets paging, and its selection change then reruns the analysis.
    ''' </summary>
    Private Sub cbbSurah_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbSurah.SelectedIndexChanged
        If IsFormAlreadyLoad = True Then
            Load_NomorAyat(cbbSurah.SelectedIndex + 1)
        End If
    End Sub
    ''' <summary>
    ''' The option changes both the counts and the text, so the whole analysis reruns.
    ''' </summary>
    Private Sub cbDenganBismilah_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDenganBismilah.CheckedChanged
        If IsFormAlreadyLoad = True Then
            Load_Analisa()
        End If
    End Sub

    ''' <summary>
    ''' Redraws from dtGraphic with the axis titles of the current analysis; the style menu items use
    ''' this.
    ''' </summary>
    Private Sub Load_Graphic()
        If cbbAnalisa.Text = "Analisa Distribusi Kata" Then
            Load_Graphic("Distribusi Kata Pada AlQuran", "Kata", "Jumlah", dtGraphic)
        Else
            Load_Graphic(cbbAnalisa.Text, "Karakter", "Jumlah Huruf", dtGraphic)
        End If
    End Sub
    ''' <summary>
    ''' This handler and the ones after it each change one style field from a dialog and redraw from
    ''' dtGraphic, without querying again.
    ''' </summary>
    Private Sub LineColorToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineColorToolStripMenuItem1.Click

        Dim cd As New ColorDialog
        cd.Color = GraphicColorLineX.Color
        If cd.ShowDialog = DialogResult.OK Then
            GraphicColorLineX = New Pen(cd.Color)
            Load_Graphic()
        End If
    End Sub

    Private Sub LineColorToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineColorToolStripMenuItem2.Click
        Dim cd As New ColorDialog
        cd.Color = GraphicColorLineY.Color
        If cd.ShowDialog = DialogResult.OK Then
            GraphicColorLineY = New Pen(cd.Color)
            Load_Graphic()
        End If
    End Sub

    Private Sub FontToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontToolStripMenuItem1.Click
        Dim fd As New FontDialog
        fd.Font = GraphicFontLegendX
        If fd.ShowDialog = DialogResult.OK Then
            GraphicFontLegendX = fd.Font
            Load_Graphic()
        End If
    End Sub

    Private Sub TextColorToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextColorToolStripMenuItem1.Click
        Dim FB As New FormBrushesDialog(Me)
        If FB.ShowDialog = DialogResult.OK Then
            GraphicTextColorLegendX = FB.SelectedColor
            Load_Graphic()
        End If
    End Sub

    Private Sub FontToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontToolStripMenuItem2.Click
        Dim fd As New FontDialog
        fd.Font = GraphicFontLegendY
        If fd.ShowDialog = DialogResult.OK Then
            GraphicFontLegendY = fd.Font
            Load_Graphic()
        End If
    End Sub

    Private Sub TextColorToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextColorToolStripMenuItem2.Click
        Dim FB As New FormBrushesDialog(Me)
        If FB.ShowDialog = DialogResult.OK Then
            GraphicTextColorLegendY = FB.SelectedColor
            Load_Graphic()
        End If
    End Sub

    Private Sub FontToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontToolStripMenuItem3.Click
        Dim fd As New FontDialog
        fd.Font = GraphicFontDataX
        If fd.ShowDialog = DialogResult.OK Then
            GraphicFontDataX = fd.Font
            Load_Graphic()
        End If
    End Sub

    Private Sub TextColorToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextColorToolStripMenuItem3.Click
        Dim FB As New FormBrushesDialog(Me)
        If FB.ShowDialog = DialogResult.OK Then
            GraphicTextColorDataX = FB.SelectedColor
            Load_Graphic()
        End If
    End Sub

    Private Sub FontToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontToolStripMenuItem4.Click
        Dim fd As New FontDialog
        fd.Font = GraphicFontDataY
        If fd.ShowDialog = DialogResult.OK Then
            GraphicFontDataY = fd.Font
            Load_Graphic()
        End If
    End Sub

    Private Sub TextColorToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextColorToolStripMenuItem4.Click
        Dim FB As New FormBrushesDialog(Me)
        If FB.ShowDialog = DialogResult.OK Then
            GraphicTextColorDataY = FB.SelectedColor
            Load_Graphic()
        End If
    End Sub

    ''' <summary>
    ''' Callback from the numeric input box; the bar width changes and the graph is redrawn.
    ''' </summary>
    Private Sub AcceptInputNumeric(ByVal Value As Single)
        GraphicBarWidth = Value
        Load_Graphic()
    End Sub
    ''' <summary>
    ''' The input box is shown modeless and reports back through AcceptInputNumeric.
    ''' </summary>
    Private Sub WidthToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WidthToolStripMenuItem.Click
        Dim FB As New FormInputBoxNumeric(Me, _
                                          AddressOf Me.AcceptInputNumeric, _
                                          GraphicBarWidth)
        FB.Show()
    End Sub

    Private Sub ColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem.Click
        Dim FB As New FormBrushesDialog(Me)
        If FB.ShowDialog = DialogResult.OK Then
            GraphicBarColor = FB.SelectedColor
            Load_Graphic()
        End If
    End Sub

    ''' <summary>
    ''' Writes the most recently drawn bitmap to the chosen path.
    ''' </summary>
    Private Sub SaveToImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToImageToolStripMenuItem.Click
        Dim sd As New SaveFileDialog
        sd.Filter = "Image File (*.bmp)|*.bmp"
        If sd.ShowDialog = DialogResult.OK Then
            CurrentGraphicBitmap.Save(sd.FileName)
            MsgBox("File telah disimpan ke folder : " & sd.FileName)
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        ' The selected rows go to the clipboard as the grid's own Ctrl+C puts them, which Mono's
        ' grid does not handle.
        Clipboard.SetDataObject(DGV.GetClipboardContent())
    End Sub
    ''' <summary>
    ''' Rows selected during loading are ignored; afterwards a new selection either highlights at
    ''' once or clears the colours.
    ''' </summary>
    Private Sub DGV_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV.SelectionChanged
        If IsFormAlreadyLoad = False Then
            Exit Sub
        End If

        If IsAutoHighLight = True Then
            HighLightWords()
        Else
            If _UCSuratArabic IsNot Nothing Then
                _UCSuratArabic.txtContent.SelectAll()
                _UCSuratArabic.txtContent.SelectionColor = _UCSuratArabic.txtContent.ForeColor
            End If
        End If
    End Sub

    ''' <summary>
    ''' Page links are shown only when "(Semua)" is selected, since a single verse has no pages.
    ''' </summary>
    Private Sub cbbAyat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbAyat.SelectedIndexChanged
        If IsFormAlreadyLoad = True Then
            If cbbAyat.Text = "(Semua)" Then
                gbPage.Visible = True
            Else
                gbPage.Visible = False
            End If

            Load_Analisa()
        End If
    End Sub

    ''' <summary>
    ''' Ignored while Load_NomorAyat sets the value; otherwise the page is kept when it still exists
    ''' under the new size.
    ''' </summary>
    Private Sub nudPageSplit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPageSplit.ValueChanged
        If IsFormAlreadyLoad = True Then
            If IsProcessBeingLoad = True Then
                Exit Sub
            End If
            Dim TotalAyat As Integer = cbbAyat.Items.Count - 1 'Jumlah Ayat (Minus Semua=1) (Jadi : IsProcessBeingLoad False)
            Dim Per As Integer = nudPageSplit.Value

            'TECHNIQUE APPLICATION (Save The User from Error)
            If CurrentPage > Math.Ceiling(TotalAyat / Per) Then
                ' Example: 286 verses on page 20 with Per changed to 20 gives 15 pages, so page 20
                ' no longer exists and paging restarts at 1.
                CurrentPage = 1
            End If

            Load_Analisa()
        End If
    End Sub
    ''' <summary>
    ''' Changes the text size by one 0.2 step of ScalingFactor and reapplies highlighting; nothing
    ''' happens without a selected grid row.
    ''' </summary>
    Private Sub Zoom(ByVal ZoomType As EZoomType)
        If DGV.SelectedRows.Count = 0 Then
            Exit Sub
        End If


        If ZoomType = EZoomType.ZoomIn Then
            ScalingFactor += 0.2
        Else
            ScalingFactor -= 0.2
        End If

        ' A step that leaves the factor at or below 0.2 is undone and the font is left unchanged.
        If ScalingFactor <= 0.2 Then
            ScalingFactor += 0.2
            Exit Sub
        End If

        ' Keeps the current font name and uses base 20 for the first mode and 10 for the second,
        ' plus ScalingFactor * 10.
        _UCSuratArabic.txtContent.Font = New Font(_UCSuratArabic.txtContent.Font.Name, IIf(cbbAnalisa.SelectedIndex = 0, 20, 10) + ScalingFactor * 10)
        If IsAutoHighLight = True Then
            HighLightWords()
        End If
    End Sub
    Private Sub btZoomIn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btZoomIn2.Click
        Zoom(EZoomType.ZoomIn)
    End Sub

    Private Sub btZoomOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btZoomOut2.Click
        Zoom(EZoomType.ZoomOut)
    End Sub

    ''' <summary>
    ''' The manual highlight link appears only when automatic highlighting is off.
    ''' </summary>
    Private Sub cbAutoHighlight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAutoHighlight.CheckedChanged
        If IsFormAlreadyLoad Then
            IsAutoHighLight = cbAutoHighlight.Checked

            If IsAutoHighLight = True Then
                llbShowHighlightSearchText.Visible = False
            Else
                llbShowHighlightSearchText.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Manual highlighting for when automatic highlighting is off.
    ''' </summary>
    Private Sub llbShowHighlightSearchText_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbShowHighlightSearchText.LinkClicked
        HighLightWords()
    End Sub

    ''' <summary>
    ''' Word mode: reads the translation of the page or verse, splits each verse on spaces, drops
    ''' listed punctuation, lower-cases, and counts each word in a Hashtable. The result becomes the
    ''' grid, the graph data and, through Load_Terjemah, the text shown.
    ''' </summary>
    Private Sub AnalisaDistribusiKata(ByVal IDTypeTerjemah As Integer, ByVal IDSurat As Integer)
        ' dtMain must already exist.
        dtMain.Clear()
        DGV.DataSource = Nothing
        pnGraphic.Controls.Clear()

        Dim TotalAyat As Integer = cbbAyat.Items.Count - 1 'Jumlah Ayat (Minus Semua=1) (Jadi : IsProcessBeingLoad False)
        Dim Per As Integer = nudPageSplit.Value

        Dim AyatStart As Integer = 0
        Dim AyatEnd As Integer = 0
        Dim AyatCount As Integer = 0

        ' For a single verse, start and end are both that verse, so the BETWEEN query below serves
        ' both cases.
        If cbbAyat.Text <> "(Semua)" Then
            AyatStart = cbbAyat.SelectedItem
            AyatEnd = cbbAyat.SelectedItem
        Else
            PageCount = Math.Ceiling(TotalAyat / Per)
            Create_Page()
            Application.DoEvents()
            AyatStart = (CurrentPage - 1) * Per + 1
            AyatEnd = CurrentPage * Per
            AyatEnd = IIf(TotalAyat < AyatEnd, TotalAyat, AyatEnd)
        End If

        Dim NomorSurat As Integer = cbbSurah.SelectedIndex + 1

        Dim SQL As String = "SELECT Ayat,IsiTerjemah FROM SuratTerjemah WHERE " & _
                            "IDTypeTerjemah=" & IDTypeTerjemah & _
                            " AND IDSurat=" & IDSurat & _
                            " AND (Ayat BETWEEN " & AyatStart & " AND " & AyatEnd & ")"
        Dim dt As New DataTable
        dt = CCommand.ExecDataAdapter(SQL, False, False, Nothing)

        ProgressBar1.Visible = True
        lbStatus.Visible = True
        Dim MyHashTable As New Collections.Hashtable
        Dim MyKey As String
        Dim JumlahData As Integer = dt.Rows.Count
        For i As Integer = 0 To JumlahData - 1
            lbStatus.Text = "Processing " & (i + 1) & " From " & JumlahData
            lbStatus.Refresh()
            ' Consecutive spaces give empty pieces, which are counted under an empty key like any
            ' other word.
            Dim Pecah As String() = Split(dt.Rows(i).Item(1), " ")

            Dim Count As Integer = Pecah.Length
            For iPecah As Integer = 0 To Count - 1
                ProgressBar1.Value = (iPecah + 1) / Count * 100


                'MackeFrom LowerCase
                MyKey = Pecah(iPecah)
                ' Example: "Dia," and "dia." both become the key "dia", so the word is counted
                ' twice.
                MyKey = MyKey.Replace(".", "").Replace(",", "").Replace(";", "").Replace(":", "").Replace("(", "").Replace(")", "").Replace("""", "").Replace("?", "")
                MyKey = MyKey.ToLower()

                If MyHashTable.Item(MyKey) Is Nothing Then
                    MyHashTable.Add(MyKey, 1)
                Else
                    MyHashTable.Item(MyKey) += 1
                End If
            Next

            Application.DoEvents()
        Next

        ProgressBar1.Visible = False
        lbStatus.Visible = False

        'GENERATE TABLE
        Dim JumlahPerKata As System.Collections.ICollection = MyHashTable.Values
        Dim Kata As System.Collections.ICollection = MyHashTable.Keys
        Dim dtKata As New DataTable
        dtKata.Columns.Add("Kata")
        dtKata.Columns.Add("Jumlah")
        ' The count column takes the type of the first stored value so it sorts as a number; with
        ' no words the first value is Nothing, so this line needs at least one counted word.
        dtKata.Columns(1).DataType = JumlahPerKata.Cast(Of Object)().ElementAtOrDefault(0).GetType

        Dim dr As DataRow = Nothing
        For i As Integer = 0 To Kata.Count - 1
            dr = dtKata.NewRow
            dr(0) = Kata.Cast(Of Object)().ElementAtOrDefault(i)
            dr(1) = JumlahPerKata.Cast(Of Object)().ElementAtOrDefault(i)
            dtKata.Rows.Add(dr)
        Next

        ' The text box is loaded with the same verse range before the grid and graph are bound.
        Load_Terjemah(2, IDSurat, AyatStart, AyatEnd)
        DGV.DataSource = dtKata
        ' A copy, so later style redraws use these counts independently of the grid's table.
        dtGraphic = dtKata.Copy
        Load_Graphic("Distribusi Kata Pada AlQuran", "Kata", "Jumlah", dtGraphic)
    End Sub

    ''' <summary>
    ''' Shows the translation of the given range in the shared text box, preceded by a "(surah, Ayat
    ''' start s/d end)" header, with each verse as "number. text" followed by a blank line.
    ''' </summary>
    Private Sub Load_Terjemah(ByVal TypeTerjemah As Integer, _
                              ByVal NomorSurat As Integer, ByVal AyatStart As Integer, ByVal AyatEnd As Integer)
        Dim SQL As String = "SELECT Ayat,IsiTerjemah FROM SuratTerjemah WHERE " & _
                            "IDTypeTerjemah=" & TypeTerjemah & _
                            " AND IDSurat=" & NomorSurat & _
                            " AND (Ayat BETWEEN " & AyatStart & " AND " & AyatEnd & ")"
        Dim dt As DataTable
        dt = CCommand.ExecDataAdapter(SQL, False, False, Nothing)

        Dim sb As New StringBuilder
        Dim str As String = "(" & cbbSurah.Text & ", Ayat " & AyatStart & " s/d " & AyatEnd & ")"
        sb.Append(str & vbCrLf & vbCrLf & vbCrLf)
        For iRow As Integer = 0 To dt.Rows.Count - 1
            sb.Append(dt.Rows(iRow).Item(0) & ". " & dt.Rows(iRow).Item(1) & vbCrLf & vbCrLf)
        Next

        If _UCSuratArabic Is Nothing Then
            _UCSuratArabic = New UCRichText(vbLf & vbLf, False, Nothing, _
                                     "", Nothing, _
                                     AddressOf SetChildForm)
            _UCSuratArabic.Parent = pnSurahText
            _UCSuratArabic.Dock = DockStyle.Fill
            _UCSuratArabic.txtContent.ReadOnly = True

            _UCSuratArabic.txtContent.Text = sb.ToString
        Else
            _UCSuratArabic.txtContent.Text = sb.ToString
        End If

        ' Base size 10 plus the zoom factor, matching word-mode highlighting and Zoom.
        _UCSuratArabic.txtContent.Font = New Font("Arial", 10 + ScalingFactor * 10)
    End Sub

    ''' <summary>
    ''' Shows the list of what the letter total leaves out.
    ''' </summary>
    Private Sub btToolTip1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btToolTip1.Click
        Dim FTooltip As New FormToolTip(Me)
        FTooltip.SET_DATA("Tidak termasuk : لا,ء,لله,(Space)")
        FTooltip.Show()
    End Sub

    ''' <summary>
    ''' Every resize reruns the full analysis so the graph is redrawn at the new panel height.
    ''' </summary>
    Private Sub pnGraphic_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnGraphic.Resize
        Load_Analisa()
    End Sub
End Class
