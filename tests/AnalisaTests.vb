Imports FentaRo

''' <summary>
''' Analisa on QuranRows' surah 1 with Al-Fatihah's Arabic text (ayat 1 the Bismillah as FormAnalisa
''' writes it, the rest without harakat), surah 2 with one ayat "الم", and eight letter groups. Counted
''' by hand for surah 1, ayat 1 to 7: Alif 3+3+2+2+2+5+6=23, Lam 4+5+2+2+0+2+7=22, Mim 3+2+2+2+0+2+4=15,
''' Ha 1+1+0+0+0+1+2=5, Hamzah (أ إ) 3, Lam Alif 1, Lafadz (لله) 1+1=2, Spasi 3+3+1+2+3+2+8=22; the total
''' leaves out the groups holding ء or لا and the last two: 23+22+15+5=65. The words are QuranRows' English.
''' </summary>
Public Class AnalisaTests
    Implements IDisposable

    ''' <summary>
    ''' Ayat 1 keeps the harakat FormAnalisa writes for the Bismillah, while ayat 2 to 7 are plain.
    ''' A search for a plain word therefore never matches inside ayat 1.
    ''' </summary>
    Private Shared ReadOnly Bismillah As String = "بِسْمِ اللَّهِ الرَّحْمَٰنِ الرَّحِيمِ"
    Private Shared ReadOnly Ayat() As String = {Bismillah, "الحمد لله رب العالمين", "الرحمن الرحيم", "مالك يوم الدين",
        "إياك نعبد وإياك نستعين", "اهدنا الصراط المستقيم", "صراط الذين أنعمت عليهم غير المغضوب عليهم ولا الضالين"}

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test starts from these rows. SuratIsi2 is
    ''' emptied after QuranRows.Insert so that surah 1 holds only the seven Ayat counted in the
    ''' class summary.
    ''' </summary>
    Public Sub New()
        QuranRows.Insert()
        Exec("DELETE FROM SuratIsi2")
        For i As Integer = 1 To 7
            Exec("INSERT INTO SuratIsi2 VALUES (1,?p0,?p1)", i, Ayat(i - 1))
        Next
        ' A second surah gives the Alquran list a row at index 1 for the first test. Its one ayat
        ' holds one Alif, one Lam and one Mim, a total of 3.
        Exec("INSERT INTO SuratHeader VALUES (2,'Al-Baqarah','Sapi Betina',2,286)")
        Exec("INSERT INTO SuratJuz VALUES (2,1)")
        Exec("INSERT INTO SuratIsi2 VALUES (2,1,?p0)", "الم")
        Dim Groups() As String = {"Alif", "ا", "Lam", "ل", "Mim", "م", "Ha", "ه", "Hamzah", "ء,أ,إ", "Lam Alif", "لا", "Lafadz", "لله", "Spasi", " "}
        For i As Integer = 0 To 7
            ' Ids run 1 to 8 in the order the names appear in Groups. Every Counts array below
            ' follows that order: Alif, Lam, Mim, Ha, Hamzah, Lam Alif, Lafadz, Spasi.
            Exec("INSERT INTO HurufGroup VALUES (?p0,?p1,?p2,1,?p3)", i + 1, Groups(2 * i), 65 + i, Groups(2 * i + 1))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    Private Shared Function OpenAnalisa() As FormAnalisa
        Click(OpenAlquran().btAnalisa)
        Pump(300)
        Return OpenForm(Of FormAnalisa)()
    End Function

    Private Shared Function Counts(ByVal F As FormAnalisa) As String()
        ' The last cell is the count in both the letter view and the word view, so one helper
        ' serves both. The counts come back as strings in grid row order.
        Return F.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(r.Cells.Count - 1).Value)).ToArray()
    End Function

    Private Shared Function Text(ByVal F As FormAnalisa) As RichTextBox
        Return DirectCast(Field(F, "_UCSuratArabic"), UCRichText).txtContent
    End Function

    ''' <summary>
    ''' The colour of Word where it first follows Before in the text panel.
    ''' </summary>
    Private Shared Function ColourOf(ByVal F As FormAnalisa, ByVal Before As String, ByVal Word As String) As Color
        ' With Before empty this selects Word's first occurrence; with "of " it selects only Allah
        ' in "of Allah". SelectionColor is Color.Empty over mixed colours, so a partly highlighted
        ' word fails a check for Red.
        Text(F).Select(Text(F).Text.IndexOf(Before & Word) + Before.Length, Word.Length)
        Return Text(F).SelectionColor
    End Function

    <Fact>
    Public Sub LetterDistributionCountsTheSurahAyatOrPage()
        Dim Alquran As FormAlquranList = OpenAlquran()
        Alquran.DGV.CurrentCell = Alquran.DGV.Rows(1).Cells(0)
        Alquran.AnalisaToolStripMenuItem.PerformClick()
        Pump(300)
        Dim F As FormAnalisa = OpenForm(Of FormAnalisa)()
        Assert.Equal("2 - Al-Baqarah", F.cbbSurah.Text)
        Assert.Equal({"1", "1", "1", "0", "0", "0", "0", "0"}, Counts(F))
        Assert.Equal("3", F.txtJumlahHuruf.Text)
        F.cbbSurah.SelectedIndex = 0
        Assert.Equal({"Nama Huruf", "Karakter", "Jumlah Huruf"}, F.DGV.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.HeaderText))
        Assert.Equal({"23", "22", "15", "5", "3", "1", "2", "22"}, Counts(F))
        Assert.Equal("65", F.txtJumlahHuruf.Text)
        Assert.Equal(F.pnGraphic.Height, F.pnGraphic.Controls(0).BackgroundImage.Height)
        Assert.StartsWith(Bismillah & " (1)" & vbLf & Ayat(1) & " (2)", Text(F).Text)
        ' Alif, the first group, is highlighted on load, starting with the ا in the Bismillah.
        Assert.Equal(Color.Red, ColourOf(F, "", "ا"))

        ' Index 7 is ayat 7, which leaves index 0 for all ayat. Ayat 7 counts Alif 6, Lam 7, Mim 4
        ' and Ha 2, so its total is 19, leaving out its أ and its لا.
        F.cbbAyat.SelectedIndex = 7
        Assert.Equal({"6", "7", "4", "2", "1", "1", "0", "8"}, Counts(F))
        Assert.Equal({"19", Ayat(6) & " (7)" & vbLf}, {F.txtJumlahHuruf.Text, Text(F).Text})
        F.cbbAyat.SelectedIndex = 0
        F.nudPageSplit.Value = 3
        Assert.Equal({"1", "2", "3"}, F.pnPage.Controls.Cast(Of Control).Select(Function(c) c.Text))
        ' The second link is page 2, ayat 4 to 6: Alif 2+2+5=9, Lam 2+0+2=4, Mim 2+0+2=4, Ha 1,
        ' Hamzah 2 from the two إ and Spasi 2+3+2=7. The total is 9+4+4+1=18.
        ClickLink(F.pnPage.Controls(1))
        Assert.Equal({"9", "4", "4", "1", "2", "0", "0", "7"}, Counts(F))
        Assert.Equal("18", F.txtJumlahHuruf.Text)
        Assert.StartsWith(Ayat(3) & " (4)", Text(F).Text)
    End Sub

    ''' <summary>
    ''' Without Bismillah ayat 1 (the Bismillah alone) counts nothing: 65 less its Alif 3, Lam 4, Mim 3, Ha 1.
    ''' </summary>
    <Fact>
    Public Sub WithoutBismillahAyatOneIsLeftOut()
        Dim F As FormAnalisa = OpenAnalisa()
        F.cbDenganBismilah.Checked = False
        ' Lafadz falls from 2 to 1, and Spasi falls from 22 to 19 with ayat 1's three spaces;
        ' Hamzah and Lam Alif had nothing in ayat 1.
        Assert.Equal({"20", "18", "12", "4", "3", "1", "1", "19"}, Counts(F))
        Assert.Equal("54", F.txtJumlahHuruf.Text)
        Assert.StartsWith(" (1)" & vbLf & Ayat(1) & " (2)", Text(F).Text)
    End Sub

    ''' <summary>
    ''' Clicks a menu item whose FormBrushesDialog is shown modal, and picks the colour at Index in it.
    ''' </summary>
    Private Shared Sub PickColour(ByVal Item As ToolStripMenuItem, ByVal Index As Integer)
        ' PerformClick does not return while the modal dialog is open, but a Windows Forms timer
        ' still ticks on the dialog's message loop. The tick stops the timer before clicking, so
        ' only one swatch is clicked.
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               For Each B As FormBrushesDialog In Application.OpenForms.OfType(Of FormBrushesDialog).Where(Function(d) d.Visible).ToList()
                                   T.Stop()
                                   Click(B.cpnCustom.Controls(Index))
                               Next
                           End Sub
        T.Start()
        Item.PerformClick()
        T.Dispose()
    End Sub

    Private Shared Function Pixels(ByVal F As FormAnalisa, ByVal Colour As Brush) As Integer
        Dim Chart As Bitmap = F.pnGraphic.Controls(0).BackgroundImage
        ' Counts the pixels whose ARGB equals the brush colour exactly. The cast holds because the
        ' Brushes members passed in are SolidBrush.
        Return (From x In Enumerable.Range(0, Chart.Width) From y In Enumerable.Range(0, Chart.Height)
                Where Chart.GetPixel(x, y).ToArgb = CType(Colour, SolidBrush).Color.ToArgb).Count
    End Function

    <Fact>
    Public Sub ChartMenuSetsBarWidthAndColoursSavesTheImageAndInfoTellsWhatIsLeftOut()
        Dim F As FormAnalisa = OpenAnalisa()
        Dim Bars As Integer = Pixels(F, Brushes.Navy)
        F.WidthToolStripMenuItem.PerformClick()
        Pump()
        Dim Width As FormInputBoxNumeric = OpenForm(Of FormInputBoxNumeric)()
        Assert.Equal({"10", "False"}, {Width.nud.Value.ToString, F.Enabled.ToString})
        Width.nud.Value = 20
        Click(Width.btOK)
        ' The dialog opened at 10, so width 20 doubles every bar and its pixel count. Swatch 2
        ' below then turns all of those pixels Brown.
        Assert.Equal(2 * Bars, Pixels(F, Brushes.Navy))

        PickColour(F.ColorToolStripMenuItem, 2)
        Assert.Equal({0, 2 * Bars}, {Pixels(F, Brushes.Navy), Pixels(F, Brushes.Brown)})
        Assert.True(F.Enabled)
        PickColour(F.TextColorToolStripMenuItem3, 6)
        Assert.True(Pixels(F, Brushes.Chocolate) > 0)

        Dim FilePath As String = Path.Combine(Path.GetTempPath(), "analisa-chart-test.bmp")
        ' Deleting the file first keeps a file from an earlier run from passing the check.
        ' FileAnswer is the path the save dialog hands back.
        File.Delete(FilePath)
        FileAnswer = FilePath
        F.SaveToImageToolStripMenuItem.PerformClick()
        Pump(300)
        Using Saved As New Bitmap(FilePath)
            Assert.Equal(F.pnGraphic.Controls(0).BackgroundImage.Size, Saved.Size)
        End Using
        Assert.Contains("File telah disimpan ke folder : " & FilePath, Messages)

        Click(F.btToolTip1)
        Dim Info As FormToolTip = OpenForm(Of FormToolTip)()
        Assert.Equal("Tidak termasuk : لا,ء,لله,(Space)", Info.txtText.Text)
        Assert.False(F.Enabled)
        Click(Info.btClose)
        Assert.True(F.Enabled)
    End Sub

    <Fact>
    Public Sub ChartKeepsTheDataXFontChosenFromItsMenu()
        Dim F As FormAnalisa = OpenAnalisa()
        Dim Width As Integer = F.pnGraphic.Controls(0).BackgroundImage.Width
        ' The font dialog is answered the same way as in PickColour: the tick picks 72 in the list
        ' box that holds it and presses OK.
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               For Each D As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                   T.Stop()
                                   D.Controls.OfType(Of ListBox).First(Function(L) L.Items.Contains("72")).SelectedItem = "72"
                                   D.Controls.OfType(Of Button).First(Function(B) B.Text = "OK").PerformClick()
                               Next
                           End Sub
        T.Start()
        F.FontToolStripMenuItem3.PerformClick()
        T.Dispose()
        Assert.True(F.pnGraphic.Controls(0).BackgroundImage.Width > 2 * Width)
    End Sub

    <Fact>
    Public Sub TextPanelFollowsAutoHighlightZoomCopyAndFind()
        Dim F As FormAnalisa = OpenAnalisa()
        F.cbAutoHighlight.Checked = False
        Assert.True(F.llbShowHighlightSearchText.Visible)
        F.DGV.CurrentCell = F.DGV.Rows(3).Cells(1)
        Pump()
        Assert.NotEqual(Color.Red, ColourOf(F, "", "ه"))
        ClickLink(F.llbShowHighlightSearchText)
        ' The link colours Ha, the current group, and leaves Alif in the default window text
        ' colour.
        Assert.Equal({Color.Red, SystemColors.WindowText}, {ColourOf(F, "", "ه"), ColourOf(F, "", "ا")})

        Click(F.btZoomIn2)
        Assert.Equal(22, CInt(Text(F).Font.Size))

        F.CopyToolStripMenuItem.PerformClick()
        ' Copy takes the current row, Ha, as tab-separated text, which ends in its count 5 rather
        ' than in Spasi's 22.
        Assert.Contains("Ha" & vbTab & "D", Clipboard.GetText())
        Assert.EndsWith(vbTab & "5", Clipboard.GetText())

        ' InputAnswer answers the find prompt. Only ayat 3 holds الرحيم in plain letters, since
        ' the Bismillah's copy carries harakat, so one match is reported.
        InputAnswer = "الرحيم"
        DirectCast(Field(F, "_UCSuratArabic"), UCRichText).FindToolStripMenuItem.PerformClick()
        Pump(300)
        Assert.Contains("Ditemukan 1 kata yang cocok", Messages)
        Assert.Equal(Color.Red, ColourOf(F, "", "الرحيم"))
    End Sub

    <Fact>
    Public Sub WordDistributionCountsTheTranslationWords()
        Dim F As FormAnalisa = OpenAnalisa()
        F.cbbAnalisa.SelectedIndex = 1
        Pump()
        Assert.Equal({"Kata", "Jumlah"}, F.DGV.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
        ' Keys are lower case, so Allah and allah count as one word, while allahu counts as a
        ' separate word.
        Dim Words = F.DGV.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) CStr(r.Cells(0).Value), Function(r) r)
        Assert.Equal({5, 3, 3, 1, 2}, {"the", "allah", "of", "allahu", "is"}.Select(Function(w) CInt(Words(w).Cells(1).Value)))
        Assert.Equal(23, Words.Count)
        Assert.StartsWith("(1 - Al-Fatihah, Ayat 1 s/d 7)", Text(F).Text)
        Assert.NotNull(F.pnGraphic.Controls(0).BackgroundImage)

        F.DGV.CurrentCell = Words("allah").Cells(0)
        Pump()
        ' The highlight takes allah in any case but, as the next check shows, not inside allahu.
        Assert.Equal({Color.Red, Color.Red, Color.Red}, {ColourOf(F, "of ", "Allah"), ColourOf(F, "to ", "Allah"), ColourOf(F, "3. ", "allah")})
        Assert.NotEqual(Color.Red, ColourOf(F, "merciful ", "allahu"))
    End Sub
End Class
