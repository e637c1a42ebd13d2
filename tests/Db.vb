Imports MySql.Data.MySqlClient

''' <summary>
''' The tests' rows in the local database that Application.cfg names.
''' </summary>
Public Module Db
    ''' <summary>
    ''' Reset deletes from these tables in this order, one statement each, so a table that is not
    ''' listed keeps its rows from one test to the next.
    ''' </summary>
    Private ReadOnly Tables() As String = {"TypeSurat", "SuratHeader", "SuratJuz", "TypeTerjemah", "SuratIsi", "SuratIsi2", "SuratTerjemah",
        "SuratFootNote", "SuratAsbabunNuzul", "SuratMuqadimah", "SuratPenutup", "HurufGroup", "HadistHeader", "HadistBab", "HadistIsi",
        "ArtikelHeader", "ArtikelBab", "ArtikelIsi", "MotivasiHeader", "MotivasiBab", "MotivasiIsi", "DongengAnakHeader", "DongengAnakBab",
        "DongengAnakIsi", "BiblePerikop", "BibleKitab1", "BibleKitab2", "BibleKitab3", "BiblePengantar", "BibleKamus", "ArchieveList"}

    ''' <summary>
    ''' Empties every table and points CConnection at the database, as FormMain.SetConnection does.
    ''' The tests' Application.cfg names the database fentaro_test, so the program's own rows stay.
    ''' </summary>
    Public Sub Reset()
        ' The Hashtable hands back Object values, and the comparison and arguments below depend on
        ' VB converting them to String late.
        Dim Config As Hashtable = FentaRo.CApplication.GetApplicationConfigHT("Application.cfg")
        ' The config is rewritten only when it names another database: the five connection
        ' settings are copied and only DatabaseName is replaced, so the DELETE loop can never run
        ' against the program's own database.
        If Config("DatabaseName") <> "fentaro_test" Then
            Dim Table As New DataTable
            Table.Columns.Add("ConfigName")
            Table.Columns.Add("ConfigValue")
            For Each Name As String In {"ServerType", "ServerName", "DatabaseName", "UserName", "Password"}
                Table.Rows.Add(Name, IIf(Name = "DatabaseName", "fentaro_test", Config(Name)))
            Next
            FentaRo.CApplication.SaveApplicationConfig("Application.cfg", Table)
            ' The config is read again so that the connection below uses the values in the saved
            ' file and not the temporary table.
            Config = FentaRo.CApplication.GetApplicationConfigHT("Application.cfg")
        End If
        ' This must come before the DELETE loop, because Exec builds every connection from
        ' CConnection.ConnectionString.
        FentaRo.CConnection.SetConnectionString(FentaRo.CConnection.GetServerTypeEnum(Config("ServerType")), Config("ServerName"),
            Config("DatabaseName"), Config("UserName"), Config("Password"), True)
        For Each Table As String In Tables
            Exec("DELETE FROM " & Table)
        Next
        ' Messages is emptied so that each test starts with no message-box text recorded.
        Messages.Clear()
    End Sub

    ''' <summary>
    ''' Runs SQL whose values are given as ?p0, ?p1, ...
    ''' </summary>
    Public Sub Exec(ByVal SQL As String, ParamArray Values() As Object)
        ' Each call opens and disposes its own connection, so no connection is held between
        ' statements, and a statement that fails still leaves its connection closed as the
        ' exception passes out.
        Using Connection As New MySqlConnection(FentaRo.CConnection.ConnectionString), Command As New MySqlCommand(SQL, Connection)
            For i As Integer = 0 To Values.Length - 1
                ' Parameters are named ?p0, ?p1 in argument order; callers concatenate table names
                ' into SQL, because only values can be parameters.
                Command.Parameters.AddWithValue("?p" & i, Values(i))
            Next
            Connection.Open()
            Command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row; for COUNT(*) MySQL gives a Long, which is why
    ''' callers compare it with 3L and 1L.
    ''' </summary>
    Public Function Scalar(ByVal SQL As String) As Object
        Using Connection As New MySqlConnection(FentaRo.CConnection.ConnectionString), Command As New MySqlCommand(SQL, Connection)
            Connection.Open()
            Return Command.ExecuteScalar()
        End Using
    End Function
End Module
