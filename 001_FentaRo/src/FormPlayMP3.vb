''' <summary>
''' Plays MP3 recitations stored one folder per reciter under the application's "MP3 Murotal"
''' folder. On load, it fills the reciter combo box from those subfolders, builds a grid playlist
''' from the first folder's files, preselects the row whose surah number was passed to the
''' constructor, and starts it. When a track ends and continuous play is on, the next row is
''' selected, wrapping to the first, and a one-second timer calls Do_Play again. IsFormAlreadyLoad
''' holds back the combo-box and player events until loading finishes, and closing restores the
''' caller form.
''' </summary>
Public Class FormPlayMP3

    Dim CallerForm As Form = Nothing
    Dim SelURL As String = Nothing
    Dim NomorSurat As Integer = -1
    Dim GroupDirPath As String = CInputOutput.GetApplicationDirectoryPath & "MP3 Murotal\"
    Dim IsContinuePlaying As Boolean = True

    ''' <summary>
    ''' Set True only at the end of Load, so the SelectedIndexChanged raised inside Load_cbbFilter
    ''' doesn't build the playlist a second time.
    ''' </summary>
    Dim IsFormAlreadyLoad As Boolean = False

    Public Sub New(ByVal _CallerForm As Form, ByVal NomorSurat As Integer)
        InitializeComponent()
        CallerForm = _CallerForm
        Me.NomorSurat = NomorSurat
        Me.Text = "Play Murotal"
        lbFilter.Text = "Qari/Qariah"
    End Sub

    Private Sub FormPlayMP3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The caller is optional; passing Nothing to the constructor skips this.
        If Not CallerForm Is Nothing Then
            CallerForm.Enabled = True
            CallerForm.BringToFront()
        End If
    End Sub

    Private Sub FormPlayMP3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Load_cbbFilter()
        Call Load_PlayList(cbbFilter.SelectedItem)
        Call Do_Play()

        IsFormAlreadyLoad = True
    End Sub

    Private Sub Load_cbbFilter()
        Dim DT As DataTable = New DataTable

        Dim DirPath() As String = IO.Directory.GetDirectories(GroupDirPath, "*.*", IO.SearchOption.TopDirectoryOnly)
        cbbFilter.Items.Clear()
        For i = 0 To DirPath.Length - 1
            cbbFilter.Items.Add(CInputOutput.GetFileNameOnly(DirPath(i), False))
        Next

        ' This raises SelectedIndexChanged, which is ignored during Load; with no subfolders
        ' nothing is selected and SelectedItem stays Nothing.
        If cbbFilter.Items.Count > 0 Then
            cbbFilter.SelectedIndex = 0
        End If
    End Sub

    Private Sub Load_PlayList(ByVal ReciterName As String)
        Try
            Dim DT As DataTable = New DataTable
            DT.Columns.Add("URL")
            DT.Columns.Add("Nomor")
            DT.Columns.Add("Nomor Surat")
            DT.Columns.Add("Nama Surat")

            Dim SelIndex As Integer = -1
            Dim DRo As DataRow = Nothing

            Dim Files() As String = IO.Directory.GetFiles(GroupDirPath & "\" & ReciterName)
            ' Names sort as strings, so "10.mp3" comes before "2.mp3" unless names are zero-padded
            ' as in "002.mp3".
            Array.Sort(Files)
            For i = 0 To Files.Length - 1
                DRo = DT.NewRow
                DRo(0) = Files(i)
                DRo(1) = i + 1

                ' The name without extension must convert to an integer, e.g. "002" gives 2; any
                ' other name throws and the Catch below abandons the whole list.
                DRo(2) = CInt(CInputOutput.GetFileNameOnly(Files(i), False))
                DRo(3) = CCommand.ExecScalar("SELECT NamaSurat FROM SuratHeader WHERE NomorSurat=" & DRo(2), "")

                DT.Rows.Add(DRo)
                ' If several files share the surah number, the last one stays selected.
                If DRo(2) = Me.NomorSurat Then
                    SelIndex = i
                    SelURL = DRo(0)
                End If
            Next

            DGV.DataSource = DT
            ' Column 0 keeps the full path for Do_Play while hidden from view.
            DGV.Columns(0).Visible = False

            DGV.Columns(1).Width = 50
            DGV.Columns(2).Width = 50
            DGV.Columns(3).Width = 200

            If Not SelIndex = -1 Then
                DGV.ClearSelection()
                DGV.Rows(SelIndex).Selected = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub cbbFilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbFilter.SelectedIndexChanged
        If IsFormAlreadyLoad Then
            Call Load_PlayList(cbbFilter.SelectedItem)
        End If
    End Sub

    ''' <summary>
    ''' Plays the first selected row, taking the URL from hidden column 0 and the status text from
    ''' the surah name in column 3; with no selection, nothing happens.
    ''' </summary>
    Private Sub Do_Play()
        If DGV.SelectedRows.Count = 0 Then
            Exit Sub
        End If

        Dim SelInd As Integer = DGV.SelectedRows(0).Index

        AxWindowsMediaPlayer1.URL = DGV.Rows(SelInd).Cells(0).Value
        AxWindowsMediaPlayer1.mediaCollection.add(DGV.Rows(SelInd).Cells(0).Value)
        Me.txtPlayStatus.Text = DGV.Rows(SelInd).Cells(3).Value
    End Sub

    Private Sub btPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPlay.Click
        Call Do_Play()
    End Sub

    Private Sub DGV_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        Call Do_Play()
    End Sub

    Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
        Me.Close()
    End Sub

    Private Sub AxWindowsMediaPlayer1_PlayStateChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        If Not IsFormAlreadyLoad Then
            Exit Sub
        End If

        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsMediaEnded Then
            If Not IsContinuePlaying Then Exit Sub
            If DGV.SelectedRows.Count = 0 Then Exit Sub

            Dim SelInd As Integer = DGV.SelectedRows(0).Index

            DGV.ClearSelection()
            ' Example: with 114 rows and row 113 selected, 113 + 1 equals RowCount, so selection
            ' wraps to row 0.
            If Not SelInd + 1 = DGV.RowCount Then
                DGV.Rows(SelInd + 1).Selected = True
                ' Column 1 is used because the grid refuses an invisible cell, such as hidden
                ' column 0, as CurrentCell.
                DGV.CurrentCell = DGV.Rows(SelInd + 1).Cells(1)
            Else
                DGV.Rows(0).Selected = True
                DGV.CurrentCell = DGV.Rows(0).Cells(1)
            End If

            ' Playback of the new selection is left to Timer1, which fires about one second later.
            Timer1.Enabled = True
            Timer1.Interval = 1000
        End If
    End Sub

    Private Sub cbContinuePlaying_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbContinuePlaying.CheckedChanged
        IsContinuePlaying = cbContinuePlaying.Checked
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Runs Do_Play once, then disables the timer so each finished track advances only one row.
        If Timer1.Enabled Then
            Call Do_Play()
            Timer1.Enabled = False
        Else
            Timer1.Stop()
        End If
    End Sub

End Class
