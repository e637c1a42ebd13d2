<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrintMenu1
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
        Me.pnMain = New System.Windows.Forms.Panel
        Me.gbTitle = New System.Windows.Forms.GroupBox
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.cbShowTitle = New System.Windows.Forms.CheckBox
        Me.gbType = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.pnPrint = New System.Windows.Forms.Panel
        Me.CustomPanel4 = New FentaRo.UICustomPanel.CustomPanel
        Me.CustomPanel3 = New FentaRo.UICustomPanel.CustomPanel
        Me.CustomPanel2 = New FentaRo.UICustomPanel.CustomPanel
        Me.btCancel = New System.Windows.Forms.Button
        Me.CustomPanel1 = New FentaRo.UICustomPanel.CustomPanel
        Me.pnMain.SuspendLayout()
        Me.gbTitle.SuspendLayout()
        Me.gbType.SuspendLayout()
        Me.CustomPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnMain
        '
        Me.pnMain.BackColor = System.Drawing.Color.White
        Me.pnMain.Controls.Add(Me.gbTitle)
        Me.pnMain.Controls.Add(Me.gbType)
        Me.pnMain.Controls.Add(Me.pnPrint)
        Me.pnMain.Controls.Add(Me.CustomPanel4)
        Me.pnMain.Controls.Add(Me.CustomPanel3)
        Me.pnMain.Controls.Add(Me.CustomPanel2)
        Me.pnMain.Controls.Add(Me.CustomPanel1)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.Location = New System.Drawing.Point(0, 0)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(452, 208)
        Me.pnMain.TabIndex = 4
        '
        'gbTitle
        '
        Me.gbTitle.Controls.Add(Me.txtTitle)
        Me.gbTitle.Controls.Add(Me.cbShowTitle)
        Me.gbTitle.Location = New System.Drawing.Point(110, 16)
        Me.gbTitle.Name = "gbTitle"
        Me.gbTitle.Size = New System.Drawing.Size(326, 72)
        Me.gbTitle.TabIndex = 8
        Me.gbTitle.TabStop = False
        Me.gbTitle.Text = "Title"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(16, 41)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(304, 20)
        Me.txtTitle.TabIndex = 1
        '
        'cbShowTitle
        '
        Me.cbShowTitle.AutoSize = True
        Me.cbShowTitle.Checked = True
        Me.cbShowTitle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbShowTitle.Location = New System.Drawing.Point(16, 19)
        Me.cbShowTitle.Name = "cbShowTitle"
        Me.cbShowTitle.Size = New System.Drawing.Size(76, 17)
        Me.cbShowTitle.TabIndex = 0
        Me.cbShowTitle.Text = "Show Title"
        Me.cbShowTitle.UseVisualStyleBackColor = True
        '
        'gbType
        '
        Me.gbType.Controls.Add(Me.RadioButton1)
        Me.gbType.Location = New System.Drawing.Point(16, 16)
        Me.gbType.Name = "gbType"
        Me.gbType.Size = New System.Drawing.Size(88, 72)
        Me.gbType.TabIndex = 7
        Me.gbType.TabStop = False
        Me.gbType.Text = "Type"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(16, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(55, 17)
        Me.RadioButton1.TabIndex = 5
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Tipe 1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'pnPrint
        '
        Me.pnPrint.BackColor = System.Drawing.Color.White
        Me.pnPrint.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnPrint.Location = New System.Drawing.Point(10, 99)
        Me.pnPrint.Name = "pnPrint"
        Me.pnPrint.Size = New System.Drawing.Size(432, 52)
        Me.pnPrint.TabIndex = 4
        '
        'CustomPanel4
        '
        Me.CustomPanel4.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPanel4.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CustomPanel4.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.CustomPanel4.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel4.Location = New System.Drawing.Point(442, 10)
        Me.CustomPanel4.Name = "CustomPanel4"
        Me.CustomPanel4.Size = New System.Drawing.Size(10, 141)
        Me.CustomPanel4.TabIndex = 3
        '
        'CustomPanel3
        '
        Me.CustomPanel3.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPanel3.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CustomPanel3.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.CustomPanel3.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel3.Location = New System.Drawing.Point(0, 10)
        Me.CustomPanel3.Name = "CustomPanel3"
        Me.CustomPanel3.Size = New System.Drawing.Size(10, 141)
        Me.CustomPanel3.TabIndex = 2
        '
        'CustomPanel2
        '
        Me.CustomPanel2.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPanel2.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel2.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CustomPanel2.Controls.Add(Me.btCancel)
        Me.CustomPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CustomPanel2.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel2.Location = New System.Drawing.Point(0, 151)
        Me.CustomPanel2.Name = "CustomPanel2"
        Me.CustomPanel2.Size = New System.Drawing.Size(452, 57)
        Me.CustomPanel2.TabIndex = 1
        '
        'btCancel
        '
        Me.btCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCancel.Location = New System.Drawing.Point(10, 9)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(128, 41)
        Me.btCancel.TabIndex = 3
        Me.btCancel.Text = "&Cancel"
        Me.btCancel.UseVisualStyleBackColor = True
        '
        'CustomPanel1
        '
        Me.CustomPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPanel1.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel1.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CustomPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CustomPanel1.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel1.Location = New System.Drawing.Point(0, 0)
        Me.CustomPanel1.Name = "CustomPanel1"
        Me.CustomPanel1.Size = New System.Drawing.Size(452, 10)
        Me.CustomPanel1.TabIndex = 0
        '
        'FormPrintMenu1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(452, 208)
        Me.Controls.Add(Me.pnMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPrintMenu1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Menu"
        Me.pnMain.ResumeLayout(False)
        Me.gbTitle.ResumeLayout(False)
        Me.gbTitle.PerformLayout()
        Me.gbType.ResumeLayout(False)
        Me.gbType.PerformLayout()
        Me.CustomPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnMain As System.Windows.Forms.Panel
    Friend WithEvents CustomPanel4 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel3 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel2 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel1 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents pnPrint As System.Windows.Forms.Panel
    Friend WithEvents gbType As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents btCancel As System.Windows.Forms.Button
    Friend WithEvents gbTitle As System.Windows.Forms.GroupBox
    Friend WithEvents cbShowTitle As System.Windows.Forms.CheckBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
End Class
