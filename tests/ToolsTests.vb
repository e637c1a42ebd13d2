Imports FentaRo

''' <summary>
''' Forms that only hidden controls reach, or nothing (FormTools1, FormTools3,
''' FormCryptographyRijndael, FormNamaAnakIslam, FormSelectColumnForGraphics): the test is their run.
''' </summary>
Public Class ToolsTests
    Implements IDisposable

    ''' <summary>
    ''' Resetting the database before each test keeps row counts, such as those asserted in the
    ''' Tools1 and Tools3 tests, from seeing rows another test inserted.
    ''' </summary>
    Public Sub New()
        Db.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing every form after each test keeps lookups through Application.OpenForms, such as
        ' the one in Chart, from finding a form an earlier test left open.
        CloseAll()
    End Sub

    <Fact>
    Public Sub Tools1SavesEveryVerseUnderTheNumberGivenAtSave()
        Dim Form As New FormTools1
        Form.Show()
        ' The text holds three verses, so three SuratIsi rows are expected.
        CType(Field(Form, "_UCContent1"), UCRichText).txtContent.Text = "ayat satu   ayat dua   ayat tiga   "
        Form.txtNomorSurat.Text = "5"
        Dim Edited As Boolean = False
        ' While the first verse is saved, the user types another number and clicks Save again.
        AddHandler Form.TextChanged, Sub()
                                         If Edited Then Return
                                         Edited = True
                                         Form.txtNomorSurat.Text = "6"
                                         Form.btSaveData.PerformClick()
                                     End Sub
        Click(Form.btSaveData)
        Pump(300)
        ' CONCAT gives the total row count, then how many rows carry surah 5. A row saved under 6
        ' would give "3 2" instead of "3 3".
        Assert.Equal("3 3", Scalar("SELECT CONCAT(COUNT(*), ' ', SUM(IDSurat=5)) FROM SuratIsi"))
    End Sub

    <Fact>
    Public Sub Tools3KeepsTheTranslationWhenTheSourceCannotBeRead()
        Exec("INSERT INTO TypeTerjemah VALUES (1,'Indonesia',1,1)")
        Exec("INSERT INTO SuratTerjemah (IDTypeTerjemah,IDSurat,Ayat,IsiTerjemah) VALUES (1,1,1,'terjemah')")
        Dim Form As New FormTools3
        Form.Show()
        ' The one-second timeout makes the source connection fail quickly. The test then expects
        ' the existing translation row to remain and exactly one message box to be reported.
        Form.txtSQLConn.Text &= ";connect timeout=1"
        Click(Form.Button1)
        Pump(300)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM SuratTerjemah"))
        Assert.Single(Messages)
    End Sub

    <Fact>
    Public Sub RijndaelFormReportsAKeyThatIsNotBase64()
        Dim Form As New FormCryptographyRijndael
        Form.Show()
        Form.RichTextBox1.Text = "teks"
        ' The "?" is not a Base64 character, so encrypting and decrypting should each report one
        ' message, two in all.
        Form.txtSavedKeyE.Text = "kunci?"
        Click(Form.btEncrypt)
        Form.RichTextBox3.Text = "teks"
        Form.txtSavedKeyD.Text = "kunci?"
        Click(Form.btDecrypt)
        Pump(300)
        Assert.Equal(2, Messages.Count)
    End Sub

    <Fact>
    Public Sub NamaAnakIslamEnablesItsCallerAgainWhenItCloses()
        Dim Caller As New Form
        Caller.Show()
        ' The form receives its caller, which must stay disabled while the form is open and be
        ' enabled again after Close.
        Dim Nama As New FormNamaAnakIslam(Caller)
        Nama.Show()
        Pump()
        Assert.False(Caller.Enabled)
        Nama.Close()
        Pump()
        Assert.True(Caller.Enabled)
    End Sub

    ''' <summary>
    ''' A grid on its own form, bound to the rows (Nama, Jumlah), its headers differing from the
    ''' column names as display headers do.
    ''' </summary>
    Private Function Grid(ByVal ParamArray Rows As Object()()) As DataGridView
        Dim Table As New DataTable
        Table.Columns.Add("Nama")
        Table.Columns.Add("Jumlah", GetType(Integer))
        For Each Row As Object() In Rows
            ' Each array gives Nama then Jumlah in column order. Grid() with no arrays yields a
            ' table without rows.
            Table.Rows.Add(Row)
        Next
        Dim Host As New Form With {.Text = "Surat"}
        Dim DGV As New DataGridView With {.Parent = Host, .DataSource = Table}
        Host.Show()
        ' Headers are set only after showing and pumping, when the bound columns exist to be
        ' indexed.
        Pump()
        DGV.Columns(0).HeaderText = "Nama Surat"
        DGV.Columns(1).HeaderText = "Jumlah Ayat"
        Return DGV
    End Function

    ''' <summary>
    ''' Picks Nama Surat and Jumlah Ayat, clicks OK and gives the rows of the chart it opens, or
    ''' Nothing when no chart opens.
    ''' </summary>
    Private Function Chart(ByVal DGV As DataGridView) As String()
        Dim Dialog As New FormSelectColumnForGraphics(DGV.Parent, DGV)
        Dialog.Show()
        Pump()
        ' The dialog must offer columns by header text, not by the DataTable column names.
        Assert.Equal({"Nama Surat", "Jumlah Ayat"}, Dialog.cbbColumn1.Items.Cast(Of Object).Select(Function(i) CStr(i)))
        Dialog.cbbColumn2.SelectedIndex = 1
        Click(Dialog.btOK)
        ' LastOrDefault yields Nothing when OK opened no chart form.
        Dim Shown As FormPilihanGrafik = Application.OpenForms.OfType(Of FormPilihanGrafik).LastOrDefault()
        If Shown Is Nothing Then Return Nothing
        ' A DBNull cell concatenates as empty text, giving "Al Fatihah=".
        Return CType(Field(Shown, "dt"), DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0) & "=" & r(1))).ToArray()
    End Function

    <Fact>
    Public Sub SelectColumnForGraphicsChartsTheColumnsChosenByTheirHeaders()
        Assert.Equal({"Al Fatihah=7", "Al Baqarah=286"}, Chart(Grid({"Al Fatihah", 7}, {"Al Baqarah", 286})))
    End Sub

    <Fact>
    Public Sub SelectColumnForGraphicsReadsAnEmptyCellAsEmptyAndAnEmptyGridChartsNothing()
        Assert.Equal({"Al Fatihah=", "Al Baqarah=286"}, Chart(Grid({"Al Fatihah", DBNull.Value}, {"Al Baqarah", 286})))
        ' Closing the first chart form keeps LastOrDefault in Chart from returning it for the
        ' empty grid.
        CloseAll()
        Assert.Null(Chart(Grid()))
        ' The empty grid must open neither a chart nor a message box.
        Assert.Empty(Messages)
    End Sub
End Class
