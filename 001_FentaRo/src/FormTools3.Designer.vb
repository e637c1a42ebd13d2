<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTools3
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cbbTypeTerjemah = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLog = New System.Windows.Forms.TextBox()
        Me.txtSQLConn = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(15, 269)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(98, 33)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "&Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cbbTypeTerjemah
        '
        Me.cbbTypeTerjemah.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbTypeTerjemah.FormattingEnabled = True
        Me.cbbTypeTerjemah.Location = New System.Drawing.Point(96, 12)
        Me.cbbTypeTerjemah.Name = "cbbTypeTerjemah"
        Me.cbbTypeTerjemah.Size = New System.Drawing.Size(164, 21)
        Me.cbbTypeTerjemah.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Type Terjemah"
        '
        'txtLog
        '
        Me.txtLog.Location = New System.Drawing.Point(15, 53)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ReadOnly = True
        Me.txtLog.Size = New System.Drawing.Size(245, 156)
        Me.txtLog.TabIndex = 3
        '
        'txtSQLConn
        '
        Me.txtSQLConn.Location = New System.Drawing.Point(289, 12)
        Me.txtSQLConn.Name = "txtSQLConn"
        Me.txtSQLConn.Size = New System.Drawing.Size(382, 20)
        Me.txtSQLConn.TabIndex = 4
        '
        'FormTools3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(683, 314)
        Me.Controls.Add(Me.txtSQLConn)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbbTypeTerjemah)
        Me.Controls.Add(Me.Button1)
        Me.Name = "FormTools3"
        Me.Text = "FormTools3"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cbbTypeTerjemah As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents txtSQLConn As System.Windows.Forms.TextBox
End Class
