Imports FentaRo

''' <summary>
''' Each test empties the database through Db.Reset, and Dispose runs CloseAll afterwards, whether
''' the test passed or failed.
''' </summary>
Public Class FormMainTests
    Implements IDisposable

    Public Sub New()
        Db.Reset()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub StartConnectsThroughTheConfigTheClockPanelHidesAndShowsAndExitCloses()
        ' An Oracle setting with empty values is made first, so the asserts below can show that
        ' starting FormMain replaced it from the config with MySQL and fentaro_test.
        CConnection.SetConnectionString(CConnection.EServerType.Oracle, "", "", "", "")
        Dim Main As New FormMain
        Main.Show()
        Pump()
        Assert.Equal(CConnection.EServerType.MySQL, CConnection.ServerType)
        Assert.Equal("fentaro_test", CConnection.DatabaseName)
        Assert.Empty(Messages)
        ' LinkLabel1 is the Archieve link.
        Assert.Equal({"Al Qur'an", "Hadist", "Artikel Islam", "Kumpulan Motivasi", "Dongeng Anak", "Bible", "Archieve", "Tentang Pembuat"},
                     {Main.llbMenuAlquran, Main.llbMenuHadist, Main.llbArtikelIslam, Main.llbKumpulanMotivasi, Main.llbKumpulanDongengAnak,
                      Main.llbBible, Main.LinkLabel1, Main.llbMenuAboutMe}.Select(Function(l) l.Text))

        ' Hiding the clock panel shows the link that brings it back, and showing the panel hides
        ' that link, so the two are never visible together.
        ClickLink(Main.llbCloseClock)
        Assert.False(Main.cpnZALRENEX.Visible)
        Assert.True(Main.llbShowClock.Visible)
        ClickLink(Main.llbShowClock)
        Assert.True(Main.cpnZALRENEX.Visible)
        Assert.False(Main.llbShowClock.Visible)

        Main.ExitToolStripMenuItem.PerformClick()
        ' Messages are pumped after the click, before the window's visibility is checked.
        Pump()
        Assert.False(Main.Visible)
    End Sub

    <Fact>
    Public Sub TentangPembuatShowsNameAndVersionAndHandsBackTheMenu()
        Dim Main As New FormMain
        Main.Show()
        ' While the About form is open the main window is disabled, and closing About enables it
        ' again.
        Click(Main.btMenuAboutMe)
        Dim About As FormAboutMe = OpenForm(Of FormAboutMe)()
        Assert.Equal("FentaRo", About.lbName.Text)
        Assert.Equal("Versi 1.0.1", About.lbVersion.Text)
        Assert.False(Main.Enabled)
        About.Close()
        Assert.True(Main.Enabled)
    End Sub
End Class
