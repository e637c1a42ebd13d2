<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormResultSearchText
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
        Me.pnMain = New FentaRo.UICustomPanel.CustomPanel
        Me.CustomPanel4 = New FentaRo.UICustomPanel.CustomPanel
        Me.CustomPanel3 = New FentaRo.UICustomPanel.CustomPanel
        Me.CustomPanel5 = New FentaRo.UICustomPanel.CustomPanel
        Me.CustomPanel2 = New FentaRo.UICustomPanel.CustomPanel
        Me.txtJumlahHeader = New System.Windows.Forms.TextBox
        Me.lbJumlahHeader = New System.Windows.Forms.Label
        Me.txtJumlahHasilPencarian = New System.Windows.Forms.TextBox
        Me.lbJumlahHasilPencarian = New System.Windows.Forms.Label
        Me.btClose = New System.Windows.Forms.Button
        Me.pnJumlahkata = New FentaRo.UICustomPanel.CustomPanel
        Me.txtJumlahKata = New System.Windows.Forms.TextBox
        Me.lbJumlahKata = New System.Windows.Forms.Label
        Me.CustomPanel1 = New FentaRo.UICustomPanel.CustomPanel
        Me.cbMatchWholeWord = New System.Windows.Forms.CheckBox
        Me.cbCaseSensitive = New System.Windows.Forms.CheckBox
        Me.LinkLllbShowHighlightHeader = New System.Windows.Forms.LinkLabel
        Me.llbShowHighlightSearchText = New System.Windows.Forms.LinkLabel
        Me.CustomPanel5.SuspendLayout()
        Me.CustomPanel2.SuspendLayout()
        Me.pnJumlahkata.SuspendLayout()
        Me.CustomPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnMain
        '
        Me.pnMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnMain.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnMain.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.pnMain.Location = New System.Drawing.Point(10, 26)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(758, 415)
        Me.pnMain.TabIndex = 4
        '
        'CustomPanel4
        '
        Me.CustomPanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel4.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel4.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.CustomPanel4.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel4.Location = New System.Drawing.Point(768, 26)
        Me.CustomPanel4.Name = "CustomPanel4"
        Me.CustomPanel4.Size = New System.Drawing.Size(10, 415)
        Me.CustomPanel4.TabIndex = 3
        '
        'CustomPanel3
        '
        Me.CustomPanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel3.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel3.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.CustomPanel3.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel3.Location = New System.Drawing.Point(0, 26)
        Me.CustomPanel3.Name = "CustomPanel3"
        Me.CustomPanel3.Size = New System.Drawing.Size(10, 415)
        Me.CustomPanel3.TabIndex = 2
        '
        'CustomPanel5
        '
        Me.CustomPanel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel5.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel5.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel5.Controls.Add(Me.CustomPanel2)
        Me.CustomPanel5.Controls.Add(Me.pnJumlahkata)
        Me.CustomPanel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CustomPanel5.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel5.Location = New System.Drawing.Point(0, 441)
        Me.CustomPanel5.Name = "CustomPanel5"
        Me.CustomPanel5.Size = New System.Drawing.Size(778, 54)
        Me.CustomPanel5.TabIndex = 5
        '
        'CustomPanel2
        '
        Me.CustomPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel2.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel2.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel2.Controls.Add(Me.txtJumlahHeader)
        Me.CustomPanel2.Controls.Add(Me.lbJumlahHeader)
        Me.CustomPanel2.Controls.Add(Me.txtJumlahHasilPencarian)
        Me.CustomPanel2.Controls.Add(Me.lbJumlahHasilPencarian)
        Me.CustomPanel2.Controls.Add(Me.btClose)
        Me.CustomPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CustomPanel2.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel2.Location = New System.Drawing.Point(0, 0)
        Me.CustomPanel2.Name = "CustomPanel2"
        Me.CustomPanel2.Size = New System.Drawing.Size(621, 54)
        Me.CustomPanel2.TabIndex = 1
        '
        'txtJumlahHeader
        '
        Me.txtJumlahHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJumlahHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJumlahHeader.Location = New System.Drawing.Point(382, 17)
        Me.txtJumlahHeader.Name = "txtJumlahHeader"
        Me.txtJumlahHeader.ReadOnly = True
        Me.txtJumlahHeader.Size = New System.Drawing.Size(67, 20)
        Me.txtJumlahHeader.TabIndex = 5
        '
        'lbJumlahHeader
        '
        Me.lbJumlahHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbJumlahHeader.AutoSize = True
        Me.lbJumlahHeader.BackColor = System.Drawing.Color.Transparent
        Me.lbJumlahHeader.Location = New System.Drawing.Point(308, 20)
        Me.lbJumlahHeader.Name = "lbJumlahHeader"
        Me.lbJumlahHeader.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbJumlahHeader.Size = New System.Drawing.Size(68, 13)
        Me.lbJumlahHeader.TabIndex = 4
        Me.lbJumlahHeader.Text = "Jumlah Surat"
        '
        'txtJumlahHasilPencarian
        '
        Me.txtJumlahHasilPencarian.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJumlahHasilPencarian.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJumlahHasilPencarian.Location = New System.Drawing.Point(539, 17)
        Me.txtJumlahHasilPencarian.Name = "txtJumlahHasilPencarian"
        Me.txtJumlahHasilPencarian.ReadOnly = True
        Me.txtJumlahHasilPencarian.Size = New System.Drawing.Size(67, 20)
        Me.txtJumlahHasilPencarian.TabIndex = 3
        '
        'lbJumlahHasilPencarian
        '
        Me.lbJumlahHasilPencarian.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbJumlahHasilPencarian.AutoSize = True
        Me.lbJumlahHasilPencarian.BackColor = System.Drawing.Color.Transparent
        Me.lbJumlahHasilPencarian.Location = New System.Drawing.Point(469, 20)
        Me.lbJumlahHasilPencarian.Name = "lbJumlahHasilPencarian"
        Me.lbJumlahHasilPencarian.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbJumlahHasilPencarian.Size = New System.Drawing.Size(64, 13)
        Me.lbJumlahHasilPencarian.TabIndex = 2
        Me.lbJumlahHasilPencarian.Text = "Jumlah Ayat"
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
        'pnJumlahkata
        '
        Me.pnJumlahkata.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnJumlahkata.BackgroundColor1 = System.Drawing.Color.White
        Me.pnJumlahkata.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnJumlahkata.Controls.Add(Me.txtJumlahKata)
        Me.pnJumlahkata.Controls.Add(Me.lbJumlahKata)
        Me.pnJumlahkata.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnJumlahkata.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.pnJumlahkata.Location = New System.Drawing.Point(621, 0)
        Me.pnJumlahkata.Name = "pnJumlahkata"
        Me.pnJumlahkata.Size = New System.Drawing.Size(157, 54)
        Me.pnJumlahkata.TabIndex = 0
        '
        'txtJumlahKata
        '
        Me.txtJumlahKata.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJumlahKata.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJumlahKata.Location = New System.Drawing.Point(80, 17)
        Me.txtJumlahKata.Name = "txtJumlahKata"
        Me.txtJumlahKata.ReadOnly = True
        Me.txtJumlahKata.Size = New System.Drawing.Size(67, 20)
        Me.txtJumlahKata.TabIndex = 7
        '
        'lbJumlahKata
        '
        Me.lbJumlahKata.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbJumlahKata.AutoSize = True
        Me.lbJumlahKata.BackColor = System.Drawing.Color.Transparent
        Me.lbJumlahKata.Location = New System.Drawing.Point(10, 20)
        Me.lbJumlahKata.Name = "lbJumlahKata"
        Me.lbJumlahKata.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lbJumlahKata.Size = New System.Drawing.Size(65, 13)
        Me.lbJumlahKata.TabIndex = 6
        Me.lbJumlahKata.Text = "Jumlah Kata"
        '
        'CustomPanel1
        '
        Me.CustomPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel1.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel1.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel1.Controls.Add(Me.cbMatchWholeWord)
        Me.CustomPanel1.Controls.Add(Me.cbCaseSensitive)
        Me.CustomPanel1.Controls.Add(Me.LinkLllbShowHighlightHeader)
        Me.CustomPanel1.Controls.Add(Me.llbShowHighlightSearchText)
        Me.CustomPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CustomPanel1.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel1.Location = New System.Drawing.Point(0, 0)
        Me.CustomPanel1.Name = "CustomPanel1"
        Me.CustomPanel1.Size = New System.Drawing.Size(778, 26)
        Me.CustomPanel1.TabIndex = 0
        '
        'cbMatchWholeWord
        '
        Me.cbMatchWholeWord.AutoSize = True
        Me.cbMatchWholeWord.BackColor = System.Drawing.Color.Transparent
        Me.cbMatchWholeWord.Location = New System.Drawing.Point(431, 5)
        Me.cbMatchWholeWord.Name = "cbMatchWholeWord"
        Me.cbMatchWholeWord.Size = New System.Drawing.Size(119, 17)
        Me.cbMatchWholeWord.TabIndex = 3
        Me.cbMatchWholeWord.Text = "&Match Whole Word"
        Me.cbMatchWholeWord.UseVisualStyleBackColor = False
        '
        'cbCaseSensitive
        '
        Me.cbCaseSensitive.AutoSize = True
        Me.cbCaseSensitive.BackColor = System.Drawing.Color.Transparent
        Me.cbCaseSensitive.Location = New System.Drawing.Point(329, 5)
        Me.cbCaseSensitive.Name = "cbCaseSensitive"
        Me.cbCaseSensitive.Size = New System.Drawing.Size(96, 17)
        Me.cbCaseSensitive.TabIndex = 2
        Me.cbCaseSensitive.Text = "&Case Sensitive"
        Me.cbCaseSensitive.UseVisualStyleBackColor = False
        '
        'LinkLllbShowHighlightHeader
        '
        Me.LinkLllbShowHighlightHeader.AutoSize = True
        Me.LinkLllbShowHighlightHeader.BackColor = System.Drawing.Color.Transparent
        Me.LinkLllbShowHighlightHeader.Location = New System.Drawing.Point(5, 7)
        Me.LinkLllbShowHighlightHeader.Name = "LinkLllbShowHighlightHeader"
        Me.LinkLllbShowHighlightHeader.Size = New System.Drawing.Size(153, 13)
        Me.LinkLllbShowHighlightHeader.TabIndex = 1
        Me.LinkLllbShowHighlightHeader.TabStop = True
        Me.LinkLllbShowHighlightHeader.Text = "Highlight Judul Hasil Pencarian"
        '
        'llbShowHighlightSearchText
        '
        Me.llbShowHighlightSearchText.AutoSize = True
        Me.llbShowHighlightSearchText.BackColor = System.Drawing.Color.Transparent
        Me.llbShowHighlightSearchText.Location = New System.Drawing.Point(164, 7)
        Me.llbShowHighlightSearchText.Name = "llbShowHighlightSearchText"
        Me.llbShowHighlightSearchText.Size = New System.Drawing.Size(150, 13)
        Me.llbShowHighlightSearchText.TabIndex = 0
        Me.llbShowHighlightSearchText.TabStop = True
        Me.llbShowHighlightSearchText.Text = "Highlight Kata Hasil Pencarian"
        '
        'FormResultSearchText
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 495)
        Me.Controls.Add(Me.pnMain)
        Me.Controls.Add(Me.CustomPanel4)
        Me.Controls.Add(Me.CustomPanel3)
        Me.Controls.Add(Me.CustomPanel5)
        Me.Controls.Add(Me.CustomPanel1)
        Me.Name = "FormResultSearchText"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Show Text"
        Me.CustomPanel5.ResumeLayout(False)
        Me.CustomPanel2.ResumeLayout(False)
        Me.CustomPanel2.PerformLayout()
        Me.pnJumlahkata.ResumeLayout(False)
        Me.pnJumlahkata.PerformLayout()
        Me.CustomPanel1.ResumeLayout(False)
        Me.CustomPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CustomPanel1 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel2 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel3 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel4 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents btClose As System.Windows.Forms.Button
    Friend WithEvents pnMain As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents txtJumlahHasilPencarian As System.Windows.Forms.TextBox
    Friend WithEvents lbJumlahHasilPencarian As System.Windows.Forms.Label
    Friend WithEvents txtJumlahHeader As System.Windows.Forms.TextBox
    Friend WithEvents lbJumlahHeader As System.Windows.Forms.Label
    Friend WithEvents llbShowHighlightSearchText As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLllbShowHighlightHeader As System.Windows.Forms.LinkLabel
    Friend WithEvents txtJumlahKata As System.Windows.Forms.TextBox
    Friend WithEvents lbJumlahKata As System.Windows.Forms.Label
    Friend WithEvents cbCaseSensitive As System.Windows.Forms.CheckBox
    Friend WithEvents cbMatchWholeWord As System.Windows.Forms.CheckBox
    Friend WithEvents pnJumlahkata As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel5 As FentaRo.UICustomPanel.CustomPanel
End Class
