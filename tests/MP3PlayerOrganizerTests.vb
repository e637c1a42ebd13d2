Imports MP3_Player_Organizer

''' <summary>
''' Form1 keeps its playlist in the working folder, which for the tests is their output folder.
''' </summary>
Public Class MP3PlayerOrganizerTests
    Public Sub New()
        File.Delete(ModuleApplication.PlayListFilePath)
    End Sub

    <Fact>
    Public Sub StartCreatesThePlayListWithItsSevenColumns()
        Using Form As New Form1
            Form.Show()
            Dim Table As DataTable = Form.DGV.DataSource
            Assert.Equal({"Nomor_Surat", "Nama_Surat_Arab", "Nama_Surat_Indonesia", "Halaman", "Type_Surat", "Path_Relatif_MP3_File", "Nomor_Split_MP3_File"},
                         Table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        End Using
        Dim Saved As New DataTable
        Saved.ReadXml(Path.Combine(Directory.GetCurrentDirectory(), "PlayListData.xml"))
        Assert.Equal(7, Saved.Columns.Count)
    End Sub
End Class
