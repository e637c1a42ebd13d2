<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAnalisa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAnalisa))
        Me.cmsGraphic = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BarWidthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WidthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.GarisSumbuXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LineColorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GarisSumbuYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LineColorToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.LegendSumbuXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextColorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LegendSumbuYToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextColorToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.DataSumbuXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextColorToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataSumbuXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextColorToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsDGV = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnMain = New FentaRo.UICustomPanel.CustomPanel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.CustomPanel5 = New FentaRo.UICustomPanel.CustomPanel()
        Me.btToolTip1 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtJumlahHuruf = New System.Windows.Forms.TextBox()
        Me.cpnSetting = New FentaRo.UICustomPanel.CustomPanel()
        Me.pnSurah = New System.Windows.Forms.Panel()
        Me.pnSurahText = New System.Windows.Forms.Panel()
        Me.pnSuratNavigation = New FentaRo.UICustomPanel.CustomPanel()
        Me.llbShowHighlightSearchText = New System.Windows.Forms.LinkLabel()
        Me.cbAutoHighlight = New System.Windows.Forms.CheckBox()
        Me.cbbAyat = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gbPage = New System.Windows.Forms.GroupBox()
        Me.pnPage = New System.Windows.Forms.Panel()
        Me.gbZoom2 = New System.Windows.Forms.GroupBox()
        Me.btZoomIn2 = New System.Windows.Forms.Button()
        Me.btZoomOut2 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudPageSplit = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbDenganBismilah = New System.Windows.Forms.CheckBox()
        Me.pnGraphic = New System.Windows.Forms.Panel()
        Me.CustomPanel4 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel3 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel2 = New FentaRo.UICustomPanel.CustomPanel()
        Me.lbStatus = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btClose = New System.Windows.Forms.Button()
        Me.CustomPanel1 = New FentaRo.UICustomPanel.CustomPanel()
        Me.cbbSurah = New System.Windows.Forms.ComboBox()
        Me.lbFilter = New System.Windows.Forms.Label()
        Me.cbbAnalisa = New System.Windows.Forms.ComboBox()
        Me.lbAnalisa = New System.Windows.Forms.Label()
        Me.cmsGraphic.SuspendLayout()
        Me.cmsDGV.SuspendLayout()
        Me.pnMain.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CustomPanel5.SuspendLayout()
        Me.cpnSetting.SuspendLayout()
        Me.pnSurah.SuspendLayout()
        Me.pnSuratNavigation.SuspendLayout()
        Me.gbPage.SuspendLayout()
        Me.gbZoom2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nudPageSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CustomPanel2.SuspendLayout()
        Me.CustomPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmsGraphic
        '
        Me.cmsGraphic.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BarWidthToolStripMenuItem, Me.ToolStripMenuItem3, Me.GarisSumbuXToolStripMenuItem, Me.GarisSumbuYToolStripMenuItem, Me.ToolStripMenuItem5, Me.LegendSumbuXToolStripMenuItem, Me.LegendSumbuYToolStripMenuItem1, Me.ToolStripMenuItem4, Me.DataSumbuXToolStripMenuItem, Me.DataSumbuXToolStripMenuItem1, Me.ToolStripMenuItem2, Me.SaveToImageToolStripMenuItem})
        Me.cmsGraphic.Name = "cmsGraphic"
        Me.cmsGraphic.Size = New System.Drawing.Size(165, 204)
        '
        'BarWidthToolStripMenuItem
        '
        Me.BarWidthToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WidthToolStripMenuItem, Me.ColorToolStripMenuItem})
        Me.BarWidthToolStripMenuItem.Name = "BarWidthToolStripMenuItem"
        Me.BarWidthToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.BarWidthToolStripMenuItem.Text = "&Bar"
        '
        'WidthToolStripMenuItem
        '
        Me.WidthToolStripMenuItem.Name = "WidthToolStripMenuItem"
        Me.WidthToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.WidthToolStripMenuItem.Text = "&Width"
        '
        'ColorToolStripMenuItem
        '
        Me.ColorToolStripMenuItem.Name = "ColorToolStripMenuItem"
        Me.ColorToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.ColorToolStripMenuItem.Text = "&Color"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(161, 6)
        '
        'GarisSumbuXToolStripMenuItem
        '
        Me.GarisSumbuXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LineColorToolStripMenuItem1})
        Me.GarisSumbuXToolStripMenuItem.Name = "GarisSumbuXToolStripMenuItem"
        Me.GarisSumbuXToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.GarisSumbuXToolStripMenuItem.Text = "&Garis Sumbu X"
        '
        'LineColorToolStripMenuItem1
        '
        Me.LineColorToolStripMenuItem1.Name = "LineColorToolStripMenuItem1"
        Me.LineColorToolStripMenuItem1.Size = New System.Drawing.Size(128, 22)
        Me.LineColorToolStripMenuItem1.Text = "&Line Color"
        '
        'GarisSumbuYToolStripMenuItem
        '
        Me.GarisSumbuYToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LineColorToolStripMenuItem2})
        Me.GarisSumbuYToolStripMenuItem.Name = "GarisSumbuYToolStripMenuItem"
        Me.GarisSumbuYToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.GarisSumbuYToolStripMenuItem.Text = "Garis &Sumbu Y"
        '
        'LineColorToolStripMenuItem2
        '
        Me.LineColorToolStripMenuItem2.Name = "LineColorToolStripMenuItem2"
        Me.LineColorToolStripMenuItem2.Size = New System.Drawing.Size(128, 22)
        Me.LineColorToolStripMenuItem2.Text = "&Line Color"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(161, 6)
        '
        'LegendSumbuXToolStripMenuItem
        '
        Me.LegendSumbuXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FontToolStripMenuItem1, Me.TextColorToolStripMenuItem1})
        Me.LegendSumbuXToolStripMenuItem.Name = "LegendSumbuXToolStripMenuItem"
        Me.LegendSumbuXToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.LegendSumbuXToolStripMenuItem.Text = "Legend Sumbu &X"
        '
        'FontToolStripMenuItem1
        '
        Me.FontToolStripMenuItem1.Name = "FontToolStripMenuItem1"
        Me.FontToolStripMenuItem1.Size = New System.Drawing.Size(127, 22)
        Me.FontToolStripMenuItem1.Text = "&Font"
        '
        'TextColorToolStripMenuItem1
        '
        Me.TextColorToolStripMenuItem1.Name = "TextColorToolStripMenuItem1"
        Me.TextColorToolStripMenuItem1.Size = New System.Drawing.Size(127, 22)
        Me.TextColorToolStripMenuItem1.Text = "&Text Color"
        '
        'LegendSumbuYToolStripMenuItem1
        '
        Me.LegendSumbuYToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FontToolStripMenuItem2, Me.TextColorToolStripMenuItem2})
        Me.LegendSumbuYToolStripMenuItem1.Name = "LegendSumbuYToolStripMenuItem1"
        Me.LegendSumbuYToolStripMenuItem1.Size = New System.Drawing.Size(164, 22)
        Me.LegendSumbuYToolStripMenuItem1.Text = "Legend Sumbu &Y"
        '
        'FontToolStripMenuItem2
        '
        Me.FontToolStripMenuItem2.Name = "FontToolStripMenuItem2"
        Me.FontToolStripMenuItem2.Size = New System.Drawing.Size(127, 22)
        Me.FontToolStripMenuItem2.Text = "&Font"
        '
        'TextColorToolStripMenuItem2
        '
        Me.TextColorToolStripMenuItem2.Name = "TextColorToolStripMenuItem2"
        Me.TextColorToolStripMenuItem2.Size = New System.Drawing.Size(127, 22)
        Me.TextColorToolStripMenuItem2.Text = "&Text Color"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(161, 6)
        '
        'DataSumbuXToolStripMenuItem
        '
        Me.DataSumbuXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FontToolStripMenuItem3, Me.TextColorToolStripMenuItem3})
        Me.DataSumbuXToolStripMenuItem.Name = "DataSumbuXToolStripMenuItem"
        Me.DataSumbuXToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.DataSumbuXToolStripMenuItem.Text = "&Data Sumbu X"
        '
        'FontToolStripMenuItem3
        '
        Me.FontToolStripMenuItem3.Name = "FontToolStripMenuItem3"
        Me.FontToolStripMenuItem3.Size = New System.Drawing.Size(127, 22)
        Me.FontToolStripMenuItem3.Text = "&Font"
        '
        'TextColorToolStripMenuItem3
        '
        Me.TextColorToolStripMenuItem3.Name = "TextColorToolStripMenuItem3"
        Me.TextColorToolStripMenuItem3.Size = New System.Drawing.Size(127, 22)
        Me.TextColorToolStripMenuItem3.Text = "&Text Color"
        '
        'DataSumbuXToolStripMenuItem1
        '
        Me.DataSumbuXToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FontToolStripMenuItem4, Me.TextColorToolStripMenuItem4})
        Me.DataSumbuXToolStripMenuItem1.Name = "DataSumbuXToolStripMenuItem1"
        Me.DataSumbuXToolStripMenuItem1.Size = New System.Drawing.Size(164, 22)
        Me.DataSumbuXToolStripMenuItem1.Text = "D&ata Sumbu Y"
        '
        'FontToolStripMenuItem4
        '
        Me.FontToolStripMenuItem4.Name = "FontToolStripMenuItem4"
        Me.FontToolStripMenuItem4.Size = New System.Drawing.Size(127, 22)
        Me.FontToolStripMenuItem4.Text = "&Font"
        '
        'TextColorToolStripMenuItem4
        '
        Me.TextColorToolStripMenuItem4.Name = "TextColorToolStripMenuItem4"
        Me.TextColorToolStripMenuItem4.Size = New System.Drawing.Size(127, 22)
        Me.TextColorToolStripMenuItem4.Text = "&Text Color"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(161, 6)
        '
        'SaveToImageToolStripMenuItem
        '
        Me.SaveToImageToolStripMenuItem.Name = "SaveToImageToolStripMenuItem"
        Me.SaveToImageToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SaveToImageToolStripMenuItem.Text = "&Save To Image"
        '
        'cmsDGV
        '
        Me.cmsDGV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem})
        Me.cmsDGV.Name = "cmsDGV"
        Me.cmsDGV.Size = New System.Drawing.Size(103, 26)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'pnMain
        '
        Me.pnMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnMain.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnMain.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnMain.Controls.Add(Me.SplitContainer1)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.pnMain.Location = New System.Drawing.Point(8, 37)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(969, 514)
        Me.pnMain.TabIndex = 4
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Navy
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnGraphic)
        Me.SplitContainer1.Size = New System.Drawing.Size(967, 512)
        Me.SplitContainer1.SplitterDistance = 381
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BackColor = System.Drawing.Color.Navy
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.DGV)
        Me.SplitContainer2.Panel1.Controls.Add(Me.CustomPanel5)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.cpnSetting)
        Me.SplitContainer2.Size = New System.Drawing.Size(967, 381)
        Me.SplitContainer2.SplitterDistance = 235
        Me.SplitContainer2.TabIndex = 0
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV.Location = New System.Drawing.Point(0, 0)
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RowHeadersVisible = False
        Me.DGV.ContextMenuStrip = Me.cmsDGV
        Me.DGV.RowTemplate.ContextMenuStrip = Me.cmsDGV
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(235, 345)
        Me.DGV.TabIndex = 5
        '
        'CustomPanel5
        '
        Me.CustomPanel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel5.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel5.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel5.Controls.Add(Me.btToolTip1)
        Me.CustomPanel5.Controls.Add(Me.Label8)
        Me.CustomPanel5.Controls.Add(Me.txtJumlahHuruf)
        Me.CustomPanel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CustomPanel5.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel5.Location = New System.Drawing.Point(0, 345)
        Me.CustomPanel5.Name = "CustomPanel5"
        Me.CustomPanel5.Size = New System.Drawing.Size(235, 36)
        Me.CustomPanel5.TabIndex = 6
        '
        'btToolTip1
        '
        Me.btToolTip1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btToolTip1.BackColor = System.Drawing.Color.LightYellow
        Me.btToolTip1.BackgroundImage = CType(resources.GetObject("btToolTip1.BackgroundImage"), System.Drawing.Image)
        Me.btToolTip1.Location = New System.Drawing.Point(209, 7)
        Me.btToolTip1.Name = "btToolTip1"
        Me.btToolTip1.Size = New System.Drawing.Size(23, 22)
        Me.btToolTip1.TabIndex = 34
        Me.btToolTip1.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(92, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 13)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Jumlah Huruf"
        '
        'txtJumlahHuruf
        '
        Me.txtJumlahHuruf.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJumlahHuruf.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJumlahHuruf.Location = New System.Drawing.Point(167, 8)
        Me.txtJumlahHuruf.Name = "txtJumlahHuruf"
        Me.txtJumlahHuruf.ReadOnly = True
        Me.txtJumlahHuruf.Size = New System.Drawing.Size(36, 20)
        Me.txtJumlahHuruf.TabIndex = 32
        Me.txtJumlahHuruf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cpnSetting
        '
        Me.cpnSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cpnSetting.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cpnSetting.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cpnSetting.Controls.Add(Me.pnSurah)
        Me.cpnSetting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cpnSetting.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.cpnSetting.Location = New System.Drawing.Point(0, 0)
        Me.cpnSetting.Name = "cpnSetting"
        Me.cpnSetting.Size = New System.Drawing.Size(728, 381)
        Me.cpnSetting.TabIndex = 1
        '
        'pnSurah
        '
        Me.pnSurah.BackColor = System.Drawing.Color.White
        Me.pnSurah.Controls.Add(Me.pnSurahText)
        Me.pnSurah.Controls.Add(Me.pnSuratNavigation)
        Me.pnSurah.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnSurah.Location = New System.Drawing.Point(0, 0)
        Me.pnSurah.Name = "pnSurah"
        Me.pnSurah.Size = New System.Drawing.Size(728, 381)
        Me.pnSurah.TabIndex = 1
        '
        'pnSurahText
        '
        Me.pnSurahText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnSurahText.Location = New System.Drawing.Point(0, 108)
        Me.pnSurahText.Name = "pnSurahText"
        Me.pnSurahText.Size = New System.Drawing.Size(728, 273)
        Me.pnSurahText.TabIndex = 1
        '
        'pnSuratNavigation
        '
        Me.pnSuratNavigation.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnSuratNavigation.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnSuratNavigation.BackgroundColor2 = System.Drawing.Color.White
        Me.pnSuratNavigation.Controls.Add(Me.llbShowHighlightSearchText)
        Me.pnSuratNavigation.Controls.Add(Me.cbAutoHighlight)
        Me.pnSuratNavigation.Controls.Add(Me.cbbAyat)
        Me.pnSuratNavigation.Controls.Add(Me.Label1)
        Me.pnSuratNavigation.Controls.Add(Me.gbPage)
        Me.pnSuratNavigation.Controls.Add(Me.cbDenganBismilah)
        Me.pnSuratNavigation.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnSuratNavigation.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.pnSuratNavigation.Location = New System.Drawing.Point(0, 0)
        Me.pnSuratNavigation.Name = "pnSuratNavigation"
        Me.pnSuratNavigation.Size = New System.Drawing.Size(728, 108)
        Me.pnSuratNavigation.TabIndex = 0
        '
        'llbShowHighlightSearchText
        '
        Me.llbShowHighlightSearchText.AutoSize = True
        Me.llbShowHighlightSearchText.BackColor = System.Drawing.Color.Transparent
        Me.llbShowHighlightSearchText.Location = New System.Drawing.Point(109, 84)
        Me.llbShowHighlightSearchText.Name = "llbShowHighlightSearchText"
        Me.llbShowHighlightSearchText.Size = New System.Drawing.Size(150, 13)
        Me.llbShowHighlightSearchText.TabIndex = 37
        Me.llbShowHighlightSearchText.TabStop = True
        Me.llbShowHighlightSearchText.Text = "Highlight Kata Hasil Pencarian"
        Me.llbShowHighlightSearchText.Visible = False
        '
        'cbAutoHighlight
        '
        Me.cbAutoHighlight.AutoSize = True
        Me.cbAutoHighlight.BackColor = System.Drawing.Color.Transparent
        Me.cbAutoHighlight.Checked = True
        Me.cbAutoHighlight.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAutoHighlight.Location = New System.Drawing.Point(11, 83)
        Me.cbAutoHighlight.Name = "cbAutoHighlight"
        Me.cbAutoHighlight.Size = New System.Drawing.Size(92, 17)
        Me.cbAutoHighlight.TabIndex = 36
        Me.cbAutoHighlight.Text = "Auto Highlight"
        Me.cbAutoHighlight.UseVisualStyleBackColor = False
        '
        'cbbAyat
        '
        Me.cbbAyat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbAyat.FormattingEnabled = True
        Me.cbbAyat.Location = New System.Drawing.Point(42, 5)
        Me.cbbAyat.Name = "cbbAyat"
        Me.cbbAyat.Size = New System.Drawing.Size(126, 21)
        Me.cbbAyat.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Ayat"
        '
        'gbPage
        '
        Me.gbPage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbPage.BackColor = System.Drawing.Color.Transparent
        Me.gbPage.Controls.Add(Me.pnPage)
        Me.gbPage.Controls.Add(Me.gbZoom2)
        Me.gbPage.Controls.Add(Me.Panel1)
        Me.gbPage.Location = New System.Drawing.Point(465, 3)
        Me.gbPage.Name = "gbPage"
        Me.gbPage.Size = New System.Drawing.Size(258, 100)
        Me.gbPage.TabIndex = 35
        Me.gbPage.TabStop = False
        Me.gbPage.Text = "Page"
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
        'cbDenganBismilah
        '
        Me.cbDenganBismilah.AutoSize = True
        Me.cbDenganBismilah.BackColor = System.Drawing.Color.Transparent
        Me.cbDenganBismilah.Checked = True
        Me.cbDenganBismilah.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDenganBismilah.Location = New System.Drawing.Point(174, 7)
        Me.cbDenganBismilah.Name = "cbDenganBismilah"
        Me.cbDenganBismilah.Size = New System.Drawing.Size(107, 17)
        Me.cbDenganBismilah.TabIndex = 6
        Me.cbDenganBismilah.Text = "Dengan Bismillah"
        Me.cbDenganBismilah.UseVisualStyleBackColor = False
        '
        'pnGraphic
        '
        Me.pnGraphic.AutoScroll = True
        Me.pnGraphic.BackColor = System.Drawing.Color.White
        Me.pnGraphic.ContextMenuStrip = Me.cmsGraphic
        Me.pnGraphic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGraphic.Location = New System.Drawing.Point(0, 0)
        Me.pnGraphic.Name = "pnGraphic"
        Me.pnGraphic.Size = New System.Drawing.Size(967, 127)
        Me.pnGraphic.TabIndex = 0
        '
        'CustomPanel4
        '
        Me.CustomPanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel4.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel4.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.CustomPanel4.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel4.Location = New System.Drawing.Point(977, 37)
        Me.CustomPanel4.Name = "CustomPanel4"
        Me.CustomPanel4.Size = New System.Drawing.Size(10, 514)
        Me.CustomPanel4.TabIndex = 3
        '
        'CustomPanel3
        '
        Me.CustomPanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel3.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel3.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.CustomPanel3.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel3.Location = New System.Drawing.Point(0, 37)
        Me.CustomPanel3.Name = "CustomPanel3"
        Me.CustomPanel3.Size = New System.Drawing.Size(8, 514)
        Me.CustomPanel3.TabIndex = 2
        '
        'CustomPanel2
        '
        Me.CustomPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel2.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel2.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel2.Controls.Add(Me.lbStatus)
        Me.CustomPanel2.Controls.Add(Me.ProgressBar1)
        Me.CustomPanel2.Controls.Add(Me.btClose)
        Me.CustomPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CustomPanel2.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel2.Location = New System.Drawing.Point(0, 551)
        Me.CustomPanel2.Name = "CustomPanel2"
        Me.CustomPanel2.Size = New System.Drawing.Size(987, 53)
        Me.CustomPanel2.TabIndex = 1
        '
        'lbStatus
        '
        Me.lbStatus.AutoSize = True
        Me.lbStatus.BackColor = System.Drawing.Color.Transparent
        Me.lbStatus.Location = New System.Drawing.Point(490, 31)
        Me.lbStatus.Name = "lbStatus"
        Me.lbStatus.Size = New System.Drawing.Size(37, 13)
        Me.lbStatus.TabIndex = 3
        Me.lbStatus.Text = "Status"
        Me.lbStatus.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(489, 8)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(488, 20)
        Me.ProgressBar1.TabIndex = 2
        Me.ProgressBar1.Visible = False
        '
        'btClose
        '
        Me.btClose.Location = New System.Drawing.Point(12, 8)
        Me.btClose.Name = "btClose"
        Me.btClose.Size = New System.Drawing.Size(75, 36)
        Me.btClose.TabIndex = 1
        Me.btClose.Text = "&Close"
        Me.btClose.UseVisualStyleBackColor = True
        '
        'CustomPanel1
        '
        Me.CustomPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel1.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel1.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel1.Controls.Add(Me.cbbSurah)
        Me.CustomPanel1.Controls.Add(Me.lbFilter)
        Me.CustomPanel1.Controls.Add(Me.cbbAnalisa)
        Me.CustomPanel1.Controls.Add(Me.lbAnalisa)
        Me.CustomPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CustomPanel1.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel1.Location = New System.Drawing.Point(0, 0)
        Me.CustomPanel1.Name = "CustomPanel1"
        Me.CustomPanel1.Size = New System.Drawing.Size(987, 37)
        Me.CustomPanel1.TabIndex = 0
        '
        'cbbSurah
        '
        Me.cbbSurah.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbSurah.FormattingEnabled = True
        Me.cbbSurah.Location = New System.Drawing.Point(381, 8)
        Me.cbbSurah.Name = "cbbSurah"
        Me.cbbSurah.Size = New System.Drawing.Size(126, 21)
        Me.cbbSurah.TabIndex = 5
        '
        'lbFilter
        '
        Me.lbFilter.AutoSize = True
        Me.lbFilter.BackColor = System.Drawing.Color.Transparent
        Me.lbFilter.Location = New System.Drawing.Point(343, 11)
        Me.lbFilter.Name = "lbFilter"
        Me.lbFilter.Size = New System.Drawing.Size(32, 13)
        Me.lbFilter.TabIndex = 4
        Me.lbFilter.Text = "Surat"
        '
        'cbbAnalisa
        '
        Me.cbbAnalisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbAnalisa.FormattingEnabled = True
        Me.cbbAnalisa.Location = New System.Drawing.Point(61, 8)
        Me.cbbAnalisa.Name = "cbbAnalisa"
        Me.cbbAnalisa.Size = New System.Drawing.Size(261, 21)
        Me.cbbAnalisa.TabIndex = 3
        '
        'lbAnalisa
        '
        Me.lbAnalisa.AutoSize = True
        Me.lbAnalisa.BackColor = System.Drawing.Color.Transparent
        Me.lbAnalisa.Location = New System.Drawing.Point(14, 11)
        Me.lbAnalisa.Name = "lbAnalisa"
        Me.lbAnalisa.Size = New System.Drawing.Size(41, 13)
        Me.lbAnalisa.TabIndex = 2
        Me.lbAnalisa.Text = "Analisa"
        '
        'FormAnalisa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(987, 604)
        Me.Controls.Add(Me.pnMain)
        Me.Controls.Add(Me.CustomPanel4)
        Me.Controls.Add(Me.CustomPanel3)
        Me.Controls.Add(Me.CustomPanel2)
        Me.Controls.Add(Me.CustomPanel1)
        Me.Name = "FormAnalisa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Analisa"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.cmsGraphic.ResumeLayout(False)
        Me.cmsDGV.ResumeLayout(False)
        Me.pnMain.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CustomPanel5.ResumeLayout(False)
        Me.CustomPanel5.PerformLayout()
        Me.cpnSetting.ResumeLayout(False)
        Me.pnSurah.ResumeLayout(False)
        Me.pnSuratNavigation.ResumeLayout(False)
        Me.pnSuratNavigation.PerformLayout()
        Me.gbPage.ResumeLayout(False)
        Me.gbZoom2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nudPageSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CustomPanel2.ResumeLayout(False)
        Me.CustomPanel2.PerformLayout()
        Me.CustomPanel1.ResumeLayout(False)
        Me.CustomPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CustomPanel1 As UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel2 As UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel3 As UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel4 As UICustomPanel.CustomPanel
    Friend WithEvents btClose As System.Windows.Forms.Button
    Friend WithEvents pnMain As UICustomPanel.CustomPanel
    Friend WithEvents cbbAnalisa As System.Windows.Forms.ComboBox
    Friend WithEvents lbAnalisa As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents cpnSetting As UICustomPanel.CustomPanel
    Friend WithEvents cbbSurah As System.Windows.Forms.ComboBox
    Friend WithEvents lbFilter As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents cbDenganBismilah As System.Windows.Forms.CheckBox
    Friend WithEvents pnGraphic As System.Windows.Forms.Panel
    Friend WithEvents cmsGraphic As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BarWidthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WidthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LegendSumbuXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LegendSumbuYToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GarisSumbuXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GarisSumbuYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LineColorToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineColorToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FontToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextColorToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextColorToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DataSumbuXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextColorToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataSumbuXToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextColorToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsDGV As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomPanel5 As UICustomPanel.CustomPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtJumlahHuruf As System.Windows.Forms.TextBox
    Friend WithEvents cbbAyat As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnSurah As System.Windows.Forms.Panel
    Friend WithEvents pnSuratNavigation As UICustomPanel.CustomPanel
    Friend WithEvents gbPage As System.Windows.Forms.GroupBox
    Friend WithEvents pnPage As System.Windows.Forms.Panel
    Friend WithEvents gbZoom2 As System.Windows.Forms.GroupBox
    Friend WithEvents btZoomIn2 As System.Windows.Forms.Button
    Friend WithEvents btZoomOut2 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nudPageSplit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pnSurahText As System.Windows.Forms.Panel
    Friend WithEvents lbStatus As System.Windows.Forms.Label
    Friend WithEvents cbAutoHighlight As System.Windows.Forms.CheckBox
    Friend WithEvents llbShowHighlightSearchText As System.Windows.Forms.LinkLabel
    Friend WithEvents btToolTip1 As System.Windows.Forms.Button
End Class
