Imports FentaRo

''' <summary>
''' Forms that only hidden controls reach (FormTools1, FormTools3, FormCryptographyRijndael): the
''' test is their run.
''' </summary>
Public Class ToolsTests
    Implements IDisposable

    Public Sub New()
        Db.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub Tools1SavesEveryVerseUnderTheNumberGivenAtSave()
        Dim Form As New FormTools1
        Form.Show()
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
        Assert.Equal("3 3", Scalar("SELECT CONCAT(COUNT(*), ' ', SUM(IDSurat=5)) FROM SuratIsi"))
    End Sub

    <Fact>
    Public Sub Tools3KeepsTheTranslationWhenTheSourceCannotBeRead()
        Exec("INSERT INTO TypeTerjemah VALUES (1,'Indonesia',1,1)")
        Exec("INSERT INTO SuratTerjemah (IDTypeTerjemah,IDSurat,Ayat,IsiTerjemah) VALUES (1,1,1,'terjemah')")
        Dim Form As New FormTools3
        Form.Show()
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
        Form.txtSavedKeyE.Text = "kunci?"
        Click(Form.btEncrypt)
        Form.RichTextBox3.Text = "teks"
        Form.txtSavedKeyD.Text = "kunci?"
        Click(Form.btDecrypt)
        Pump(300)
        Assert.Equal(2, Messages.Count)
    End Sub
End Class
