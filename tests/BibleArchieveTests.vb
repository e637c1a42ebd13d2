Imports FentaRo

''' <summary>
''' The fixture holds three books over two testaments and three translation tables, each with
''' Kejadian 1 and 2 and Matius 1 but nothing of Keluaran. It also holds three dictionary entries,
''' and each test gets all of this afresh with its own FormMain.
''' </summary>
Public Class BibleArchieveTests
    Implements IDisposable

    Private ReadOnly Main As New FormMain

    Public Sub New()
        Db.Reset()
        For Each Book As Object() In {New Object() {1, "Kejadian", "Lama"}, New Object() {2, "Keluaran", "Lama"}, New Object() {3, "Matius", "Baru"}}
            ' Each book row carries an id, a name, a testament and a perikop note, and its
            ' Pengantar row adds three more notes keyed by name. These four texts are what the
            ' note links must show.
            Db.Exec("INSERT INTO BiblePerikop VALUES (?p0, ?p1, ?p2, ?p3)", Book(0), Book(1), Book(2), "Perikop " & Book(1))
            Db.Exec("INSERT INTO BiblePengantar VALUES (?p0, ?p1, ?p2, ?p3)", Book(1), "Pengantar " & Book(1), "Survai " & Book(1), "Ciri " & Book(1))
        Next
        For Kitab As Integer = 1 To 3
            For Each Bab As Object() In {New Object() {"Kejadian", 1}, New Object() {"Kejadian", 2}, New Object() {"Matius", 1}}
                ' Each verse text names its table, book and chapter, such as K2 Kejadian 1, so
                ' checking the text tells which translation and chapter are on screen.
                Db.Exec("INSERT INTO BibleKitab" & Kitab & " VALUES (?p0, ?p1, ?p2)", Bab(0), Bab(1), "K" & Kitab & " " & Bab(0) & " " & Bab(1))
            Next
        Next
        For Each Entri As String() In {New String() {"Abraham", "Bapa orang beriman"}, New String() {"Adam", "Manusia pertama"}, New String() {"Musa", "Pemimpin"}}
            Db.Exec("INSERT INTO BibleKamus VALUES (?p0, ?p1)", Entri(0), Entri(1))
        Next
        ' Main is shown so its buttons and links can be clicked, and the first test checks that it
        ' is enabled again after the list closes.
        Main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Function OpenBible() As FormBibleList
        Click(Main.btBible)
        Return OpenForm(Of FormBibleList)()
    End Function

    Private Function Books(ByVal Bible As FormBibleList) As String()
        Return Bible.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
    End Function

    ''' <summary>
    ''' The text box of the UCRichText that a form puts in the panel.
    ''' </summary>
    Private Function Content(ByVal Panel As Control) As RichTextBox
        ' Relies on the UCRichText being the panel's first control.
        Return CType(Panel.Controls(0), UCRichText).txtContent
    End Function

    <Fact>
    Public Sub BibleShowsBooksAChapterInEachTranslationTheFourNotesAndZooms()
        Dim Bible As FormBibleList = OpenBible()
        Assert.Equal({"Kejadian", "Keluaran", "Matius"}, Books(Bible))
        ' On opening, the form shows the first book with every chapter in translation index 1, the
        ' K2 table, each chapter followed by a blank line.
        Assert.Equal("K2 Kejadian 1" & vbLf & vbLf & "K2 Kejadian 2" & vbLf & vbLf, Content(Bible.pnContent1).Text)
        ' Index 0 of cbbBab is (Semua), so index 2 is chapter 2. The chapter stays chosen while
        ' the translation switches to K1 and then K3.
        Bible.cbbBab.SelectedIndex = 2
        Assert.Equal("K2 Kejadian 2" & vbLf & vbLf, Content(Bible.pnContent1).Text)
        Bible.cbbTypeTerjemah.SelectedIndex = 0
        Assert.Equal("K1 Kejadian 2" & vbLf & vbLf, Content(Bible.pnContent1).Text)
        Bible.cbbTypeTerjemah.SelectedIndex = 2
        Assert.Equal("K3 Kejadian 2" & vbLf & vbLf, Content(Bible.pnContent1).Text)

        For Each Note As Object() In {New Object() {Bible.llbPengantar, "Pengantar Kejadian"}, New Object() {Bible.llbSurvai, "Survai Kejadian"},
                                      New Object() {Bible.llbCiriKhas, "Ciri Kejadian"}, New Object() {Bible.llbPerikopInfo, "Perikop Kejadian"}}
            ClickLink(Note(0))
            Dim Shown As FormShowText = OpenForm(Of FormShowText)()
            Assert.Equal(Note(1), Shown._UC.txtContent.Text)
            ' Each note form is closed before the next link opens another.
            Shown.Close()
        Next

        Dim Sizes As New List(Of Single)
        For Each Button As Button In {Bible.btZoomIn, Bible.btZoomIn, Bible.btZoomOut}
            Click(Button)
            Sizes.Add(Content(Bible.pnContent1).Font.Size)
        Next
        ' Each click moves the font by 2 points, so in, in, out gives 12, 14, 12.
        Assert.Equal({12.0F, 14.0F, 12.0F}, Sizes)
        Assert.Empty(Messages)
        Click(Bible.btClose)
        Assert.True(Main.Enabled)
    End Sub

    <Fact>
    Public Sub BooksAreFilteredByTestamentAndByNameWithinIt()
        Dim Bible As FormBibleList = OpenBible()
        ' Index 1 keeps the Lama books and index 2 the Baru book. The name filter ignores case,
        ' and clearing it brings back the whole testament.
        Bible.cbbPerjanjian.SelectedIndex = 1
        Assert.Equal({"Kejadian", "Keluaran"}, Books(Bible))
        Assert.Equal("2", Bible.txtJumlahItem.Text)
        Bible.txtNamaKitab.Text = "KEL"
        Assert.Equal({"Keluaran"}, Books(Bible))
        Bible.cbbPerjanjian.SelectedIndex = 2
        Assert.Empty(Books(Bible))
        Bible.txtNamaKitab.Text = ""
        Assert.Equal({"Matius"}, Books(Bible))
    End Sub

    <Fact>
    Public Sub ChoosingABookCountsItsChaptersAndABookWithoutTextShowsNothing()
        Dim Bible As FormBibleList = OpenBible()
        Bible.DGV.CurrentCell = Bible.DGV.Rows(2).Cells(0)
        Pump()
        ' Matius has one chapter in the tables, so the list holds (Semua) and 1. Keluaran has
        ' none, so it gets only (Semua) and an empty panel, without any error message.
        Assert.Equal({"(Semua)", "1"}, Bible.cbbBab.Items.Cast(Of Object).Select(Function(i) CStr(i)))
        Assert.Equal("K2 Matius 1" & vbLf & vbLf, Content(Bible.pnContent1).Text)
        Bible.DGV.CurrentCell = Bible.DGV.Rows(1).Cells(0)
        Pump()
        Assert.Equal({"(Semua)"}, Bible.cbbBab.Items.Cast(Of Object).Select(Function(i) CStr(i)))
        Assert.Equal("", Content(Bible.pnContent1).Text)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub KamusListsEntriesAndShowsTheChosenOnesExplanation()
        Dim Bible As FormBibleList = OpenBible()
        Click(Bible.btKamus)
        Dim Kamus As FormBibleKamus = OpenForm(Of FormBibleKamus)()
        ' The dictionary keeps the list form disabled until its Close button is pressed.
        Assert.False(Bible.Enabled)
        ' Entries come in name order, with the first one's explanation shown.
        Assert.Equal({"Abraham", "Adam", "Musa"}, Kamus.lbWord.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Entri"))))
        Assert.Equal("Bapa orang beriman", Content(Kamus.pnContain1).Text)
        Kamus.lbWord.SelectedIndex = 2
        Pump()
        Assert.Equal("Pemimpin", Content(Kamus.pnContain1).Text)
        Assert.Empty(Messages)
        Click(Kamus.btClose)
        Assert.True(Bible.Enabled)
    End Sub

    <Fact>
    Public Sub KamusFilterKeepsEntriesContainingTheTextInAnyCase()
        Dim Bible As FormBibleList = OpenBible()
        Click(Bible.btKamus)
        Dim Kamus As FormBibleKamus = OpenForm(Of FormBibleKamus)()
        Kamus.txtKata.Text = "AD"
        Pump()
        ' AD matches Adam only, since Abraham holds no ad. The explanation shown follows the one
        ' remaining entry.
        Assert.Equal({"Adam"}, Kamus.lbWord.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Entri"))))
        Assert.Equal("Manusia pertama", Content(Kamus.pnContain1).Text)
    End Sub

    <Fact>
    Public Sub ArchieveListsFilesAndOpenAndDoubleClickHandTheFileToXdgOpen()
        ' The second file name holds a space, which must reach the opener as a single argument.
        Db.Exec("INSERT INTO ArchieveList VALUES (1, 'Catatan satu', 'catatan1.txt'), (2, 'Catatan dua', 'catatan 2.txt')")
        ' A stand-in xdg-open first on PATH writes down the file it is asked to open.
        Dim Bin As String = Path.Combine(Path.GetTempPath(), "fentaro-xdg-open")
        Dim Log As String = Path.Combine(Bin, "opened")
        Directory.CreateDirectory(Bin)
        File.Delete(Log)
        ' The script appends its first argument to Log, quoted so that a space survives. chmod
        ' makes it runnable, and the directory goes first on PATH so this xdg-open is found before
        ' any other.
        File.WriteAllText(Path.Combine(Bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & Log & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(Bin, "xdg-open")).WaitForExit()
        Dim OldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Bin & ":" & OldPath)
        Try
            ClickLink(Main.LinkLabel1)
            Dim Archieve As FormArchieveList = OpenForm(Of FormArchieveList)()
            Assert.Equal({"Catatan satu", "Catatan dua"}, Archieve.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
            Assert.Equal({"Nomor", "Judul"}, Archieve.DGV.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.HeaderText))

            Archieve.DGV.CurrentCell = Archieve.DGV.Rows(1).Cells(0)
            Click(Archieve.btOpen)
            Archieve.DGV.CurrentCell = Archieve.DGV.Rows(0).Cells(0)
            ' DataGridView has no public method that raises a cell double-click, so the protected
            ' OnCellDoubleClick is reached through Raise.
            Raise(Archieve.DGV, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
            Dim Until As Date = Now.AddSeconds(5)
            ' The opener runs as its own process, so the test pumps events until two lines are
            ' logged or five seconds pass.
            While (Not File.Exists(Log) OrElse File.ReadAllLines(Log).Length < 2) AndAlso Now < Until
                Pump()
            End While
            Dim Folder As String = Path.GetDirectoryName(Application.ExecutablePath) & "/Archieve/"
            ' Lines come in call order, btOpen's row 1 first. Each path is the executable's folder
            ' plus Archieve/ and the file name.
            Assert.Equal({Folder & "catatan 2.txt", Folder & "catatan1.txt"}, File.ReadAllLines(Log))
        Finally
            ' PATH is restored even when an assertion fails, so later tests do not find this
            ' xdg-open.
            Environment.SetEnvironmentVariable("PATH", OldPath)
        End Try
    End Sub
End Class
