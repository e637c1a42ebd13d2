<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCPrint
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.btPrintPreview = New System.Windows.Forms.Button()
        Me.btPageSetup = New System.Windows.Forms.Button()
        Me.btPrint = New System.Windows.Forms.Button()
        Me.LLCostumizeSetting = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'btPrintPreview
        '
        Me.btPrintPreview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btPrintPreview.Location = New System.Drawing.Point(139, 3)
        Me.btPrintPreview.Name = "btPrintPreview"
        Me.btPrintPreview.Size = New System.Drawing.Size(140, 41)
        Me.btPrintPreview.TabIndex = 3
        Me.btPrintPreview.Text = "Print Pre&view"
        Me.btPrintPreview.UseVisualStyleBackColor = True
        '
        'btPageSetup
        '
        Me.btPageSetup.Location = New System.Drawing.Point(0, 3)
        Me.btPageSetup.Name = "btPageSetup"
        Me.btPageSetup.Size = New System.Drawing.Size(128, 41)
        Me.btPageSetup.TabIndex = 5
        Me.btPageSetup.Text = "Page Set&up"
        Me.btPageSetup.UseVisualStyleBackColor = True
        '
        'btPrint
        '
        Me.btPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btPrint.Location = New System.Drawing.Point(289, 3)
        Me.btPrint.Name = "btPrint"
        Me.btPrint.Size = New System.Drawing.Size(140, 41)
        Me.btPrint.TabIndex = 4
        Me.btPrint.Text = "&Print"
        Me.btPrint.UseVisualStyleBackColor = True
        '
        'LLCostumizeSetting
        '
        Me.LLCostumizeSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LLCostumizeSetting.AutoSize = True
        Me.LLCostumizeSetting.Location = New System.Drawing.Point(308, 47)
        Me.LLCostumizeSetting.Name = "LLCostumizeSetting"
        Me.LLCostumizeSetting.Size = New System.Drawing.Size(117, 13)
        Me.LLCostumizeSetting.TabIndex = 6
        Me.LLCostumizeSetting.TabStop = True
        Me.LLCostumizeSetting.Text = "Custumize Print Settiing"
        Me.LLCostumizeSetting.Visible = False
        '
        'UCPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.LLCostumizeSetting)
        Me.Controls.Add(Me.btPrintPreview)
        Me.Controls.Add(Me.btPageSetup)
        Me.Controls.Add(Me.btPrint)
        Me.Name = "UCPrint"
        Me.Size = New System.Drawing.Size(429, 47)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btPrintPreview As System.Windows.Forms.Button
    Friend WithEvents btPageSetup As System.Windows.Forms.Button
    Friend WithEvents btPrint As System.Windows.Forms.Button
    Friend WithEvents LLCostumizeSetting As System.Windows.Forms.LinkLabel

End Class
