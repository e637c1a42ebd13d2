Public Class FormCryptographyRijndael

    Private Sub btEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEncrypt.Click
        If RichTextBox1.Text.Trim.Length = 0 Then Return
        Try
            RichTextBox2.Text = CCryptography.Rijndael.Encrypt(RichTextBox1.Text, "", "", txtSavedKeyE.Text, txtSavedIVE.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return
        End Try
        txtSavedKeyE.Text = Convert.ToBase64String(CCryptography.Rijndael.Key)
        txtSavedIVE.Text = Convert.ToBase64String(CCryptography.Rijndael.IV)

        ' Filling the decryption fields lets the new cipher text be decrypted without retyping its
        ' key and IV.
        txtSavedKeyD.Text = Convert.ToBase64String(CCryptography.Rijndael.Key)
        txtSavedIVD.Text = Convert.ToBase64String(CCryptography.Rijndael.IV)

        RichTextBox3.Text = RichTextBox2.Text
    End Sub

    Private Sub btDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDecrypt.Click
        If RichTextBox3.Text.Trim.Length = 0 Then Return
        ' Decrypt takes no key or IV arguments, so Key and IV must be set first. Text that is not
        ' valid Base64, or a key that does not match, is reported in a message.
        Try
            CCryptography.Rijndael.Key = Convert.FromBase64String(txtSavedKeyD.Text)
            CCryptography.Rijndael.IV = Convert.FromBase64String(txtSavedIVD.Text)
            RichTextBox4.Text = CCryptography.Rijndael.Decrypt(RichTextBox3.Text, "", "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
