Imports FentaRo

''' <summary>
''' xUnit builds a new instance for each Fact, so QuranRows.Insert and InsertImages run before every
''' test and CloseAll runs after it through Dispose.
''' </summary>
Public Class AlquranTests
    Implements IDisposable

    Public Sub New()
        QuranRows.Insert()
        QuranRows.InsertImages()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Shared Function Surahs(ByVal F As FormAlquranList) As String()
        ' Column 0 holds the surah number, so this gives the numbers in the grid's current order
        ' and filter.
        Return F.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
    End Function

    <Fact>
    Public Sub SurahGridFiltersByTypeJuzAndNameWithTotals()
        Dim F As FormAlquranList = OpenAlquran()
        ' The totals add up the shown rows: 3 surahs with 7, 75 and 3 ayat give 85.
        Assert.Equal({"1", "8", "103"}, Surahs(F))
        Assert.Equal({"3", "85"}, {F.txtJumlahItem.Text, F.txtJumlahAyat.Text})
        Assert.Equal("9/10", F.DGV.Rows(1).Cells(4).Value)

        ' Index 2 of the type list keeps only Al-Anfal, which is Madaniyah, and the juz list then
        ' offers just its juz 9 and 10 after (Semua).
        F.cbbTypeSurat.SelectedIndex = 2
        Assert.Equal({"8"}, Surahs(F))
        Assert.Equal({"(Semua)", "9", "10"}, F.cbbJuz.Items.Cast(Of Object).Select(Function(i) F.cbbJuz.GetItemText(i)))
        F.cbbTypeSurat.SelectedIndex = 0
        F.cbbJuz.SelectedIndex = 4
        Assert.Equal({"103"}, Surahs(F))
        F.cbbJuz.SelectedIndex = 0
        ' The name filter is expected to match Al-Fatihah from the upper-case text, leaving 1 row
        ' with its 7 ayat.
        F.txtNamaSurat.Text = "FATIHAH"
        Assert.Equal({"1"}, Surahs(F))
        Assert.Equal({"1", "7"}, {F.txtJumlahItem.Text, F.txtJumlahAyat.Text})
    End Sub

    <Fact>
    Public Sub ReadingASurahMovesThroughAyatPagesViewsAndZoom()
        Dim F As FormAlquranList = OpenAlquran()
        Assert.Equal(20, DirectCast(Field(F, "CurrentSuratImage"), Bitmap).Height)

        F.cbbTampilanSurat.SelectedIndex = 0
        Dim Arabic As Func(Of String) = Function() DirectCast(Field(F, "_UCSuratArabic"), UCRichText).txtContent.Text
        ' Each ayat's text is expected on its own line, ending in a line feed.
        Assert.Equal("ayat1 teks (1)" & vbLf, Arabic())
        Click(F.btNext)
        Assert.Equal("ayat2 teks (2)" & vbLf, Arabic())
        Click(F.btLast)
        Assert.Equal("7", F.cbbAyat.Text)
        Assert.False(F.btNext.Enabled)
        Click(F.btFirst)
        ' Index 7 is the last ayat, so btNext stays disabled whether the end is reached by btLast
        ' or by choosing it.
        F.cbbAyat.SelectedIndex = 7
        Assert.False(F.btNext.Enabled)
        Click(F.btPrev)
        Assert.Equal("ayat6 teks (6)" & vbLf, Arabic())

        F.cbbAyat.SelectedIndex = 0
        ' Three ayat a page over 7 ayat gives 3 pages of 3, 3 and 1, so the third page link shows
        ' only ayat 7.
        F.nudPageSplit.Value = 3
        Assert.Equal({"1", "2", "3"}, F.pnPage.Controls.Cast(Of Control).Select(Function(c) c.Text))
        Assert.Equal("ayat1 teks (1)" & vbLf & "ayat2 teks (2)" & vbLf & "ayat3 teks (3)" & vbLf, Arabic())
        ClickLink(F.pnPage.Controls(2))
        Assert.Equal("ayat7 teks (7)" & vbLf, Arabic())

        Click(F.btZoomIn)
        Assert.Equal(22, CInt(DirectCast(Field(F, "_UCSuratArabic"), UCRichText).txtContent.Font.Size))

        F.cbbTampilanSurat.SelectedIndex = 1
        Dim Word As WinWordControl.WinWordControl = Field(F, "WordControl")
        Assert.Contains("ayat7 teks (7)", Word.document.Range.Text)
        F.cbbTampilanSurat.SelectedIndex = 2
        F.cbbAyat.SelectedIndex = 1
        Assert.Equal(24, DirectCast(Field(F, "CurrentSuratImage"), Bitmap).Height)

        F.cbbOrientasi.SelectedIndex = 1
        Assert.Equal(Orientation.Vertical, F.SCContain1.Orientation)
        F.Close()
        ' Closing the form is expected to remove the temporary RTF file in the program folder.
        Assert.False(File.Exists(CInputOutput.GetApplicationDirectoryPath() & "tempRTF.rtf"))
    End Sub

    <Fact>
    Public Sub MsWordViewShowsTheSurahChosenWhileItWasHidden()
        ' Al-Asr gets its text and translation here, before the form opens; the translation is the
        ' standard RTF header followed by a body and a closing brace.
        Exec("INSERT INTO SuratIsi VALUES (103,1,'{\rtf1\ansi\deff0{\fonttbl{\f0 Times New Roman;}}\pard\qr\f0\fs28 asr teks (1)\par')")
        Exec("INSERT INTO SuratTerjemah (IDTypeTerjemah,IDSurat,Ayat,IsiTerjemah) VALUES (1,103,1,?p0)", CApplication.RTFHeaderStandard1 & "terjemah asr 1\par}")
        Dim F As FormAlquranList = OpenAlquran()
        F.cbbTampilanSurat.SelectedIndex = 1
        F.cbbTampilanSurat.SelectedIndex = 2
        ' Al-Asr is made current while the image view is shown, so the Word view must load it when
        ' it is chosen again.
        F.DGV.CurrentCell = F.DGV.Rows(2).Cells(0)
        F.cbbTampilanSurat.SelectedIndex = 1
        Assert.Contains("asr teks (1)", DirectCast(Field(F, "WordControl"), WinWordControl.WinWordControl).document.Range.Text)
        Assert.Contains("terjemah asr 1", DirectCast(Field(F, "_UCTerjemah"), UCRichText).txtContent.Text)
    End Sub

    <Fact>
    Public Sub TranslationPaneFollowsBahasaWithFootnotesAndItsLinksOpenTheirTexts()
        Dim F As FormAlquranList = OpenAlquran()
        Dim Terjemah As Func(Of String) = Function() DirectCast(Field(F, "_UCTerjemah"), UCRichText).txtContent.Text
        Assert.Contains("1. terjemah ayat 1", Terjemah())
        F.cbbAyat.SelectedIndex = 0
        ' The first translation has a footnote for ayat 1, so its pane opens; the second
        ' translation is expected to close it.
        Assert.False(F.SCContain2.Panel2Collapsed)
        Assert.Contains("[1]. Rabb: Tuhan yang memelihara", DirectCast(Field(F, "_UCFootNote"), UCRichText).txtContent.Text)
        F.cbbTypeTerjemah.SelectedIndex = 1
        Assert.Contains("2. All praise is due to Allah, Lord of the worlds", Terjemah())
        Assert.True(F.SCContain2.Panel2Collapsed)

        Assert.True(F.llbAsbabunNuzul.Visible)
        ' Each link opens a FormShowText that keeps the list form disabled until it closes; after
        ' the last one closes, the form is enabled again.
        For Each Link As LinkLabel In {F.llbAsbabunNuzul, F.llbMuqadimah, F.llbPenutup}
            ClickLink(Link)
            Dim Shown As FormShowText = OpenForm(Of FormShowText)()
            Assert.False(F.Enabled)
            Assert.Matches("Turun di Makkah|Muqadimah Al-Fatihah|Penutup Al-Fatihah", Shown._UC.txtContent.Text)
            Shown.Close()
        Next
        Assert.True(F.Enabled)
    End Sub

    <Fact>
    Public Sub SaveStoresAPlainTranslationWithoutTheHeadingAndTheAyatNumber()
        Dim F As FormAlquranList = OpenAlquran()
        F.cbbTypeTerjemah.SelectedIndex = 1
        AnsweringYes = True
        ' AnsweringYes is reset in Finally, so a failed save cannot leave it True for later tests.
        Try
            Click(F.btSave)
            Pump(300)
        Finally
            AnsweringYes = False
        End Try
        Assert.Contains("Data Telah Di-Update", Messages)
        ' The pane shows the ayat as numbered text under a heading, yet the stored value is only
        ' the translation itself.
        Assert.Equal("In the name of Allah", Db.Scalar("SELECT IsiTerjemah FROM SuratTerjemah WHERE IDTypeTerjemah=2 AND IDSurat=1 AND Ayat=1"))
    End Sub

    <Fact>
    Public Sub AnEmptyGridLeavesViewAyatPageBahasaLastAndPlayMurotalWithoutEffect()
        Dim F As FormAlquranList = OpenAlquran()
        F.txtNamaSurat.Text = "tidak ada"
        ' A name matching no surah empties the grid; each following step must then pass without an
        ' error and without opening a player.
        Assert.Equal(0, F.DGV.Rows.Count)
        F.cbbTampilanSurat.SelectedIndex = 0
        F.cbbAyat.SelectedIndex = 2
        F.nudPageSplit.Value = 3
        F.cbbTypeTerjemah.SelectedIndex = 1
        Click(F.btLast)
        Click(F.btPlayMurotal)
        Assert.Empty(Application.OpenForms.OfType(Of FormPlayMP3))
    End Sub

    <Fact>
    Public Sub TranslationPaneExportsUnderItsOwnTitle()
        Dim F As FormAlquranList = OpenAlquran()
        DirectCast(Field(F, "_UCTerjemah"), UCRichText).ExportToolStripMenuItem.PerformClick()
        Dim Exports As FormExports = OpenForm(Of FormExports)()
        Exports.cbbExportType.SelectedIndex = 1
        Click(Exports.btOK)
        Dim Document As RichTextBox = Application.OpenForms.Cast(Of Form).Last(Function(w) w.Text = "Document").Controls(0)
        Assert.Equal("Terjemah Surat Al-Fatihah", Document.Lines(0))
    End Sub

    <Fact>
    Public Sub FindTextSearchesAllSurahsOrTheChosenOne()
        Dim F As FormAlquranList = OpenAlquran()
        InputAnswer = "terjemah"
        Click(F.btFindText)
        Dim Result As FormResultSearchText = OpenForm(Of FormResultSearchText)()
        ' All matches come from 1 surah: 7 ayat with 7 words, so there is one in each ayat.
        Assert.Equal({"1", "7", "7"}, {Result.txtJumlahHeader.Text, Result.txtJumlahHasilPencarian.Text, Result.txtJumlahKata.Text})
        Assert.Contains("SURAT : (1) Al-Fatihah", DirectCast(Field(Result, "_UC"), UCRichText).txtContent.Text)
        Result.Close()

        F.DGV.CurrentCell = F.DGV.Rows(2).Cells(0)
        InputAnswer = "terjemah"
        ' With Al-Asr current, the menu search is expected to find nothing.
        F.FindTextToolStripMenuItem.PerformClick()
        Pump(300)
        Result = OpenForm(Of FormResultSearchText)()
        Assert.Equal("0", Result.txtJumlahHasilPencarian.Text)
    End Sub

    <Fact>
    Public Sub SearchCountsFollowCaseSensitiveAndMatchWholeWord()
        Dim F As FormAlquranList = OpenAlquran()
        F.cbbTypeTerjemah.SelectedIndex = 1
        InputAnswer = "allah"
        Click(F.btFindText)
        Dim Result As FormResultSearchText = OpenForm(Of FormResultSearchText)()
        ' allah matches 4 times in 3 ayat; case sensitivity drops this to 2 and whole words to 3,
        ' so one match lies inside a longer word.
        Assert.Equal({"3", "4"}, {Result.txtJumlahHasilPencarian.Text, Result.txtJumlahKata.Text})
        Result.cbCaseSensitive.Checked = True
        Assert.Equal("2", Result.txtJumlahKata.Text)
        Result.cbCaseSensitive.Checked = False
        Result.cbMatchWholeWord.Checked = True
        Assert.Equal("3", Result.txtJumlahKata.Text)
        Pump(300)
        Assert.Contains(Messages, Function(m) m.StartsWith("Ditemukan 3 kata yang cocok. Dari 3 Ayat. Dari 1 Surat."))
    End Sub

    <Fact>
    Public Sub PlayMurotalPlaysTheSurahAndGoesOnToTheNextRow()
        Dim Folder As String = Path.Combine(CInputOutput.GetApplicationDirectoryPath(), "MP3 Murotal", "Qari A")
        Directory.CreateDirectory(Folder)
        File.WriteAllBytes(Path.Combine(Folder, "001.mp3"), New Byte(1599) {})
        File.WriteAllBytes(Path.Combine(Folder, "103.mp3"), New Byte(15999) {})
        Dim F As FormAlquranList = OpenAlquran()
        Click(F.btPlayMurotal)
        Dim Player As FormPlayMP3 = OpenForm(Of FormPlayMP3)()
        Assert.Equal("Qari A", Player.cbbFilter.Text)
        Assert.Equal("Al-Fatihah", Player.txtPlayStatus.Text)
        Assert.EndsWith("001.mp3", Player.AxWindowsMediaPlayer1.URL)
        ' 1500 ms is long enough for the first file to end and for play to move on to Al-Asr.
        Pump(1500)
        Assert.Equal("Al-Asr", Player.txtPlayStatus.Text)
        Assert.EndsWith("103.mp3", Player.AxWindowsMediaPlayer1.URL)
    End Sub

    <Fact>
    Public Sub RowMenuExportsSelectsColumnsAndPrints()
        Dim F As FormAlquranList = OpenAlquran()
        F.SelectColumnToolStripMenuItem.PerformClick()
        Dim Columns As FormSelectColumn = OpenForm(Of FormSelectColumn)()
        ' Unchecking item 2 hides the grid's Tipe Surat column, yet the export below still lists
        ' it.
        Columns.CLB.SetItemChecked(2, False)
        Columns.CLB.SelectedIndex = 2
        Assert.False(F.DGV.Columns(2).Visible)
        Columns.Close()

        F.DGV.Focus()
        F.CopyToolStripMenuItem.PerformClick()
        Pump(300)
        Assert.Contains("Al-Fatihah", Clipboard.GetText())

        F.ExportToolStripMenuItem.PerformClick()
        Click(OpenForm(Of FormExports)().btOK)
        Dim Sheet As DataGridView = Application.OpenForms.Cast(Of Form).Last(Function(w) w.Text = "Sheet").Controls(0)
        Assert.Equal({"Nomor Surat", "Nama Surat", "Tipe Surat", "Juz", "Jumlah Ayat"}, Enumerable.Range(0, 5).Select(Function(c) Sheet.Rows(4).Cells(c).Value))
        Assert.Equal({"8", "Al-Anfal", "Madaniyah", "9/10", "75"}, Enumerable.Range(0, 5).Select(Function(c) Sheet.Rows(6).Cells(c).Value))

        F.ExportToolStripMenuItem.PerformClick()
        Dim Exports As FormExports = OpenForm(Of FormExports)()
        Exports.cbbExportType.SelectedIndex = 1
        Click(Exports.btOK)
        Dim Document As RichTextBox = Application.OpenForms.Cast(Of Form).Last(Function(w) w.Text = "Document").Controls(0)
        ' The Word export lists each surah's fields as label lines joined by CRLF, without the
        ' Arti Nama Surat field.
        Assert.Contains("Nama Surat : Al-Asr" & vbCrLf & "Tipe Surat : Makkiyah", Document.Text)
        Assert.DoesNotContain("Arti Nama Surat", Document.Text)

        F.PrintPreviewToolStripMenuItem.PerformClick()
        Pump()
        Dim Print As UCPrint = OpenForm(Of FormPrintMenu1)().pnPrint.Controls(0)
        Click(Print.btPrintPreview)
        Pump(500)
        Assert.Contains(Messages, Function(m) m.StartsWith("Print preview"))
        Assert.True(Field(Print, "CurrentPageIndex") > 0)
        ' One print width for each of the 5 exported columns.
        Assert.Equal({50, 100, 100, 50, 50}, DirectCast(Field(Print, "aListColumnWidth"), ArrayList).Cast(Of Integer))
    End Sub

    <Fact>
    Public Sub SaveToImageWritesTheShownAyat()
        Dim F As FormAlquranList = OpenAlquran()
        Dim FilePath As String = Path.Combine(Path.GetTempPath(), "surah-image-test.bmp")
        ' Deleting the file first means the file checked below can only come from this save.
        File.Delete(FilePath)
        FileAnswer = FilePath
        F.SaveToImageToolStripMenuItem.PerformClick()
        Pump(300)
        Using Saved As Image = Image.FromFile(FilePath)
            ' The saved image is 101 by 20 pixels, the same height of 20 that the surah image has
            ' when the form opens.
            Assert.Equal(New Size(101, 20), Saved.Size)
        End Using
        Assert.Contains("Data telah disimpan ke : " & FilePath, Messages)
    End Sub
End Class
