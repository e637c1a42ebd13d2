<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAlquranList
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
        Me.components = New System.ComponentModel.Container()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.cmsDGV = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectColumnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.FindTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayMurotalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnalisaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SCMain = New System.Windows.Forms.SplitContainer()
        Me.CustomPanel7 = New FentaRo.UICustomPanel.CustomPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNamaSurat = New System.Windows.Forms.TextBox()
        Me.cbbJuz = New System.Windows.Forms.ComboBox()
        Me.cbbTypeSurat = New System.Windows.Forms.ComboBox()
        Me.CustomPanel6 = New FentaRo.UICustomPanel.CustomPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtJumlahAyat = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtJumlahItem = New System.Windows.Forms.TextBox()
        Me.SCContain1 = New System.Windows.Forms.SplitContainer()
        Me.pnContent1 = New System.Windows.Forms.Panel()
        Me.SCContain2 = New System.Windows.Forms.SplitContainer()
        Me.pnContent2 = New System.Windows.Forms.Panel()
        Me.pnContent3 = New System.Windows.Forms.Panel()
        Me.CustomPanel9 = New FentaRo.UICustomPanel.CustomPanel()
        Me.llbAsbabunNuzul = New System.Windows.Forms.LinkLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbbOrientasi = New System.Windows.Forms.ComboBox()
        Me.pnTypeTerjemah = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbbTypeTerjemah = New System.Windows.Forms.ComboBox()
        Me.CustomPanel8 = New FentaRo.UICustomPanel.CustomPanel()
        Me.gbPage = New System.Windows.Forms.GroupBox()
        Me.pnPage = New System.Windows.Forms.Panel()
        Me.gbZoom2 = New System.Windows.Forms.GroupBox()
        Me.btZoomIn2 = New System.Windows.Forms.Button()
        Me.btZoomOut2 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudPageSplit = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.gbZoom = New System.Windows.Forms.GroupBox()
        Me.btZoomIn = New System.Windows.Forms.Button()
        Me.btZoomOut = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbbTampilanSurat = New System.Windows.Forms.ComboBox()
        Me.gbNavigation = New System.Windows.Forms.GroupBox()
        Me.btFirst = New System.Windows.Forms.Button()
        Me.btNext = New System.Windows.Forms.Button()
        Me.btPrev = New System.Windows.Forms.Button()
        Me.btLast = New System.Windows.Forms.Button()
        Me.gbInfo = New System.Windows.Forms.GroupBox()
        Me.txtInfoNamaSurat = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtInfoJumlahAyat = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.gbBrowse = New System.Windows.Forms.GroupBox()
        Me.llbMuqadimah = New System.Windows.Forms.LinkLabel()
        Me.cbbAyat = New System.Windows.Forms.ComboBox()
        Me.llbPenutup = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CustomPanel5 = New FentaRo.UICustomPanel.CustomPanel()
        Me.cmsSurahImage = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveToImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomPanel4 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel3 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel2 = New FentaRo.UICustomPanel.CustomPanel()
        Me.btSave = New System.Windows.Forms.Button()
        Me.btAnalisa = New System.Windows.Forms.Button()
        Me.btPlayMurotal = New System.Windows.Forms.Button()
        Me.btFindText = New System.Windows.Forms.Button()
        Me.btClose = New System.Windows.Forms.Button()
        Me.CustomPanel1 = New FentaRo.UICustomPanel.CustomPanel()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsDGV.SuspendLayout()
        Me.SCMain.Panel1.SuspendLayout()
        Me.SCMain.Panel2.SuspendLayout()
        Me.SCMain.SuspendLayout()
        Me.CustomPanel7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.CustomPanel6.SuspendLayout()
        Me.SCContain1.Panel1.SuspendLayout()
        Me.SCContain1.Panel2.SuspendLayout()
        Me.SCContain1.SuspendLayout()
        Me.SCContain2.Panel1.SuspendLayout()
        Me.SCContain2.Panel2.SuspendLayout()
        Me.SCContain2.SuspendLayout()
        Me.CustomPanel9.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnTypeTerjemah.SuspendLayout()
        Me.CustomPanel8.SuspendLayout()
        Me.gbPage.SuspendLayout()
        Me.gbZoom2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nudPageSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbZoom.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbNavigation.SuspendLayout()
        Me.gbInfo.SuspendLayout()
        Me.gbBrowse.SuspendLayout()
        Me.cmsSurahImage.SuspendLayout()
        Me.CustomPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(0, 100)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.ContextMenuStrip = Me.cmsDGV
        Me.DGV.RowTemplate.ContextMenuStrip = Me.cmsDGV
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(331, 341)
        Me.DGV.TabIndex = 4
        '
        'cmsDGV
        '
        Me.cmsDGV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExportToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.SelectColumnToolStripMenuItem, Me.ToolStripMenuItem2, Me.FindTextToolStripMenuItem, Me.PlayMurotalToolStripMenuItem, Me.AnalisaToolStripMenuItem})
        Me.cmsDGV.Name = "cmsDGV"
        Me.cmsDGV.Size = New System.Drawing.Size(153, 170)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(149, 6)
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExportToolStripMenuItem.Text = "&Export"
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "&Print Preview"
        '
        'SelectColumnToolStripMenuItem
        '
        Me.SelectColumnToolStripMenuItem.Name = "SelectColumnToolStripMenuItem"
        Me.SelectColumnToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SelectColumnToolStripMenuItem.Text = "&Select Column"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(149, 6)
        '
        'FindTextToolStripMenuItem
        '
        Me.FindTextToolStripMenuItem.Name = "FindTextToolStripMenuItem"
        Me.FindTextToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.FindTextToolStripMenuItem.Text = "&Find Text"
        '
        'PlayMurotalToolStripMenuItem
        '
        Me.PlayMurotalToolStripMenuItem.Name = "PlayMurotalToolStripMenuItem"
        Me.PlayMurotalToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PlayMurotalToolStripMenuItem.Text = "Play &Murotal"
        '
        'AnalisaToolStripMenuItem
        '
        Me.AnalisaToolStripMenuItem.Name = "AnalisaToolStripMenuItem"
        Me.AnalisaToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AnalisaToolStripMenuItem.Text = "&Analisa"
        '
        'SCMain
        '
        Me.SCMain.BackColor = System.Drawing.Color.Navy
        Me.SCMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SCMain.Location = New System.Drawing.Point(10, 10)
        Me.SCMain.Name = "SCMain"
        '
        'SCMain.Panel1
        '
        Me.SCMain.Panel1.Controls.Add(Me.DGV)
        Me.SCMain.Panel1.Controls.Add(Me.CustomPanel7)
        Me.SCMain.Panel1.Controls.Add(Me.CustomPanel6)
        '
        'SCMain.Panel2
        '
        Me.SCMain.Panel2.Controls.Add(Me.SCContain1)
        Me.SCMain.Panel2.Controls.Add(Me.CustomPanel9)
        Me.SCMain.Panel2.Controls.Add(Me.CustomPanel8)
        Me.SCMain.Panel2.Controls.Add(Me.CustomPanel5)
        Me.SCMain.Size = New System.Drawing.Size(1008, 469)
        Me.SCMain.SplitterDistance = 331
        Me.SCMain.TabIndex = 5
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
        Me.CustomPanel7.Size = New System.Drawing.Size(331, 100)
        Me.CustomPanel7.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtNamaSurat)
        Me.GroupBox1.Controls.Add(Me.cbbJuz)
        Me.GroupBox1.Controls.Add(Me.cbbTypeSurat)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(329, 94)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(10, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Nama Surat"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(13, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tipe Surat"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(46, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Juz"
        '
        'txtNamaSurat
        '
        Me.txtNamaSurat.Location = New System.Drawing.Point(75, 65)
        Me.txtNamaSurat.Name = "txtNamaSurat"
        Me.txtNamaSurat.Size = New System.Drawing.Size(152, 20)
        Me.txtNamaSurat.TabIndex = 24
        '
        'cbbJuz
        '
        Me.cbbJuz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbJuz.FormattingEnabled = True
        Me.cbbJuz.Location = New System.Drawing.Point(75, 38)
        Me.cbbJuz.Name = "cbbJuz"
        Me.cbbJuz.Size = New System.Drawing.Size(152, 21)
        Me.cbbJuz.TabIndex = 22
        '
        'cbbTypeSurat
        '
        Me.cbbTypeSurat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbTypeSurat.FormattingEnabled = True
        Me.cbbTypeSurat.Location = New System.Drawing.Point(75, 11)
        Me.cbbTypeSurat.Name = "cbbTypeSurat"
        Me.cbbTypeSurat.Size = New System.Drawing.Size(152, 21)
        Me.cbbTypeSurat.TabIndex = 1
        '
        'CustomPanel6
        '
        Me.CustomPanel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel6.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel6.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel6.Controls.Add(Me.Label8)
        Me.CustomPanel6.Controls.Add(Me.txtJumlahAyat)
        Me.CustomPanel6.Controls.Add(Me.Label4)
        Me.CustomPanel6.Controls.Add(Me.txtJumlahItem)
        Me.CustomPanel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CustomPanel6.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel6.Location = New System.Drawing.Point(0, 441)
        Me.CustomPanel6.Name = "CustomPanel6"
        Me.CustomPanel6.Size = New System.Drawing.Size(331, 28)
        Me.CustomPanel6.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(119, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Jumlah Ayat"
        '
        'txtJumlahAyat
        '
        Me.txtJumlahAyat.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJumlahAyat.Location = New System.Drawing.Point(189, 4)
        Me.txtJumlahAyat.Name = "txtJumlahAyat"
        Me.txtJumlahAyat.ReadOnly = True
        Me.txtJumlahAyat.Size = New System.Drawing.Size(36, 20)
        Me.txtJumlahAyat.TabIndex = 30
        Me.txtJumlahAyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(3, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Jumlah Surat"
        '
        'txtJumlahItem
        '
        Me.txtJumlahItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJumlahItem.Location = New System.Drawing.Point(77, 4)
        Me.txtJumlahItem.Name = "txtJumlahItem"
        Me.txtJumlahItem.ReadOnly = True
        Me.txtJumlahItem.Size = New System.Drawing.Size(36, 20)
        Me.txtJumlahItem.TabIndex = 26
        Me.txtJumlahItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SCContain1
        '
        Me.SCContain1.BackColor = System.Drawing.Color.Navy
        Me.SCContain1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SCContain1.Location = New System.Drawing.Point(8, 100)
        Me.SCContain1.Name = "SCContain1"
        Me.SCContain1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SCContain1.Panel1
        '
        Me.SCContain1.Panel1.Controls.Add(Me.pnContent1)
        '
        'SCContain1.Panel2
        '
        Me.SCContain1.Panel2.Controls.Add(Me.SCContain2)
        Me.SCContain1.Size = New System.Drawing.Size(665, 341)
        Me.SCContain1.SplitterDistance = 169
        Me.SCContain1.TabIndex = 4
        '
        'pnContent1
        '
        Me.pnContent1.AutoScroll = True
        Me.pnContent1.BackColor = System.Drawing.Color.White
        Me.pnContent1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnContent1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnContent1.Location = New System.Drawing.Point(0, 0)
        Me.pnContent1.Name = "pnContent1"
        Me.pnContent1.Size = New System.Drawing.Size(665, 169)
        Me.pnContent1.TabIndex = 1
        '
        'SCContain2
        '
        Me.SCContain2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SCContain2.Location = New System.Drawing.Point(0, 0)
        Me.SCContain2.Name = "SCContain2"
        Me.SCContain2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SCContain2.Panel1
        '
        Me.SCContain2.Panel1.Controls.Add(Me.pnContent2)
        '
        'SCContain2.Panel2
        '
        Me.SCContain2.Panel2.Controls.Add(Me.pnContent3)
        Me.SCContain2.Size = New System.Drawing.Size(665, 168)
        Me.SCContain2.SplitterDistance = 110
        Me.SCContain2.TabIndex = 3
        '
        'pnContent2
        '
        Me.pnContent2.BackColor = System.Drawing.Color.White
        Me.pnContent2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnContent2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnContent2.Location = New System.Drawing.Point(0, 0)
        Me.pnContent2.Name = "pnContent2"
        Me.pnContent2.Size = New System.Drawing.Size(665, 110)
        Me.pnContent2.TabIndex = 2
        '
        'pnContent3
        '
        Me.pnContent3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnContent3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnContent3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnContent3.Location = New System.Drawing.Point(0, 0)
        Me.pnContent3.Name = "pnContent3"
        Me.pnContent3.Size = New System.Drawing.Size(665, 54)
        Me.pnContent3.TabIndex = 3
        '
        'CustomPanel9
        '
        Me.CustomPanel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel9.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel9.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel9.Controls.Add(Me.llbAsbabunNuzul)
        Me.CustomPanel9.Controls.Add(Me.Panel2)
        Me.CustomPanel9.Controls.Add(Me.pnTypeTerjemah)
        Me.CustomPanel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CustomPanel9.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel9.Location = New System.Drawing.Point(8, 441)
        Me.CustomPanel9.Name = "CustomPanel9"
        Me.CustomPanel9.Size = New System.Drawing.Size(665, 28)
        Me.CustomPanel9.TabIndex = 3
        '
        'llbAsbabunNuzul
        '
        Me.llbAsbabunNuzul.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.llbAsbabunNuzul.AutoSize = True
        Me.llbAsbabunNuzul.BackColor = System.Drawing.Color.Transparent
        Me.llbAsbabunNuzul.Location = New System.Drawing.Point(581, 7)
        Me.llbAsbabunNuzul.Name = "llbAsbabunNuzul"
        Me.llbAsbabunNuzul.Size = New System.Drawing.Size(79, 13)
        Me.llbAsbabunNuzul.TabIndex = 5
        Me.llbAsbabunNuzul.TabStop = True
        Me.llbAsbabunNuzul.Text = "&Asbabun Nuzul"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.cbbOrientasi)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(227, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(181, 28)
        Me.Panel2.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Orientasi"
        '
        'cbbOrientasi
        '
        Me.cbbOrientasi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbOrientasi.FormattingEnabled = True
        Me.cbbOrientasi.Location = New System.Drawing.Point(62, 4)
        Me.cbbOrientasi.Name = "cbbOrientasi"
        Me.cbbOrientasi.Size = New System.Drawing.Size(114, 21)
        Me.cbbOrientasi.TabIndex = 3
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
        Me.Label11.Size = New System.Drawing.Size(43, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Bahasa"
        '
        'cbbTypeTerjemah
        '
        Me.cbbTypeTerjemah.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbTypeTerjemah.FormattingEnabled = True
        Me.cbbTypeTerjemah.Location = New System.Drawing.Point(57, 4)
        Me.cbbTypeTerjemah.Name = "cbbTypeTerjemah"
        Me.cbbTypeTerjemah.Size = New System.Drawing.Size(167, 21)
        Me.cbbTypeTerjemah.TabIndex = 3
        '
        'CustomPanel8
        '
        Me.CustomPanel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel8.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel8.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel8.Controls.Add(Me.gbPage)
        Me.CustomPanel8.Controls.Add(Me.gbZoom)
        Me.CustomPanel8.Controls.Add(Me.GroupBox2)
        Me.CustomPanel8.Controls.Add(Me.gbNavigation)
        Me.CustomPanel8.Controls.Add(Me.gbInfo)
        Me.CustomPanel8.Controls.Add(Me.gbBrowse)
        Me.CustomPanel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.CustomPanel8.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel8.Location = New System.Drawing.Point(8, 0)
        Me.CustomPanel8.Name = "CustomPanel8"
        Me.CustomPanel8.Size = New System.Drawing.Size(665, 100)
        Me.CustomPanel8.TabIndex = 2
        '
        'gbPage
        '
        Me.gbPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbPage.BackColor = System.Drawing.Color.Transparent
        Me.gbPage.Controls.Add(Me.pnPage)
        Me.gbPage.Controls.Add(Me.gbZoom2)
        Me.gbPage.Controls.Add(Me.Panel1)
        Me.gbPage.Location = New System.Drawing.Point(405, 0)
        Me.gbPage.Name = "gbPage"
        Me.gbPage.Size = New System.Drawing.Size(258, 100)
        Me.gbPage.TabIndex = 34
        Me.gbPage.TabStop = False
        Me.gbPage.Text = "Page"
        Me.gbPage.Visible = False
        '
        'pnPage
        '
        Me.pnPage.AutoScroll = True
        Me.pnPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPage.Location = New System.Drawing.Point(3, 51)
        Me.pnPage.Name = "pnPage"
        Me.pnPage.Size = New System.Drawing.Size(177, 46)
        Me.pnPage.TabIndex = 2
        '
        'gbZoom2
        '
        Me.gbZoom2.BackColor = System.Drawing.Color.Transparent
        Me.gbZoom2.Controls.Add(Me.btZoomIn2)
        Me.gbZoom2.Controls.Add(Me.btZoomOut2)
        Me.gbZoom2.Dock = System.Windows.Forms.DockStyle.Right
        Me.gbZoom2.Location = New System.Drawing.Point(180, 51)
        Me.gbZoom2.Name = "gbZoom2"
        Me.gbZoom2.Size = New System.Drawing.Size(75, 46)
        Me.gbZoom2.TabIndex = 33
        Me.gbZoom2.TabStop = False
        Me.gbZoom2.Text = "Zoom"
        '
        'btZoomIn2
        '
        Me.btZoomIn2.Location = New System.Drawing.Point(6, 15)
        Me.btZoomIn2.Name = "btZoomIn2"
        Me.btZoomIn2.Size = New System.Drawing.Size(29, 23)
        Me.btZoomIn2.TabIndex = 26
        Me.btZoomIn2.Text = "&+"
        Me.btZoomIn2.UseVisualStyleBackColor = True
        '
        'btZoomOut2
        '
        Me.btZoomOut2.Location = New System.Drawing.Point(41, 15)
        Me.btZoomOut2.Name = "btZoomOut2"
        Me.btZoomOut2.Size = New System.Drawing.Size(29, 23)
        Me.btZoomOut2.TabIndex = 27
        Me.btZoomOut2.Text = "&-"
        Me.btZoomOut2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.nudPageSplit)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(252, 35)
        Me.Panel1.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(91, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Ayat"
        '
        'nudPageSplit
        '
        Me.nudPageSplit.Location = New System.Drawing.Point(36, 7)
        Me.nudPageSplit.Maximum = New Decimal(New Integer() {286, 0, 0, 0})
        Me.nudPageSplit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPageSplit.Name = "nudPageSplit"
        Me.nudPageSplit.Size = New System.Drawing.Size(52, 20)
        Me.nudPageSplit.TabIndex = 1
        Me.nudPageSplit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudPageSplit.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Per"
        '
        'gbZoom
        '
        Me.gbZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbZoom.BackColor = System.Drawing.Color.Transparent
        Me.gbZoom.Controls.Add(Me.btZoomIn)
        Me.gbZoom.Controls.Add(Me.btZoomOut)
        Me.gbZoom.Location = New System.Drawing.Point(585, 49)
        Me.gbZoom.Name = "gbZoom"
        Me.gbZoom.Size = New System.Drawing.Size(76, 48)
        Me.gbZoom.TabIndex = 32
        Me.gbZoom.TabStop = False
        Me.gbZoom.Text = "Zoom"
        '
        'btZoomIn
        '
        Me.btZoomIn.Location = New System.Drawing.Point(6, 16)
        Me.btZoomIn.Name = "btZoomIn"
        Me.btZoomIn.Size = New System.Drawing.Size(29, 23)
        Me.btZoomIn.TabIndex = 26
        Me.btZoomIn.Text = "&+"
        Me.btZoomIn.UseVisualStyleBackColor = True
        '
        'btZoomOut
        '
        Me.btZoomOut.Location = New System.Drawing.Point(41, 16)
        Me.btZoomOut.Name = "btZoomOut"
        Me.btZoomOut.Size = New System.Drawing.Size(29, 23)
        Me.btZoomOut.TabIndex = 27
        Me.btZoomOut.Text = "&-"
        Me.btZoomOut.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.cbbTampilanSurat)
        Me.GroupBox2.Location = New System.Drawing.Point(239, 49)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(160, 48)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tampilan Surat"
        '
        'cbbTampilanSurat
        '
        Me.cbbTampilanSurat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbTampilanSurat.FormattingEnabled = True
        Me.cbbTampilanSurat.Location = New System.Drawing.Point(16, 17)
        Me.cbbTampilanSurat.Name = "cbbTampilanSurat"
        Me.cbbTampilanSurat.Size = New System.Drawing.Size(128, 21)
        Me.cbbTampilanSurat.TabIndex = 25
        '
        'gbNavigation
        '
        Me.gbNavigation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbNavigation.BackColor = System.Drawing.Color.Transparent
        Me.gbNavigation.Controls.Add(Me.btFirst)
        Me.gbNavigation.Controls.Add(Me.btNext)
        Me.gbNavigation.Controls.Add(Me.btPrev)
        Me.gbNavigation.Controls.Add(Me.btLast)
        Me.gbNavigation.Location = New System.Drawing.Point(418, 49)
        Me.gbNavigation.Name = "gbNavigation"
        Me.gbNavigation.Size = New System.Drawing.Size(161, 48)
        Me.gbNavigation.TabIndex = 31
        Me.gbNavigation.TabStop = False
        Me.gbNavigation.Text = "Navigasi Ayat"
        '
        'btFirst
        '
        Me.btFirst.Location = New System.Drawing.Point(16, 17)
        Me.btFirst.Name = "btFirst"
        Me.btFirst.Size = New System.Drawing.Size(29, 23)
        Me.btFirst.TabIndex = 26
        Me.btFirst.Text = "<<"
        Me.btFirst.UseVisualStyleBackColor = True
        '
        'btNext
        '
        Me.btNext.Location = New System.Drawing.Point(86, 17)
        Me.btNext.Name = "btNext"
        Me.btNext.Size = New System.Drawing.Size(29, 23)
        Me.btNext.TabIndex = 28
        Me.btNext.Text = "&>"
        Me.btNext.UseVisualStyleBackColor = True
        '
        'btPrev
        '
        Me.btPrev.Enabled = False
        Me.btPrev.Location = New System.Drawing.Point(51, 17)
        Me.btPrev.Name = "btPrev"
        Me.btPrev.Size = New System.Drawing.Size(29, 23)
        Me.btPrev.TabIndex = 27
        Me.btPrev.Text = "&<"
        Me.btPrev.UseVisualStyleBackColor = True
        '
        'btLast
        '
        Me.btLast.Location = New System.Drawing.Point(121, 17)
        Me.btLast.Name = "btLast"
        Me.btLast.Size = New System.Drawing.Size(29, 23)
        Me.btLast.TabIndex = 29
        Me.btLast.Text = ">>"
        Me.btLast.UseVisualStyleBackColor = True
        '
        'gbInfo
        '
        Me.gbInfo.BackColor = System.Drawing.Color.Transparent
        Me.gbInfo.Controls.Add(Me.txtInfoNamaSurat)
        Me.gbInfo.Controls.Add(Me.Label7)
        Me.gbInfo.Controls.Add(Me.txtInfoJumlahAyat)
        Me.gbInfo.Controls.Add(Me.Label6)
        Me.gbInfo.Location = New System.Drawing.Point(0, 0)
        Me.gbInfo.Name = "gbInfo"
        Me.gbInfo.Size = New System.Drawing.Size(320, 48)
        Me.gbInfo.TabIndex = 30
        Me.gbInfo.TabStop = False
        Me.gbInfo.Text = "Info"
        '
        'txtInfoNamaSurat
        '
        Me.txtInfoNamaSurat.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtInfoNamaSurat.Location = New System.Drawing.Point(77, 17)
        Me.txtInfoNamaSurat.Name = "txtInfoNamaSurat"
        Me.txtInfoNamaSurat.ReadOnly = True
        Me.txtInfoNamaSurat.Size = New System.Drawing.Size(123, 20)
        Me.txtInfoNamaSurat.TabIndex = 29
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(8, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 13)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Nama Surat"
        '
        'txtInfoJumlahAyat
        '
        Me.txtInfoJumlahAyat.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtInfoJumlahAyat.Location = New System.Drawing.Point(276, 17)
        Me.txtInfoJumlahAyat.Name = "txtInfoJumlahAyat"
        Me.txtInfoJumlahAyat.ReadOnly = True
        Me.txtInfoJumlahAyat.Size = New System.Drawing.Size(38, 20)
        Me.txtInfoJumlahAyat.TabIndex = 27
        Me.txtInfoJumlahAyat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(206, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Jumlah Ayat"
        '
        'gbBrowse
        '
        Me.gbBrowse.BackColor = System.Drawing.Color.Transparent
        Me.gbBrowse.Controls.Add(Me.llbMuqadimah)
        Me.gbBrowse.Controls.Add(Me.cbbAyat)
        Me.gbBrowse.Controls.Add(Me.llbPenutup)
        Me.gbBrowse.Controls.Add(Me.Label5)
        Me.gbBrowse.Location = New System.Drawing.Point(0, 49)
        Me.gbBrowse.Name = "gbBrowse"
        Me.gbBrowse.Size = New System.Drawing.Size(233, 48)
        Me.gbBrowse.TabIndex = 25
        Me.gbBrowse.TabStop = False
        Me.gbBrowse.Text = "Browse"
        '
        'llbMuqadimah
        '
        Me.llbMuqadimah.AutoSize = True
        Me.llbMuqadimah.BackColor = System.Drawing.Color.Transparent
        Me.llbMuqadimah.Location = New System.Drawing.Point(8, 20)
        Me.llbMuqadimah.Name = "llbMuqadimah"
        Me.llbMuqadimah.Size = New System.Drawing.Size(62, 13)
        Me.llbMuqadimah.TabIndex = 1
        Me.llbMuqadimah.TabStop = True
        Me.llbMuqadimah.Text = "&Muqadimah"
        '
        'cbbAyat
        '
        Me.cbbAyat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbAyat.FormattingEnabled = True
        Me.cbbAyat.Location = New System.Drawing.Point(106, 17)
        Me.cbbAyat.Name = "cbbAyat"
        Me.cbbAyat.Size = New System.Drawing.Size(68, 21)
        Me.cbbAyat.TabIndex = 24
        '
        'llbPenutup
        '
        Me.llbPenutup.AutoSize = True
        Me.llbPenutup.BackColor = System.Drawing.Color.Transparent
        Me.llbPenutup.Location = New System.Drawing.Point(180, 20)
        Me.llbPenutup.Name = "llbPenutup"
        Me.llbPenutup.Size = New System.Drawing.Size(47, 13)
        Me.llbPenutup.TabIndex = 2
        Me.llbPenutup.TabStop = True
        Me.llbPenutup.Text = "Pen&utup"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(77, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Ayat"
        '
        'CustomPanel5
        '
        Me.CustomPanel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel5.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel5.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.CustomPanel5.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel5.Location = New System.Drawing.Point(0, 0)
        Me.CustomPanel5.Name = "CustomPanel5"
        Me.CustomPanel5.Size = New System.Drawing.Size(8, 469)
        Me.CustomPanel5.TabIndex = 0
        '
        'cmsSurahImage
        '
        Me.cmsSurahImage.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToImageToolStripMenuItem})
        Me.cmsSurahImage.Name = "cmsSurahImage"
        Me.cmsSurahImage.Size = New System.Drawing.Size(158, 26)
        '
        'SaveToImageToolStripMenuItem
        '
        Me.SaveToImageToolStripMenuItem.Name = "SaveToImageToolStripMenuItem"
        Me.SaveToImageToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.SaveToImageToolStripMenuItem.Text = "&Save To Image"
        '
        'CustomPanel4
        '
        Me.CustomPanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel4.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel4.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.CustomPanel4.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel4.Location = New System.Drawing.Point(1018, 10)
        Me.CustomPanel4.Name = "CustomPanel4"
        Me.CustomPanel4.Size = New System.Drawing.Size(10, 469)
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
        Me.CustomPanel3.Size = New System.Drawing.Size(10, 469)
        Me.CustomPanel3.TabIndex = 2
        '
        'CustomPanel2
        '
        Me.CustomPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel2.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel2.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel2.Controls.Add(Me.btSave)
        Me.CustomPanel2.Controls.Add(Me.btAnalisa)
        Me.CustomPanel2.Controls.Add(Me.btPlayMurotal)
        Me.CustomPanel2.Controls.Add(Me.btFindText)
        Me.CustomPanel2.Controls.Add(Me.btClose)
        Me.CustomPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CustomPanel2.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel2.Location = New System.Drawing.Point(0, 479)
        Me.CustomPanel2.Name = "CustomPanel2"
        Me.CustomPanel2.Size = New System.Drawing.Size(1028, 48)
        Me.CustomPanel2.TabIndex = 1
        '
        'btSave
        '
        Me.btSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btSave.Location = New System.Drawing.Point(939, 7)
        Me.btSave.Name = "btSave"
        Me.btSave.Size = New System.Drawing.Size(79, 37)
        Me.btSave.TabIndex = 4
        Me.btSave.Text = "&Save"
        Me.btSave.UseVisualStyleBackColor = True
        Me.btSave.Visible = False
        '
        'btAnalisa
        '
        Me.btAnalisa.Location = New System.Drawing.Point(262, 6)
        Me.btAnalisa.Name = "btAnalisa"
        Me.btAnalisa.Size = New System.Drawing.Size(79, 37)
        Me.btAnalisa.TabIndex = 3
        Me.btAnalisa.Text = "&Analisa"
        Me.btAnalisa.UseVisualStyleBackColor = True
        '
        'btPlayMurotal
        '
        Me.btPlayMurotal.Location = New System.Drawing.Point(177, 6)
        Me.btPlayMurotal.Name = "btPlayMurotal"
        Me.btPlayMurotal.Size = New System.Drawing.Size(79, 37)
        Me.btPlayMurotal.TabIndex = 2
        Me.btPlayMurotal.Text = "Play &Murotal"
        Me.btPlayMurotal.UseVisualStyleBackColor = True
        '
        'btFindText
        '
        Me.btFindText.Location = New System.Drawing.Point(92, 6)
        Me.btFindText.Name = "btFindText"
        Me.btFindText.Size = New System.Drawing.Size(79, 37)
        Me.btFindText.TabIndex = 1
        Me.btFindText.Text = "&Find Text"
        Me.btFindText.UseVisualStyleBackColor = True
        '
        'btClose
        '
        Me.btClose.Location = New System.Drawing.Point(7, 7)
        Me.btClose.Name = "btClose"
        Me.btClose.Size = New System.Drawing.Size(79, 37)
        Me.btClose.TabIndex = 0
        Me.btClose.Text = "&Close"
        Me.btClose.UseVisualStyleBackColor = True
        '
        'CustomPanel1
        '
        Me.CustomPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel1.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel1.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CustomPanel1.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel1.Location = New System.Drawing.Point(0, 0)
        Me.CustomPanel1.Name = "CustomPanel1"
        Me.CustomPanel1.Size = New System.Drawing.Size(1028, 10)
        Me.CustomPanel1.TabIndex = 0
        '
        'FormAlquranList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1028, 527)
        Me.Controls.Add(Me.SCMain)
        Me.Controls.Add(Me.CustomPanel4)
        Me.Controls.Add(Me.CustomPanel3)
        Me.Controls.Add(Me.CustomPanel2)
        Me.Controls.Add(Me.CustomPanel1)
        Me.Name = "FormAlquranList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alquran List"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsDGV.ResumeLayout(False)
        Me.SCMain.Panel1.ResumeLayout(False)
        Me.SCMain.Panel2.ResumeLayout(False)
        Me.SCMain.ResumeLayout(False)
        Me.CustomPanel7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.CustomPanel6.ResumeLayout(False)
        Me.CustomPanel6.PerformLayout()
        Me.SCContain1.Panel1.ResumeLayout(False)
        Me.SCContain1.Panel2.ResumeLayout(False)
        Me.SCContain1.ResumeLayout(False)
        Me.SCContain2.Panel1.ResumeLayout(False)
        Me.SCContain2.Panel2.ResumeLayout(False)
        Me.SCContain2.ResumeLayout(False)
        Me.CustomPanel9.ResumeLayout(False)
        Me.CustomPanel9.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnTypeTerjemah.ResumeLayout(False)
        Me.pnTypeTerjemah.PerformLayout()
        Me.CustomPanel8.ResumeLayout(False)
        Me.gbPage.ResumeLayout(False)
        Me.gbZoom2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nudPageSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbZoom.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.gbNavigation.ResumeLayout(False)
        Me.gbInfo.ResumeLayout(False)
        Me.gbInfo.PerformLayout()
        Me.gbBrowse.ResumeLayout(False)
        Me.gbBrowse.PerformLayout()
        Me.cmsSurahImage.ResumeLayout(False)
        Me.CustomPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CustomPanel1 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel2 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel3 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel4 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents SCMain As System.Windows.Forms.SplitContainer
    Friend WithEvents cbbTypeSurat As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CustomPanel5 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents pnContent1 As System.Windows.Forms.Panel
    Friend WithEvents cbbJuz As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNamaSurat As System.Windows.Forms.TextBox
    Friend WithEvents CustomPanel6 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtJumlahItem As System.Windows.Forms.TextBox
    Friend WithEvents CustomPanel7 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel9 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel8 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents llbMuqadimah As System.Windows.Forms.LinkLabel
    Friend WithEvents llbPenutup As System.Windows.Forms.LinkLabel
    Friend WithEvents cbbAyat As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SCContain1 As System.Windows.Forms.SplitContainer
    Friend WithEvents pnContent2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gbBrowse As System.Windows.Forms.GroupBox
    Friend WithEvents btFirst As System.Windows.Forms.Button
    Friend WithEvents btLast As System.Windows.Forms.Button
    Friend WithEvents btPrev As System.Windows.Forms.Button
    Friend WithEvents btNext As System.Windows.Forms.Button
    Friend WithEvents gbInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents gbNavigation As System.Windows.Forms.GroupBox
    Friend WithEvents txtInfoJumlahAyat As System.Windows.Forms.TextBox
    Friend WithEvents txtInfoNamaSurat As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtJumlahAyat As System.Windows.Forms.TextBox
    Friend WithEvents cmsDGV As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gbZoom As System.Windows.Forms.GroupBox
    Friend WithEvents btZoomIn As System.Windows.Forms.Button
    Friend WithEvents btZoomOut As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbbTampilanSurat As System.Windows.Forms.ComboBox
    Friend WithEvents gbPage As System.Windows.Forms.GroupBox
    Friend WithEvents pnPage As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nudPageSplit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents gbZoom2 As System.Windows.Forms.GroupBox
    Friend WithEvents btZoomIn2 As System.Windows.Forms.Button
    Friend WithEvents btZoomOut2 As System.Windows.Forms.Button
    Friend WithEvents pnTypeTerjemah As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbbTypeTerjemah As System.Windows.Forms.ComboBox
    Friend WithEvents cmsSurahImage As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveToImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btClose As System.Windows.Forms.Button
    Friend WithEvents btAnalisa As System.Windows.Forms.Button
    Friend WithEvents btPlayMurotal As System.Windows.Forms.Button
    Friend WithEvents btFindText As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectColumnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FindTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayMurotalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnalisaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btSave As System.Windows.Forms.Button
    Friend WithEvents SCContain2 As System.Windows.Forms.SplitContainer
    Friend WithEvents pnContent3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbbOrientasi As System.Windows.Forms.ComboBox
    Friend WithEvents llbAsbabunNuzul As System.Windows.Forms.LinkLabel
End Class
