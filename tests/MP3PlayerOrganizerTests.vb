Imports MP3_Player_Organizer

''' <summary>
''' Form1 keeps its playlist in the working folder, which for the tests is their output folder.
''' Typing is simulated by setting a cell of a loaded row through the grid, as an edit commits it.
''' </summary>
Public Class MP3PlayerOrganizerTests
    Implements IDisposable

    ''' <summary>
    ''' Order matters: tests reach cells by index, where 0 is Nomor_Surat, 5 is the path and 6 is
    ''' the split number.
    ''' </summary>
    Private ReadOnly Columns As String() = {"Nomor_Surat", "Nama_Surat_Arab", "Nama_Surat_Indonesia", "Halaman", "Type_Surat", "Path_Relatif_MP3_File", "Nomor_Split_MP3_File"}

    Public Sub New()
        ' Deleting the playlist means each test starts without one unless StartWith writes one.
        ' Messages is cleared here, because this class does not call Db.Reset.
        File.Delete(ModuleApplication.PlayListFilePath)
        Messages.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Saves a playlist with the given rows (values by column index) and starts Form1 on it.
    ''' </summary>
    Private Function StartWith(ByVal ParamArray Rows As Object()()) As Form1
        ' The columns are untyped, so they hold strings, and the asserts compare strings.
        Dim Table As New DataTable
        For Each Name As String In Columns
            Table.Columns.Add(Name)
        Next
        For Each Row As Object() In Rows
            Table.Rows.Add(Row)
        Next
        ' The rows are saved under the table name PlaylistData to the same path that Form1 reads
        ' when it is shown.
        MP3_Player_Organizer.CXML.SaveXML(Table, "PlaylistData", ModuleApplication.PlayListFilePath)
        Dim Form As New Form1
        Form.Show()
        Return Form
    End Function

    <Fact>
    Public Sub StartCreatesThePlayListWithItsSevenColumns()
        Using Form As New Form1
            Form.Show()
            Dim Table As DataTable = Form.DGV.DataSource
            Assert.Equal(Columns, Table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        End Using
        Dim Saved As New DataTable
        ' The test reads PlayListData.xml from the working folder after a start without a
        ' playlist, so it checks that Form1 wrote the file itself.
        Saved.ReadXml(Path.Combine(Directory.GetCurrentDirectory(), "PlayListData.xml"))
        Assert.Equal(7, Saved.Columns.Count)
    End Sub

    <Fact>
    Public Sub TypingASurahNumberSetsSplitOneAndItsPath()
        ' An empty row array adds one row with every cell empty, which the test then fills in.
        Dim Form As Form1 = StartWith(New Object() {})
        ' Setting the value through the grid commits it as an edit would, and the form fills split
        ' 1 and the path for surah 2.
        Form.DGV.Rows(0).Cells(0).Value = "2"
        Assert.Equal("1", Form.DGV.Rows(0).Cells(6).Value)
        Assert.Equal("\MP3 Files\2_1", Form.DGV.Rows(0).Cells(5).Value)
    End Sub

    <Fact>
    Public Sub SaveWritesTheRowsWithTheSchemaAndSaysSo()
        Dim Form As Form1 = StartWith(New Object() {})
        ' Surah 36 is expected in the XML as \MP3 Files\36_1.
        Form.DGV.Rows(0).Cells(0).Value = "36"
        Click(Form.btSave)
        Pump(300)
        Assert.Equal({"Data has been saved"}, Messages)
        Dim Xml As String = File.ReadAllText(Path.Combine(Directory.GetCurrentDirectory(), "PlayListData.xml"))
        ' The schema is written into the file along with the rows.
        Assert.Contains("<xs:element name=""Halaman""", Xml)
        Assert.Contains("<Path_Relatif_MP3_File>\MP3 Files\36_1</Path_Relatif_MP3_File>", Xml)
    End Sub

    <Fact>
    Public Sub RowsTypedIntoTheNewRowAreSavedWithTheirSplitNumbersAndPaths()
        Dim Form As New Form1
        Form.Show()
        For Each Surah As String In {"2", "36", "114"}
            ' Moving away to row 0 and back to the new row commits the row typed on the previous
            ' pass and opens a fresh new row.
            Form.DGV.CurrentCell = Form.DGV.Rows(0).Cells(0)
            Form.DGV.CurrentCell = Form.DGV.Rows(Form.DGV.NewRowIndex).Cells(0)
            Form.DGV.BeginEdit(True)
            Form.DGV.EditingControl.Text = Surah
            Form.DGV.EndEdit()
        Next
        Click(Form.btSave)
        Dim Saved As New DataTable
        Saved.ReadXml(Path.Combine(Directory.GetCurrentDirectory(), "PlayListData.xml"))
        Assert.Equal({"2 1 \MP3 Files\2_1", "36 1 \MP3 Files\36_1", "114 1 \MP3 Files\114_1"}, Saved.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(6) & " " & r(5)))
    End Sub

    <Fact>
    Public Sub SplitNumbersFillThePathColumnWithOnePathEach()
        Dim Form As Form1 = StartWith(New Object() {})
        Form.DGV.Rows(0).Cells(0).Value = "2"
        ' Each split number in the comma list gives its own path, joined with commas: 1,3,10 gives
        ' 2_1, 2_3 and 2_10.
        Form.DGV.Rows(0).Cells(6).Value = "1,3,10"
        Assert.Equal("\MP3 Files\2_1,\MP3 Files\2_3,\MP3 Files\2_10", Form.DGV.Rows(0).Cells(5).Value)
        ' With no split number, the path ends at the underscore.
        Form.DGV.Rows(0).Cells(6).Value = DBNull.Value
        Assert.Equal("\MP3 Files\2_", Form.DGV.Rows(0).Cells(5).Value)
    End Sub

    <Fact>
    Public Sub AnEncryptedFileStaysEncryptedWhenItsTableDoesNotLoad()
        Dim Table As New DataTable
        Table.Columns.Add("Nomor_Surat")
        Table.Rows.Add("2")
        ' The last argument turns encryption on, so the column name must not appear in plain text.
        Assert.True(CXML.SaveXML(Table, "PlaylistData", ModuleApplication.PlayListFilePath, True))
        ' Loading into a table named Other fails.
        Assert.False(CXML.LoadXML(New DataTable("Other"), ModuleApplication.PlayListFilePath, True))
        ' The failed load must not leave the file decrypted.
        Assert.DoesNotContain("Nomor_Surat", File.ReadAllText(ModuleApplication.PlayListFilePath))
        Dim Loaded As New DataTable
        Assert.True(CXML.LoadXML(Loaded, ModuleApplication.PlayListFilePath, True))
        Assert.Equal("2", Loaded.Rows(0)(0))
    End Sub

    <Fact>
    Public Sub ASavedFileLoadsBackWithAllColumnsAndItsRows()
        ' The first row gives only two values, so its other cells are left empty.
        Dim Form As Form1 = StartWith({"114", "An-Nas"}, {"1", Nothing, "Pembukaan", Nothing, Nothing, "\MP3 Files\1_1", "1"})
        Dim Table As DataTable = Form.DGV.DataSource
        Assert.Equal(Columns, Table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        Assert.Equal({"114", "1"}, Table.Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        Assert.Equal({"An-Nas", "Pembukaan", "\MP3 Files\1_1"}, {Table.Rows(0)(1), Table.Rows(1)(2), Table.Rows(1)(5)})
    End Sub
End Class
