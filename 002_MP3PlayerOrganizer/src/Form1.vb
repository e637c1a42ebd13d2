''' <summary>
''' Shows the playlist table in the grid, loaded from the XML file at PlayListFilePath when the form
''' opens. If CXML.LoadXML returns False, a seven-column table is built, saved to that file and
''' loaded back before binding. The save button writes the grid's data source back to the same file
''' under "PlaylistData". Editing the first column sets the seventh to 1, which raises the change
''' event again for the seventh column. That event splits the seventh column on commas and rebuilds
''' the sixth: first column 5 and "1,2" give "\MP3 Files\5_1,\MP3 Files\5_2".
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Load_PlayListData(PlayListFilePath)
    End Sub

    Private Sub Load_PlayListData(ByVal FileName As String)
        Dim DT As New DataTable

        If CXML.LoadXML(DT, FileName) = True Then
            DGV.DataSource = DT
        Else
            CreateTable_PlayListData(FileName)
        End If
    End Sub

    Private Sub CreateTable_PlayListData(ByVal FileName As String)
        Dim DT As New DataTable

        DT.Columns.Add("Nomor_Surat")
        DT.Columns.Add("Nama_Surat_Arab")
        DT.Columns.Add("Nama_Surat_Indonesia")
        DT.Columns.Add("Halaman")
        DT.Columns.Add("Type_Surat")
        DT.Columns.Add("Path_Relatif_MP3_File")
        DT.Columns.Add("Nomor_Split_MP3_File")

        CXML.SaveXML(DT, "PlaylistData", FileName)

        DT = New DataTable
        If CXML.LoadXML(DT, FileName) = True Then
            DGV.DataSource = DT
        End If
    End Sub

    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSave.Click
        If CXML.SaveXML(DGV.DataSource, "PlaylistData", PlayListFilePath) = True Then
            MsgBox("Data has been saved", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub DGV_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellContentClick

    End Sub

    Private Sub DGV_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellValueChanged
        If e.ColumnIndex = 0 Then DGV.Rows(e.RowIndex).Cells(6).Value = 1

        If e.ColumnIndex = 6 Then
            Dim Buff As String = ""
            ' A cleared cell holds DBNull, which is taken as an empty text.
            Dim Ar As String() = Split(DGV.Rows(e.RowIndex).Cells(6).Value & "", ",")

            For i As Integer = 0 To Ar.Length - 1
                Buff &= MP3FileDirectoryName & DGV.Rows(e.RowIndex).Cells(0).Value & "_" & Ar(i) & ","
            Next

            Buff = Buff.Remove(Buff.Length - 1)

            DGV.Rows(e.RowIndex).Cells(5).Value = Buff
        End If
    End Sub

End Class
