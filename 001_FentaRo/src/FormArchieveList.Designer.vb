<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormArchieveList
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
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.CustomPanel4 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel3 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel2 = New FentaRo.UICustomPanel.CustomPanel()
        Me.btOpen = New System.Windows.Forms.Button()
        Me.btClose = New System.Windows.Forms.Button()
        Me.CustomPanel1 = New FentaRo.UICustomPanel.CustomPanel()
        Me.CustomPanel5.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CustomPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'CustomPanel5
        '
        Me.CustomPanel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel5.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel5.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel5.Controls.Add(Me.DGV)
        Me.CustomPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CustomPanel5.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel5.Location = New System.Drawing.Point(8, 10)
        Me.CustomPanel5.Name = "CustomPanel5"
        Me.CustomPanel5.Size = New System.Drawing.Size(453, 406)
        Me.CustomPanel5.TabIndex = 4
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
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(453, 406)
        Me.DGV.TabIndex = 6
        '
        'CustomPanel4
        '
        Me.CustomPanel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel4.BackgroundColor1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel4.BackgroundColor2 = System.Drawing.Color.White
        Me.CustomPanel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.CustomPanel4.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel4.Location = New System.Drawing.Point(461, 10)
        Me.CustomPanel4.Name = "CustomPanel4"
        Me.CustomPanel4.Size = New System.Drawing.Size(8, 406)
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
        Me.CustomPanel3.Size = New System.Drawing.Size(8, 406)
        Me.CustomPanel3.TabIndex = 2
        '
        'CustomPanel2
        '
        Me.CustomPanel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel2.BackgroundColor1 = System.Drawing.Color.White
        Me.CustomPanel2.BackgroundColor2 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CustomPanel2.Controls.Add(Me.btOpen)
        Me.CustomPanel2.Controls.Add(Me.btClose)
        Me.CustomPanel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CustomPanel2.GradientMode = FentaRo.UICustomPanel.CustomPanel.EnumGradientMode.LinearHorisontal
        Me.CustomPanel2.Location = New System.Drawing.Point(0, 416)
        Me.CustomPanel2.Name = "CustomPanel2"
        Me.CustomPanel2.Size = New System.Drawing.Size(469, 47)
        Me.CustomPanel2.TabIndex = 1
        '
        'btOpen
        '
        Me.btOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btOpen.Location = New System.Drawing.Point(382, 6)
        Me.btOpen.Name = "btOpen"
        Me.btOpen.Size = New System.Drawing.Size(79, 37)
        Me.btOpen.TabIndex = 2
        Me.btOpen.Text = "&Open"
        Me.btOpen.UseVisualStyleBackColor = True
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
        Me.CustomPanel1.Size = New System.Drawing.Size(469, 10)
        Me.CustomPanel1.TabIndex = 0
        '
        'FormArchieveList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 463)
        Me.Controls.Add(Me.CustomPanel5)
        Me.Controls.Add(Me.CustomPanel4)
        Me.Controls.Add(Me.CustomPanel3)
        Me.Controls.Add(Me.CustomPanel2)
        Me.Controls.Add(Me.CustomPanel1)
        Me.Name = "FormArchieveList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Archieve List"
        Me.CustomPanel5.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CustomPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CustomPanel1 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel2 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel3 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel4 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents CustomPanel5 As FentaRo.UICustomPanel.CustomPanel
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents btOpen As System.Windows.Forms.Button
    Friend WithEvents btClose As System.Windows.Forms.Button
End Class
