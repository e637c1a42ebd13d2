' Reads a Word document picked by the user, splits its text into pieces and stores each piece as a
' numbered Ayat row under one IDSurat in the SuratIsi table. The file button only fills the path
' box. The save handler checks the number and the path, deletes the existing rows for that number,
' then calls OpenWordAndSplitIt and inserts the pieces in document order. While rows are written,
' the form title and the log box show progress.
Imports System.Windows.Forms
Public Class FormTools2

    Private Sub btLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLoadFile.Click
        Dim OpenFile As New OpenFileDialog
        If OpenFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtpathFile.Text = OpenFile.FileName
        End If
    End Sub

    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSave.Click
        Try
            Dim NomorSurat As Integer
            ' The number must parse as an Integer because the parsed value goes straight into the
            ' DELETE text. The insert below reuses the raw text box value instead.
            If txtNomorSurat.Text.Trim.Length = 0 OrElse Not Integer.TryParse(txtNomorSurat.Text.Trim, NomorSurat) Then
                MsgBox("Masukkan Nomor Surat!", MsgBoxStyle.Critical)
                txtNomorSurat.Select()
                txtNomorSurat.SelectAll()
                Exit Sub
            End If

            If txtpathFile.Text.Trim.Length = 0 Then
                MsgBox("Path File belum dimasukkan!", MsgBoxStyle.Critical)
                txtpathFile.Select()
                txtpathFile.SelectAll()
                Exit Sub
            End If


            ' Rows are deleted before the file is read, so a repeated save replaces the content
            ' rather than duplicating it.
            Call CCommand.ExecNonQuery("DELETE FROM SuratIsi WHERE IDSurat=" & NomorSurat)
            txtLog.Text &= "Deleting Done" & vbNewLine

            ' If Word cannot open or read the file, this returns Nothing and StrArr.Length throws.
            ' The outer Catch then reports the error after the old rows are already gone.
            Dim StrArr As String() = OpenWordAndSplitIt(txtpathFile.Text)
            ' The last split element is never stored. For example, "A   B   C" splits into three
            ' elements, the loop runs i = 0 to 1, and only A and B are written, as Ayat 1 and 2.
            txtLog.Text &= "Banyak Ayat : " & StrArr.Length - 1 & vbNewLine
            Dim TotalStrArr As Integer = StrArr.Length
            For i As Integer = 0 To TotalStrArr - 2
                Dim Arry As New CTwoArraylist
                Arry.Add("IDSurat", txtNomorSurat.Text)
                Arry.Add("Ayat", i + 1)
                Arry.Add("IsiSurat", StrArr(i))
                Call CCommand.ExecInsertOrUpdate("SuratIsi", Arry, CCommand.InsertOrUpdate.Insert, "")

                Me.Text = i + 1 & " of " & TotalStrArr - 1
                ' DoEvents lets the title counter repaint during the loop. It also handles other
                ' queued input, including clicks on this form.
                System.Windows.Forms.Application.DoEvents()
            Next

            txtNomorSurat.Text = ""

            txtLog.Text &= "Saving Done" & vbNewLine
            MsgBox("Data has been saved", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the whole document text split on exactly three spaces, or Nothing if Word cannot
    ''' start or the document cannot be opened or read.
    ''' </summary>
    Private Function OpenWordAndSplitIt(ByVal FilePath As String) As String()
        Dim ArrStr As String() = Nothing
        Dim WordDocs As Word.Document
        Dim WordApps As Word.Application
        Dim TextContent As String
        Try
            WordApps = New Word.ApplicationClass
            WordDocs = New Word.DocumentClass
            Try


                WordApps.Visible = True
                ' Alerts are switched off so Word does not stop on a prompt while opening the
                ' file.
                WordApps.DisplayAlerts = Word.WdAlertLevel.wdAlertsNone
                WordDocs = WordApps.Documents.Open(FilePath)

                WordDocs.SaveAs("test", Word.WdSaveFormat.wdFormatRTF)
                TextContent = WordDocs.Range().Text

                ' The Visual Basic Split treats the whole string as one delimiter. Six spaces in a
                ' row therefore yield an empty element between the two pieces.
                ArrStr = Split(TextContent, "   ")

            Catch ex As Exception
                ' On failure Word is quit and the COM references are released and collected before
                ' the message is shown. ArrStr stays Nothing.
                If WordApps Is Nothing = False Then
                    WordApps.Quit()
                End If

                CUIController.ReleaseComObject(WordDocs)
                CUIController.ReleaseComObject(WordApps)
                WordDocs = Nothing
                GC.Collect()

                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        Catch ex As Exception
            MsgBox("Microsoft Word belum ada atau tidak ter-install" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
        Return ArrStr
    End Function
End Class
