<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCryptographyRijndael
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtSavedIVE = New System.Windows.Forms.TextBox()
        Me.txtSavedKeyE = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.btEncrypt = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtSavedIVD = New System.Windows.Forms.TextBox()
        Me.txtSavedKeyD = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.btDecrypt = New System.Windows.Forms.Button()
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtSavedIVE)
        Me.GroupBox1.Controls.Add(Me.txtSavedKeyE)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.RichTextBox2)
        Me.GroupBox1.Controls.Add(Me.btEncrypt)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.RichTextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(335, 519)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Encrption"
        '
        'txtSavedIVE
        '
        Me.txtSavedIVE.Location = New System.Drawing.Point(9, 473)
        Me.txtSavedIVE.Name = "txtSavedIVE"
        Me.txtSavedIVE.Size = New System.Drawing.Size(314, 20)
        Me.txtSavedIVE.TabIndex = 6
        Me.txtSavedIVE.Text = "MoXJqPZhGvHEvqhfptL7AQ=="
        '
        'txtSavedKeyE
        '
        Me.txtSavedKeyE.Location = New System.Drawing.Point(9, 447)
        Me.txtSavedKeyE.Name = "txtSavedKeyE"
        Me.txtSavedKeyE.Size = New System.Drawing.Size(314, 20)
        Me.txtSavedKeyE.TabIndex = 5
        Me.txtSavedKeyE.Text = "7xJiG4oXAJyjbAhCWBUEFE6uH0oucCbrU28nQkSahmY="
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 251)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Encrypt Text"
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(9, 267)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(314, 174)
        Me.RichTextBox2.TabIndex = 3
        Me.RichTextBox2.Text = ""
        '
        'btEncrypt
        '
        Me.btEncrypt.Location = New System.Drawing.Point(133, 218)
        Me.btEncrypt.Name = "btEncrypt"
        Me.btEncrypt.Size = New System.Drawing.Size(75, 23)
        Me.btEncrypt.TabIndex = 2
        Me.btEncrypt.Text = "&Ecrypt"
        Me.btEncrypt.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Plain Text"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(9, 38)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(314, 174)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtSavedIVD)
        Me.GroupBox2.Controls.Add(Me.txtSavedKeyD)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.RichTextBox3)
        Me.GroupBox2.Controls.Add(Me.btDecrypt)
        Me.GroupBox2.Controls.Add(Me.RichTextBox4)
        Me.GroupBox2.Location = New System.Drawing.Point(353, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(335, 519)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Decryption"
        '
        'txtSavedIVD
        '
        Me.txtSavedIVD.Location = New System.Drawing.Point(10, 48)
        Me.txtSavedIVD.Name = "txtSavedIVD"
        Me.txtSavedIVD.Size = New System.Drawing.Size(314, 20)
        Me.txtSavedIVD.TabIndex = 8
        '
        'txtSavedKeyD
        '
        Me.txtSavedKeyD.Location = New System.Drawing.Point(10, 22)
        Me.txtSavedKeyD.Name = "txtSavedKeyD"
        Me.txtSavedKeyD.Size = New System.Drawing.Size(314, 20)
        Me.txtSavedKeyD.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Encrypt Text"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 303)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Decrypt Text"
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Location = New System.Drawing.Point(10, 90)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(314, 174)
        Me.RichTextBox3.TabIndex = 3
        Me.RichTextBox3.Text = ""
        '
        'btDecrypt
        '
        Me.btDecrypt.Location = New System.Drawing.Point(122, 270)
        Me.btDecrypt.Name = "btDecrypt"
        Me.btDecrypt.Size = New System.Drawing.Size(75, 23)
        Me.btDecrypt.TabIndex = 2
        Me.btDecrypt.Text = "&Decrypt"
        Me.btDecrypt.UseVisualStyleBackColor = True
        '
        'RichTextBox4
        '
        Me.RichTextBox4.Location = New System.Drawing.Point(10, 319)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.Size = New System.Drawing.Size(314, 174)
        Me.RichTextBox4.TabIndex = 0
        Me.RichTextBox4.Text = ""
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(702, 543)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cryptography Rijndael"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents btEncrypt As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents btDecrypt As System.Windows.Forms.Button
    Friend WithEvents RichTextBox4 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSavedIVE As System.Windows.Forms.TextBox
    Friend WithEvents txtSavedKeyE As System.Windows.Forms.TextBox
    Friend WithEvents txtSavedIVD As System.Windows.Forms.TextBox
    Friend WithEvents txtSavedKeyD As System.Windows.Forms.TextBox

End Class
