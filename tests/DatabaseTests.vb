Imports FentaRo

''' <summary>
''' Application.cfg and CCommand against the local MariaDB with the shipped schema.
''' </summary>
Public Class DatabaseTests
    ''' <summary>
    ''' Db.Reset runs before every test, because xUnit builds a new instance each time.
    ''' </summary>
    Public Sub New()
        Db.Reset()
    End Sub

    <Fact>
    Public Sub ConfigRoundTripsThroughSaveGetAndSet()
        Dim Table As New DataTable
        Table.Columns.Add("ConfigName")
        Table.Columns.Add("ConfigValue")
        Table.Rows.Add("ServerType", "MySQL")
        Table.Rows.Add("ServerName", "db.example")
        Table.Rows.Add("Password", "secret")
        Table.Rows.Add("Name", "a=b")
        Dim FilePath As String = Path.GetTempFileName()
        CApplication.SaveApplicationConfig(FilePath, Table)
        ' The saved file must not hold the password in plain text, yet GetApplicationConfig still
        ' returns it below.
        Assert.DoesNotContain("secret", File.ReadAllText(FilePath))

        Dim Config As Hashtable = CApplication.GetApplicationConfigHT(FilePath)
        Assert.Equal("db.example", Config("ServerName"))
        Assert.Equal("MySQL", Config("ServerType"))
        Assert.Equal("secret", CApplication.GetApplicationConfig(FilePath, "Password"))
        ' "Name" stands inside ServerName, an earlier line, and its value holds "=".
        Assert.Equal("a=b", CApplication.GetApplicationConfig(FilePath, "Name"))
        Assert.Equal("a=b", Config("Name"))
        Assert.Equal("a=b", CApplication.GetApplicationConfigDT(FilePath).Rows(3)("ConfigValue"))

        ' Set rewrites only the named key, so the password written earlier still reads back
        ' unchanged.
        Assert.True(CApplication.SetApplicationConfig(FilePath, "ServerName", "localhost"))
        Assert.Equal("localhost", CApplication.GetApplicationConfig(FilePath, "ServerName"))
        Assert.Equal("secret", CApplication.GetApplicationConfigHT(FilePath)("Password"))
        ' Name is set after ServerName has changed, and both keys read back with their own values,
        ' so neither change touched the other key.
        Assert.True(CApplication.SetApplicationConfig(FilePath, "Name", "c"))
        Config = CApplication.GetApplicationConfigHT(FilePath)
        Assert.Equal({"localhost", "c"}, {Config("ServerName"), Config("Name")})
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub MySQLConnectionStringTakesTheGivenServer()
        CConnection.SetConnectionString(CConnection.EServerType.MySQL, "localhost", "fentaro", "fentaro", "pw", True)
        Assert.Equal("Server=localhost;Database=fentaro;User Id=fentaro;Password=pw", CConnection.ConnectionString)
        ' The symbol matches the ?p0 markers used in the SQL of these tests.
        Assert.Equal("?"c, CConnection.ParameterSymbol)
    End Sub

    <Fact>
    Public Sub CommandsInsertUpdateAndReadRows()
        ' CTwoArraylist pairs each field name with its value for the insert.
        Dim Fields As New CTwoArraylist
        Fields.Add("IDHadistBab", 7)
        Fields.Add("IsiHadist", "teks pertama")
        Assert.True(CCommand.ExecInsertOrUpdate("HadistIsi", Fields, CCommand.InsertOrUpdate.Insert))

        Dim Update As New CTwoArraylist
        Update.Add("IsiHadist", "teks kedua")
        ' The WHERE clause is passed as a suffix, with its leading space.
        Assert.True(CCommand.ExecInsertOrUpdate("HadistIsi", Update, CCommand.InsertOrUpdate.Update, " WHERE IDHadistBab=7"))

        Assert.Equal("teks kedua", CCommand.ExecScalar("SELECT IsiHadist FROM HadistIsi WHERE IDHadistBab=7"))
        ' The second argument comes back when the query finds no row.
        Assert.Equal("-", CCommand.ExecScalar("SELECT IsiHadist FROM HadistIsi WHERE IDHadistBab=8", "-"))
        Dim IsSuccess As Boolean
        Dim Rows As DataTable = CCommand.ExecDataAdapter("SELECT IDHadistBab,IsiHadist FROM HadistIsi", IsSuccess)
        Assert.True(IsSuccess)
        ' The update changed the inserted row rather than adding a second one.
        Assert.Equal(1, Rows.Rows.Count)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub FieldSizesAndBlobsAreReadThroughMySQL()
        Assert.Equal(255, CCommand.GetFieldSize("HadistBab", "HadistBabTitle"))
        Assert.Equal(New Byte() {65, 66, 67}, CCommand.BlobToByte("SELECT UNHEX('414243')"))
        Assert.Equal(New Byte() {65, 66, 67}, CCommand.ImageToByte(Nothing, "SELECT UNHEX('414243')"))
        Assert.True(CCommand.IsTextExistFromBlob("SELECT UNHEX('414243')", "BC"))
        Assert.False(CCommand.IsTextExistFromBlob("SELECT IsiHadist FROM HadistIsi", "BC"))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub AFailingQueryReportsNoSuccess()
        ' IsSuccess starts as True, so the assertion proves the call set it to False.
        Dim IsSuccess As Boolean = True
        Dim Rows As DataTable = CCommand.ExecDataAdapter("SELECT Nothing FROM NoSuchTable", IsSuccess)
        Assert.False(IsSuccess)
        ' A failed query returns an empty table, not Nothing.
        Assert.Equal(0, Rows.Columns.Count)
        ' Events are pumped before the error message is looked for in Messages.
        Pump(200)
        Assert.Contains(Messages, Function(m) m.Contains("NoSuchTable"))
    End Sub
End Class
