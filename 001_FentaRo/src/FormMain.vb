' Hosts the application's main menu. On load it installs a font, builds the shared database
' connection string from the values in Application.cfg, and loads the analog clock movie. Every
' menu button, link or label opens a new, non-modal list or tool form and stores it in ChildForm.
' When this window is activated, it uses ChildForm to raise the most recently opened window above
' itself.
Imports System.Data.OleDb

Public Class FormMain

    ''' <summary>
    ''' ChildForm is replaced by each Open_ method and each Tools label handler, so it tracks only
    ''' the latest window opened. Earlier windows stay open but are no longer referenced here.
    ''' </summary>
    Dim CallerForm, ChildForm As Form
    ''' <summary>
    ''' Raises the latest child window each time the main window gains focus, so the child is not
    ''' left hidden behind it.
    ''' </summary>
    Private Sub FormMain_Activated(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles Me.Activated


        
        'Bring the child form to top when this form is activated
        If ChildForm IsNot Nothing Then
            ' The disabled case briefly enables the child, brings it to front, then disables it
            ' again. The child moves to the top of the z-order but ends in the same disabled state
            ' it started in.
            If ChildForm.Enabled = False Then
                ChildForm.Enabled = True
                ChildForm.BringToFront()
                ChildForm.Enabled = False
            Else
                ' An enabled child is activated instead, which also gives it keyboard focus.
                ChildForm.Activate()
            End If
        End If
        
    End Sub

    Private Sub FormMain_FormClosing(ByVal sender As System.Object, _
                                     ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                     Handles Me.FormClosing

        

    End Sub

    ''' <summary>
    ''' The order sets up the font and connection string before any child form can be opened from a
    ''' click, because the handlers below only run after Load has finished.
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles Me.Load

        CApplication.InstallFont()

        SetConnection()

        ' Loads the movie into layer 0 of the Flash control. The directory path is joined to the
        ' file name with no separator added, so GetApplicationDirectoryPath must return a path
        ' that already ends with one.
        FlashClockAnalog.LoadMovie(0, CInputOutput.GetApplicationDirectoryPath() & "ClockAnalog.swf")

        

    End Sub

    Private Sub Set_ChildForm(ByVal vForm As Form)
        ChildForm = vForm
    End Sub

    ''' <summary>
    ''' Reads the five connection settings by key. A key missing from Application.cfg makes the
    ''' Hashtable indexer return Nothing, so that setting reaches SetConnectionString as Nothing
    ''' rather than raising an error here.
    ''' </summary>
    Private Sub SetConnection()
        Dim cfgFile As String = "Application.cfg"
        Dim cfgHT As New Hashtable
        cfgHT = CApplication.GetApplicationConfigHT(cfgFile)

        Dim ServerType As String = cfgHT("ServerType")
        Dim ServerName As String = cfgHT("ServerName")
        Dim DatabaseName As String = cfgHT("DatabaseName")
        Dim UserName As String = cfgHT("UserName")
        Dim Password As String = cfgHT("Password")
        ' The server type text is turned into the enum form by CConnection.GetServerTypeEnum
        ' before the connection string is built. Any child list that queries the database relies
        ' on this call having run during Load.
        CConnection.SetConnectionString(CConnection.GetServerTypeEnum(ServerType), ServerName, DatabaseName, UserName, Password, True)
    End Sub

#Region "Menu Tampilkan Jam"
    ''' <summary>
    ''' Hides the clock panel and shows the "show clock" link, so only one of the two is visible at
    ''' a time.
    ''' </summary>
    Private Sub llbCloseClock_LinkClicked(ByVal sender As System.Object, _
                                          ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                                          Handles llbCloseClock.LinkClicked

        cpnZALRENEX.Visible = False
        llbShowClock.Visible = True
        
    End Sub

    ''' <summary>
    ''' Reverses llbCloseClock: the link hides itself and the clock panel comes back.
    ''' </summary>
    Private Sub llbShowClock_LinkClicked(ByVal sender As System.Object, _
                                         ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                                         Handles llbShowClock.LinkClicked

        llbShowClock.Visible = False
        cpnZALRENEX.Visible = True
        
    End Sub
#End Region

#Region "Menu Exit"
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles ExitToolStripMenuItem.Click
        ' Application.Exit closes every open form, including child windows that ChildForm no
        ' longer references.
        Application.Exit()
    End Sub
#End Region

    ''' <summary>
    ''' Each call makes a new instance, so repeated clicks open several Alquran list windows.
    ''' Passing Me gives the list a reference back to this form.
    ''' </summary>
    Private Sub Open_Menu_Alquran()
        Dim f As New FormAlquranList(Me)
        f.Show()
        ChildForm = f
    End Sub
    Private Sub llbMenuAlquran_LinkClicked(ByVal sender As System.Object, _
                                           ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                                           Handles llbMenuAlquran.LinkClicked
        
        Open_Menu_Alquran()

    End Sub

    Private Sub btMenuAlquran_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMenuAlquran.Click
        
        Open_Menu_Alquran()

    End Sub

    ''' <summary>
    ''' Hadist, Artikel, Motivasi and DongengAnak share FormDataList and differ only in the
    ''' EFormType value passed in. For example, EFormType.Hadist gives the Hadist list, and the same
    ''' form class shows articles when given EFormType.Artikel.
    ''' </summary>
    Private Sub Open_Menu_Hadist()
        Dim f As New FormDataList(Me, FormDataList.EFormType.Hadist)
        f.Show()
        ChildForm = f
    End Sub

    Private Sub llbMenuHadist_LinkClicked(ByVal sender As System.Object, _
                                             ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                                             Handles llbMenuHadist.LinkClicked
        Open_Menu_Hadist()
        
    End Sub

    Private Sub btMenuHadist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMenuHadist.Click
        
        Open_Menu_Hadist()

    End Sub

#Region "Menu Tentang Pembuat"
    ''' <summary>
    ''' Like the other Open_ methods, the button and the link both call this one method, so both
    ''' entry points open the form the same way.
    ''' </summary>
    Private Sub Open_Menu_AboutMe()
        Dim f As New FormAboutMe(Me)
        f.Show()
        ChildForm = f
    End Sub
    Private Sub btMenuAboutMe_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles btMenuAboutMe.Click
        
        Open_Menu_AboutMe()

    End Sub

    Private Sub llbMenuAboutMe_LinkClicked(ByVal sender As System.Object, _
                                           ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                                           Handles llbMenuAboutMe.LinkClicked
        
        Open_Menu_AboutMe()

    End Sub
#End Region

#Region "Menu Artikel Islam"
    Private Sub Open_Menu_Artikel()
        Dim f As New FormDataList(Me, FormDataList.EFormType.Artikel)
        f.Show()
        ChildForm = f
    End Sub
    Private Sub btArtikelIslam_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles btArtikelIslam.Click

        Open_Menu_Artikel()

    End Sub

    Private Sub llbArtikelIslam_LinkClicked(ByVal sender As System.Object, _
                                            ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                                            Handles llbArtikelIslam.LinkClicked
        
        Open_Menu_Artikel()

    End Sub


#End Region

#Region "Kumpulan Motivasi"
    Private Sub Open_Menu_KumpulanMotivasi()
        Dim f As New FormDataList(Me, FormDataList.EFormType.Motivasi)
        f.Show()
        ChildForm = f
    End Sub
    Private Sub btKumpulanMotivasi_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles btKumpulanMotivasi.Click
        
        Open_Menu_KumpulanMotivasi()

    End Sub

    Private Sub llbKumpulanMotivasi_LinkClicked(ByVal sender As System.Object, _
                                                ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                                                Handles llbKumpulanMotivasi.LinkClicked
        
        Open_Menu_KumpulanMotivasi()

    End Sub
#End Region

#Region "Kumpulan Dongeng ANak"
    Private Sub Open_Menu_KumpulanDongengAnak()
        Dim f As New FormDataList(Me, FormDataList.EFormType.DongengAnak)
        f.Show()
        ChildForm = f
    End Sub
    Private Sub btKumpulanDongengAnak_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles btKumpulanDongengAnak.Click
        
        Open_Menu_KumpulanDongengAnak()

    End Sub

    Private Sub llbKumpulanDongengAnak_LinkClicked(ByVal sender As System.Object, _
                                                   ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                                                   Handles llbKumpulanDongengAnak.LinkClicked

        Open_Menu_KumpulanDongengAnak()

    End Sub
#End Region

#Region "Bible"
    ''' <summary>
    ''' The Bible list is a separate form class, FormBibleList, rather than an EFormType of
    ''' FormDataList, but it also takes Me.
    ''' </summary>
    Private Sub Open_Menu_Bible()
        Dim f As New FormBibleList(Me)
        f.Show()
        ChildForm = f
    End Sub
    Private Sub llbBible_LinkClicked(ByVal sender As System.Object, _
                                     ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                                     Handles llbBible.LinkClicked
        
        Open_Menu_Bible()

    End Sub

    Private Sub btBible_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles btBible.Click

        Open_Menu_Bible()

    End Sub
#End Region

#Region "Tools1"
    ''' <summary>
    ''' The Tools forms are built with no argument, so unlike the list forms they receive no
    ''' reference to this form. They are still stored in ChildForm and raised on activation.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

        Dim f As New FormTools1()
        f.Show()
        ChildForm = f

    End Sub
#End Region

#Region "Tools2"
    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

        Dim f As New FormTools2()
        f.Show()
        ChildForm = f

    End Sub
#End Region

#Region "Tools3"
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

        Dim f As New FormTools3()
        f.Show()
        ChildForm = f

    End Sub
#End Region

#Region "Tools4"
    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

        Dim f As New FormTools4()
        f.Show()
        ChildForm = f

    End Sub
#End Region

#Region "Tools5"
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

        Dim f As New FormTools5()
        f.Show()
        ChildForm = f

    End Sub
#End Region

#Region "Tools6"
    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click

        Dim f As New FormTools6()
        f.Show()
        ChildForm = f

    End Sub
#End Region

#Region "Tools7"
    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

        Dim f As New FormTools7()
        f.Show()
        ChildForm = f

    End Sub
#End Region

#Region "Archieve"
    ''' <summary>
    ''' The archive list follows the same pattern. btArchieve and LinkLabel1 both open a new
    ''' FormArchieveList and make it the tracked child.
    ''' </summary>
    Private Sub Open_Menu_Archieve()
        Dim f As New FormArchieveList(Me)
        f.Show()
        ChildForm = f
    End Sub

    Private Sub btArchieve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btArchieve.Click

        Open_Menu_Archieve()

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Open_Menu_Archieve()

    End Sub
#End Region

End Class
