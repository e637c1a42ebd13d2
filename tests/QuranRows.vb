Imports FentaRo

''' <summary>
''' Surahs 1 (7 ayat, juz 1), 8 (75 ayat, juz 9 and 10) and 103 (3 ayat, juz 30) with their texts;
''' translation 1 is RTF with footnotes, translation 2 plain text.
''' </summary>
Public Module QuranRows
    Public Sub Insert()
        Db.Reset()
        Exec("INSERT INTO TypeSurat VALUES (1,'Makkiyah'),(2,'Madaniyah')")
        Exec("INSERT INTO SuratHeader VALUES (1,'Al-Fatihah','Pembukaan',1,7),(8,'Al-Anfal','Rampasan Perang',2,75),(103,'Al-Asr','Masa',1,3)")
        Exec("INSERT INTO SuratJuz VALUES (1,1),(8,9),(8,10),(103,30)")
        Exec("INSERT INTO TypeTerjemah VALUES (1,'Indonesia',1,1),(2,'English',0,0)")
        Dim English() As String = {"In the name of Allah", "All praise is due to Allah, Lord of the worlds", "allah the merciful allahu",
                                   "Sovereign of the Day", "It is You we worship", "Guide us", "The path"}
        For Ayat As Integer = 1 To 7
            Exec("INSERT INTO SuratIsi2 VALUES (1,?p0,?p1)", Ayat, "ayat" & Ayat & " teks")
            Exec("INSERT INTO SuratIsi VALUES (1,?p0,?p1)", Ayat, IIf(Ayat = 1, "{\rtf1\ansi\deff0{\fonttbl{\f0 Times New Roman;}}\pard\sa60\qr\sb0\sa200\f0\fs28 ", "") & "ayat" & Ayat & " teks (" & Ayat & ")\par")
            Exec("INSERT INTO SuratTerjemah (IDTypeTerjemah,IDSurat,Ayat,IsiTerjemah) VALUES (1,1,?p0,?p1)", Ayat, CApplication.RTFHeaderStandard1 & "terjemah ayat " & Ayat & "\par" & vbCrLf & "}")
            Exec("INSERT INTO SuratTerjemah (IDTypeTerjemah,IDSurat,Ayat,IsiTerjemah) VALUES (2,1,?p0,?p1)", Ayat, English(Ayat - 1))
        Next
        Exec("INSERT INTO SuratFootNote VALUES (1,2,1,'Rabb: Tuhan yang memelihara')")
        Exec("INSERT INTO SuratAsbabunNuzul (IDSurat,Ayat,SuratAsbabunNuzulIsi) VALUES (1,1,'Turun di Makkah')")
        Exec("INSERT INTO SuratMuqadimah VALUES (1,'Muqadimah Al-Fatihah')")
        Exec("INSERT INTO SuratPenutup VALUES (1,'Penutup Al-Fatihah')")
    End Sub

    ''' <summary>
    ''' One GIF per ayat of surah 1 where the Gambar view looks for it, 20 pixels high each.
    ''' </summary>
    Public Sub InsertImages()
        Dim Folder As String = Path.Combine(CInputOutput.GetApplicationDirectoryPath(), "AyatQur'an", "1")
        Directory.CreateDirectory(Folder)
        For Ayat As Integer = 1 To 7
            Using Image As New Bitmap(100 + Ayat, 20)
                Image.Save(Path.Combine(Folder, "1_" & Ayat & ".GIF"), Imaging.ImageFormat.Gif)
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Opens the Al Qur'an window as the main window's menu does.
    ''' </summary>
    Public Function OpenAlquran() As FormAlquranList
        Dim Main As New FormMain
        Main.Show()
        Click(Main.btMenuAlquran)
        Pump(300)
        Return OpenForm(Of FormAlquranList)()
    End Function
End Module
