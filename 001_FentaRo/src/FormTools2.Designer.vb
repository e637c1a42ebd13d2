<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTools2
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
        Me.btLoadFile = New System.Windows.Forms.Button()
        Me.txtpathFile = New System.Windows.Forms.TextBox()
        Me.btSave = New System.Windows.Forms.Button()
        Me.txtNomorSurat = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtLog = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btLoadFile
        '
        Me.btLoadFile.Location = New System.Drawing.Point(12, 12)
        Me.btLoadFile.Name = "btLoadFile"
        Me.btLoadFile.Size = New System.Drawing.Size(75, 45)
        Me.btLoadFile.TabIndex = 0
        Me.btLoadFile.Text = "&Load File"
        Me.btLoadFile.UseVisualStyleBackColor = True
        '
        'txtpathFile
        '
        Me.txtpathFile.Location = New System.Drawing.Point(12, 63)
        Me.txtpathFile.Name = "txtpathFile"
        Me.txtpathFile.ReadOnly = True
        Me.txtpathFile.Size = New System.Drawing.Size(524, 20)
        Me.txtpathFile.TabIndex = 1
        '
        'btSave
        '
        Me.btSave.Location = New System.Drawing.Point(12, 115)
        Me.btSave.Name = "btSave"
        Me.btSave.Size = New System.Drawing.Size(75, 45)
        Me.btSave.TabIndex = 2
        Me.btSave.Text = "&Save"
        Me.btSave.UseVisualStyleBackColor = True
        '
        'txtNomorSurat
        '
        Me.txtNomorSurat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNomorSurat.Location = New System.Drawing.Point(208, 12)
        Me.txtNomorSurat.Name = "txtNomorSurat"
        Me.txtNomorSurat.Size = New System.Drawing.Size(41, 20)
        Me.txtNomorSurat.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(136, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Nomor Surat"
        '
        'txtLog
        '
        Me.txtLog.Location = New System.Drawing.Point(104, 89)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ReadOnly = True
        Me.txtLog.Size = New System.Drawing.Size(432, 71)
        Me.txtLog.TabIndex = 7
        '
        'FormTools2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(548, 172)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.txtNomorSurat)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btSave)
        Me.Controls.Add(Me.txtpathFile)
        Me.Controls.Add(Me.btLoadFile)
        Me.Name = "FormTools2"
        Me.Text = "FormTools2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btLoadFile As System.Windows.Forms.Button
    Friend WithEvents txtpathFile As System.Windows.Forms.TextBox
    Friend WithEvents btSave As System.Windows.Forms.Button
    Friend WithEvents txtNomorSurat As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
End Class
