<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tsCurrentUser = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cpnCenter = New FentaRo.UICustomPanel.CustomPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btKumpulanDongengAnak = New System.Windows.Forms.Button()
        Me.llbKumpulanDongengAnak = New System.Windows.Forms.LinkLabel()
        Me.btKumpulanMotivasi = New System.Windows.Forms.Button()
        Me.llbKumpulanMotivasi = New System.Windows.Forms.LinkLabel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btMenuAboutMe = New System.Windows.Forms.Button()
        Me.llbMenuAboutMe = New System.Windows.Forms.LinkLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btBible = New System.Windows.Forms.Button()
        Me.llbBible = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btArchieve = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.btArtikelIslam = New System.Windows.Forms.Button()
        Me.llbArtikelIslam = New System.Windows.Forms.LinkLabel()
        Me.btMenuAlquran = New System.Windows.Forms.Button()
        Me.llbNamaAnakIslam = New System.Windows.Forms.LinkLabel()
        Me.llbMenuAlquran = New System.Windows.Forms.LinkLabel()
        Me.btNamaAnakIslam = New System.Windows.Forms.Button()
        Me.btMenuHadist = New System.Windows.Forms.Button()
        Me.llbMenuHadist = New System.Windows.Forms.LinkLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.llbShowClock = New System.Windows.Forms.LinkLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cpnZALRENEX = New FentaRo.UICustomPanel.CustomPanel()
        Me.llbCloseClock = New System.Windows.Forms.LinkLabel()
        Me.pnLogo = New System.Windows.Forms.Panel()
        Me.FlashClockAnalog = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.CustomPanel3 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel2 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel1 = New FentaRo.UICustomPanel.CustomPanel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.cpnCenter.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.cpnZALRENEX.SuspendLayout()
        CType(Me.FlashClockAnalog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CustomPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsCurrentUser})
        Me.StatusStrip1.Location = New System.Drawing.Point(10, 697)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(719, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsCurrentUser
        '
        Me.tsCurrentUser.Name = "tsCurrentUser"
        Me.tsCurrentUser.Size = New System.Drawing.Size(16, 17)
        Me.tsCurrentUser.Text = "..."
        '
        'cpnCenter
        '
        Me.cpnCenter.AutoScroll = True
        Me.cpnCenter.BackColor = System.Drawing.Color.White
        Me.cpnCenter.BackgroundColor1 = System.Drawing.Color.White
        Me.cpnCenter.BackgroundColor2 = System.Drawing.Color.Teal
        Me.cpnCenter.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cpnCenter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cpnCenter.Controls.Add(Me.Label9)
        Me.cpnCenter.Controls.Add(Me.GroupBox4)
        Me.cpnCenter.Controls.Add(Me.GroupBox3)
        Me.cpnCenter.Controls.Add(Me.GroupBox2)
        Me.cpnCenter.Controls.Add(Me.GroupBox1)
        Me.cpnCenter.Controls.Add(Me.Label8)
        Me.cpnCenter.Controls.Add(Me.Label7)
        Me.cpnCenter.Controls.Add(Me.Label6)
        Me.cpnCenter.Controls.Add(Me.Label5)
        Me.cpnCenter.Controls.Add(Me.Label4)
        Me.cpnCenter.Controls.Add(Me.Label3)
        Me.cpnCenter.Controls.Add(Me.llbShowClock)
        Me.cpnCenter.Controls.Add(Me.MenuStrip1)
        Me.cpnCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cpnCenter.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearDiagonal
        Me.cpnCenter.Location = New System.Drawing.Point(10, 57)
        Me.cpnCenter.Name = "cpnCenter"
        Me.cpnCenter.Size = New System.Drawing.Size(719, 662)
        Me.cpnCenter.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(208, 603)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "7"
        Me.Label9.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.btKumpulanDongengAnak)
        Me.GroupBox4.Controls.Add(Me.llbKumpulanDongengAnak)
        Me.GroupBox4.Controls.Add(Me.btKumpulanMotivasi)
        Me.GroupBox4.Controls.Add(Me.llbKumpulanMotivasi)
        Me.GroupBox4.Location = New System.Drawing.Point(5, 230)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(707, 117)
        Me.GroupBox4.TabIndex = 29
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Umum"
        '
        'btKumpulanDongengAnak
        '
        Me.btKumpulanDongengAnak.BackgroundImage = CType(resources.GetObject("btKumpulanDongengAnak.BackgroundImage"), System.Drawing.Image)
        Me.btKumpulanDongengAnak.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btKumpulanDongengAnak.Location = New System.Drawing.Point(270, 26)
        Me.btKumpulanDongengAnak.Name = "btKumpulanDongengAnak"
        Me.btKumpulanDongengAnak.Size = New System.Drawing.Size(75, 75)
        Me.btKumpulanDongengAnak.TabIndex = 24
        Me.btKumpulanDongengAnak.UseVisualStyleBackColor = True
        '
        'llbKumpulanDongengAnak
        '
        Me.llbKumpulanDongengAnak.AutoSize = True
        Me.llbKumpulanDongengAnak.BackColor = System.Drawing.Color.Transparent
        Me.llbKumpulanDongengAnak.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llbKumpulanDongengAnak.Location = New System.Drawing.Point(351, 55)
        Me.llbKumpulanDongengAnak.Name = "llbKumpulanDongengAnak"
        Me.llbKumpulanDongengAnak.Size = New System.Drawing.Size(112, 17)
        Me.llbKumpulanDongengAnak.TabIndex = 25
        Me.llbKumpulanDongengAnak.TabStop = True
        Me.llbKumpulanDongengAnak.Text = "Dongeng Anak"
        '
        'btKumpulanMotivasi
        '
        Me.btKumpulanMotivasi.BackgroundImage = CType(resources.GetObject("btKumpulanMotivasi.BackgroundImage"), System.Drawing.Image)
        Me.btKumpulanMotivasi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btKumpulanMotivasi.Location = New System.Drawing.Point(25, 26)
        Me.btKumpulanMotivasi.Name = "btKumpulanMotivasi"
        Me.btKumpulanMotivasi.Size = New System.Drawing.Size(75, 75)
        Me.btKumpulanMotivasi.TabIndex = 22
        Me.btKumpulanMotivasi.UseVisualStyleBackColor = True
        '
        'llbKumpulanMotivasi
        '
        Me.llbKumpulanMotivasi.AutoSize = True
        Me.llbKumpulanMotivasi.BackColor = System.Drawing.Color.Transparent
        Me.llbKumpulanMotivasi.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llbKumpulanMotivasi.Location = New System.Drawing.Point(106, 55)
        Me.llbKumpulanMotivasi.Name = "llbKumpulanMotivasi"
        Me.llbKumpulanMotivasi.Size = New System.Drawing.Size(139, 17)
        Me.llbKumpulanMotivasi.TabIndex = 23
        Me.llbKumpulanMotivasi.TabStop = True
        Me.llbKumpulanMotivasi.Text = "Kumpulan Motivasi"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.btMenuAboutMe)
        Me.GroupBox3.Controls.Add(Me.llbMenuAboutMe)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 476)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(707, 113)
        Me.GroupBox3.TabIndex = 28
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Pembuat"
        '
        'btMenuAboutMe
        '
        Me.btMenuAboutMe.BackgroundImage = CType(resources.GetObject("btMenuAboutMe.BackgroundImage"), System.Drawing.Image)
        Me.btMenuAboutMe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btMenuAboutMe.Location = New System.Drawing.Point(25, 25)
        Me.btMenuAboutMe.Name = "btMenuAboutMe"
        Me.btMenuAboutMe.Size = New System.Drawing.Size(75, 75)
        Me.btMenuAboutMe.TabIndex = 20
        Me.btMenuAboutMe.UseVisualStyleBackColor = True
        '
        'llbMenuAboutMe
        '
        Me.llbMenuAboutMe.AutoSize = True
        Me.llbMenuAboutMe.BackColor = System.Drawing.Color.Transparent
        Me.llbMenuAboutMe.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llbMenuAboutMe.Location = New System.Drawing.Point(106, 54)
        Me.llbMenuAboutMe.Name = "llbMenuAboutMe"
        Me.llbMenuAboutMe.Size = New System.Drawing.Size(130, 17)
        Me.llbMenuAboutMe.TabIndex = 21
        Me.llbMenuAboutMe.TabStop = True
        Me.llbMenuAboutMe.Text = "Tentang Pembuat"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.btBible)
        Me.GroupBox2.Controls.Add(Me.llbBible)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 353)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(707, 117)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Nasrani"
        '
        'btBible
        '
        Me.btBible.BackgroundImage = CType(resources.GetObject("btBible.BackgroundImage"), System.Drawing.Image)
        Me.btBible.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btBible.Location = New System.Drawing.Point(25, 25)
        Me.btBible.Name = "btBible"
        Me.btBible.Size = New System.Drawing.Size(75, 75)
        Me.btBible.TabIndex = 22
        Me.btBible.UseVisualStyleBackColor = True
        '
        'llbBible
        '
        Me.llbBible.AutoSize = True
        Me.llbBible.BackColor = System.Drawing.Color.Transparent
        Me.llbBible.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llbBible.Location = New System.Drawing.Point(106, 54)
        Me.llbBible.Name = "llbBible"
        Me.llbBible.Size = New System.Drawing.Size(41, 17)
        Me.llbBible.TabIndex = 23
        Me.llbBible.TabStop = True
        Me.llbBible.Text = "Bible"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btArchieve)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.btArtikelIslam)
        Me.GroupBox1.Controls.Add(Me.llbArtikelIslam)
        Me.GroupBox1.Controls.Add(Me.btMenuAlquran)
        Me.GroupBox1.Controls.Add(Me.llbNamaAnakIslam)
        Me.GroupBox1.Controls.Add(Me.llbMenuAlquran)
        Me.GroupBox1.Controls.Add(Me.btNamaAnakIslam)
        Me.GroupBox1.Controls.Add(Me.btMenuHadist)
        Me.GroupBox1.Controls.Add(Me.llbMenuHadist)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(707, 197)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Almeno"
        '
        'btArchieve
        '
        Me.btArchieve.BackgroundImage = CType(resources.GetObject("btArchieve.BackgroundImage"), System.Drawing.Image)
        Me.btArchieve.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btArchieve.Location = New System.Drawing.Point(493, 25)
        Me.btArchieve.Name = "btArchieve"
        Me.btArchieve.Size = New System.Drawing.Size(75, 75)
        Me.btArchieve.TabIndex = 28
        Me.btArchieve.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(574, 54)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(67, 17)
        Me.LinkLabel1.TabIndex = 29
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Archieve"
        '
        'btArtikelIslam
        '
        Me.btArtikelIslam.BackgroundImage = CType(resources.GetObject("btArtikelIslam.BackgroundImage"), System.Drawing.Image)
        Me.btArtikelIslam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btArtikelIslam.Location = New System.Drawing.Point(18, 110)
        Me.btArtikelIslam.Name = "btArtikelIslam"
        Me.btArtikelIslam.Size = New System.Drawing.Size(75, 75)
        Me.btArtikelIslam.TabIndex = 26
        Me.btArtikelIslam.UseVisualStyleBackColor = True
        '
        'llbArtikelIslam
        '
        Me.llbArtikelIslam.AutoSize = True
        Me.llbArtikelIslam.BackColor = System.Drawing.Color.Transparent
        Me.llbArtikelIslam.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llbArtikelIslam.Location = New System.Drawing.Point(99, 139)
        Me.llbArtikelIslam.Name = "llbArtikelIslam"
        Me.llbArtikelIslam.Size = New System.Drawing.Size(94, 17)
        Me.llbArtikelIslam.TabIndex = 27
        Me.llbArtikelIslam.TabStop = True
        Me.llbArtikelIslam.Text = "Artikel Islam"
        '
        'btMenuAlquran
        '
        Me.btMenuAlquran.BackgroundImage = CType(resources.GetObject("btMenuAlquran.BackgroundImage"), System.Drawing.Image)
        Me.btMenuAlquran.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btMenuAlquran.Location = New System.Drawing.Point(19, 25)
        Me.btMenuAlquran.Name = "btMenuAlquran"
        Me.btMenuAlquran.Size = New System.Drawing.Size(75, 75)
        Me.btMenuAlquran.TabIndex = 10
        Me.btMenuAlquran.UseVisualStyleBackColor = True
        '
        'llbNamaAnakIslam
        '
        Me.llbNamaAnakIslam.AutoSize = True
        Me.llbNamaAnakIslam.BackColor = System.Drawing.Color.Transparent
        Me.llbNamaAnakIslam.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llbNamaAnakIslam.Location = New System.Drawing.Point(100, 139)
        Me.llbNamaAnakIslam.Name = "llbNamaAnakIslam"
        Me.llbNamaAnakIslam.Size = New System.Drawing.Size(133, 17)
        Me.llbNamaAnakIslam.TabIndex = 25
        Me.llbNamaAnakIslam.TabStop = True
        Me.llbNamaAnakIslam.Text = "Nama-Nama Anak"
        Me.llbNamaAnakIslam.Visible = False
        '
        'llbMenuAlquran
        '
        Me.llbMenuAlquran.AutoSize = True
        Me.llbMenuAlquran.BackColor = System.Drawing.Color.Transparent
        Me.llbMenuAlquran.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llbMenuAlquran.Location = New System.Drawing.Point(100, 54)
        Me.llbMenuAlquran.Name = "llbMenuAlquran"
        Me.llbMenuAlquran.Size = New System.Drawing.Size(73, 17)
        Me.llbMenuAlquran.TabIndex = 11
        Me.llbMenuAlquran.TabStop = True
        Me.llbMenuAlquran.Text = "Al Qur'an"
        '
        'btNamaAnakIslam
        '
        Me.btNamaAnakIslam.BackgroundImage = CType(resources.GetObject("btNamaAnakIslam.BackgroundImage"), System.Drawing.Image)
        Me.btNamaAnakIslam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btNamaAnakIslam.Location = New System.Drawing.Point(19, 110)
        Me.btNamaAnakIslam.Name = "btNamaAnakIslam"
        Me.btNamaAnakIslam.Size = New System.Drawing.Size(75, 75)
        Me.btNamaAnakIslam.TabIndex = 24
        Me.btNamaAnakIslam.UseVisualStyleBackColor = True
        Me.btNamaAnakIslam.Visible = False
        '
        'btMenuHadist
        '
        Me.btMenuHadist.BackgroundImage = CType(resources.GetObject("btMenuHadist.BackgroundImage"), System.Drawing.Image)
        Me.btMenuHadist.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btMenuHadist.Location = New System.Drawing.Point(260, 25)
        Me.btMenuHadist.Name = "btMenuHadist"
        Me.btMenuHadist.Size = New System.Drawing.Size(75, 75)
        Me.btMenuHadist.TabIndex = 12
        Me.btMenuHadist.UseVisualStyleBackColor = True
        '
        'llbMenuHadist
        '
        Me.llbMenuHadist.AutoSize = True
        Me.llbMenuHadist.BackColor = System.Drawing.Color.Transparent
        Me.llbMenuHadist.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llbMenuHadist.Location = New System.Drawing.Point(341, 54)
        Me.llbMenuHadist.Name = "llbMenuHadist"
        Me.llbMenuHadist.Size = New System.Drawing.Size(52, 17)
        Me.llbMenuHadist.TabIndex = 13
        Me.llbMenuHadist.TabStop = True
        Me.llbMenuHadist.Text = "Hadist"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(177, 603)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "6"
        Me.Label8.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(146, 603)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "5"
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(115, 603)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "4"
        Me.Label6.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(85, 603)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "3"
        Me.Label5.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(52, 603)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "2"
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 603)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "1"
        Me.Label3.Visible = False
        '
        'llbShowClock
        '
        Me.llbShowClock.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llbShowClock.AutoSize = True
        Me.llbShowClock.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.llbShowClock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llbShowClock.ForeColor = System.Drawing.Color.White
        Me.llbShowClock.LinkColor = System.Drawing.Color.Black
        Me.llbShowClock.Location = New System.Drawing.Point(613, 2)
        Me.llbShowClock.Name = "llbShowClock"
        Me.llbShowClock.Size = New System.Drawing.Size(105, 13)
        Me.llbShowClock.TabIndex = 2
        Me.llbShowClock.TabStop = True
        Me.llbShowClock.Text = "TAMPILKAN JAM"
        Me.llbShowClock.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.MenuStrip1.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(717, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(38, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(95, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'cpnZALRENEX
        '
        Me.cpnZALRENEX.BackColor = System.Drawing.Color.White
        Me.cpnZALRENEX.BackgroundColor1 = System.Drawing.Color.White
        Me.cpnZALRENEX.BackgroundColor2 = System.Drawing.Color.White
        Me.cpnZALRENEX.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cpnZALRENEX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cpnZALRENEX.Controls.Add(Me.llbCloseClock)
        Me.cpnZALRENEX.Controls.Add(Me.pnLogo)
        Me.cpnZALRENEX.Controls.Add(Me.FlashClockAnalog)
        Me.cpnZALRENEX.Dock = System.Windows.Forms.DockStyle.Right
        Me.cpnZALRENEX.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearVertical
        Me.cpnZALRENEX.Location = New System.Drawing.Point(729, 57)
        Me.cpnZALRENEX.Name = "cpnZALRENEX"
        Me.cpnZALRENEX.Size = New System.Drawing.Size(150, 662)
        Me.cpnZALRENEX.TabIndex = 3
        '
        'llbCloseClock
        '
        Me.llbCloseClock.AutoSize = True
        Me.llbCloseClock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llbCloseClock.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.llbCloseClock.Location = New System.Drawing.Point(36, 2)
        Me.llbCloseClock.Name = "llbCloseClock"
        Me.llbCloseClock.Size = New System.Drawing.Size(77, 13)
        Me.llbCloseClock.TabIndex = 26
        Me.llbCloseClock.TabStop = True
        Me.llbCloseClock.Text = "TUTUP JAM"
        '
        'pnLogo
        '
        Me.pnLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnLogo.BackColor = System.Drawing.Color.Transparent
        Me.pnLogo.BackgroundImage = CType(resources.GetObject("pnLogo.BackgroundImage"), System.Drawing.Image)
        Me.pnLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnLogo.Location = New System.Drawing.Point(26, 566)
        Me.pnLogo.Name = "pnLogo"
        Me.pnLogo.Size = New System.Drawing.Size(103, 89)
        Me.pnLogo.TabIndex = 18
        '
        'FlashClockAnalog
        '
        Me.FlashClockAnalog.Enabled = True
        Me.FlashClockAnalog.Location = New System.Drawing.Point(24, 18)
        Me.FlashClockAnalog.Name = "FlashClockAnalog"
        Me.FlashClockAnalog.OcxState = CType(resources.GetObject("FlashClockAnalog.OcxState"), System.Windows.Forms.AxHost.State)
        Me.FlashClockAnalog.Size = New System.Drawing.Size(105, 113)
        Me.FlashClockAnalog.TabIndex = 16
        '
        'CustomPanel3
        '
        Me.CustomPanel3.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPanel3.BackgroundColor1 = System.Drawing.Color.Black
        Me.CustomPanel3.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CustomPanel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.CustomPanel3.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearVertical
        Me.CustomPanel3.Location = New System.Drawing.Point(0, 57)
        Me.CustomPanel3.Name = "CustomPanel3"
        Me.CustomPanel3.Size = New System.Drawing.Size(10, 662)
        Me.CustomPanel3.TabIndex = 2
        '
        'CustomPanel2
        '
        Me.CustomPanel2.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPanel2.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.CustomPanel2.BackgroundColor2 = System.Drawing.Color.Black
        Me.CustomPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CustomPanel2.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel2.Location = New System.Drawing.Point(0, 719)
        Me.CustomPanel2.Name = "CustomPanel2"
        Me.CustomPanel2.Size = New System.Drawing.Size(879, 10)
        Me.CustomPanel2.TabIndex = 1
        '
        'CustomPanel1
        '
        Me.CustomPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CustomPanel1.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CustomPanel1.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CustomPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPanel1.Controls.Add(Me.Panel3)
        Me.CustomPanel1.Controls.Add(Me.Label2)
        Me.CustomPanel1.Controls.Add(Me.Label1)
        Me.CustomPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CustomPanel1.ForeColor = System.Drawing.Color.Black
        Me.CustomPanel1.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel1.Location = New System.Drawing.Point(0, 0)
        Me.CustomPanel1.Name = "CustomPanel1"
        Me.CustomPanel1.Size = New System.Drawing.Size(879, 57)
        Me.CustomPanel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(9, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(55, 47)
        Me.Panel3.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Silver
        Me.Label2.Location = New System.Drawing.Point(69, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(580, 16)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "FentaRo (Mahdi)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(827, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "v.1.0.1"
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(879, 729)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.cpnCenter)
        Me.Controls.Add(Me.cpnZALRENEX)
        Me.Controls.Add(Me.CustomPanel3)
        Me.Controls.Add(Me.CustomPanel2)
        Me.Controls.Add(Me.CustomPanel1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ".:. ZALRENEX .:."
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.cpnCenter.ResumeLayout(False)
        Me.cpnCenter.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.cpnZALRENEX.ResumeLayout(False)
        Me.cpnZALRENEX.PerformLayout()
        CType(Me.FlashClockAnalog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CustomPanel1.ResumeLayout(False)
        Me.CustomPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CustomPanel1 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel2 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel3 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents cpnZALRENEX As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents cpnCenter As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsCurrentUser As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents FlashClockAnalog As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents pnLogo As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents llbCloseClock As System.Windows.Forms.LinkLabel
    Friend WithEvents llbShowClock As System.Windows.Forms.LinkLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents llbMenuAlquran As System.Windows.Forms.LinkLabel
    Friend WithEvents btMenuAlquran As System.Windows.Forms.Button
    Friend WithEvents llbMenuHadist As System.Windows.Forms.LinkLabel
    Friend WithEvents btMenuHadist As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents llbMenuAboutMe As System.Windows.Forms.LinkLabel
    Friend WithEvents btMenuAboutMe As System.Windows.Forms.Button
    Friend WithEvents llbNamaAnakIslam As System.Windows.Forms.LinkLabel
    Friend WithEvents btNamaAnakIslam As System.Windows.Forms.Button
    Friend WithEvents llbBible As System.Windows.Forms.LinkLabel
    Friend WithEvents btBible As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btArtikelIslam As System.Windows.Forms.Button
    Friend WithEvents llbArtikelIslam As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btKumpulanMotivasi As System.Windows.Forms.Button
    Friend WithEvents llbKumpulanMotivasi As System.Windows.Forms.LinkLabel
    Friend WithEvents btKumpulanDongengAnak As System.Windows.Forms.Button
    Friend WithEvents llbKumpulanDongengAnak As System.Windows.Forms.LinkLabel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btArchieve As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
