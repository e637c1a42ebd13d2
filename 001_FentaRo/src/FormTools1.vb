' Lets the user load text from the clipboard or a file into the first pane, split it into pieces
' on runs of three spaces, and store the pieces as numbered rows of SuratIsi for the number
' entered. The two UCRichText panes are placed when the form loads. SaveData calls SplitData,
' which fills the shared Result array, then deletes that number's old rows and inserts one row per
' piece. Each stage is logged in the second pane.
Imports System.Windows.Forms.Clipboard
Imports System.IO

Public Class FormTools1
    Private _UCContent1 As New UCRichText(vbLf & vbLf, False, Nothing, "", Nothing, Nothing)
    Private _UCContent2 As New UCRichText(vbLf & vbLf, False, Nothing, "", Nothing, Nothing)
    ''' <summary>
    ''' Filled by SplitData and read by SaveData, so SplitData must run first.
    ''' </summary>
    Private Result() As String

    Private Sub FormTools1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MakeControl()
    End Sub
    Private Sub MakeControl()
        _UCContent1.Parent = SplitContainer1.Panel1
        _UCContent1.Dock = DockStyle.Fill
        _UCContent1.txtContent.WordWrap = True

        _UCContent2.Parent = SplitContainer1.Panel2
        _UCContent2.Dock = DockStyle.Fill
        _UCContent2.txtContent.WordWrap = True
    End Sub

    ''' <summary>
    ''' Splits the pane's RTF markup, not its plain text, so the pieces keep their formatting codes.
    ''' Always returns True.
    ''' </summary>
    Private Function SplitData() As Boolean
        Dim Txt As String
        Txt = _UCContent1.txtContent.Rtf

        Result = Nothing
        Result = Split(Txt, "   ")

        _UCContent2.txtContent.Text &= "Splitting Done" & vbCrLf
        Application.DoEvents()

        ' The count leaves out the final piece: four pieces show 3.
        txtJumlahAyat.Text = Result.Length - 1

        Return True
    End Function

    Private Sub SaveData()
        Try
            ' Save is off until the verses are saved, so a click while the loop below lets events
            ' run cannot start it again.
            btSaveData.Enabled = False
            ' Every Exit Sub from here on still reaches Finally, which turns Save back on.
            If SplitData() = False Then
                Exit Sub
            End If

            If Result.Length = 0 Then
                Exit Sub
            End If

            If txtNomorSurat.Text.Trim.Length = 0 Then
                MsgBox("Masukkan Nomor Surat!", MsgBoxStyle.Critical)
                txtNomorSurat.Select()
                txtNomorSurat.SelectAll()
                Exit Sub
            End If

            Dim NomorSurat As Integer
            If Not Integer.TryParse(txtNomorSurat.Text.Trim, NomorSurat) Then
                MsgBox("Masukkan Nomor Surat!", MsgBoxStyle.Critical)
                txtNomorSurat.Select()
                txtNomorSurat.SelectAll()
                Exit Sub
            End If

            ' Clearing the number's rows first makes a repeated save replace the verses instead of
            ' adding duplicates.
            CCommand.ExecNonQuery("DELETE FROM SuratIsi WHERE IDSurat=" & NomorSurat.ToString)
            _UCContent2.txtContent.Text &= "Deleting Done" & vbCrLf

            _UCContent2.txtContent.Text &= "Starting Saving" & vbCrLf

            Dim JCnt As Integer
            JCnt = Result.Length
            ' Stops before the last piece, matching the count shown earlier: with 4 pieces, A runs
            ' from 0 to 2 and stores verses 1 to 3.
            For A As Integer = 0 To JCnt - 2
                Dim DBV As New CTwoArraylist
                ' The number checked above, not the text box, which can be edited meanwhile.
                DBV.Add("IDSurat", NomorSurat)
                DBV.Add("Ayat", A + 1)
                DBV.Add("IsiSurat", Result(A))

                CCommand.ExecInsertOrUpdate("SuratIsi", DBV, CCommand.InsertOrUpdate.Insert, "")
                Me.Text = A + 1 & " of " & (JCnt - 1)
                ' Repaints the title while the loop runs. Clicks are also handled during this
                ' time, but Save is off.
                Application.DoEvents()
            Next
            txtNomorSurat.Text = ""
            _UCContent2.txtContent.Text &= "Saving Done" & vbCrLf
            MsgBox("Data has been saved", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            btSaveData.Enabled = True
        End Try
    End Sub

    Private Sub btSaveData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSaveData.Click
        SaveData()
    End Sub

    Private Sub btFromClpboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFromClpboard.Click
        Try
            Dim objData As IDataObject

            ' Retrieves the data from the clipboard.
            objData = Clipboard.GetDataObject

            Dim strContent As String
            ' If the clipboard holds no RTF, GetData gives Nothing and ToString throws, which the
            ' Catch reports.
            strContent = objData.GetData(DataFormats.Rtf).ToString

            _UCContent1.txtContent.Rtf = strContent
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub btFromFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFromFile.Click
        Dim DialogOpen As New OpenFileDialog
        If DialogOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim Stream As New StreamReader(DialogOpen.FileName)
            ' The file is read as plain text. SplitData later reads this pane's Rtf, so what gets
            ' split is the control's RTF form of that text.
            _UCContent1.txtContent.Text = Stream.ReadToEnd
            Stream.Close()
            Stream = Nothing
        End If
    End Sub
End Class
