<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSelectColumnForGraphics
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbbColumn1 = New System.Windows.Forms.ComboBox()
        Me.cbbColumn2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CustomPanel4 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel3 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel2 = New FentaRo.UICustomPanel.CustomPanel()
        Me.btClose = New System.Windows.Forms.Button()
        Me.btOK = New System.Windows.Forms.Button()
        Me.CustomPanel1 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Kolom Pertama"
        '
        'cbbColumn1
        '
        Me.cbbColumn1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbColumn1.FormattingEnabled = True
        Me.cbbColumn1.Location = New System.Drawing.Point(109, 45)
        Me.cbbColumn1.Name = "cbbColumn1"
        Me.cbbColumn1.Size = New System.Drawing.Size(210, 21)
        Me.cbbColumn1.TabIndex = 5
        '
        'cbbColumn2
        '
        Me.cbbColumn2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbColumn2.FormattingEnabled = True
        Me.cbbColumn2.Location = New System.Drawing.Point(109, 72)
        Me.cbbColumn2.Name = "cbbColumn2"
        Me.cbbColumn2.Size = New System.Drawing.Size(210, 21)
        Me.cbbColumn2.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Kolom Kedua"
        '
        'CustomPanel4
        '
        Me.CustomPanel4.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPanel4.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CustomPanel4.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.CustomPanel4.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel4.Location = New System.Drawing.Point(339, 10)
        Me.CustomPanel4.Name = "CustomPanel4"
        Me.CustomPanel4.Size = New System.Drawing.Size(10, 119)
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
        Me.CustomPanel3.Size = New System.Drawing.Size(10, 119)
        Me.CustomPanel3.TabIndex = 2
        '
        'CustomPanel2
        '
        Me.CustomPanel2.BackColor = System.Drawing.SystemColors.Control
        Me.CustomPanel2.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel2.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CustomPanel2.Controls.Add(Me.btClose)
        Me.CustomPanel2.Controls.Add(Me.btOK)
        Me.CustomPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CustomPanel2.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel2.Location = New System.Drawing.Point(0, 129)
        Me.CustomPanel2.Name = "CustomPanel2"
        Me.CustomPanel2.Size = New System.Drawing.Size(349, 46)
        Me.CustomPanel2.TabIndex = 1
        '
        'btClose
        '
        Me.btClose.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btClose.Location = New System.Drawing.Point(12, 12)
        Me.btClose.Name = "btClose"
        Me.btClose.Size = New System.Drawing.Size(75, 23)
        Me.btClose.TabIndex = 15
        Me.btClose.Text = "&Close"
        Me.btClose.UseVisualStyleBackColor = True
        '
        'btOK
        '
        Me.btOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btOK.Location = New System.Drawing.Point(262, 12)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(75, 23)
        Me.btOK.TabIndex = 8
        Me.btOK.Text = "&OK"
        Me.btOK.UseVisualStyleBackColor = True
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
        Me.CustomPanel1.Size = New System.Drawing.Size(349, 10)
        Me.CustomPanel1.TabIndex = 0
        '
        'FormSelectColumnForGraphics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(349, 175)
        Me.Controls.Add(Me.cbbColumn2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbbColumn1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CustomPanel4)
        Me.Controls.Add(Me.CustomPanel3)
        Me.Controls.Add(Me.CustomPanel2)
        Me.Controls.Add(Me.CustomPanel1)
        Me.Name = "FormSelectColumnForGraphics"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pilih Kolom"
        Me.CustomPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CustomPanel1 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel2 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel3 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel4 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbbColumn1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbbColumn2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btOK As System.Windows.Forms.Button
    Friend WithEvents btClose As System.Windows.Forms.Button
End Class
