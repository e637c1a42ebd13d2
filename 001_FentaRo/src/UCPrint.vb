''' <summary>
''' Lays out and prints either grid data or a block of text over as many pages as needed, behind
''' page setup, print and preview buttons. Each button run starts with InitializePrint, which calls
''' the caller's callback, builds a fresh PrintDocument1 from the page setup and, for grid data,
''' copies the visible cells into dtData, wraps them to column widths, sizes each row and gives it a
''' vertical page number. Columns that pass the right margin are split into horizontal slices listed
''' in arOverWidth, so each vertical page is printed once per slice. PD_PrintPage draws title, date
''' and page number and then PrintPage draws one page from this shared state, with CurrentPageIndex
''' advancing until it passes PageCount. In text mode PrintPage instead consumes TextData page by
''' page and raises PageCount while text remains.
''' </summary>
Public Class UCPrint
    ' In this class I always use DataGridView as base of data
    ' even though for some reason programmer wouldn'it want to use DataGridView

    Dim DGV As New DataGridView
    ''' <summary>
    ''' InitializePrint replaces this with a new document on every run, so a reference to it taken
    ''' before a run is not the document that prints.
    ''' </summary>
    Public PrintDocument1 As New Printing.PrintDocument
    Dim PrintDialog1 As New PrintDialog()
    ''' <summary>
    ''' Holds the paper, orientation and margins between runs; InitializePrint copies its settings
    ''' into each new PrintDocument1, so the constructors must fill it before any run.
    ''' </summary>
    Dim PageSetupDialog1 As New PageSetupDialog()

    ''' <summary>
    ''' A blank or whitespace title is treated as none; a title pushes the data down by 40 through
    ''' MarginTopAddedForTitle.
    ''' </summary>
    Public Title As String = Nothing

    ' Variables for printing
    Dim dtData As New DataTable
    ''' <summary>
    ''' Printed width of each visible column, in visible order (the same order as dtData's data
    ''' columns), each capped to the usable page width.
    ''' </summary>
    Dim aListColumnWidth As New ArrayList
    ''' <summary>
    ''' Grid column index where each horizontal slice of a page starts; the first entry is 0, and
    ''' the count is the number of slices per vertical page.
    ''' </summary>
    Dim arOverWidth As New ArrayList
    ''' <summary>
    ''' In grid mode this is vertical pages times slices; in text mode it starts at 1 and grows as
    ''' PrintPage finds text left over.
    ''' </summary>
    Dim PageCount As Integer = 0
    ''' <summary>
    ''' 1-based number of the page about to be printed; PD_PrintPage ends the run once it passes
    ''' PageCount.
    ''' </summary>
    Dim CurrentPageIndex As Integer = 0
    Dim NumberOfRow As Integer = 0
    Dim NumberOfColumn As Integer = 0
    Dim UnvisibleColCount As Integer = 0
    ''' <summary>
    ''' True for preview and for any print range other than chosen pages; false makes PD_PrintPage
    ''' honour FromPage and ToPage.
    ''' </summary>
    Dim IsPrintAllPage As Boolean = False
    ''' <summary>
    ''' Margins are in the print document's units (hundredths of an inch); page setup writes the
    ''' chosen margins back here.
    ''' </summary>
    Public MarginRight As Single = 50
    Public MarginBottom As Single = 50
    Public MarginLeft As Single = 50
    Public MarginTop As Single = 50
    ''' <summary>
    ''' Public, but InitializePrint overwrites it on every run (40 with a title, else 0).
    ''' </summary>
    Public MarginTopAddedForTitle As Single = 0
    Dim PositionMarginLeft As Single = 0
    Dim PositionMarginRight As Single = 0
    Dim PositionMarginTop As Single = 0
    Dim PositionMarginBottom As Single = 0
    ''' <summary>
    ''' Set by InitializePrint as the top position plus the grid's column header height, so the
    ''' header band is as tall as the grid's own header.
    ''' </summary>
    Dim PositionMarginTopOfData As Single = 0

    ' Variables for common printing settings
    Public FontData As Font = DGV.Font
    Public FontHeader As New Font(FontData.FontFamily, FontData.Size, FontStyle.Bold)
    Public FontTitle As New Font(FontData.FontFamily, FontData.Size + 2, FontStyle.Bold)
    ''' <summary>
    ''' Headers are drawn at the column's centre x with this format, so they centre in the column.
    ''' </summary>
    Public FontHeaderStringFormat As New StringFormat With {.Alignment = StringAlignment.Center}
    Dim BrushData As Brush = Brushes.Black
    Dim BrushHeader As Brush = Brushes.Black
    Dim FormatData As New StringFormat
    Dim FormatHeader As New StringFormat
    Dim PenGrid As New Pen(Color.Black)
    Public IsPrintDate As Boolean = True
    Public IsPrintPageNumber As Boolean = True

    ''' <summary>
    ''' Hidden columns already passed in earlier slices of the current vertical page; PrintPage
    ''' subtracts it to turn a grid column index into a visible index.
    ''' </summary>
    Dim iUnvisCol As Integer = 0
    ''' <summary>
    ''' Used for the page number so the text ends at the given x and centres on the given y.
    ''' </summary>
    Dim FormatCenterFar As New StringFormat With {.LineAlignment = StringAlignment.Center, .Alignment = StringAlignment.Far}
    ''' <summary>
    ''' Called at the start of every InitializePrint, before Title and the grid are read.
    ''' </summary>
    Dim AcceptorPrintHasInit As AcceptPrintHasInit

    ' Variables for Textual printing
    ' It is usefull for the program that need to generate Text Document
    Dim TextData As String = Nothing
    ' The whole text, which InitializePrint gives back to TextData for each run.
    Dim TextDataWhole As String = Nothing
    Dim IsPrintTextData As Boolean = False
    ''' <summary>
    ''' Separates the pieces PrintPage stacks onto a page; a page break falls only between pieces,
    ''' or at a line feed in a first piece that is too tall.
    ''' </summary>
    Dim DelimiterSplittingData As String = vbCrLf

    Dim AcceptorChildForm As SetChildForm

    Public Delegate Sub AcceptPrintHasInit()
    Public Delegate Sub SetChildForm(F As PrintPreviewDialog)

    ''' <summary>
    ''' Prints the caller's own grid, which replaces the hidden one; its column visibility, widths
    ''' and header text at the time of each run decide what prints. InitFormat is not called here.
    ''' </summary>
    Public Sub New(ParentForm As Form, DGVx As DataGridView, vAcceptorPrintHasInit As AcceptPrintHasInit,
                   Optional AcchildForm As SetChildForm = Nothing)
        InitializeComponent()
        AcceptorPrintHasInit = vAcceptorPrintHasInit
        DGV = DGVx
        AcceptorChildForm = AcchildForm

        ' A4 where the printer lists it; otherwise the printer's default paper stays.
        PrintDocument1.DefaultPageSettings.PaperSize = If(PrintDocument1.PrinterSettings.PaperSizes.Cast(Of Printing.PaperSize).FirstOrDefault(Function(p) p.Kind = Printing.PaperKind.A4), PrintDocument1.DefaultPageSettings.PaperSize)
        ' InitializePrint reads its settings from PageSetupDialog1, so the dialog is given them
        ' before any run.
        PageSetupDialog1.PageSettings = PrintDocument1.DefaultPageSettings
        ' With the default 50 on each side this is half an inch, passed as whole numbers.
        PrintDocument1.DefaultPageSettings.Margins = New Printing.Margins(Me.MarginLeft, Me.MarginRight,
                                                                          Me.MarginTop, Me.MarginBottom)
    End Sub

    ''' <summary>
    ''' The hidden grid is bound to a copy of the table, so the caller's table stays apart from it.
    ''' </summary>
    Public Sub New(ParentForm As Form, dtx As DataTable,
                   vAcceptorPrintHasInit As AcceptPrintHasInit, Optional AcchildForm As SetChildForm = Nothing)

        InitializeComponent()
        AcceptorPrintHasInit = vAcceptorPrintHasInit
        Dim dttemp As New DataTable
        ' The copy means later changes to the caller's table do not show in the hidden grid.
        dttemp = dtx.Copy

        ' The grid is a hidden child of this control and is never shown; it only supplies rows,
        ' columns and widths.
        Me.DGV.Parent = Me
        Me.DGV.Visible = False
        ' No placeholder row, so the NewRowIndex check in InitializePrint leaves the row count as
        ' it is.
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToOrderColumns = True
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.Size = New Size(659, 232)
        Me.DGV.DataSource = dttemp

        AcceptorChildForm = AcchildForm

        PrintDocument1.DefaultPageSettings.PaperSize = If(PrintDocument1.PrinterSettings.PaperSizes.Cast(Of Printing.PaperSize).FirstOrDefault(Function(p) p.Kind = Printing.PaperKind.A4), PrintDocument1.DefaultPageSettings.PaperSize)
        PageSetupDialog1.PageSettings = PrintDocument1.DefaultPageSettings
        PrintDocument1.DefaultPageSettings.Margins = New Printing.Margins(Me.MarginLeft, Me.MarginRight,
                                                                          Me.MarginTop, Me.MarginBottom)
        InitFormat()
    End Sub


    Public Sub New(ParentForm As Form, TextData As String, vAcceptorPrintHasInit As AcceptPrintHasInit,
                   Optional DelimiterSplittingData As String = vbCrLf, Optional FontData As Font = Nothing,
                  Optional AcchildForm As SetChildForm = Nothing)
        InitializeComponent()
        AcceptorPrintHasInit = vAcceptorPrintHasInit
        Me.TextData = TextData
        ' TextData is used up while pages print, so the whole text is kept here for the next run.
        TextDataWhole = TextData
        IsPrintTextData = True
        Me.DelimiterSplittingData = DelimiterSplittingData
        ' IIf evaluates both arguments, so an Arial 8 font is created even when a font is passed;
        ' only FontData changes, while header and title fonts stay derived from the hidden grid's
        ' font.
        Me.FontData = IIf(FontData IsNot Nothing, FontData, New Font("Arial", 8))
        AcceptorChildForm = AcchildForm

        PrintDocument1.DefaultPageSettings.PaperSize = If(PrintDocument1.PrinterSettings.PaperSizes.Cast(Of Printing.PaperSize).FirstOrDefault(Function(p) p.Kind = Printing.PaperKind.A4), PrintDocument1.DefaultPageSettings.PaperSize)
        PageSetupDialog1.PageSettings = PrintDocument1.DefaultPageSettings
        PrintDocument1.DefaultPageSettings.Margins = New Printing.Margins(Me.MarginLeft, Me.MarginRight,
                                                                          Me.MarginTop, Me.MarginBottom)

    End Sub

    Private Sub InitFormat()
        ' You can adding as much format as you want in here
        FormatData.Alignment = StringAlignment.Near
        FormatData.LineAlignment = StringAlignment.Near
        FormatHeader.Alignment = StringAlignment.Near
        FormatHeader.LineAlignment = StringAlignment.Center
    End Sub

    Private ReadOnly Property PrintableArea() As RectangleF
        Get
            ' Mono leaves PrintableArea empty, so there the whole paper stands for it.
            With PrintDocument1.DefaultPageSettings
                If .PrintableArea.IsEmpty Then Return New RectangleF(0, 0, .PaperSize.Width, .PaperSize.Height)
                Return .PrintableArea
            End With
        End Get
    End Property

    Private Sub EnumerateColumnWidth()
        Dim MaxWidth As Single = 0
        ' In landscape the printable height is taken as the usable width. Example: a width of 800
        ' with margins 50 and 50 gives MaxWidth 700, so a 900-wide column is printed 700 wide.
        If PrintDocument1.DefaultPageSettings.Landscape Then
            MaxWidth = PrintableArea.Size.Height - (Me.MarginLeft + Me.MarginRight)
        Else
            MaxWidth = PrintableArea.Size.Width - (Me.MarginLeft + Me.MarginRight)
        End If

        'Mengatur lebar kolom pada kertas Printer
        aListColumnWidth.Clear()
        ' Index counts visible columns only, so hidden columns leave no gap in aListColumnWidth.
        Dim Index = 0
        For i As Integer = 0 To NumberOfColumn - 1
            'Jika Kolom Ditampilkan
            If DGV.Columns(i).Visible Then
                aListColumnWidth.Add(DGV.Columns(i).Width)
                If aListColumnWidth(Index) > MaxWidth Then aListColumnWidth(Index) = MaxWidth
                Index += 1
            End If
        Next
    End Sub

    Private Sub btPageSetup_Click(sender As Object, e As EventArgs) Handles btPageSetup.Click
        ' Any error from the dialog or the settings copy is skipped, leaving the earlier settings
        ' in place.
        On Error Resume Next
        With PageSetupDialog1
            .PrinterSettings = PrintDocument1.PrinterSettings
            .PageSettings = PrintDocument1.DefaultPageSettings
            .Document = PrintDocument1 ' Needed for Landscape Orientation-see below
        End With
        Dim printDlgResult As DialogResult = PageSetupDialog1.ShowDialog()
        If printDlgResult = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PageSetupDialog1.PrinterSettings
            PrintDocument1.DefaultPageSettings = PageSetupDialog1.PageSettings
            ' The margins are written back so the next InitializePrint uses them for column widths
            ' and the right and bottom positions.
            MarginLeft = PageSetupDialog1.PageSettings.Margins.Left
            MarginRight = PageSetupDialog1.PageSettings.Margins.Right
            MarginTop = PageSetupDialog1.PageSettings.Margins.Top
            MarginBottom = PageSetupDialog1.PageSettings.Margins.Bottom
        End If
    End Sub

    Private Sub btPrint_Click(sender As Object, e As EventArgs) Handles btPrint.Click
        ' The layout is computed before the dialog opens, from the page setup's settings, and also
        ' sets the new PrintDocument1 given to the dialog just below.
        InitializePrint()
        With PrintDialog1
            .Document = PrintDocument1
            ' The dialog edits these printer settings, so the chosen range is read back from
            ' PrintDialog1.PrinterSettings afterwards.
            .PrinterSettings = PrintDocument1.PrinterSettings
            .AllowSomePages = True
            .AllowCurrentPage = True
            .AllowPrintToFile = True 'Mengijinkan mencetak ke file
            .AllowSelection = True 'Menampilkan Select Pages
            .ShowHelp = True 'Menampilkan tombol Help
            .ShowNetwork = True 'Menampilkan tombol Networks
        End With

        If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' Pages chosen in the dialog print only those pages; any other choice prints them all.
            If PrintDialog1.PrinterSettings.PrintRange <> Printing.PrintRange.SomePages Then
                IsPrintAllPage = True
            Else
                IsPrintAllPage = False
            End If
            ' Print raises PrintPage repeatedly; PD_PrintPage handles each page until it clears
            ' HasMorePages.
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub InitializePrint()

        ' Runs first, so a Title, font or margin the callback sets is used by this run's layout.
        If AcceptorPrintHasInit IsNot Nothing Then AcceptorPrintHasInit.Invoke()

        If Title IsNot Nothing AndAlso Title.Trim.Length = 0 Then Title = Nothing
        If Title IsNot Nothing Then
            MarginTopAddedForTitle = 40
        Else
            MarginTopAddedForTitle = 0
        End If

        ' Grid mode: row and column counts are refreshed on each run, so the grid's current
        ' content is printed.
        If Not IsPrintTextData Then
            'Memberikan jumlah kolom dan baris yang ada pada DataGridView
            NumberOfRow = DGV.RowCount 'DGV.Rows.Count
            ' The new-row placeholder of a grid that lets users add rows holds no data.
            If DGV.NewRowIndex >= 0 Then NumberOfRow -= 1
            NumberOfColumn = DGV.ColumnCount 'DGV.Columns.Count
            iUnvisCol = 0

            'Cari jumlah kolom yang tidak dicetak (kolom tidak ditampilkan)
            UnvisibleColCount = 0
            For i As Integer = 0 To NumberOfColumn - 1
                If DGV.Columns(i).Visible = False Then UnvisibleColCount += 1
            Next

            'Jika jumlah baris atau kolom 0
            If NumberOfColumn = 0 OrElse NumberOfRow = 0 Then
                MsgBox("There is no data to preview", MsgBoxStyle.Information)
                Exit Sub
            End If
        Else
            ' Text mode starts each run at one page with the whole text again, so a preview
            ' followed by a print both begin at the first page.
            PageCount = 1
            TextData = TextDataWhole
        End If

        ' A fresh document gets PD_PrintPage attached exactly once, and picks up whatever page
        ' setup last chose.
        PrintDocument1 = New System.Drawing.Printing.PrintDocument
        PrintDocument1.PrinterSettings = PageSetupDialog1.PrinterSettings
        PrintDocument1.DefaultPageSettings = PageSetupDialog1.PageSettings
        AddHandler Me.PrintDocument1.PrintPage, AddressOf PD_PrintPage

        ' In landscape the right and bottom limits come from the swapped edges of PrintableArea.
        ' Example in portrait: a Right of 827 less a margin of 50 gives PositionMarginRight 777.
        If PrintDocument1.DefaultPageSettings.Landscape Then
            PositionMarginRight = PrintableArea.Bottom - Me.MarginRight
            PositionMarginBottom = PrintableArea.Right - Me.MarginBottom
        Else
            PositionMarginRight = PrintableArea.Right - Me.MarginRight
            PositionMarginBottom = PrintableArea.Bottom - Me.MarginBottom
        End If


        PositionMarginLeft = Me.MarginLeft
        PositionMarginTop = Me.MarginTop + MarginTopAddedForTitle
        PositionMarginTopOfData = PositionMarginTop + DGV.ColumnHeadersHeight

        If Not IsPrintTextData Then
            ' The order matters: the wrapping needs dtData's columns and the widths, row heights
            ' need the wrapped text, and page numbers need both the row heights and the slice
            ' count.
            Format_dtData()

            'Mendapatkan lebar kolom DataGridView
            EnumerateColumnWidth()

            'Mendapatkan item karakter yang melebihi lebar kolom untuk kemudian dipindah kebaris berikutnya
            CalculatingOverWidthItem()

            'Menghitung tinggi batas area
            CalculatingItemHeightBound()

            'Menghitung lebar batas area
            CalculatingItemWidthBound()

            'Memberikan nomor halaman
            MarkingPageNumber()
        End If

        'Print pertama kali pada halaman 1
        CurrentPageIndex = 1

    End Sub

    Private Sub btPrintPreview_Click(sender As Object, e As EventArgs) Handles btPrintPreview.Click
        ' Preview always shows every page, never a range.
        IsPrintAllPage = True

        InitializePrint()

        Dim PrintPreview As New PrintPreviewDialog
        With PrintPreview
            .Document = PrintDocument1
            ' Only the position from SetBounds stays, because Width and Height are set to 800 by
            ' 600 just below.
            .SetBounds(0, 0, Me.ParentForm.Width * 0.75, Me.ParentForm.Height * 0.75)
            .PrintPreviewControl.Zoom = 1
            .Width = 800
            .Height = 600
            .ShowDialog()
            ' ShowDialog is modal, so the callback receives the preview only after it has been
            ' closed.
            If AcceptorChildForm IsNot Nothing Then AcceptorChildForm.Invoke(PrintPreview)
        End With
    End Sub

    Private Sub Format_dtData()

        ' A new table each run: one column per visible grid column in grid order, named by its
        ' header text, then PageNumber and RowHeight. Two visible columns with the same header
        ' text, or a header named like those two, make Add throw.
        dtData = New DataTable

        'Membentuk Struktur Kolom
        Dim iCol As Integer = 0
        For i As Integer = 0 To NumberOfColumn - 1
            If DGV.Columns(i).Visible Then dtData.Columns.Add(DGV.Columns(i).HeaderText)
        Next
        dtData.Columns.Add("PageNumber")
        dtData.Columns.Add("RowHeight")

    End Sub
    Private Sub CalculatingOverWidthItem()
        Dim dRow As DataRow = Nothing
        dtData.Rows.Clear()
        ' Builds one dtData row per grid row; iCol counts visible columns, so it indexes both
        ' dtData and aListColumnWidth.
        For iRow As Integer = 0 To NumberOfRow - 1
            dRow = dtData.NewRow
            Dim iCount As Integer = 0
            Dim iCol As Integer = 0

            'Menentukan column bound (pemisah kolom) yaitu 'koma' pada excel

            For j As Integer = 0 To NumberOfColumn - 1
                ' CStr throws on DBNull, so a null is measured and copied as "". The grid's cell keeps
                ' it: a typed column would not take "", and the grid may be the caller's.
                Dim CellValue As Object = IIf(IsDBNull(DGV.Rows(iRow).Cells(j).Value), "", DGV.Rows(iRow).Cells(j).Value)

                If DGV.Columns(j).Visible Then

                    ' Measured without padding and compared with the column's printed width; text
                    ' that fits is copied as it is.
                    Dim sSizeOfWord As Single = TextRenderer.MeasureText(CStr(CellValue), FontData, New Size(0, 0), TextFormatFlags.NoPadding).Width

                    'Memecah kata yang memiliki spasi, lebih satu kata, dan lebih dari satu baris
                    If sSizeOfWord <= aListColumnWidth(iCol) Then

                        dRow.Item(iCol) = CStr(CellValue)

                    Else ' Jika kata memiliki spasi, lebih satu kata, dan lebih dari satu baris
                        Dim sCounter As Single
                        Dim arStr() As String = Nothing

                        ' Split untuk memisahkan kata
                        arStr = Split(CStr(CellValue), " ")

                        Dim arStrX As String()
                        Dim sTmp As String = ""
                        Dim sTmpForFar As String = ""
                        For k As Integer = 0 To arStr.Length - 1

                            'mengahapus spasi, 1 kata ke baris selanjutnya di trim

                            If sTmpForFar <> "" Then
                                sTmp = sTmp.Remove(sTmp.Length - 5)
                                sTmp &= vbCrLf & sTmpForFar & " "
                                sTmpForFar = ""
                            End If

                            arStrX = Split(sTmp, vbCrLf)
                            ' Only the last line built so far, plus the next word, is measured, so
                            ' earlier lines are never reflowed.
                            sCounter = TextRenderer.MeasureText(arStrX(arStrX.Length - 1) & arStr(k), FontData, New Size(0, 0), TextFormatFlags.NoPadding).Width

                            If sCounter > aListColumnWidth(iCol) Then
                                If sTmp <> "" Then sTmp &= vbNewLine
                                Dim sTmp2 As String = Nothing
                                Dim cc As Integer = 0

                                ' A word that does not fit on a fresh line is broken character by
                                ' character; cc counts the characters this loop consumed.
                                For l As Integer = 0 To arStr(k).Length - 1
                                    cc += 1
                                    sCounter = TextRenderer.MeasureText(sTmp2 & arStr(k)(l), FontData, New Size(0, 0), TextFormatFlags.NoPadding).Width
                                    If sCounter > aListColumnWidth(iCol) Then
                                        sTmp2 &= arStr(k)(l) & vbCrLf
                                        Dim sDebug As String = sTmp2.Substring(l + 1)
                                        If TextRenderer.MeasureText(sDebug, FontData, New Size(0, 0), TextFormatFlags.NoPadding).Width <= aListColumnWidth(iCol) Then
                                            sTmp2 &= sDebug
                                            Exit For
                                        End If
                                    Else
                                        sTmp2 &= arStr(k)(l)
                                    End If
                                Next

                                ' Characters after the first cc are carried in sTmpForFar and put
                                ' on their own line, either before the next word or after the last
                                ' one.
                                For l As Integer = cc To arStr(k).Length - 1
                                    sTmpForFar &= arStr(k)(l)
                                Next
                                sTmp &= sTmp2 & " "
                            Else
                                sTmp &= arStr(k) & " "
                            End If

                            If sTmpForFar <> "" And k = arStr.Length - 1 Then
                                sTmp = sTmp.Remove(sTmp.Length - 5)
                                sTmp &= vbNewLine & sTmpForFar
                            End If

                        Next


                        ' Wrapped text keeps its line breaks as CrLf, which
                        ' CalculatingItemHeightBound splits on.
                        dRow.Item(iCol) = sTmp
                    End If

                    iCol += 1
                End If
            Next
            dtData.Rows.Add(dRow)

        Next
    End Sub

    Private Sub CalculatingItemHeightBound()

        'Menentukan lebar baris berdasarkan baris tertinggi
        Dim tinggi As Single
        ' A row's height is that of its tallest visible cell, and a cell's height is the sum of
        ' the measured heights of its CrLf lines. Example: a cell of three 13-high lines beside a
        ' one-line cell gives 39.
        For barisData As Integer = 0 To NumberOfRow - 1
            Dim word As Integer
            Dim tmp() As String
            tinggi = 0
            word = 1
            Dim Konter As Integer = 0
            For j As Integer = 0 To NumberOfColumn - 1

                If DGV.Columns(j).Visible Then
                    ' Konter counts visible columns, so it indexes the data columns of dtData.
                    tmp = Split(dtData.Rows(barisData).Item(Konter), vbCrLf)
                    Dim sIteminRow As Single = 0
                    For i = 0 To tmp.Length - 1
                        sIteminRow += TextRenderer.MeasureText(tmp(i), FontData, New Size(0, 0), TextFormatFlags.NoPadding).Height
                    Next
                    If sIteminRow > tinggi Then tinggi = sIteminRow
                    Konter += 1
                End If
            Next

            dtData.Rows(barisData).Item("RowHeight") = tinggi
        Next

    End Sub

    Private Sub CalculatingItemWidthBound()

        arOverWidth.Clear()
        Dim counter As Integer
        ' dx is the right edge the columns of the current slice reach, starting at the left
        ' margin.
        Dim dx As Single = PositionMarginLeft
        arOverWidth.Add(0)

        counter = 0

        For j As Integer = 0 To NumberOfColumn - 1
            If DGV.Columns(j).Visible Then

                'aListColumnWidth adalah lebar column
                dx += aListColumnWidth(counter)
                ' A column that would pass PositionMarginRight starts a new slice at its grid
                ' index j, and dx restarts with its width. Example: three 300-wide columns, left
                ' 50, right limit 777: 350, 650, then 950 passes, so arOverWidth becomes {0, 2}.
                If dx > Me.PositionMarginRight Then
                    ' The first visible column never starts a new slice, so slice 0 always begins
                    ' at grid column 0.
                    If counter <> 0 Then
                        arOverWidth.Add(j)
                        dx = PositionMarginLeft + aListColumnWidth(counter)
                    End If
                End If
                counter += 1
            End If
        Next
    End Sub

    Private Sub MarkingPageNumber()
        Dim Number As Long = 1
        ' Rows are stacked from the top of the data area. Example: with a top of 73, a bottom of
        ' 1119 and rows 15 high, the 70th row reaches 1123 and opens page 2, so page 1 holds 69
        ' rows.
        Dim CurrentPositionMarginTopOfDatax As Single = PositionMarginTopOfData
        For i As Integer = 0 To NumberOfRow - 1
            CurrentPositionMarginTopOfDatax += dtData.Rows(i).Item("RowHeight")
            If CurrentPositionMarginTopOfDatax > PositionMarginBottom Then
                ' The row that did not fit opens the next page, so its height counts there.
                CurrentPositionMarginTopOfDatax = PositionMarginTopOfData + dtData.Rows(i).Item("RowHeight")
                Number += 1
            End If
            dtData.Rows(i).Item("PageNumber") = Number
        Next
        ' Every vertical page is printed once per slice. Example: 3 vertical pages and arOverWidth
        ' {0, 2} give 6 pages.
        Me.PageCount = Number * arOverWidth.Count
    End Sub

    Private Sub PrintPage(PageNumber As Integer, g As Graphics)

        ' Text mode: the page count is not known in advance; each call sets PageCount so
        ' PD_PrintPage can tell whether another page follows.
        If IsPrintTextData Then

            ' TextData is replaced with the text still to print, so each call prints the next page
            ' and uses up the text, until InitializePrint gives it back for the next run.
            TextData = CStrings.TitleSplitter(TextData, PositionMarginRight - PositionMarginLeft, FontData, DelimiterSplittingData)
            ' The text is cut into pieces at the delimiter, and pieces are stacked until the next
            ' one would reach the available height.
            Dim ar() As String = Split(TextData, DelimiterSplittingData)
            Dim AddingText As New Text.StringBuilder
            For i As Integer = 0 To ar.Length - 1
                Dim TempText As String = AddingText.ToString() & ar(i)
                If TextRenderer.MeasureText(TempText, FontData).Height >= PositionMarginBottom - PositionMarginTop - MarginTopAddedForTitle Then
                    ' A first piece taller than the page (lines with single breaks) gives the page its
                    ' lines that fit and keeps the rest; else no page would take any of it.
                    If i = 0 Then
                        ' Cut ends up at the last line feed before which the first piece still
                        ' fits; with none, nothing is added and the page is drawn empty.
                        Dim Cut As Integer = -1, NextCut As Integer = ar(0).IndexOf(vbLf)
                        Do While NextCut > 0 AndAlso TextRenderer.MeasureText(ar(0).Substring(0, NextCut), FontData).Height < PositionMarginBottom - PositionMarginTop - MarginTopAddedForTitle
                            Cut = NextCut : NextCut = ar(0).IndexOf(vbLf, Cut + 1)
                        Loop
                        If Cut > 0 Then AddingText.Append(ar(0).Substring(0, Cut)) : ar(0) = ar(0).Substring(Cut + 1)
                    End If
                    g.DrawString(AddingText.ToString, FontData, Brushes.Black, PositionMarginLeft, PositionMarginTop)

                    ' Save Balance Text to Texts
                    Dim SwapTexts As New Text.StringBuilder
                    ' The rest starts at the piece that did not fit, with the delimiter appended
                    ' to each piece.
                    For j As Integer = i To ar.Length - 1
                        SwapTexts.Append(ar(j) & DelimiterSplittingData)
                    Next
                    TextData = SwapTexts.ToString
                    ' Raising PageCount keeps CurrentPageIndex at or below it, so PD_PrintPage
                    ' asks for one more page.
                    If Not TextData.Trim.Length = 0 Then PageCount += 1

                    Exit Sub
                Else
                    AddingText.Append(ar(i) & DelimiterSplittingData)
                End If
            Next
            ' All remaining text fits. Setting PageCount to 1 ends the run, since CurrentPageIndex
            ' is at least 2 once PrintAllData returns. Example with three pages: PageCount goes 2,
            ' then 3, then 1, while the index reaches 4.
            g.DrawString(TextData, FontData, Brushes.Black, PositionMarginLeft, PositionMarginTop)
            PageCount = 1
        Else

            ' Grid mode: only the rows marked with this page's vertical page number are drawn.
            Dim data As New DataView(dtData)
            ' Pages run through every slice of a vertical page before the next one. Example with 2
            ' slices: page 4 gives vertical page 2 and slice 1.
            Dim PageNumberData As Integer = Math.Floor((PageNumber - 1) / arOverWidth.Count)
            data.RowFilter = "PageNumber=" & PageNumberData + 1

            Dim iCurrentIndex As Integer = ((PageNumber - 1) Mod arOverWidth.Count)
            Dim iLast As Integer = iCurrentIndex + 1

            ' The hidden-column count starts again with the first slice of each vertical page, so
            ' slices must be drawn in order, which PD_PrintPage keeps even for a range.
            If iCurrentIndex = 0 Then iUnvisCol = 0

            ' The last slice runs to the final grid column; any other slice ends just before the
            ' next slice starts.
            If arOverWidth.Count = 1 OrElse iLast >= arOverWidth.Count Then
                iLast = NumberOfColumn - 1
            Else
                iLast = arOverWidth(iLast) - 1
            End If

            Dim xIdx As Integer = 0
            Dim iFirst As Integer = arOverWidth(iCurrentIndex)
            Dim iAbove As Integer = iLast
            Dim EndPosition As Single = PositionMarginTopOfData

            Dim iCultrivatedUnvisCol As Integer = 0
            'Print Data
            For ii As Integer = 0 To data.Count - 1

                'Print Line
                Dim StartPosition As Single = PositionMarginLeft
                iCultrivatedUnvisCol = 0
                ' Maps a grid column index to the visible index. Example: columns 0 to 4 with
                ' column 1 hidden and slices starting at 0 and 3: after slice 0 iUnvisCol is 1, so
                ' grid column 3 maps to visible index 2.
                xIdx = iFirst - iUnvisCol
                For jj As Integer = iFirst To iAbove
                    If DGV.Columns(jj).Visible Then
                        g.DrawString(data(ii).Item(xIdx).ToString, FontData, BrushData, StartPosition, EndPosition)
                        StartPosition += aListColumnWidth(xIdx)
                        xIdx += 1
                    Else
                        iCultrivatedUnvisCol += 1
                    End If
                Next
                ' A rule is drawn above each row, spanning only the columns this slice drew.
                g.DrawLine(PenGrid, PositionMarginLeft, EndPosition, StartPosition, EndPosition)
                EndPosition += data(ii).Item("RowHeight")

            Next
            ' Every row counts the same hidden columns in this slice, so the last row's count is
            ' the slice's count.
            iUnvisCol += iCultrivatedUnvisCol

            Dim x As Single = 0 'Lebar kolom total
            Dim y As Single = FontHeader.Height + 2 'Tinggi font
            Dim SHead As Single = PositionMarginLeft 'Position Start For Loop

            'Print Header
            g.DrawLine(PenGrid, PositionMarginLeft, PositionMarginTop, PositionMarginLeft, EndPosition)
            ' iUnvisCol already includes this slice's hidden columns, so they are added back to
            ' reach the slice's first visible index.
            xIdx = iFirst - iUnvisCol + iCultrivatedUnvisCol
            For i As Integer = iFirst To iLast

                If DGV.Columns(i).Visible Then
                    ' A header that fits is drawn once, centred on the column.
                    If TextRenderer.MeasureText(DGV.Columns(i).HeaderText, FontData, New Size(0, 0), TextFormatFlags.NoPadding).Width <= aListColumnWidth(xIdx) Then
                        g.DrawString(DGV.Columns(i).HeaderText, FontHeader, BrushHeader, SHead + aListColumnWidth(xIdx) / 2,
                                 PositionMarginTop, FontHeaderStringFormat)

                    Else
                        ' A header that does not fit is wrapped as the cells are, measuring with
                        ' FontData but drawing with FontHeader.
                        Dim StartPositionHeader As Single = PositionMarginTop
                        Dim arRSP() As String = Nothing

                        '(2) Get each spasi into array, you can change it as any delimeted character
                        arRSP = Split(DGV.Columns(i).HeaderText, " ")

                        Dim arStr() As String
                        Dim sTmp As String = ""
                        Dim sTmpForFar As String = ""

                        '(3) Loop from each word
                        For k As Integer = 0 To arRSP.Length - 1

                            '(4) Find if there is allready wrapped because of borocco kata bigger than container
                            If sTmpForFar <> "" Then
                                sTmp = sTmp.Remove(sTmp.Length - 5)
                                sTmp &= If(sTmp <> "", vbCrLf, Nothing) & sTmpForFar & " "
                                sTmpForFar = ""
                            End If

                            arStr = Split(sTmp, vbCrLf)

                            Dim width As Single = TextRenderer.MeasureText(arStr(arStr.Length - 1) & arRSP(k), FontData, New Size(0, 0), TextFormatFlags.NoPadding).Width
                            If width > aListColumnWidth(xIdx) Then
                                If sTmp <> "" Then sTmp &= vbCrLf

                                'initiating added code when word more bigger than container
                                Dim cc As Integer = 0
                                Dim sAddedTmp As String = Nothing
                                For l As Integer = 0 To arRSP(k).Length - 1
                                    cc += 1
                                    Dim lebar As Single = TextRenderer.MeasureText(sAddedTmp & arRSP(k)(l), FontData, New Size(0, 0), TextFormatFlags.NoPadding).Width
                                    If lebar > aListColumnWidth(xIdx) Then
                                        sAddedTmp &= arRSP(k)(l) & vbCrLf
                                        Dim sTmpSDebug As String = sAddedTmp.Substring(l + 1)
                                        Dim sTmpDebug As Single = TextRenderer.MeasureText(sTmpSDebug, FontData, New Size(0, 0), TextFormatFlags.NoPadding).Width
                                        If sTmpDebug <= aListColumnWidth(xIdx) Then
                                            sAddedTmp &= sTmpSDebug
                                            Exit For
                                        End If
                                    Else
                                        sAddedTmp &= arRSP(k)(l)
                                    End If
                                Next
                                For l As Integer = cc To arRSP(k).Length - 1
                                    sTmpForFar &= arRSP(k)(l)
                                Next
                                sTmp &= sAddedTmp & " "
                            Else
                                sTmp &= arRSP(k) & " "
                            End If

                            If sTmpForFar <> "" And k = arRSP.Length - 1 Then
                                ' Characters carried past the last word are drawn one line of
                                ' FontData below the header's top.
                                g.DrawString(sTmpForFar, FontHeader, BrushHeader, SHead + aListColumnWidth(xIdx) / 2,
                                            StartPositionHeader + FontData.Height, FontHeaderStringFormat)
                            End If

                        Next

                        If sTmp <> "" Then
                            g.DrawString(sTmp, FontHeader, BrushHeader, SHead + aListColumnWidth(xIdx) / 2,
                                     StartPositionHeader, FontHeaderStringFormat)
                        End If
                    End If

                    'Menggambar garis pemisah kolom dan header
                    SHead += aListColumnWidth(xIdx)
                    ' Each visible column gets a separator at its right edge, from the header's
                    ' top to the last row's bottom.
                    g.DrawLine(PenGrid, SHead, PositionMarginTop, SHead, EndPosition)
                    xIdx += 1
                End If
            Next

            'Menggambar garis pembatas header
            g.DrawLine(PenGrid, PositionMarginLeft, EndPosition, SHead, EndPosition)
            g.DrawLine(PenGrid, PositionMarginLeft, PositionMarginTop, SHead, PositionMarginTop)

        End If


    End Sub

    ''' <summary>
    ''' Always asks for another page. The run stops only when PD_PrintPage clears e.HasMorePages
    ''' after the index passes PageCount.
    ''' </summary>
    Private Sub PrintAllData(e As Printing.PrintPageEventArgs)
        PrintPage(Me.CurrentPageIndex, e.Graphics)
        e.HasMorePages = True
        ' Incremented after drawing, so PD_PrintPage compares the next page's number with
        ' PageCount.
        CurrentPageIndex += 1
    End Sub

    Private Sub PD_PrintPage(sender As Object, e As Printing.PrintPageEventArgs)
        Dim g As Graphics = e.Graphics

        ' Pages before a chosen range are laid out in order on a scratch image, so the range's
        ' pages come out as they would in a full run.
        If Not IsPrintAllPage Then
            Using Scratch As New Bitmap(1, 1), gScratch As Graphics = Graphics.FromImage(Scratch)
                ' The loop stops at PageCount too, so a FromPage beyond the last page stops
                ' drawing there.
                Do While CurrentPageIndex < PrintDocument1.PrinterSettings.FromPage AndAlso CurrentPageIndex <= PageCount
                    PrintPage(CurrentPageIndex, gScratch)
                    CurrentPageIndex += 1
                Loop
            End Using
        End If

        'Mencetak judul diatas header
        If Not Title Is Nothing Then
            ' The title sits at the top margin; the data starts 40 lower because of
            ' MarginTopAddedForTitle.
            g.DrawString(Title, FontTitle, BrushData, PositionMarginLeft, Me.MarginTop)
        End If

        If IsPrintDate Then
            ' Drawn at y 1, above the top margin; "hh" gives the hour on a 12-hour clock.
            g.DrawString("Print Date : " & Format(Now(), "dd-MMMM-yyyy hh:mm:ss"), FontData, BrushData, PositionMarginLeft, 1)
        End If

        If IsPrintPageNumber Then
            ' CurrentPageIndex still holds this page's number here; the text is right-aligned 2
            ' units inside the page's right edge.
            g.DrawString("Page " & CurrentPageIndex, FontData, BrushData, e.PageBounds.Right - 2, _
                         FontData.Height / 2 + 2, FormatCenterFar)
        End If

        If IsPrintAllPage Then
            PrintAllData(e)
        Else
            ' Example with pages 2 to 3: page 1 is drawn on the scratch image, pages 2 and 3
            ' print, then index 4 passes ToPage, PageCount becomes 3 and the check below ends the
            ' run.
            PrintAllData(e)
            ' The run ends after the last page of the range.
            If CurrentPageIndex > PrintDocument1.PrinterSettings.ToPage Then PageCount = PrintDocument1.PrinterSettings.ToPage
        End If

        ' In grid mode PageCount is fixed by MarkingPageNumber; in text mode PrintPage has just
        ' set it to say whether text is left.
        If CurrentPageIndex > PageCount Then
            ' This page is the last one. g is the print controller's, which still ends the page on it
            ' (on Mono, in the same PDF); cancelling here would abort the whole print job.
            e.HasMorePages = False
            Exit Sub
        End If

    End Sub

End Class
