<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBibleKamus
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
        Me.pnContain1 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel6 = New FentaRo.UICustomPanel.CustomPanel()
        Me.lbWord = New System.Windows.Forms.ListBox()
        Me.CustomPanel4 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel3 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel2 = New FentaRo.UICustomPanel.CustomPanel()
        Me.btClose = New System.Windows.Forms.Button()
        Me.CustomPanel1 = New FentaRo.UICustomPanel.CustomPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtKata = New System.Windows.Forms.TextBox()
        Me.CustomPanel5.SuspendLayout()
        Me.CustomPanel2.SuspendLayout()
        Me.CustomPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CustomPanel5
        '
        Me.CustomPanel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel5.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel5.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel5.Controls.Add(Me.pnContain1)
        Me.CustomPanel5.Controls.Add(Me.CustomPanel6)
        Me.CustomPanel5.Controls.Add(Me.lbWord)
        Me.CustomPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CustomPanel5.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel5.Location = New System.Drawing.Point(8, 33)
        Me.CustomPanel5.Name = "CustomPanel5"
        Me.CustomPanel5.Size = New System.Drawing.Size(690, 375)
        Me.CustomPanel5.TabIndex = 4
        '
        'pnContain1
        '
        Me.pnContain1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnContain1.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnContain1.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnContain1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnContain1.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.pnContain1.Location = New System.Drawing.Point(130, 0)
        Me.pnContain1.Name = "pnContain1"
        Me.pnContain1.Size = New System.Drawing.Size(560, 375)
        Me.pnContain1.TabIndex = 2
        '
        'CustomPanel6
        '
        Me.CustomPanel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel6.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel6.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.CustomPanel6.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel6.Location = New System.Drawing.Point(120, 0)
        Me.CustomPanel6.Name = "CustomPanel6"
        Me.CustomPanel6.Size = New System.Drawing.Size(10, 375)
        Me.CustomPanel6.TabIndex = 1
        '
        'lbWord
        '
        Me.lbWord.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbWord.FormattingEnabled = True
        Me.lbWord.Location = New System.Drawing.Point(0, 0)
        Me.lbWord.Name = "lbWord"
        Me.lbWord.Size = New System.Drawing.Size(120, 368)
        Me.lbWord.TabIndex = 0
        '
        'CustomPanel4
        '
        Me.CustomPanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel4.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel4.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.CustomPanel4.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel4.Location = New System.Drawing.Point(698, 33)
        Me.CustomPanel4.Name = "CustomPanel4"
        Me.CustomPanel4.Size = New System.Drawing.Size(8, 375)
        Me.CustomPanel4.TabIndex = 3
        '
        'CustomPanel3
        '
        Me.CustomPanel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel3.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel3.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.CustomPanel3.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel3.Location = New System.Drawing.Point(0, 33)
        Me.CustomPanel3.Name = "CustomPanel3"
        Me.CustomPanel3.Size = New System.Drawing.Size(8, 375)
        Me.CustomPanel3.TabIndex = 2
        '
        'CustomPanel2
        '
        Me.CustomPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel2.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel2.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel2.Controls.Add(Me.btClose)
        Me.CustomPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CustomPanel2.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel2.Location = New System.Drawing.Point(0, 408)
        Me.CustomPanel2.Name = "CustomPanel2"
        Me.CustomPanel2.Size = New System.Drawing.Size(706, 47)
        Me.CustomPanel2.TabIndex = 1
        '
        'btClose
        '
        Me.btClose.Location = New System.Drawing.Point(8, 6)
        Me.btClose.Name = "btClose"
        Me.btClose.Size = New System.Drawing.Size(79, 37)
        Me.btClose.TabIndex = 2
        Me.btClose.Text = "&Close"
        Me.btClose.UseVisualStyleBackColor = True
        '
        'CustomPanel1
        '
        Me.CustomPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel1.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel1.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel1.Controls.Add(Me.Label3)
        Me.CustomPanel1.Controls.Add(Me.txtKata)
        Me.CustomPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CustomPanel1.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel1.Location = New System.Drawing.Point(0, 0)
        Me.CustomPanel1.Name = "CustomPanel1"
        Me.CustomPanel1.Size = New System.Drawing.Size(706, 33)
        Me.CustomPanel1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(7, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Kata"
        '
        'txtKata
        '
        Me.txtKata.Location = New System.Drawing.Point(42, 7)
        Me.txtKata.Name = "txtKata"
        Me.txtKata.Size = New System.Drawing.Size(152, 20)
        Me.txtKata.TabIndex = 26
        '
        'FormBibleKamus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(706, 455)
        Me.Controls.Add(Me.CustomPanel5)
        Me.Controls.Add(Me.CustomPanel4)
        Me.Controls.Add(Me.CustomPanel3)
        Me.Controls.Add(Me.CustomPanel2)
        Me.Controls.Add(Me.CustomPanel1)
        Me.Name = "FormBibleKamus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kamus Bible"
        Me.CustomPanel5.ResumeLayout(False)
        Me.CustomPanel2.ResumeLayout(False)
        Me.CustomPanel1.ResumeLayout(False)
        Me.CustomPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CustomPanel1 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel2 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel3 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel4 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel5 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents lbWord As System.Windows.Forms.ListBox
    Friend WithEvents pnContain1 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel6 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents btClose As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtKata As System.Windows.Forms.TextBox
End Class
