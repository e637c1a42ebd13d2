Imports System.Reflection
Imports FentaRo

''' <summary>
''' Hadist, Artikel Islam, Kumpulan Motivasi and Dongeng Anak (FormDataList as the main window opens
''' it), its search result window and its text panel, on rows each test inserts.
''' </summary>
Public Class FormDataListTests
    Implements IDisposable

    ''' <summary>
    ''' A minimal RTF document whose TEXT placeholder Insert replaces, so the text rows are stored
    ''' as RTF. The trailing \par adds a line break, which is why the tests Trim what they read
    ''' back.
    ''' </summary>
    Private Const RtfText As String = "{\rtf1\ansi\deff0{\fonttbl{\f0\fnil Arial;}}" & vbCrLf & "\viewkind4\uc1\pard\sa100\f0\fs24 TEXT\par" & vbCrLf & "}" & vbCrLf
    ''' <summary>
    ''' The Niat chapter's text: lower-case "niat" appears in it twice, once inside "niatnya", which
    ''' the find tests count as two marked matches.
    ''' </summary>
    Private Const NiatText As String = "Amal tergantung niatnya, niat di hati."
    ''' <summary>
    ''' Open sets this so that tests can check the main window's Enabled state while a list window
    ''' is open.
    ''' </summary>
    Private Main As FormMain

    ''' <summary>
    ''' xUnit builds a new instance for every test, so every test starts with the listed tables
    ''' empty.
    ''' </summary>
    Public Sub New()
        Db.Reset()
    End Sub

    ''' <summary>
    ''' xUnit calls this after each test, whether it passed or failed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Two headers with three chapters; Iman has no text yet. Each text row's own ID is the other
    ''' chapter's ID, so a lookup by the wrong ID finds the wrong text.
    ''' </summary>
    Private Sub Insert(ByVal P As String)
        ' P is the table prefix, such as Hadist or DongengAnak. The first header's title is passed
        ' as ?p0 so that it reads, for example, "Artikel Pilihan", which is how
        ' EachTypeReadsAndWritesItsOwnTables tells the types apart.
        Db.Exec("INSERT INTO " & P & "Header VALUES (1, ?p0), (2, 'Lainnya')", P & " Pilihan")
        ' The columns are positional: ID, title, header ID. Chapters 11 and 12 belong to header 1,
        ' and chapter 21 belongs to header 2.
        Db.Exec("INSERT INTO " & P & "Bab VALUES (11, 'Niat', 1), (12, 'Iman', 1), (21, 'Sabar', 2)")
        ' Row 11 holds the Sabar text and row 21 the Niat text. Iman (12) gets no row, which the
        ' save test needs for its first insert.
        Db.Exec("INSERT INTO " & P & "Isi VALUES (11, 21, ?p0), (21, 11, ?p1)", RtfText.Replace("TEXT", "Sabar itu cahaya, niat itu ikhlas."), RtfText.Replace("TEXT", NiatText))
    End Sub

    ''' <summary>
    ''' The button is not public, so its property is read by reflection; by default it is the Hadist
    ''' menu button.
    ''' </summary>
    Private Function Open(Optional ByVal Button As String = "btMenuHadist") As FormDataList
        Main = New FormMain
        Main.Show()
        Click(Main.GetType.GetProperty(Button, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Main))
        Return OpenForm(Of FormDataList)()
    End Function

    ''' <summary>
    ''' A depth-first search through every nested container for the first UCRichText, returning
    ''' Nothing when there is none, so tests need not know where the panel sits.
    ''' </summary>
    Private Function Panel(ByVal Host As Control) As UCRichText
        If TypeOf Host Is UCRichText Then Return Host
        Return Host.Controls.Cast(Of Control).Select(Function(C) Panel(C)).FirstOrDefault(Function(C) C IsNot Nothing)
    End Function

    ''' <summary>
    ''' Runs Action while a timer hands each modal form it opens (an InputBox, a dialog) to Reply,
    ''' which answers it as a user would.
    ''' </summary>
    Private Sub Answering(ByVal Reply As Action(Of Form), ByVal Action As Action)
        ' Forms already handed to Reply are remembered, so a dialog that is still open on the next
        ' tick is not answered a second time.
        Dim Answered As New List(Of Form)
        ' A WinForms Timer ticks on the UI thread, so it also fires inside the modal loop that
        ' Action opens.
        Dim T As New Timer With {.Interval = 50}
        AddHandler T.Tick, Sub()
                               ' ToList takes a copy first, because Reply may close a form and
                               ' change OpenForms during the loop.
                               For Each F As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal And Not Answered.Contains(x)).ToList()
                                   Answered.Add(F)
                                   Reply(F)
                               Next
                           End Sub
        T.Start()
        Try
            Action()
            ' Dialogs that open after Action returns still get 300 ms to be answered before the
            ' timer goes.
            Pump(300)
        Finally
            ' Disposing in Finally stops the timer even when Action throws, so it cannot answer
            ' the dialogs of later tests.
            T.Dispose()
        End Try
    End Sub

    Private Sub OK(ByVal F As Form)
        ' Yes is matched with its ampersand removed, or OK is matched; First throws when a form
        ' has neither, which fails the test.
        F.Controls.OfType(Of Button).First(Function(B) B.Text.Replace("&", "") = "Yes" Or B.Text = "OK").PerformClick()
    End Sub

    ''' <summary>
    ''' Answering while UI's closer is held: it would cancel a question, or close a dialog unread.
    ''' </summary>
    Private Sub Holding(ByVal Reply As Action(Of Form), ByVal Action As Action)
        ClosingDialogs = False
        Try
            Answering(Reply, Action)
        Finally
            ClosingDialogs = True
        End Try
    End Sub

    ''' <summary>
    ''' Answers every message box with Yes (or OK), keeping its text in Messages.
    ''' </summary>
    Private Sub SayingYes(ByVal Action As Action)
        Holding(Sub(F)
                    ' The box's text is read from its private msgbox_text field before the click,
                    ' because the click closes the box.
                    Messages.Add(Field(F, "msgbox_text"))
                    OK(F)
                End Sub, Action)
    End Sub

    ''' <summary>
    ''' Clicks a cell of Mono's colour dialog (counted from its top left cell) and OK.
    ''' </summary>
    Private Function Picking(ByVal Left As Integer, ByVal Top As Integer) As Action(Of Form)
        Return Sub(F)
                   ' The cell grid is found by its type name, because it is not a public type.
                   Dim Cells As Control = F.Controls.Cast(Of Control).First(Function(C) C.GetType.Name = "BaseColorControl")
                   ' Cells are located by pixel position, so Left and Top must be an exact cell
                   ' corner; any other point makes First throw.
                   Click(Cells.Controls.Cast(Of Control).First(Function(C) C.Left = Left And C.Top = Top))
                   OK(F)
               End Sub
    End Function

    ''' <summary>
    ''' The colour of each place where the word stands.
    ''' </summary>
    Private Function Marked(ByVal Box As RichTextBox, ByVal Word As String) As List(Of Color)
        ' The result is built in the function's own name; an empty list means the word does not
        ' occur.
        Marked = New List(Of Color)
        ' IndexOf is case-sensitive here, so "niat" skips "Niat". Selecting each hit to read its
        ' colour leaves the last hit selected.
        Dim At As Integer = Box.Text.IndexOf(Word)
        Do While At >= 0
            Box.Select(At, Word.Length)
            Marked.Add(Box.SelectionColor)
            ' Starting the next search at At + 1 also finds occurrences that overlap.
            At = Box.Text.IndexOf(Word, At + 1)
        Loop
    End Function

    <Fact>
    Public Sub TreeShowsHeadersWithTheirChaptersTheFirstChaptersTextAndItsMenuCopiesAndFolds()
        Insert("Hadist")
        Dim F As FormDataList = Open()
        Assert.Equal("Hadist List", F.Text)
        Assert.False(Main.Enabled)
        ' Each header's text is joined with its children's titles, so one string checks both the
        ' headers and their chapters.
        Assert.Equal({"Hadist Pilihan: Niat, Iman", "Lainnya: Sabar"},
                     F.TV.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text & ": " & String.Join(", ", N.Nodes.Cast(Of TreeNode).Select(Function(C) C.Text))))
        ' The first chapter is Niat (11), whose text is stored in row 21, so this passes only when
        ' the text is looked up by chapter ID.
        Assert.Equal(NiatText, Panel(F).txtContent.Text.Trim)

        Dim Other As TreeNode = F.TV.Nodes(1)
        ' OnNodeMouseClick is protected, so it is raised by name; right-clicking Lainnya makes it
        ' the node the menu acts on.
        Raise(F.TV, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(Other, MouseButtons.Right, 1, 0, 0))
        Assert.Equal("&Collapse : Lainnya", F.CollapseItemToolStripMenuItem.Text)
        F.CopyJudulToolStripMenuItem.PerformClick()
        Assert.Equal("Lainnya", Clipboard.GetText())
        F.CollapseItemToolStripMenuItem.PerformClick()
        Assert.False(Other.IsExpanded)
        F.ExpandItemToolStripMenuItem.PerformClick()
        Assert.True(Other.IsExpanded)
        F.CollapseAllToolStripMenuItem.PerformClick()
        ' Or and And do not short-circuit, so the expanded state of both nodes is checked.
        Assert.False(F.TV.Nodes(0).IsExpanded Or Other.IsExpanded)
        F.ExpandAllToolStripMenuItem.PerformClick()
        Assert.True(F.TV.Nodes(0).IsExpanded And Other.IsExpanded)
        F.cmsTV.Close()
        Assert.Empty(Messages)

        Click(F.btClose)
        Assert.True(Main.Enabled)
    End Sub

    <Fact>
    Public Sub FilterKeepsEveryHeaderWithOnlyTheChaptersWhoseTitleHoldsTheTextInAnyCase()
        Insert("Hadist")
        ' '' escapes a quote in SQL, so the title is Jum'at, which the "m'a" filter below must
        ' match.
        Db.Exec("INSERT INTO HadistBab VALUES (22, 'Jum''at', 2)")
        Dim F As FormDataList = Open()
        ' Upper-case SAB matches Sabar, and Hadist Pilihan stays in the tree with no chapters.
        F.txtFilterJudul.Text = "SAB"
        Assert.Equal({"Hadist Pilihan: ", "Lainnya: Sabar"},
                     F.TV.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text & ": " & String.Join(", ", N.Nodes.Cast(Of TreeNode).Select(Function(C) C.Text))))
        ' Once the chapter it showed is filtered out, the panel is empty.
        Assert.Equal("", Panel(F).txtContent.Text)
        F.txtFilterJudul.Text = "m'a"
        ' Only Jum'at, under Lainnya, contains m'a, so the counts are 0 and 1.
        Assert.Equal({0, 1}, F.TV.Nodes.Cast(Of TreeNode).Select(Function(N) N.Nodes.Count))
        F.txtFilterJudul.Text = "Lainnya"
        ' Header titles are not filtered: no chapter contains Lainnya, so both headers stay and
        ' have no chapters.
        Assert.Equal({0, 0}, F.TV.Nodes.Cast(Of TreeNode).Select(Function(N) N.Nodes.Count))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub SaveInsertsAChaptersFirstTextAndThenUpdatesThatRow()
        Insert("Hadist")
        Dim F As FormDataList = Open()
        ' Iman (12) has no text row yet, so the first save has to insert one.
        F.TV.SelectedNode = F.TV.Nodes(0).Nodes(1)
        Dim Box As RichTextBox = Panel(F).txtContent
        Assert.Equal("", Box.Text)
        Box.Text = "Iman itu tujuh puluh cabang."
        SayingYes(Sub() Click(F.btSave))
        Box.AppendText(" Malu bagian dari iman.")
        SayingYes(Sub() Click(F.btSave))
        ' The first save inserts and the second updates the same row; each save asks first and
        ' reports afterwards, which gives four messages.
        Assert.Equal({"Are you sure want to save?", "Data Telah Disimpan", "Are you sure want to save?", "Data Telah Di-Update"}, Messages)
        ' The two inserted rows plus the saved one make 3; an update that inserted again would
        ' give 4.
        Assert.Equal(3L, Db.Scalar("SELECT COUNT(*) FROM HadistIsi"))
        ' The column holds RTF, so it is loaded into a RichTextBox to compare the plain text.
        Dim Saved As New RichTextBox With {.Rtf = Db.Scalar("SELECT IsiHadist FROM HadistIsi WHERE IDHadistBab = 12")}
        Assert.Equal("Iman itu tujuh puluh cabang. Malu bagian dari iman.", Saved.Text.Trim)

        Messages.Clear()
        F.TV.SelectedNode = F.TV.Nodes(0)
        Click(F.btSave)
        ' A header node has no text of its own, so Save refuses it with a single message and asks
        ' nothing.
        Assert.Equal({"Bukan node yang tepat"}, Messages)
    End Sub

    <Fact>
    Public Sub FindTextListsTheFoundChaptersUnderTheirHeadersAndEachLinkOpensItsOwnTextWithTheWordMarked()
        Insert("Hadist")
        Dim F As FormDataList = Open()
        ' The word is set before the click that asks for it.
        InputAnswer = "niat"
        Click(F.btFindText)
        Pump(300)
        Dim Result As FormResultSearchText = OpenForm(Of FormResultSearchText)()
        Assert.Equal("Hasil pencarian untuk kata : niat", Result.Text)
        ' Two chapters are found, one under each header: Niat, and Sabar, whose text contains
        ' "niat itu".
        Assert.Equal({"2", "2"}, {Result.txtJumlahHeader.Text, Result.txtJumlahHasilPencarian.Text})
        Assert.Equal({"Ditemukan beberapa kata yang cocok. Dari 2 Bab. Dari 2 Title."}, Messages)
        Dim Box As RichTextBox = Panel(Result).txtContent
        Assert.Equal({"TITLE : (1) Hadist Pilihan", "BAB : Niat", "TITLE : (2) Lainnya", "BAB : Sabar"}, Box.Lines.Where(Function(L) L <> ""))
        Assert.False(F.Enabled)

        ' The result's chapter names are LinkLabel controls placed inside the RichTextBox.
        Click(Box.Controls.OfType(Of LinkLabel).First(Function(L) L.Text = "Niat"))
        Dim Shown As FormShowText = OpenForm(Of FormShowText)()
        Assert.Equal("Niat", Shown.Text)
        Assert.Equal(NiatText, Shown._UC.txtContent.Text.Trim)
        ' Both lower-case occurrences in the Niat text are red.
        Assert.Equal({Color.Red, Color.Red}, Marked(Shown._UC.txtContent, "niat"))
        Shown.Close()
        Click(Box.Controls.OfType(Of LinkLabel).First(Function(L) L.Text = "Sabar"))
        ' The Sabar link must open row 11's text and not the Niat text, so each link carries its
        ' own chapter.
        Assert.StartsWith("Sabar itu cahaya", OpenForm(Of FormShowText)()._UC.txtContent.Text)
    End Sub

    <Fact>
    Public Sub FindTextLinksTheOtherChaptersWhenOneTitleRunsOverTwoLines()
        Insert("Hadist")
        ' A title spread over two lines shifts the lines of the result text, and the Sabar link
        ' after it must still open Sabar.
        Db.Exec("UPDATE HadistBab SET HadistBabTitle = ?p0 WHERE IDHadistBab = 11", "Niat" & vbLf & "dan Ikhlas")
        Dim F As FormDataList = Open()
        InputAnswer = "niat"
        Click(F.btFindText)
        Pump(300)
        Dim Box As RichTextBox = Panel(OpenForm(Of FormResultSearchText)()).txtContent
        Click(Box.Controls.OfType(Of LinkLabel).First(Function(L) L.Text = "Sabar"))
        Assert.StartsWith("Sabar itu cahaya", OpenForm(Of FormShowText)()._UC.txtContent.Text)
    End Sub

    <Fact>
    Public Sub FindTextOfOneChapterShowsItsTextWithTheWordMarkedAndCounted()
        Insert("Hadist")
        Dim F As FormDataList = Open()
        ' Right-clicking Niat selects it for the menu's Find, which searches that chapter alone.
        Raise(F.TV, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(F.TV.Nodes(0).Nodes(0), MouseButtons.Right, 1, 0, 0))
        InputAnswer = "niat"
        F.FindTextToolStripMenuItem.PerformClick()
        Pump(300)
        F.cmsTV.Close()
        Dim Result As FormResultSearchText = OpenForm(Of FormResultSearchText)()
        ' 0 headers, 1 chapter, and 2 words: the two occurrences of niat in the Niat text.
        Assert.Equal({"0", "1", "2"}, {Result.txtJumlahHeader.Text, Result.txtJumlahHasilPencarian.Text, Result.txtJumlahKata.Text})
        Assert.Equal({"Ditemukan 2 kata yang cocok. Dari 1 Bab. Dari 0 Title."}, Messages)
        Dim Box As RichTextBox = Panel(Result).txtContent
        Assert.Equal(NiatText, Box.Text.Trim)
        Assert.Equal({Color.Red, Color.Red}, Marked(Box, "niat"))
    End Sub

    ''' <summary>
    ''' Each row holds the main window's button, the table prefix and the list window's title.
    ''' </summary>
    <Theory>
    <InlineData("btMenuHadist", "Hadist", "Hadist List")>
    <InlineData("btArtikelIslam", "Artikel", "Artikel List")>
    <InlineData("btKumpulanMotivasi", "Motivasi", "Kumpulan Motivasi List")>
    <InlineData("btKumpulanDongengAnak", "DongengAnak", "Kumpulan Dongeng Anak")>
    Public Sub EachTypeReadsAndWritesItsOwnTables(ByVal Button As String, ByVal P As String, ByVal Title As String)
        ' All four types get the same rows except for the header title, so a form that read
        ' another type's tables would show the wrong title.
        For Each Other As String In {"Hadist", "Artikel", "Motivasi", "DongengAnak"}
            Insert(Other)
        Next
        Dim F As FormDataList = Open(Button)
        Assert.Equal({Title, P & " Pilihan", NiatText}, {F.Text, F.TV.Nodes(0).Text, Panel(F).txtContent.Text.Trim})
        ' The filter "ima" leaves only Iman under header 1, so Nodes(0).Nodes(0) is chapter 12.
        F.txtFilterJudul.Text = "ima"
        F.TV.SelectedNode = F.TV.Nodes(0).Nodes(0)
        Panel(F).txtContent.Text = "Iman"
        SayingYes(Sub() Click(F.btSave))
        ' The save went into this type's own Isi table, under Iman's ID.
        Assert.Equal(1L, Db.Scalar("SELECT COUNT(*) FROM " & P & "Isi WHERE ID" & P & "Bab = 12"))

        InputAnswer = "niat"
        Click(F.btFindText)
        Pump(300)
        Click(Panel(OpenForm(Of FormResultSearchText)()).txtContent.Controls.OfType(Of LinkLabel).First(Function(L) L.Text = "Niat"))
        Assert.Equal(NiatText, OpenForm(Of FormShowText)()._UC.txtContent.Text.Trim)
        ' Everything is closed so that Open builds a fresh FormMain and a list without the filter.
        CloseAll()
        F = Open(Button)
        ' Nodes(1).Nodes(0) is Sabar; its text (row 11) contains "niat" once, so the result shows
        ' it.
        Raise(F.TV, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(F.TV.Nodes(1).Nodes(0), MouseButtons.Right, 1, 0, 0))
        InputAnswer = "niat"
        F.FindTextToolStripMenuItem.PerformClick()
        Pump(300)
        F.cmsTV.Close()
        Assert.StartsWith("Sabar itu cahaya", Panel(OpenForm(Of FormResultSearchText)()).txtContent.Text.Trim)
    End Sub

    <Fact>
    Public Sub PanelFindMarksEveryMatchAndSaysHowMany()
        Insert("Hadist")
        Dim Text As UCRichText = Panel(Open())
        InputAnswer = "niat"
        Text.FindToolStripMenuItem.PerformClick()
        Pump(300)
        Assert.Equal({"Ditemukan 2 kata yang cocok"}, Messages)
        Assert.Equal({Color.Red, Color.Red}, Marked(Text.txtContent, "niat"))
        ' "hati" is in the same text but was not searched for, so it keeps its colour.
        Assert.NotEqual(Color.Red, Marked(Text.txtContent, "hati")(0))
    End Sub

    <Fact>
    Public Sub PanelFontAndColoursComeFromTheirDialogs()
        Insert("Hadist")
        Dim Text As UCRichText = Panel(Open())
        Answering(Sub(F)
                      ' The font dialog's style list is the ListBox that contains "Bold".
                      F.Controls.OfType(Of ListBox).First(Function(L) L.Items.Contains("Bold")).SelectedItem = "Bold"
                      OK(F)
                  End Sub, Sub() Text.FontToolStripMenuItem.PerformClick())
        Assert.True(Text.txtContent.Font.Bold)
        ' Only the style was picked, so the size stays at 12.
        Assert.Equal(12, Text.txtContent.Font.Size)
        ' Cell (100, 84) gives blue and (0, 107) gives 64,0,0. Colours are compared by ARGB,
        ' because Color equality also compares names.
        Answering(Picking(100, 84), Sub() Text.BackColorToolStripMenuItem.PerformClick())
        Answering(Picking(0, 107), Sub() Text.TextColorToolStripMenuItem.PerformClick())
        Assert.Equal({Color.Blue.ToArgb, Color.FromArgb(64, 0, 0).ToArgb}, {Text.txtContent.BackColor.ToArgb, Text.txtContent.ForeColor.ToArgb})
    End Sub

    <Fact>
    Public Sub PanelCopiesTheSelectionAndPastesAtTheCaret()
        Insert("Hadist")
        Dim Text As UCRichText = Panel(Open())
        Dim Box As RichTextBox = Text.txtContent
        ' Selects the four letters of the "niat" in "niat di", the second occurrence.
        Box.Select(Box.Text.IndexOf("niat di"), 4)
        Text.CopyToolStripMenuItem.PerformClick()
        Assert.Equal("niat", Clipboard.GetText())
        ' With the caret at the very start, the paste puts the copied word in front of the text.
        Box.Select(0, 0)
        Text.PasteToolStripMenuItem.PerformClick()
        Assert.Equal("niat" & NiatText, Box.Text.Trim)
    End Sub

    <Fact>
    Public Sub PanelPrintPreviewShowsTheTextUnderTheWindowTitleOnOnePage()
        Insert("Hadist")
        Dim F As FormDataList = Open()
        Panel(F).PrintPreviewToolStripMenuItem.PerformClick()
        Dim Menu As FormPrintMenu1 = OpenForm(Of FormPrintMenu1)()
        Assert.Equal("Hadist List", Menu.txtTitle.Text)
        Assert.False(F.Enabled)
        Dim Pages As Array = Nothing
        Holding(Sub(Dialog)
                    ' Waits inside the reply for the preview to lay out its pages before they are
                    ' read.
                    Pump(500)
                    ' page_infos is the preview control's private page list, read by reflection.
                    Pages = Field(CType(Dialog, PrintPreviewDialog).PrintPreviewControl, "page_infos")
                    Dialog.Close()
                End Sub, Sub() Click(CType(Menu.pnPrint.Controls(0), UCPrint).btPrintPreview))
        ' The short Niat text fits on one page.
        Assert.Single(Pages)
    End Sub

    <Fact>
    Public Sub PanelExportsTheTextWithTheWindowTitleToExcelAndToWord()
        Insert("Hadist")
        Dim Text As UCRichText = Panel(Open())
        ' Index 0 and then index 1 of the export type; the windows titled Sheet and Document below
        ' are checked afterwards.
        For Each Kind As Integer In {0, 1}
            Text.ExportToolStripMenuItem.PerformClick()
            Dim Export As FormExports = OpenForm(Of FormExports)()
            Export.cbbExportType.SelectedIndex = Kind
            Click(Export.btOK)
        Next
        Dim Sheet As DataGridView = Application.OpenForms.Cast(Of Form).First(Function(F) F.Text = "Sheet").Controls(0)
        ' Row 2 holds the window title and row 5 the text; the text cell is trimmed because of the
        ' RTF's trailing line break.
        Assert.Equal({"Hadist List", NiatText}, {Sheet.Rows(2).Cells(0).Value, CStr(Sheet.Rows(5).Cells(0).Value).Trim})
        Dim Document As RichTextBox = Application.OpenForms.Cast(Of Form).First(Function(F) F.Text = "Document").Controls(0)
        ' The document starts with the title line, followed by the text.
        Assert.Equal({"Hadist List", NiatText}, Document.Lines.Take(2))
        Assert.Empty(Messages)
    End Sub
End Class
