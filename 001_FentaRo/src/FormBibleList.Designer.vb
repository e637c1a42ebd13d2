<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBibleList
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
        Me.CustomPanel5 = New FentaRo.UICustomPanel.CustomPanel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.CustomPanel6 = New FentaRo.UICustomPanel.CustomPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtJumlahItem = New System.Windows.Forms.TextBox()
        Me.CustomPanel7 = New FentaRo.UICustomPanel.CustomPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNamaKitab = New System.Windows.Forms.TextBox()
        Me.cbbPerjanjian = New System.Windows.Forms.ComboBox()
        Me.pnContent1 = New System.Windows.Forms.Panel()
        Me.CustomPanel9 = New FentaRo.UICustomPanel.CustomPanel()
        Me.pnTypeTerjemah = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbbTypeTerjemah = New System.Windows.Forms.ComboBox()
        Me.CustomPanel8 = New FentaRo.UICustomPanel.CustomPanel()
        Me.gbZoom = New System.Windows.Forms.GroupBox()
        Me.btZoomIn = New System.Windows.Forms.Button()
        Me.btZoomOut = New System.Windows.Forms.Button()
        Me.gbBrowse = New System.Windows.Forms.GroupBox()
        Me.llbPerikopInfo = New System.Windows.Forms.LinkLabel()
        Me.llbCiriKhas = New System.Windows.Forms.LinkLabel()
        Me.llbPengantar = New System.Windows.Forms.LinkLabel()
        Me.cbbBab = New System.Windows.Forms.ComboBox()
        Me.llbSurvai = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CustomPanel4 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel3 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel2 = New FentaRo.UICustomPanel.CustomPanel()
        Me.btKamus = New System.Windows.Forms.Button()
        Me.btClose = New System.Windows.Forms.Button()
        Me.CustomPanel1 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel5.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CustomPanel6.SuspendLayout()
        Me.CustomPanel7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.CustomPanel9.SuspendLayout()
        Me.pnTypeTerjemah.SuspendLayout()
        Me.CustomPanel8.SuspendLayout()
        Me.gbZoom.SuspendLayout()
        Me.gbBrowse.SuspendLayout()
        Me.CustomPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CustomPanel5
        '
        Me.CustomPanel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel5.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel5.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel5.Controls.Add(Me.SplitContainer1)
        Me.CustomPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CustomPanel5.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel5.Location = New System.Drawing.Point(8, 10)
        Me.CustomPanel5.Name = "CustomPanel5"
        Me.CustomPanel5.Size = New System.Drawing.Size(989, 532)
        Me.CustomPanel5.TabIndex = 4
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Navy
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DGV)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CustomPanel6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CustomPanel7)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnContent1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CustomPanel9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.CustomPanel8)
        Me.SplitContainer1.Size = New System.Drawing.Size(989, 532)
        Me.SplitContainer1.SplitterDistance = 230
        Me.SplitContainer1.TabIndex = 7
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(0, 76)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(230, 428)
        Me.DGV.TabIndex = 6
        '
        'CustomPanel6
        '
        Me.CustomPanel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel6.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel6.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel6.Controls.Add(Me.Label4)
        Me.CustomPanel6.Controls.Add(Me.txtJumlahItem)
        Me.CustomPanel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CustomPanel6.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel6.Location = New System.Drawing.Point(0, 504)
        Me.CustomPanel6.Name = "CustomPanel6"
        Me.CustomPanel6.Size = New System.Drawing.Size(230, 28)
        Me.CustomPanel6.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(120, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Jumlah Kitab"
        '
        'txtJumlahItem
        '
        Me.txtJumlahItem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJumlahItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJumlahItem.Location = New System.Drawing.Point(191, 4)
        Me.txtJumlahItem.Name = "txtJumlahItem"
        Me.txtJumlahItem.ReadOnly = True
        Me.txtJumlahItem.Size = New System.Drawing.Size(36, 20)
        Me.txtJumlahItem.TabIndex = 26
        Me.txtJumlahItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CustomPanel7
        '
        Me.CustomPanel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel7.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel7.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel7.Controls.Add(Me.GroupBox1)
        Me.CustomPanel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.CustomPanel7.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel7.Location = New System.Drawing.Point(0, 0)
        Me.CustomPanel7.Name = "CustomPanel7"
        Me.CustomPanel7.Size = New System.Drawing.Size(230, 76)
        Me.CustomPanel7.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtNamaKitab)
        Me.GroupBox1.Controls.Add(Me.cbbPerjanjian)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(228, 66)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(7, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Nama Kitab"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Perjanjian"
        '
        'txtNamaKitab
        '
        Me.txtNamaKitab.Location = New System.Drawing.Point(75, 38)
        Me.txtNamaKitab.Name = "txtNamaKitab"
        Me.txtNamaKitab.Size = New System.Drawing.Size(152, 20)
        Me.txtNamaKitab.TabIndex = 24
        '
        'cbbPerjanjian
        '
        Me.cbbPerjanjian.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbPerjanjian.FormattingEnabled = True
        Me.cbbPerjanjian.Location = New System.Drawing.Point(75, 11)
        Me.cbbPerjanjian.Name = "cbbPerjanjian"
        Me.cbbPerjanjian.Size = New System.Drawing.Size(152, 21)
        Me.cbbPerjanjian.TabIndex = 1
        '
        'pnContent1
        '
        Me.pnContent1.AutoScroll = True
        Me.pnContent1.BackColor = System.Drawing.Color.White
        Me.pnContent1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnContent1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnContent1.Location = New System.Drawing.Point(0, 76)
        Me.pnContent1.Name = "pnContent1"
        Me.pnContent1.Size = New System.Drawing.Size(755, 428)
        Me.pnContent1.TabIndex = 5
        '
        'CustomPanel9
        '
        Me.CustomPanel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel9.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel9.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel9.Controls.Add(Me.pnTypeTerjemah)
        Me.CustomPanel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CustomPanel9.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel9.Location = New System.Drawing.Point(0, 504)
        Me.CustomPanel9.Name = "CustomPanel9"
        Me.CustomPanel9.Size = New System.Drawing.Size(755, 28)
        Me.CustomPanel9.TabIndex = 4
        '
        'pnTypeTerjemah
        '
        Me.pnTypeTerjemah.BackColor = System.Drawing.Color.Transparent
        Me.pnTypeTerjemah.Controls.Add(Me.Label11)
        Me.pnTypeTerjemah.Controls.Add(Me.cbbTypeTerjemah)
        Me.pnTypeTerjemah.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnTypeTerjemah.Location = New System.Drawing.Point(0, 0)
        Me.pnTypeTerjemah.Name = "pnTypeTerjemah"
        Me.pnTypeTerjemah.Size = New System.Drawing.Size(227, 28)
        Me.pnTypeTerjemah.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Terjemah"
        '
        'cbbTypeTerjemah
        '
        Me.cbbTypeTerjemah.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbTypeTerjemah.FormattingEnabled = True
        Me.cbbTypeTerjemah.Location = New System.Drawing.Point(65, 4)
        Me.cbbTypeTerjemah.Name = "cbbTypeTerjemah"
        Me.cbbTypeTerjemah.Size = New System.Drawing.Size(159, 21)
        Me.cbbTypeTerjemah.TabIndex = 3
        '
        'CustomPanel8
        '
        Me.CustomPanel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel8.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel8.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel8.Controls.Add(Me.gbZoom)
        Me.CustomPanel8.Controls.Add(Me.gbBrowse)
        Me.CustomPanel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.CustomPanel8.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel8.Location = New System.Drawing.Point(0, 0)
        Me.CustomPanel8.Name = "CustomPanel8"
        Me.CustomPanel8.Size = New System.Drawing.Size(755, 76)
        Me.CustomPanel8.TabIndex = 3
        '
        'gbZoom
        '
        Me.gbZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbZoom.BackColor = System.Drawing.Color.Transparent
        Me.gbZoom.Controls.Add(Me.btZoomIn)
        Me.gbZoom.Controls.Add(Me.btZoomOut)
        Me.gbZoom.Location = New System.Drawing.Point(678, 6)
        Me.gbZoom.Name = "gbZoom"
        Me.gbZoom.Size = New System.Drawing.Size(76, 63)
        Me.gbZoom.TabIndex = 32
        Me.gbZoom.TabStop = False
        Me.gbZoom.Text = "Zoom"
        '
        'btZoomIn
        '
        Me.btZoomIn.Location = New System.Drawing.Point(6, 28)
        Me.btZoomIn.Name = "btZoomIn"
        Me.btZoomIn.Size = New System.Drawing.Size(29, 23)
        Me.btZoomIn.TabIndex = 26
        Me.btZoomIn.Text = "&+"
        Me.btZoomIn.UseVisualStyleBackColor = True
        '
        'btZoomOut
        '
        Me.btZoomOut.Location = New System.Drawing.Point(41, 28)
        Me.btZoomOut.Name = "btZoomOut"
        Me.btZoomOut.Size = New System.Drawing.Size(29, 23)
        Me.btZoomOut.TabIndex = 27
        Me.btZoomOut.Text = "&-"
        Me.btZoomOut.UseVisualStyleBackColor = True
        '
        'gbBrowse
        '
        Me.gbBrowse.BackColor = System.Drawing.Color.Transparent
        Me.gbBrowse.Controls.Add(Me.llbPerikopInfo)
        Me.gbBrowse.Controls.Add(Me.llbCiriKhas)
        Me.gbBrowse.Controls.Add(Me.llbPengantar)
        Me.gbBrowse.Controls.Add(Me.cbbBab)
        Me.gbBrowse.Controls.Add(Me.llbSurvai)
        Me.gbBrowse.Controls.Add(Me.Label5)
        Me.gbBrowse.Location = New System.Drawing.Point(3, 6)
        Me.gbBrowse.Name = "gbBrowse"
        Me.gbBrowse.Size = New System.Drawing.Size(355, 63)
        Me.gbBrowse.TabIndex = 25
        Me.gbBrowse.TabStop = False
        Me.gbBrowse.Text = "Browse"
        '
        'llbPerikopInfo
        '
        Me.llbPerikopInfo.AutoSize = True
        Me.llbPerikopInfo.BackColor = System.Drawing.Color.Transparent
        Me.llbPerikopInfo.Location = New System.Drawing.Point(166, 33)
        Me.llbPerikopInfo.Name = "llbPerikopInfo"
        Me.llbPerikopInfo.Size = New System.Drawing.Size(64, 13)
        Me.llbPerikopInfo.TabIndex = 26
        Me.llbPerikopInfo.TabStop = True
        Me.llbPerikopInfo.Text = "Perikop Info"
        '
        'llbCiriKhas
        '
        Me.llbCiriKhas.AutoSize = True
        Me.llbCiriKhas.BackColor = System.Drawing.Color.Transparent
        Me.llbCiriKhas.Location = New System.Drawing.Point(112, 33)
        Me.llbCiriKhas.Name = "llbCiriKhas"
        Me.llbCiriKhas.Size = New System.Drawing.Size(48, 13)
        Me.llbCiriKhas.TabIndex = 25
        Me.llbCiriKhas.TabStop = True
        Me.llbCiriKhas.Text = "Ciri Khas"
        '
        'llbPengantar
        '
        Me.llbPengantar.AutoSize = True
        Me.llbPengantar.BackColor = System.Drawing.Color.Transparent
        Me.llbPengantar.Location = New System.Drawing.Point(7, 33)
        Me.llbPengantar.Name = "llbPengantar"
        Me.llbPengantar.Size = New System.Drawing.Size(56, 13)
        Me.llbPengantar.TabIndex = 1
        Me.llbPengantar.TabStop = True
        Me.llbPengantar.Text = "Pengantar"
        '
        'cbbBab
        '
        Me.cbbBab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbBab.FormattingEnabled = True
        Me.cbbBab.Location = New System.Drawing.Point(281, 29)
        Me.cbbBab.Name = "cbbBab"
        Me.cbbBab.Size = New System.Drawing.Size(68, 21)
        Me.cbbBab.TabIndex = 24
        '
        'llbSurvai
        '
        Me.llbSurvai.AutoSize = True
        Me.llbSurvai.BackColor = System.Drawing.Color.Transparent
        Me.llbSurvai.Location = New System.Drawing.Point(69, 33)
        Me.llbSurvai.Name = "llbSurvai"
        Me.llbSurvai.Size = New System.Drawing.Size(37, 13)
        Me.llbSurvai.TabIndex = 2
        Me.llbSurvai.TabStop = True
        Me.llbSurvai.Text = "Survai"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(249, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Bab"
        '
        'CustomPanel4
        '
        Me.CustomPanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel4.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel4.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.CustomPanel4.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel4.Location = New System.Drawing.Point(997, 10)
        Me.CustomPanel4.Name = "CustomPanel4"
        Me.CustomPanel4.Size = New System.Drawing.Size(8, 532)
        Me.CustomPanel4.TabIndex = 3
        '
        'CustomPanel3
        '
        Me.CustomPanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel3.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel3.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.CustomPanel3.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel3.Location = New System.Drawing.Point(0, 10)
        Me.CustomPanel3.Name = "CustomPanel3"
        Me.CustomPanel3.Size = New System.Drawing.Size(8, 532)
        Me.CustomPanel3.TabIndex = 2
        '
        'CustomPanel2
        '
        Me.CustomPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel2.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel2.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel2.Controls.Add(Me.btKamus)
        Me.CustomPanel2.Controls.Add(Me.btClose)
        Me.CustomPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CustomPanel2.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel2.Location = New System.Drawing.Point(0, 542)
        Me.CustomPanel2.Name = "CustomPanel2"
        Me.CustomPanel2.Size = New System.Drawing.Size(1005, 47)
        Me.CustomPanel2.TabIndex = 1
        '
        'btKamus
        '
        Me.btKamus.Location = New System.Drawing.Point(93, 6)
        Me.btKamus.Name = "btKamus"
        Me.btKamus.Size = New System.Drawing.Size(79, 37)
        Me.btKamus.TabIndex = 2
        Me.btKamus.Text = "&Kamus"
        Me.btKamus.UseVisualStyleBackColor = True
        '
        'btClose
        '
        Me.btClose.Location = New System.Drawing.Point(8, 6)
        Me.btClose.Name = "btClose"
        Me.btClose.Size = New System.Drawing.Size(79, 37)
        Me.btClose.TabIndex = 1
        Me.btClose.Text = "&Close"
        Me.btClose.UseVisualStyleBackColor = True
        '
        'CustomPanel1
        '
        Me.CustomPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel1.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel1.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CustomPanel1.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel1.Location = New System.Drawing.Point(0, 0)
        Me.CustomPanel1.Name = "CustomPanel1"
        Me.CustomPanel1.Size = New System.Drawing.Size(1005, 10)
        Me.CustomPanel1.TabIndex = 0
        '
        'FormBibleList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1005, 589)
        Me.Controls.Add(Me.CustomPanel5)
        Me.Controls.Add(Me.CustomPanel4)
        Me.Controls.Add(Me.CustomPanel3)
        Me.Controls.Add(Me.CustomPanel2)
        Me.Controls.Add(Me.CustomPanel1)
        Me.Name = "FormBibleList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bible List"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.CustomPanel5.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CustomPanel6.ResumeLayout(False)
        Me.CustomPanel6.PerformLayout()
        Me.CustomPanel7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.CustomPanel9.ResumeLayout(False)
        Me.pnTypeTerjemah.ResumeLayout(False)
        Me.pnTypeTerjemah.PerformLayout()
        Me.CustomPanel8.ResumeLayout(False)
        Me.gbZoom.ResumeLayout(False)
        Me.gbBrowse.ResumeLayout(False)
        Me.gbBrowse.PerformLayout()
        Me.CustomPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CustomPanel1 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel2 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel3 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel4 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel5 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents CustomPanel7 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNamaKitab As System.Windows.Forms.TextBox
    Friend WithEvents cbbPerjanjian As System.Windows.Forms.ComboBox
    Friend WithEvents CustomPanel6 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtJumlahItem As System.Windows.Forms.TextBox
    Friend WithEvents CustomPanel8 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents gbZoom As System.Windows.Forms.GroupBox
    Friend WithEvents btZoomIn As System.Windows.Forms.Button
    Friend WithEvents btZoomOut As System.Windows.Forms.Button
    Friend WithEvents gbBrowse As System.Windows.Forms.GroupBox
    Friend WithEvents llbPengantar As System.Windows.Forms.LinkLabel
    Friend WithEvents cbbBab As System.Windows.Forms.ComboBox
    Friend WithEvents llbSurvai As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CustomPanel9 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents pnTypeTerjemah As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbbTypeTerjemah As System.Windows.Forms.ComboBox
    Friend WithEvents pnContent1 As System.Windows.Forms.Panel
    Friend WithEvents llbCiriKhas As System.Windows.Forms.LinkLabel
    Friend WithEvents btClose As System.Windows.Forms.Button
    Friend WithEvents llbPerikopInfo As System.Windows.Forms.LinkLabel
    Friend WithEvents btKamus As System.Windows.Forms.Button
End Class
