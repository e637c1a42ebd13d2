' Runs SQL text against the database that CConnection describes and turns each result into a plain
' .NET value: a string, Boolean, DataTable, Hashtable, byte array, file or Image. A call starts
' with the caller's SQL, and sometimes a CTwoArraylist of parameter names and values. It then
' branches on the server type to build, run and release a command for that provider. Nothing is
' kept between calls, and every method rereads CConnection's settings, so they must be set before
' the first call. A private generator assembles INSERT and UPDATE statements, and several BLOB
' helpers pass data through files on disk.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports MySql
Imports MySql.Data.MySqlClient
Imports System.IO

''' <summary>
''' Every member is Shared. Each call opens its own connection from CConnection.ConnectionString and
''' closes it in Finally. CConnection.ServerType picks the provider: MySQL uses Connector/NET,
''' SQL2000 and SQL2005 use SqlClient, and every other value uses OLE DB. Most methods show
''' errors in a message box and do not rethrow, so callers only see the default return value.
''' </summary>
Public Class CCommand

    ''' <summary>
    ''' Untuk meng-kompress database lokal ( universal )
    ''' </summary>
    ''' <param name="IsShowErrorMessage"></param>
    ''' <remarks></remarks>
    Public Overloads Shared Sub CompactDatabase(Optional ByVal IsShowErrorMessage As Boolean = False)
        ' Compacts the database file named by CConnection.ServerAddress. It writes a compacted
        ' copy to a fresh temporary path in the application directory, then copies that copy back
        ' over the original. Every exception is swallowed and the message box appears only when
        ' IsShowErrorMessage is True, so by default a failed compact is silent and the caller
        ' cannot tell it from success.
        Dim AccessApplication As Access.Application
        Dim DatabaseFileName As String
        Dim DatabaseTempFileName As String
        Try
            DatabaseFileName = CConnection.ServerAddress
            ' The temporary name is the application directory path joined straight to "temp", a
            ' number from CGeneral.GetRandomNumber and the ".ldb" extension. No separator is added
            ' here, so the directory path is expected to end with one.
            DatabaseTempFileName = CInputOutput.GetApplicationDirectoryPath() + "temp" + CStr(CGeneral.GetRandomNumber) + ".ldb"
            MsgBox(DatabaseFileName)
            ' Draws new numbers until the name is not taken. The compact step then always writes
            ' to a path where nothing exists yet, and the later copy and delete never touch an
            ' unrelated file.
            While File.Exists(DatabaseTempFileName) = True
                DatabaseTempFileName = CInputOutput.GetApplicationDirectoryPath() + "temp" + CStr(CGeneral.GetRandomNumber) + ".ldb"
            End While
            ' Creating Access.Application starts Access through COM automation, so Access must be
            ' installed on the machine that runs this.
            AccessApplication = New Access.Application
            ' The compact only reads the original and writes to the temporary path, so the
            ' original is untouched until this step has succeeded.
            AccessApplication.DBEngine.CompactDatabase(DatabaseFileName, DatabaseTempFileName)
            ' Overwrite is allowed because the target is the original database file. If this copy
            ' throws, the delete below is skipped by the jump to Catch and the temporary file
            ' stays in the application directory.
            File.Copy(DatabaseTempFileName, DatabaseFileName, True)
            File.Delete(DatabaseTempFileName)
        Catch ex As Exception
            ' The flag governs only the message. The method returns nothing either way, so a
            ' caller who needs to know about failure must check the file itself.
            If IsShowErrorMessage = True Then
                MsgBox("Cannot compact database : " & vbNewLine & ex.Message, MsgBoxStyle.Critical)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Selects which statement GenerateSQLInsertCommand builds and ExecInsertOrUpdate runs. Insert
    ''' adds one row from the field list, and Update sets those fields on the rows chosen by the
    ''' caller's WHERE text.
    ''' </summary>
    Public Enum InsertOrUpdate As Integer
        Insert = 0
        Update = 1
    End Enum

    ''' <summary>
    ''' Mengambil maximum dari text field ( Untuk kompatibilitas MS ACCESS dapat menggunakan OleDAO3.6 jika menggulanan COM dan ADODB jika menggunakan .NET ) KHUSUS baca dari FIELD paling depan database
    ''' </summary>
    ''' <param name="TableName"></param>
    ''' <param name="FieldName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Overloads Shared Function GetFieldSize(ByVal TableName As String, ByVal FieldName As String) As Integer
        '' <summary>
        '' SQL Select
        '' </summary>
        '' <remarks>0</remarks>
        Dim SQL As String = Nothing
        ' Starts at 0, which is also what every failure path returns. A caller cannot tell an
        ' unknown column, a non-text column and a failed query apart by the result alone.
        GetFieldSize = 0

        Select Case CConnection.ServerType
            Case CConnection.EServerType.MySQL
                ' Reads the column's maximum character length from information_schema for the
                ' current database. Table and column names are passed as parameters.
                SQL = "SELECT CHARACTER_MAXIMUM_LENGTH FROM information_schema.COLUMNS " + _
                                "WHERE TABLE_SCHEMA=DATABASE() AND TABLE_NAME=?TableName AND COLUMN_NAME=?FieldName"

                ' Connection and command are created before the Try so that the Finally block can
                ' always reach them, whichever statement inside the Try fails.
                Dim MySQLConnection As MySqlConnection
                Dim MySQLCommand As MySqlCommand
                MySQLConnection = New MySqlConnection(CConnection.ConnectionString)
                MySQLCommand = New MySqlCommand
                With MySQLCommand
                    .Connection = MySQLConnection
                    .CommandText = SQL
                    ' If(TableName, "") turns a Nothing name into an empty string. That matches no
                    ' column, so ExecuteScalar finds no row and the method ends with 0 instead of
                    ' failing on a missing parameter value.
                    .Parameters.AddWithValue("?TableName", If(TableName, ""))
                    .Parameters.AddWithValue("?FieldName", If(FieldName, ""))
                    Try
                        MySQLConnection.Open()
                        ' CInt covers three outcomes. No matching column gives Nothing and so 0. A
                        ' column without a character length, such as an INT column, gives DBNull,
                        ' which CInt rejects, so the Catch shows a message and 0 stays. A
                        ' VARCHAR(50) column gives 50.
                        GetFieldSize = CInt(.ExecuteScalar)
                    Catch ex As Exception
                        MsgBox(ex.Message, vbCritical)
                    Finally
                        ' Each disposable object is checked and released on its own, so a failure
                        ' in Open or ExecuteScalar still closes the connection. Closing or
                        ' disposing a connection that never opened has no further effect.
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Close()
                        End If
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Dispose()
                        End If
                        If MySQLCommand Is Nothing = False Then
                            MySQLCommand.Dispose()
                        End If
                    End Try
                End With
            Case CConnection.EServerType.SQL2000, CConnection.EServerType.SQL2005

                ' sysObjects.Type = 'U' limits the match to user tables, so a view or system table
                ' with the same name is ignored. The prec column of the sysColumns row whose ID
                ' and name match is returned as the length.
                SQL = "SELECT sysColumns.prec as [Length] FROM sysObjects  INNER JOIN sysColumns ON sysObjects.ID=sysColumns.ID " + _
                                "WHERE sysObjects.Type = 'U' AND sysobjects.Name=@TableName AND sysColumns.Name=@FieldName"

                Dim SQLConnection As SqlConnection
                Dim SQLCommand As SqlCommand
                SQLConnection = New SqlConnection(CConnection.ConnectionString)
                SQLCommand = New SqlCommand
                With SQLCommand
                    .Connection = SQLConnection
                    .CommandText = SQL
                    ' Same Nothing-to-empty handling as the MySQL branch. An empty name matches no
                    ' row and the result ends as 0.
                    .Parameters.AddWithValue("@TableName", If(TableName, ""))
                    .Parameters.AddWithValue("@FieldName", If(FieldName, ""))
                    Try
                        SQLConnection.Open()
                        ' For a varchar(50) column this yields 50. No matching row gives Nothing,
                        ' which CInt turns into 0, and a NULL value makes CInt throw into the
                        ' Catch below.
                        GetFieldSize = CInt(.ExecuteScalar)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                        ' Sets 0 explicitly. The value was already 0, because the assignment above
                        ' is only reached after a successful conversion.
                        GetFieldSize = 0
                    Finally
                        If SQLConnection Is Nothing = False Then
                            SQLConnection.Close()
                        End If
                        If SQLConnection Is Nothing = False Then
                            SQLConnection.Dispose()
                        End If
                        If SQLCommand Is Nothing = False Then
                            SQLCommand.Dispose()
                        End If
                    End Try
                End With
            Case Else
                ' All OLEDB 

                Dim OLEDBConnection As OleDbConnection
                Dim OLEDBCommand As OleDbCommand
                OLEDBConnection = New OleDbConnection(CConnection.ConnectionString)
                OLEDBCommand = New OleDbCommand
                With OLEDBCommand
                    .Connection = OLEDBConnection
                    .CommandText = SQL
                    Try
                        OLEDBConnection.Open()
                        GetFieldSize = CInt(.ExecuteScalar)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If OLEDBConnection Is Nothing = False Then
                            OLEDBConnection.Close()
                        End If
                        If OLEDBConnection Is Nothing = False Then
                            OLEDBConnection.Dispose()
                        End If
                        If OLEDBCommand Is Nothing = False Then
                            OLEDBCommand.Dispose()
                        End If
                    End Try
                End With
        End Select

    End Function

    ''' <summary>
    ''' Untuk tes koneksi , biasa digunakan saat StartApplication.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function TestConnection() As Boolean
        ' Starts as True and turns False only inside a Catch. The result therefore means the
        ' connection opened and a trivial query ran, not that any particular table or permission
        ' exists.
        TestConnection = True
        Select Case CConnection.ServerType
            Case CConnection.EServerType.MySQL
                Dim MySQLConnection As MySqlConnection
                Dim MySQLCommand As MySqlCommand
                MySQLConnection = New MySqlConnection(CConnection.ConnectionString)
                MySQLCommand = New MySqlCommand
                With MySQLCommand
                    .Connection = MySQLConnection
                    ' SELECT 1 needs no table, so the check exercises only the connection string,
                    ' the credentials, the network path and the server's ability to answer.
                    .CommandText = "SELECT 1"
                    Try
                        MySQLConnection.Open()
                        .ExecuteScalar()
                    Catch ex As Exception
                        ' Unlike most members, this message shows on every failure regardless of
                        ' any flag, and the caller also receives False.
                        MsgBox("Can not connect to server!" + vbNewLine + ex.Message, MsgBoxStyle.Critical)
                        TestConnection = False
                    Finally
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Close()
                        End If
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Dispose()
                        End If
                        If MySQLCommand Is Nothing = False Then
                            MySQLCommand.Dispose()
                        End If
                    End Try
                End With
            Case CConnection.EServerType.SQL2000, CConnection.EServerType.SQL2005
                ' All SQL Server ADO.net
                Dim ADOConnection As SqlConnection
                Dim ADOCommand As SqlCommand
                ' The connection is built before the Try, so a connection string the provider
                ' cannot parse throws from this constructor to the caller instead of showing the
                ' message and returning False.
                ADOConnection = New SqlConnection(CConnection.ConnectionString)
                ADOCommand = New SqlCommand
                With ADOCommand
                    .Connection = ADOConnection
                    .CommandText = "SELECT 1"
                    Try
                        ADOConnection.Open()
                        .ExecuteScalar()
                    Catch ex As Exception
                        MsgBox("Can not connect to server!" + vbNewLine + ex.Message, MsgBoxStyle.Critical)
                        TestConnection = False
                    Finally
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Close()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Dispose()
                        End If
                        If ADOCommand Is Nothing = False Then
                            ADOCommand.Dispose()
                        End If
                    End Try
                End With
            Case Else
                'All OLEDB
                Dim ADOConnection As OleDbConnection
                Dim ADOCommand As OleDbCommand
                ADOConnection = New OleDbConnection(CConnection.ConnectionString)
                ADOCommand = New OleDbCommand
                With ADOCommand
                    .Connection = ADOConnection
                    .CommandText = "SELECT 1"
                    Try
                        ADOConnection.Open()
                        .ExecuteScalar()
                    Catch ex As Exception
                        MsgBox("Can not connect to server!" + vbNewLine + ex.Message, MsgBoxStyle.Critical)
                        TestConnection = False
                    Finally
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Close()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Dispose()
                        End If
                        If ADOCommand Is Nothing = False Then
                            ADOCommand.Dispose()
                        End If
                    End Try
                End With
        End Select
    End Function

    ''' <summary>
    ''' Execute Scalar
    ''' </summary>
    ''' <param name="SQL"></param>
    ''' <param name="NullValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function ExecScalar(ByVal SQL As String, Optional ByVal NullValue As String = "") As String
        ' Returns Nothing only when an exception was caught, NullValue when the query gave no row
        ' or a NULL first value, and otherwise that value as text. To separate failure from an
        ' empty result, test with Is Nothing, because VB's = treats Nothing and "" as equal.
        ExecScalar = Nothing

        ' The three branches below repeat the same result rules. A change to how values are
        ' converted or errors are reported has to be made in each branch to keep the providers
        ' consistent.
        Select Case CConnection.ServerType
            Case CConnection.EServerType.MySQL
                ' MySQL .net
                Dim MySQLConnection As MySqlConnection
                Dim MySQLCommand As MySqlCommand
                MySQLConnection = New MySqlConnection(CConnection.ConnectionString)
                MySQLCommand = New MySqlCommand
                Dim DataX As Object
                With MySQLCommand
                    Try
                        .CommandText = SQL
                        .Connection = MySQLConnection
                        MySQLConnection.Open()
                        ' ExecuteScalar reads only the first column of the first row, and extra
                        ' columns and rows are ignored. It gives Nothing when there is no row and
                        ' DBNull when that value is NULL, and the test below sends both to
                        ' NullValue.
                        DataX = .ExecuteScalar()
                        If DataX Is Nothing = False AndAlso IsDBNull(DataX) = False Then
                            ' CStr follows the current culture, so a decimal 1234.5 may come back
                            ' as "1234.5" or "1234,5" depending on the machine's regional
                            ' settings. Callers parsing the text must use the same culture.
                            ExecScalar = CStr(DataX)
                        Else
                            ExecScalar = NullValue
                        End If
                        DataX = Nothing
                    Catch ex As MySqlException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If MySQLCommand Is Nothing = False Then
                            ' Inside the With block, .Dispose refers to MySQLCommand, the same
                            ' object the other branches dispose by name.
                            .Dispose()
                        End If
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Close()
                        End If
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Dispose()
                        End If
                    End Try
                End With
            Case CConnection.EServerType.SQL2000, CConnection.EServerType.SQL2005
                Dim ADOConnection As SqlConnection
                Dim ADOCommand As SqlCommand
                ADOConnection = New SqlConnection(CConnection.ConnectionString)
                ADOCommand = New SqlCommand
                Dim DataX As Object
                With ADOCommand
                    Try
                        .CommandText = SQL
                        .Connection = ADOConnection
                        ADOConnection.Open()
                        DataX = .ExecuteScalar()
                        If DataX Is Nothing = False AndAlso IsDBNull(DataX) = False Then
                            ExecScalar = CStr(DataX)
                        Else
                            ExecScalar = NullValue
                        End If
                        DataX = Nothing
                    Catch ex As SqlException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If ADOCommand Is Nothing = False Then
                            ADOCommand.Dispose()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Close()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Dispose()
                        End If
                    End Try
                End With
            Case Else
                Dim ADOConnection As OleDbConnection
                Dim ADOCommand As OleDbCommand
                ADOConnection = New OleDbConnection(CConnection.ConnectionString)
                ADOCommand = New OleDbCommand
                Dim DataX As Object
                With ADOCommand
                    Try
                        .CommandText = SQL
                        .Connection = ADOConnection
                        ADOConnection.Open()
                        DataX = .ExecuteScalar()
                        If DataX Is Nothing = False AndAlso IsDBNull(DataX) = False Then
                            ExecScalar = CStr(DataX)
                        Else
                            ExecScalar = NullValue
                        End If
                        DataX = Nothing
                    Catch ex As OleDbException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If ADOCommand Is Nothing = False Then
                            ADOCommand.Dispose()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Close()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Dispose()
                        End If
                    End Try
                End With
        End Select

    End Function

    ''' <summary>
    ''' Execute Scalar with parameters
    ''' </summary>
    ''' <param name="Parameter"></param>
    ''' <param name="SQL"></param>
    ''' <param name="NullValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function ExecScalarWithParameter(ByVal Parameter As CTwoArraylist, ByVal SQL As String, Optional ByVal NullValue As String = "") As String
        ' Follows the same result rules as ExecScalar: Nothing on failure, and NullValue for no
        ' row or a NULL value. Here the values are bound as command parameters rather than written
        ' into the SQL text.
        ExecScalarWithParameter = Nothing
        Select Case CConnection.ServerType
            Case CConnection.EServerType.MySQL
                ' MySQL .net
                Dim MySQLConnection As MySqlConnection
                Dim MySQLCommand As MySqlCommand
                MySQLConnection = New MySqlConnection(CConnection.ConnectionString)
                MySQLCommand = New MySqlCommand
                Dim DataX As Object
                With MySQLCommand
                    Try
                        For I As Integer = 0 To Parameter.Count - 1
                            ' The name gets CConnection.ParameterSymbol in front, so the SQL text
                            ' must write placeholders with that prefix. With a symbol of "?" and
                            ' the name "ID", the bound parameter is "?ID" and the SQL must contain
                            ' ?ID.
                            .Parameters.Add(CConnection.ParameterSymbol & Parameter(I), Parameter.Item2(I))
                        Next
                        .CommandText = SQL
                        .Connection = MySQLConnection
                        MySQLConnection.Open()
                        DataX = .ExecuteScalar()
                        If DataX Is Nothing = False AndAlso IsDBNull(DataX) = False Then
                            ExecScalarWithParameter = CStr(DataX)
                        Else
                            ExecScalarWithParameter = NullValue
                        End If
                        DataX = Nothing
                    Catch ex As MySqlException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If MySQLCommand Is Nothing = False Then
                            MySQLCommand.Dispose()
                        End If
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Close()
                        End If
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Dispose()
                        End If
                    End Try
                End With
            Case CConnection.EServerType.SQL2000, CConnection.EServerType.SQL2005
                Dim ADOConnection As SqlConnection
                Dim ADOCommand As SqlCommand
                ADOConnection = New SqlConnection(CConnection.ConnectionString)
                ADOCommand = New SqlCommand
                Dim DataX As Object
                With ADOCommand
                    Try
                        For I As Integer = 0 To Parameter.Count - 1
                            ' SqlClient's AddWithValue infers the parameter type from the .NET
                            ' value, so a String binds as nvarchar. A value of Nothing counts as
                            ' not supplied, so pass DBNull.Value to send NULL.
                            .Parameters.AddWithValue(CConnection.ParameterSymbol & Parameter(I), Parameter.Item2(I))
                        Next
                        .CommandText = SQL
                        .Connection = ADOConnection
                        ADOConnection.Open()
                        DataX = .ExecuteScalar()
                        If DataX Is Nothing = False AndAlso IsDBNull(DataX) = False Then
                            ExecScalarWithParameter = CStr(DataX)
                        Else
                            ExecScalarWithParameter = NullValue
                        End If
                        DataX = Nothing
                    Catch ex As SqlException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If ADOCommand Is Nothing = False Then
                            ADOCommand.Dispose()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Close()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Dispose()
                        End If
                    End Try
                End With
            Case Else
                Dim ADOConnection As OleDbConnection
                Dim ADOCommand As OleDbCommand
                ADOConnection = New OleDbConnection(CConnection.ConnectionString)
                ADOCommand = New OleDbCommand
                Dim DataX As Object
                With ADOCommand
                    Try
                        For I As Integer = 0 To Parameter.Count - 1
                            ' OLE DB commands bind parameters by position, not by name. The pairs
                            ' must therefore be listed in the same order as their placeholders
                            ' appear in the SQL text, whatever names they carry.
                            .Parameters.AddWithValue(CConnection.ParameterSymbol & Parameter(I), Parameter.Item2(I))
                        Next
                        .CommandText = SQL
                        .Connection = ADOConnection
                        ADOConnection.Open()
                        DataX = .ExecuteScalar()
                        If DataX Is Nothing = False AndAlso IsDBNull(DataX) = False Then
                            ExecScalarWithParameter = CStr(DataX)
                        Else
                            ExecScalarWithParameter = NullValue
                        End If
                        DataX = Nothing
                    Catch ex As OleDbException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If ADOCommand Is Nothing = False Then
                            ADOCommand.Dispose()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Close()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Dispose()
                        End If
                    End Try
                End With
        End Select
    End Function

    ''' <summary>
    ''' Execute Adaper, Fill DATATABLE with DATA Adapter
    ''' </summary>
    ''' <param name="SQL"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Overloads Shared Function ExecDataAdapter(ByVal SQL As String, Optional ByRef IsSuccess As Boolean = False, Optional ByVal IsWithParameter As Boolean = False, Optional ByVal _
    Parameter As CTwoArraylist = Nothing) As DataTable
        ' On failure this returns an empty table with no columns. Check IsSuccess, not Rows.Count,
        ' to tell an error from a query that matched nothing. IsSuccess is ByRef and reset to
        ' False first, so an earlier True never survives a failed call.
        ExecDataAdapter = New DataTable
        IsSuccess = False
        Select Case CConnection.ServerType
            Case CConnection.EServerType.MySQL
                ' MySQL .net
                Dim MySQLConnection As MySqlConnection
                Dim MySQLCommand As MySqlCommand
                MySQLConnection = New MySqlConnection(CConnection.ConnectionString)
                MySQLCommand = New MySqlCommand
                With MySQLCommand
                    Try
                        ' If Parameterized Processed
                        If IsWithParameter = True AndAlso Parameter Is Nothing = False Then
                            For I As Integer = 0 To Parameter.Count - 1
                                .Parameters.Add(CConnection.ParameterSymbol & Parameter(I), Parameter.Item2(I))
                            Next
                        End If

                        .CommandText = SQL
                        .Connection = MySQLConnection
                        MySQLConnection.Open()

                        ' Declare Adapter
                        Dim DtpX As New MySqlDataAdapter(MySQLCommand)
                        ' The connection is already open, so Fill leaves it open after reading and
                        ' the Finally block closes it. Fill creates the columns from the result
                        ' and appends one row per record.
                        DtpX.Fill(ExecDataAdapter)
                        DtpX.Dispose()
                        IsSuccess = True
                    Catch ex As MySqlException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If MySQLCommand Is Nothing = False Then
                            MySQLCommand.Dispose()
                        End If
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Close()
                        End If
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Dispose()
                        End If
                    End Try
                End With
            Case CConnection.EServerType.SQL2000, CConnection.EServerType.SQL2005
                ' All SQL Server ADO.net
                Dim ADOConnection As SqlConnection
                Dim ADOCommand As SqlCommand
                ADOConnection = New SqlConnection(CConnection.ConnectionString)
                ADOCommand = New SqlCommand
                With ADOCommand
                    Try
                        If IsWithParameter = True AndAlso Parameter Is Nothing = False Then
                            For I As Integer = 0 To Parameter.Count - 1
                                .Parameters.AddWithValue(CConnection.ParameterSymbol & Parameter(I), Parameter.Item2(I))
                            Next
                        End If

                        .CommandText = SQL
                        .Connection = ADOConnection
                        ADOConnection.Open()

                        ' Declare Adapter
                        Dim DtpX As New SqlDataAdapter(ADOCommand)
                        DtpX.Fill(ExecDataAdapter)
                        DtpX.Dispose()
                        IsSuccess = True
                    Catch ex As SqlException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If ADOCommand Is Nothing = False Then
                            ADOCommand.Dispose()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Close()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Dispose()
                        End If
                    End Try
                End With
            Case Else
                Dim ADOConnection As OleDbConnection
                Dim ADOCommand As OleDbCommand
                ADOConnection = New OleDbConnection(CConnection.ConnectionString)
                ADOCommand = New OleDbCommand
                With ADOCommand
                    Try
                        ' If Parameterized Processed
                        If IsWithParameter = True AndAlso Parameter Is Nothing = False Then
                            For I As Integer = 0 To Parameter.Count - 1
                                .Parameters.AddWithValue(CConnection.ParameterSymbol & Parameter(I), Parameter.Item2(I))
                            Next
                        End If

                        .CommandText = SQL
                        .Connection = ADOConnection
                        ADOConnection.Open()

                        ' Declare Adapter
                        Dim DtpX As New OleDbDataAdapter(ADOCommand)
                        DtpX.Fill(ExecDataAdapter)
                        DtpX.Dispose()
                        IsSuccess = True
                    Catch ex As OleDbException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If ADOCommand Is Nothing = False Then
                            ADOCommand.Dispose()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Close()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Dispose()
                        End If
                    End Try
                End With
        End Select
    End Function

    ''' <summary>
    ''' Execute Reader , Fill DATATABLE with DATAREADER
    ''' </summary>
    ''' <param name="SQL"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Overloads Shared Function ExecDataReader(ByVal SQL As String) As DataTable
        ' Builds the table by hand from a data reader instead of an adapter: columns come from the
        ' reader's names and .NET types, then each record is copied value by value. On failure the
        ' returned table holds whatever was copied before the error, possibly only columns, and no
        ' flag tells the caller.
        ExecDataReader = New DataTable
        Select Case CConnection.ServerType
            Case CConnection.EServerType.MySQL
                ' MySQL .net
                Dim MySQLConnection As MySqlConnection
                Dim MySQLCommand As MySqlCommand
                MySQLConnection = New MySqlConnection(CConnection.ConnectionString)
                MySQLCommand = New MySqlCommand
                With MySQLCommand
                    Try
                        .CommandText = SQL
                        .Connection = MySQLConnection
                        MySQLConnection.Open()

                        ' Declare DataTable and Reader
                        Dim iFieldCount As Integer
                        Dim DtrX As MySqlDataReader
                        Dim DtrRow As DataRow

                        ' For a statement that returns no result set, FieldCount is 0 and Read
                        ' returns False, so the table ends with no columns and no rows.
                        DtrX = .ExecuteReader

                        ' The Fields TO DataTable Fields 
                        iFieldCount = DtrX.FieldCount
                        For I As Integer = 0 To iFieldCount - 1
                            ' Columns.Add rejects a second column with the same name. A query
                            ' returning two columns both named ID, for example from a join without
                            ' aliases, therefore throws here and the caller gets a table with no
                            ' rows.
                            ExecDataReader.Columns.Add(DtrX.GetName(I), DtrX.GetFieldType(I))
                        Next

                        ' The Datas TO DataTable Datas
                        While DtrX.Read
                            DtrRow = ExecDataReader.NewRow                    ' Create A New DataRow
                            For I As Integer = 0 To iFieldCount - 1
                                ' GetValue returns DBNull for a NULL value and the DataRow stores
                                ' it as is, so callers must test with IsDBNull rather than Is
                                ' Nothing.
                                DtrRow(I) = DtrX.GetValue(I)                ' Assign Value to New DataRow From DataReader Current Record
                            Next
                            ExecDataReader.Rows.Add(DtrRow)
                        End While

                        ' The reader is closed explicitly after the last record is copied; the
                        ' Finally block then releases the command and connection.
                        DtrX.Close()

                    Catch ex As MySqlException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If MySQLCommand Is Nothing = False Then
                            MySQLCommand.Dispose()
                        End If
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Close()
                        End If
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Dispose()
                        End If
                    End Try
                End With
            Case CConnection.EServerType.SQL2000, CConnection.EServerType.SQL2005

                Dim ADOConnection As SqlConnection
                Dim ADOCommand As SqlCommand
                ADOConnection = New SqlConnection(CConnection.ConnectionString)
                ADOCommand = New SqlCommand
                With ADOCommand
                    Try
                        .CommandText = SQL
                        .Connection = ADOConnection
                        ADOConnection.Open()

                        ' Declare DataTable and Reader
                        Dim iFieldCount As Integer
                        Dim DtrX As SqlDataReader
                        Dim DtrRow As DataRow

                        DtrX = .ExecuteReader

                        ' The Fields TO DataTable Fields 
                        iFieldCount = DtrX.FieldCount
                        For I As Integer = 0 To iFieldCount - 1
                            ExecDataReader.Columns.Add(DtrX.GetName(I), DtrX.GetFieldType(I))
                        Next

                        ' The Datas TO DataTable Datas
                        While DtrX.Read
                            DtrRow = ExecDataReader.NewRow                    ' Create A New DataRow
                            For I As Integer = 0 To iFieldCount - 1
                                DtrRow(I) = DtrX.GetValue(I)                ' Assign Value to New DataRow From DataReader Current Record
                            Next
                            ExecDataReader.Rows.Add(DtrRow)
                        End While
                        DtrX.Close()
                    Catch ex As SqlException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If ADOCommand Is Nothing = False Then
                            ADOCommand.Dispose()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Close()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Dispose()
                        End If
                    End Try
                End With
            Case Else
                Dim ADOConnection As OleDbConnection
                Dim ADOCommand As OleDbCommand
                ADOConnection = New OleDbConnection(CConnection.ConnectionString)
                ADOCommand = New OleDbCommand
                With ADOCommand
                    Try
                        .CommandText = SQL
                        .Connection = ADOConnection
                        ADOConnection.Open()

                        ' Declare DataTable and Reader
                        Dim iFieldCount As Integer
                        Dim DtrX As OleDbDataReader
                        Dim DtrRow As DataRow

                        DtrX = .ExecuteReader

                        ' The Fields TO DataTable Fields 
                        iFieldCount = DtrX.FieldCount
                        For I As Integer = 0 To iFieldCount - 1
                            ExecDataReader.Columns.Add(DtrX.GetName(I), DtrX.GetFieldType(I))
                        Next

                        ' The Datas TO DataTable Datas
                        While DtrX.Read
                            DtrRow = ExecDataReader.NewRow                    ' Create A New DataRow
                            For I As Integer = 0 To iFieldCount - 1
                                DtrRow(I) = DtrX.GetValue(I)                ' Assign Value to New DataRow From DataReader Current Record
                            Next
                            ExecDataReader.Rows.Add(DtrRow)
                        End While
                        DtrX.Close()
                    Catch ex As OleDbException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If ADOCommand Is Nothing = False Then
                            ADOCommand.Dispose()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Close()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Dispose()
                        End If
                    End Try
                End With
        End Select
    End Function

    ''' <summary>
    ''' Execute Reader, Fill HASHTABLE with DATAREADER
    ''' </summary>
    ''' <param name="SQL"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' 1st Field should be ID as KEY
    ''' 2nd Field should be Content as VALUE
    ''' </remarks>
    Overloads Shared Function ExecDataReaderHT(ByVal SQL As String) As Hashtable
        ' Maps the first column of each record to its second column. Keys keep the .NET type the
        ' reader returns, so a key read as Int64 is not found by a lookup with the Integer 1.
        ' Callers must look up with the provider's type.
        ExecDataReaderHT = New Hashtable
        Select Case CConnection.ServerType
            Case CConnection.EServerType.MySQL
                ' MySQL .net
                Dim MySQLConnection As MySqlConnection
                Dim MySQLCommand As MySqlCommand
                MySQLConnection = New MySqlConnection(CConnection.ConnectionString)
                MySQLCommand = New MySqlCommand
                With MySQLCommand
                    Try
                        .CommandText = SQL
                        .Connection = MySQLConnection
                        MySQLConnection.Open()

                        ' Declare Reader
                        Dim DtrX As MySqlDataReader
                        DtrX = .ExecuteReader

                        While DtrX.Read
                            ' Only the first record for a key is kept, and later duplicates are
                            ' skipped instead of making Add throw. Records (1,"A"), (1,"B") and
                            ' (2,"C") give 1 to "A" and 2 to "C". A NULL value is stored as
                            ' DBNull, which is not Nothing, so it still blocks later records for
                            ' that key.
                            If ExecDataReaderHT.Item(DtrX.GetValue(0)) Is Nothing = True Then
                                ' The query must return at least two columns. With only one,
                                ' GetValue(1) throws on the first record, the message shows, and
                                ' the caller receives an empty Hashtable.
                                ExecDataReaderHT.Add(DtrX.GetValue(0), DtrX.GetValue(1))
                            End If
                        End While

                        DtrX.Close()

                    Catch ex As MySqlException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If MySQLCommand Is Nothing = False Then
                            MySQLCommand.Dispose()
                        End If
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Close()
                        End If
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Dispose()
                        End If
                    End Try
                End With
            Case CConnection.EServerType.SQL2000, CConnection.EServerType.SQL2005
                Dim ADOConnection As SqlConnection
                Dim ADOCommand As SqlCommand
                ADOConnection = New SqlConnection(CConnection.ConnectionString)
                ADOCommand = New SqlCommand
                With ADOCommand
                    Try
                        .CommandText = SQL
                        .Connection = ADOConnection
                        ADOConnection.Open()
                        Dim DtrX As SqlDataReader
                        DtrX = .ExecuteReader

                        While DtrX.Read
                            If ExecDataReaderHT.Item(DtrX.GetValue(0)) Is Nothing = True Then
                                ExecDataReaderHT.Add(DtrX.GetValue(0), DtrX.GetValue(1))
                            End If
                        End While
                        DtrX.Close()
                    Catch ex As SqlException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If ADOCommand Is Nothing = False Then
                            ADOCommand.Dispose()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Close()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Dispose()
                        End If
                    End Try
                End With
            Case Else
                Dim ADOConnection As OleDbConnection
                Dim ADOCommand As OleDbCommand
                ADOConnection = New OleDbConnection(CConnection.ConnectionString)
                ADOCommand = New OleDbCommand
                With ADOCommand
                    Try
                        .CommandText = SQL
                        .Connection = ADOConnection
                        ADOConnection.Open()
                        Dim DtrX As OleDbDataReader
                        DtrX = .ExecuteReader

                        While DtrX.Read
                            If ExecDataReaderHT.Item(DtrX.GetValue(0)) Is Nothing = True Then
                                ExecDataReaderHT.Add(DtrX.GetValue(0), DtrX.GetValue(1))
                            End If
                        End While
                        DtrX.Close()
                    Catch ex As OleDbException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If ADOCommand Is Nothing = False Then
                            ADOCommand.Dispose()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Close()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Dispose()
                        End If
                    End Try
                End With
        End Select
    End Function

    ''' <summary>
    ''' Execute command as Query String
    ''' </summary>
    ''' <param name="SQL"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function ExecNonQuery(ByVal SQL As String) As Boolean
        ' Returns True once the statement has run, whether it changed no rows or many. The
        ' affected-row count from ExecuteNonQuery is discarded, so an UPDATE whose WHERE matched
        ' nothing still reports True.
        ExecNonQuery = False
        Select Case CConnection.ServerType
            Case CConnection.EServerType.MySQL
                ' MySQL .net
                Dim MySQLConnection As MySqlConnection
                Dim MySQLCommand As MySqlCommand
                MySQLConnection = New MySqlConnection(CConnection.ConnectionString)
                MySQLCommand = New MySqlCommand
                With MySQLCommand
                    Try
                        .CommandText = SQL
                        .Connection = MySQLConnection
                        MySQLConnection.Open()
                        ' No transaction is started, and each call uses its own connection.
                        ' Statements sent through separate calls are therefore committed one by
                        ' one and cannot be rolled back together.
                        .ExecuteNonQuery()
                        ExecNonQuery = True
                    Catch ex As MySqlException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If MySQLCommand Is Nothing = False Then
                            MySQLCommand.Dispose()
                        End If
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Close()
                        End If
                        If MySQLConnection Is Nothing = False Then
                            MySQLConnection.Dispose()
                        End If
                    End Try
                End With
            Case CConnection.EServerType.SQL2000, CConnection.EServerType.SQL2005
                Dim ADOConnection As SqlConnection
                Dim ADOCommand As SqlCommand
                ADOConnection = New SqlConnection(CConnection.ConnectionString)
                ADOCommand = New SqlCommand
                With ADOCommand
                    Try
                        .CommandText = SQL
                        .Connection = ADOConnection
                        ADOConnection.Open()
                        .ExecuteNonQuery()
                        ExecNonQuery = True
                    Catch ex As SqlException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If ADOCommand Is Nothing = False Then
                            ADOCommand.Dispose()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Close()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Dispose()
                        End If
                    End Try
                End With
            Case Else
                Dim ADOConnection As OleDbConnection
                Dim ADOCommand As OleDbCommand
                ADOConnection = New OleDbConnection(CConnection.ConnectionString)
                ADOCommand = New OleDbCommand
                With ADOCommand
                    Try
                        .CommandText = SQL
                        .Connection = ADOConnection
                        ADOConnection.Open()
                        .ExecuteNonQuery()
                        ExecNonQuery = True
                    Catch ex As OleDbException
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    Finally
                        If ADOCommand Is Nothing = False Then
                            ADOCommand.Dispose()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Close()
                        End If
                        If ADOConnection Is Nothing = False Then
                            ADOConnection.Dispose()
                        End If
                    End Try
                End With
        End Select
    End Function

    ''' <summary>
    ''' Builds, without running it, a command for the configured provider that inserts or updates
    ''' TableName from the field names and values in FieldValues. The return type is Object and the
    ''' parameter calls are late bound, so ServerType decides the command type at run time and the
    ''' caller assigns it to a typed variable.
    ''' </summary>
    Private Shared Function GenerateSQLInsertCommand(ByVal TableName As String, ByVal FieldValues As CTwoArraylist, ByVal InsertOrUpdate As CCommand.InsertOrUpdate, Optional ByVal SQLWhere As String = "", Optional ByVal IsSupportAddWithValue As Boolean = True) As Object
        GenerateSQLInsertCommand = Nothing
        Dim I As Integer
        Select Case CConnection.ServerType
            Case CConnection.EServerType.MySQL
                ' The command is created empty. Its connection is attached by ExecInsertOrUpdate
                ' after it returns.
                GenerateSQLInsertCommand = New MySqlCommand
            Case CConnection.EServerType.SQL2000, CConnection.EServerType.SQL2005
                GenerateSQLInsertCommand = New SqlCommand
            Case Else
                GenerateSQLInsertCommand = New OleDbCommand
        End Select

        Select Case InsertOrUpdate
            Case CCommand.InsertOrUpdate.Insert
                Dim InsertFields As String = Nothing
                Dim InsertValues As String = Nothing
                For I = 0 To FieldValues.Count - 1
                    ' Each field name is followed by a comma in both lists. Names go into the SQL
                    ' text exactly as given, so they must be valid column identifiers for the
                    ' target database.
                    InsertFields = InsertFields & FieldValues(I) & ","
                    InsertValues = InsertValues & CConnection.ParameterSymbol & FieldValues(I) & ","
                    If IsSupportAddWithValue = True Then
                        ' The parameter name carries ParameterSymbol so it matches the placeholder
                        ' text built the line before. For OLE DB the order of FieldValues is what
                        ' actually pairs values with columns.
                        GenerateSQLInsertCommand.Parameters.AddWithValue(CConnection.ParameterSymbol & FieldValues(I), FieldValues.Item2(I))
                    Else
                        GenerateSQLInsertCommand.Parameters.Add(CConnection.ParameterSymbol & FieldValues(I), FieldValues.Item2(I))
                    End If
                Next
                ' Strips the trailing comma. With fields Name and Age and a symbol of "@", the
                ' lists become "Name,Age" and "@Name,@Age", giving INSERT INTO T(Name,Age) VALUES
                ' (@Name,@Age). With no fields both strings stay Nothing and the text becomes
                ' INSERT INTO T() VALUES ().
                If I > 0 Then
                    InsertFields = InsertFields.Remove(InsertFields.Length - 1, 1)
                    InsertValues = InsertValues.Remove(InsertValues.Length - 1, 1)
                End If
                GenerateSQLInsertCommand.CommandText = "INSERT INTO " & TableName & "(" & InsertFields & ") VALUES (" & InsertValues & ")"
            Case CCommand.InsertOrUpdate.Update
                Dim UpdateField As String = Nothing
                For I = 0 To FieldValues.Count - 1
                    ' Each entry becomes name, equals sign, placeholder and comma, such as "Age =
                    ' @Age,", so two fields give "Name = @Name,Age = @Age," before trimming.
                    UpdateField = UpdateField & FieldValues(I) & " = " & CConnection.ParameterSymbol & FieldValues(I) & ","
                    If IsSupportAddWithValue = True Then
                        GenerateSQLInsertCommand.Parameters.AddWithValue(FieldValues(I), FieldValues.Item2(I))
                    Else
                        GenerateSQLInsertCommand.Parameters.Add(FieldValues(I), FieldValues.Item2(I))
                    End If
                Next
                If I > 0 Then
                    UpdateField = UpdateField.Remove(UpdateField.Length - 1, 1)
                End If
                ' SQLWhere is appended with nothing in between, so it must start with a space and
                ' the WHERE keyword, such as " WHERE ID = 5". With the default empty string the
                ' UPDATE has no condition and changes every row of the table.
                GenerateSQLInsertCommand.CommandText = "UPDATE " & TableName & " SET " & UpdateField & SQLWhere
        End Select
    End Function

    ''' <summary>
    ''' For Insert OR Update with parameter as array
    ''' </summary>
    ''' <param name="TableName"></param>
    ''' <param name="FieldValues"></param>
    ''' <param name="InsertOrUpdate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Overloads Shared Function ExecInsertOrUpdate(ByVal TableName As String, ByVal FieldValues As CTwoArraylist, ByVal InsertOrUpdate As CCommand.InsertOrUpdate, Optional ByVal SQLWhere As String = "") As Boolean
        ' Runs the command from GenerateSQLInsertCommand on a new connection. It returns True once
        ' ExecuteNonQuery completes, and after a failure it shows a message and returns False.
        ExecInsertOrUpdate = False
        ' Never changed in this method, so the generator binds every parameter with AddWithValue
        ' whatever the provider.
        Dim IsSupportAddWithValue As Boolean = True

        Select Case CConnection.ServerType
            Case CConnection.EServerType.MySQL
                ' MySQL .net
                Dim MySQLConnection As MySqlConnection
                Dim MySQLCommand As MySqlCommand
                MySQLConnection = New MySqlConnection(CConnection.ConnectionString)
                MySQLCommand = New MySqlCommand
                Try
                    ' Replaces the command created just above with the generated one. The
                    ' generator reads CConnection.ServerType again, so in this branch it returns a
                    ' MySqlCommand.
                    MySQLCommand = GenerateSQLInsertCommand(TableName, FieldValues, InsertOrUpdate, SQLWhere, IsSupportAddWithValue)
                    MySQLCommand.Connection = MySQLConnection
                    MySQLConnection.Open()
                    MySQLCommand.ExecuteNonQuery()
                    ExecInsertOrUpdate = True
                Catch ex As OleDbException
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                Finally
                    If MySQLCommand Is Nothing = False Then
                        MySQLCommand.Dispose()
                    End If
                    If MySQLConnection Is Nothing = False Then
                        MySQLConnection.Close()
                    End If
                    If MySQLConnection Is Nothing = False Then
                        MySQLConnection.Dispose()
                    End If
                End Try
            Case CConnection.EServerType.SQL2000, CConnection.EServerType.SQL2005
                ' => Generate SQL Connection
                Dim ADOConnection As SqlConnection
                Dim ADOCommand As SqlCommand
                ADOConnection = New SqlConnection(CConnection.ConnectionString)
                ADOCommand = New SqlCommand
                Try
                    ADOCommand = GenerateSQLInsertCommand(TableName, FieldValues, InsertOrUpdate, SQLWhere, IsSupportAddWithValue)
                    ADOCommand.Connection = ADOConnection
                    ADOConnection.Open()
                    ADOCommand.ExecuteNonQuery()
                    ExecInsertOrUpdate = True
                Catch ex As SqlException
                    ' SQL Server error number 2627 gets an extra leading line in front of the
                    ' provider's own text. Every other SqlException shows only the provider
                    ' message.
                    If ex.Number = 2627 Then
                        MsgBox("ID Sudah ada" + vbCrLf + vbCrLf + ex.Message, MsgBoxStyle.Critical)
                    Else
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                Finally
                    If ADOCommand Is Nothing = False Then
                        ADOCommand.Dispose()
                    End If
                    If ADOConnection Is Nothing = False Then
                        ADOConnection.Close()
                    End If
                    If ADOConnection Is Nothing = False Then
                        ADOConnection.Dispose()
                    End If
                End Try
            Case Else
                Dim ADOConnection As OleDbConnection
                Dim ADOCommand As OleDbCommand
                ADOConnection = New OleDbConnection(CConnection.ConnectionString)
                ADOCommand = New OleDbCommand
                Try
                    ' For OLE DB the parameter names are not used for binding. The order of
                    ' FieldValues, which is also the order of the placeholders the generator
                    ' wrote, matches each value to its column.
                    ADOCommand = GenerateSQLInsertCommand(TableName, FieldValues, InsertOrUpdate, SQLWhere, IsSupportAddWithValue)
                    ADOCommand.Connection = ADOConnection
                    ADOConnection.Open()
                    ADOCommand.ExecuteNonQuery()
                    ExecInsertOrUpdate = True
                Catch ex As OleDbException
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                Finally
                    If ADOCommand Is Nothing = False Then
                        ADOCommand.Dispose()
                    End If
                    If ADOConnection Is Nothing = False Then
                        ADOConnection.Close()
                    End If
                    If ADOConnection Is Nothing = False Then
                        ADOConnection.Dispose()
                    End If
                End Try
        End Select
    End Function

    ''' <summary>
    ''' A connection of the provider that CConnection.ServerType picks, as in the other members.
    ''' </summary>
    Private Shared Function NewConnection(ByVal ConnectionString As String) As Common.DbConnection
        ' Returns the connection typed as Common.DbConnection, so callers can create commands and
        ' readers through the base classes without their own provider switch.
        Select Case CConnection.ServerType
            Case CConnection.EServerType.MySQL
                Return New MySqlConnection(ConnectionString)
            Case CConnection.EServerType.SQL2000, CConnection.EServerType.SQL2005
                Return New SqlConnection(ConnectionString)
            Case Else
                Return New OleDbConnection(ConnectionString)
        End Select
    End Function

    ''' <summary>
    ''' Untuk baca BLOB data ke BYTE array from ADODB BLOB / OLEObjecdt BLOB
    ''' </summary>
    ''' <param name="SqlSelectQuery"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Overloads Shared Function BlobToByte(ByVal SqlSelectQuery As String) As Byte()
        ' Se puede cambiar la cadena de conexión, uso de otros proveedores
        Dim sConexion As String = CConnection.ConnectionString
        ' Reads the first column of the first record as one byte array. The result is Nothing when
        ' the query has no record and after any error, including a NULL or non-binary first value,
        ' which DirectCast rejects.
        Dim oConexion As Common.DbConnection = NewConnection(sConexion)

        ' Objeto Comando para leer los datos
        ', nuevamente el provider es el responsable del formato 
        ' de texto SQL
        Dim oComando As Common.DbCommand = oConexion.CreateCommand()
        oComando.CommandText = SqlSelectQuery

        BlobToByte = Nothing

        Try
            oConexion.Open()

            ' SequentialAccess streams large values instead of buffering the whole row, but then
            ' columns must be read in order. That holds here because only column 0 is read.
            Dim oReader As Common.DbDataReader = oComando.ExecuteReader(CommandBehavior.SequentialAccess)
            If oReader.Read() Then
                ' The indexer still returns the full value as a single array, so the whole BLOB is
                ' held in memory at once.
                BlobToByte = DirectCast(oReader(0), Byte())
            End If
            oReader.Close()
            ' The command and connection are released again in Finally. Disposing or closing them
            ' a second time has no further effect.
            oComando.Dispose()
            oConexion.Close()
        Catch ex As Exception
            BlobToByte = Nothing
            ' Aquí la gestión de errores
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            If oComando Is Nothing = False Then
                oComando.Dispose()
            End If
            If oConexion Is Nothing = False Then
                oConexion.Close()
            End If
            If oConexion Is Nothing = False Then
                oConexion.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Untuk baca BLOB data ke FILE from ADODB BLOB / OLEObjecdt BLOB
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Overloads Shared Function BlobToFile(ByVal SqlSelectQuery As String, ByVal FileName As String) As Boolean
        ' True means the query ran and, if it returned a record, that record's first column was
        ' written to FileName. A query with no record also gives True but writes no file, so
        ' callers check File.Exists as IsTextExistFromBlob does.
        BlobToFile = False
        Select Case CConnection.ServerType
            Case CConnection.EServerType.MySQL
                ' MySQL .net do not support BLOB OBJECT generally 
                Dim MySQLConnection As MySqlConnection
                Dim MySQLCommand As MySqlCommand
                MySQLConnection = New MySqlConnection(CConnection.ConnectionString)
                ' Passing the SQL and connection to the constructor sets both at once, in place of
                ' the With blocks the other members use.
                MySQLCommand = New MySqlCommand(SqlSelectQuery, MySQLConnection)

                Dim MySQLByteArray() As Byte = Nothing

                Try
                    MySQLConnection.Open()

                    Dim MySQLDataReader As MySqlDataReader = MySQLCommand.ExecuteReader(CommandBehavior.SequentialAccess)
                    If MySQLDataReader.Read() Then
                        ' FileMode.CreateNew throws when FileName already exists, so the caller
                        ' must pass an unused path. That exception is caught below and the result
                        ' stays False.
                        MySQLByteArray = DirectCast(MySQLDataReader(0), Byte())

                        ' Create File 
                        Dim fs As New FileStream(FileName, FileMode.CreateNew, FileAccess.Write)
                        fs.Write(MySQLByteArray, 0, MySQLByteArray.Length)
                        fs.Close()
                    End If
                    MySQLDataReader.Close()
                    MySQLCommand.Dispose()
                    MySQLConnection.Close()
                    BlobToFile = True
                Catch ex As Exception
                    ' Clearing the array only drops the local copy. A file already created before
                    ' the failure stays on disk, and a later call with the same FileName will fail
                    ' on CreateNew.
                    MySQLByteArray = Nothing
                    ' Aquí la gestión de errores
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                Finally
                    If MySQLCommand Is Nothing = False Then
                        MySQLCommand.Dispose()
                    End If
                    If MySQLConnection Is Nothing = False Then
                        MySQLConnection.Close()
                    End If
                    If MySQLConnection Is Nothing = False Then
                        MySQLConnection.Dispose()
                    End If
                End Try
            Case CConnection.EServerType.SQL2000, CConnection.EServerType.SQL2005

                Dim sqlConnection As SqlConnection
                Dim sqlCommand As SqlCommand
                sqlConnection = New SqlConnection(CConnection.ConnectionString)
                sqlCommand = New SqlCommand(SqlSelectQuery, sqlConnection)

                Dim sqlByteArray() As Byte = Nothing

                Try
                    sqlConnection.Open()

                    Dim sqlReader As SqlDataReader = sqlCommand.ExecuteReader(CommandBehavior.SequentialAccess)
                    If sqlReader.Read() Then
                        ' A NULL value fails the cast before the file is opened, so no file is
                        ' created and the result is False.
                        sqlByteArray = DirectCast(sqlReader(0), Byte())

                        ' Create File 
                        Dim fs As New FileStream(FileName, FileMode.CreateNew, FileAccess.Write)
                        fs.Write(sqlByteArray, 0, sqlByteArray.Length)
                        fs.Close()
                    End If

                    sqlReader.Close()
                    sqlCommand.Dispose()
                    sqlConnection.Close()
                    BlobToFile = True
                Catch ex As Exception
                    sqlByteArray = Nothing
                    ' Aquí la gestión de errores
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                Finally
                    If sqlCommand Is Nothing = False Then
                        sqlCommand.Dispose()
                    End If
                    If sqlConnection Is Nothing = False Then
                        sqlConnection.Close()
                    End If
                    If sqlConnection Is Nothing = False Then
                        sqlConnection.Dispose()
                    End If
                End Try
            Case Else
                ' All OLEDB 

                Dim OLEDBConnection As OleDbConnection
                Dim OLEDBCommand As OleDbCommand
                OLEDBConnection = New OleDbConnection(CConnection.ConnectionString)
                OLEDBCommand = New OleDbCommand(SqlSelectQuery, OLEDBConnection)

                Dim OLEDBByteArray() As Byte = Nothing

                Try
                    OLEDBConnection.Open()

                    Dim OLEDBReader As OleDbDataReader = OLEDBCommand.ExecuteReader(CommandBehavior.SequentialAccess)
                    If OLEDBReader.Read() Then
                        ' The column's bytes are written unchanged, so the file holds exactly what
                        ' is stored in the first column of the record.
                        OLEDBByteArray = DirectCast(OLEDBReader(0), Byte())

                        ' Create File 
                        Dim fs As New FileStream(FileName, FileMode.CreateNew, FileAccess.Write)
                        fs.Write(OLEDBByteArray, 0, OLEDBByteArray.Length)
                        fs.Close()
                    End If

                    OLEDBReader.Close()
                    OLEDBCommand.Dispose()
                    OLEDBConnection.Close()
                    BlobToFile = True
                Catch ex As Exception
                    OLEDBByteArray = Nothing
                    ' Aquí la gestión de errores
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                Finally
                    If OLEDBCommand Is Nothing = False Then
                        OLEDBCommand.Dispose()
                    End If
                    If OLEDBConnection Is Nothing = False Then
                        OLEDBConnection.Close()
                    End If
                    If OLEDBConnection Is Nothing = False Then
                        OLEDBConnection.Dispose()
                    End If
                End Try

        End Select

    End Function

    ''' <summary>
    ''' Untuk baca BLOB data ke GAMBAR from ADODB BLOB / OLEObjecdt BLOB
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Overloads Shared Function BlobToImage(ByVal SqlSelectQuery As String, ByVal FileName As String) As Image
        ' Writes the BLOB to FileName and loads it as an Image. It returns Nothing when no record
        ' is found or any step fails, including a path that already exists or bytes that are not a
        ' valid image.
        BlobToImage = Nothing
        Select Case CConnection.ServerType
            Case CConnection.EServerType.MySQL
                ' MySQL .net do not support BLOB OBJECT generally 
                Dim MySQLConnection As MySqlConnection
                Dim MySQLCommand As MySqlCommand
                MySQLConnection = New MySqlConnection(CConnection.ConnectionString)
                MySQLCommand = New MySqlCommand(SqlSelectQuery, MySQLConnection)

                Dim MySQLByteArray() As Byte = Nothing
                Dim MySQLImage As Image = Nothing

                Try
                    MySQLConnection.Open()

                    Dim MySQLDataReader As MySqlDataReader = MySQLCommand.ExecuteReader(CommandBehavior.SequentialAccess)
                    If MySQLDataReader.Read() Then

                        MySQLByteArray = DirectCast(MySQLDataReader(0), Byte())
                        ' Create File 
                        Dim fs As New FileStream(FileName, FileMode.CreateNew, FileAccess.Write)
                        fs.Write(MySQLByteArray, 0, MySQLByteArray.Length)
                        fs.Close()
                        ' Image.FromFile keeps the file open while the Image lives, so FileName
                        ' cannot be deleted or rewritten until the caller disposes the returned
                        ' image.
                        MySQLImage = Image.FromFile(FileName)
                    End If
                    MySQLDataReader.Close()
                    MySQLCommand.Dispose()
                    MySQLConnection.Close()
                Catch ex As Exception
                    ' A failure after the file was written, such as invalid image data rejected by
                    ' Image.FromFile, leaves the file in place. Reusing that FileName on the next
                    ' call then fails on CreateNew.
                    MySQLByteArray = Nothing
                    ' Aquí la gestión de errores
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                Finally
                    If MySQLCommand Is Nothing = False Then
                        MySQLCommand.Dispose()
                    End If
                    If MySQLConnection Is Nothing = False Then
                        MySQLConnection.Close()
                    End If
                    If MySQLConnection Is Nothing = False Then
                        MySQLConnection.Dispose()
                    End If
                End Try
                Return MySQLImage
            Case CConnection.EServerType.SQL2000, CConnection.EServerType.SQL2005

                Dim sqlConnection As SqlConnection
                Dim sqlCommand As SqlCommand
                sqlConnection = New SqlConnection(CConnection.ConnectionString)
                sqlCommand = New SqlCommand(SqlSelectQuery, sqlConnection)

                Dim sqlByteArray() As Byte = Nothing
                Dim sqlImage As Image = Nothing

                Try
                    sqlConnection.Open()

                    Dim sqlReader As SqlDataReader = sqlCommand.ExecuteReader(CommandBehavior.SequentialAccess)
                    If sqlReader.Read() Then

                        sqlByteArray = DirectCast(sqlReader(0), Byte())
                        ' Create File 
                        Dim fs As New FileStream(FileName, FileMode.CreateNew, FileAccess.Write)
                        fs.Write(sqlByteArray, 0, sqlByteArray.Length)
                        fs.Close()
                        sqlImage = Image.FromFile(FileName)
                    End If
                    sqlReader.Close()
                    sqlCommand.Dispose()
                    sqlConnection.Close()
                Catch ex As Exception
                    sqlByteArray = Nothing
                    ' Aquí la gestión de errores
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                Finally
                    If sqlCommand Is Nothing = False Then
                        sqlCommand.Dispose()
                    End If
                    If sqlConnection Is Nothing = False Then
                        sqlConnection.Close()
                    End If
                    If sqlConnection Is Nothing = False Then
                        sqlConnection.Dispose()
                    End If
                End Try
                Return sqlImage
            Case Else
                ' All OLEDB 

                Dim OLEDBConnection As OleDbConnection
                Dim OLEDBCommand As OleDbCommand
                OLEDBConnection = New OleDbConnection(CConnection.ConnectionString)
                OLEDBCommand = New OleDbCommand(SqlSelectQuery, OLEDBConnection)

                Dim OLEDBByteArray() As Byte = Nothing
                Dim OLEDBImage As Image = Nothing

                Try
                    OLEDBConnection.Open()

                    ' Create Datareader 
                    Dim OLEDBDataReader As OleDbDataReader = OLEDBCommand.ExecuteReader(CommandBehavior.SequentialAccess)
                    If OLEDBDataReader.Read() Then

                        ' THE IMAGES 
                        OLEDBByteArray = DirectCast(OLEDBDataReader(0), Byte())
                        ' Create File 
                        Dim fs As New FileStream(FileName, FileMode.CreateNew, FileAccess.Write)
                        fs.Write(OLEDBByteArray, 0, OLEDBByteArray.Length)
                        fs.Close()
                        OLEDBImage = Image.FromFile(FileName)
                    End If
                    OLEDBDataReader.Close()
                    OLEDBCommand.Dispose()
                    OLEDBConnection.Close()
                Catch ex As Exception
                    OLEDBByteArray = Nothing
                    ' Aquí la gestión de errores
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                Finally
                    If OLEDBCommand Is Nothing = False Then
                        OLEDBCommand.Dispose()
                    End If
                    If OLEDBConnection Is Nothing = False Then
                        OLEDBConnection.Close()
                    End If
                    If OLEDBConnection Is Nothing = False Then
                        OLEDBConnection.Dispose()
                    End If
                End Try
                Return OLEDBImage
        End Select
    End Function

#Region " BLOB TO IMAGE ..."

    ''' <summary>
    ''' Untuk mencari apakah image terdapat string tertentu ( Untuk kompatibilitas MS ACCESS dapat menggunakan OleDAO3.6 jika menggulanan COM dan ADODB jika menggunakan .NET )
    ''' </summary>
    ''' <param name="SQL"></param>
    ''' <param name="SearchString"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function IsTextExistFromBlob(ByVal SQL As String, ByVal SearchString As String) As Boolean
        ' Answers whether SearchString occurs in the text form of a BLOB. The first column of the
        ' first record of SQL is written to a temporary file, read back as text and searched. The
        ' search is ordinal and case-sensitive, so "Note" does not match "note". An empty
        ' SearchString matches any BLOB that was written, and Nothing throws from Contains,
        ' because nothing in this method catches exceptions.
        Dim strNoteContent As String
        Dim strTemporaryFileName As String

        ' The temporary file goes in the current working directory, which can differ from the
        ' application directory CompactDatabase uses.
        strTemporaryFileName = Directory.GetCurrentDirectory() & "\tempsearch" & CStr(CGeneral.GetRandomNumber)
' This loops until the name is free, because BlobToFile creates its file with CreateNew and fails
' on an existing path. If the query returns no row or BlobToFile fails, no file is written and the
' text counts as not found.
Repeat:
        ' The Temporeary
        If File.Exists(strTemporaryFileName) = True Then
            strTemporaryFileName = Directory.GetCurrentDirectory() & "\tempsearch" & CStr(CGeneral.GetRandomNumber)
            ' Jumps back to the existence check, so the name is redrawn until no file by that name
            ' exists.
            GoTo Repeat
        End If

        '' Convert SO ke file temporary
        If BlobToFile(SQL, strTemporaryFileName) = False OrElse File.Exists(strTemporaryFileName) = False Then Return False

        '' Baca reminder NOTE !
        strNoteContent = File.ReadAllText(strTemporaryFileName)

        ' Delete File Temporary
        CInputOutput.DeleteTempFiles()

        ' Judgement or Searching - MUST QUICK !
        Return strNoteContent.Contains(SearchString)
    End Function

#End Region

    ''' <summary>
    ''' Untuk proses Convert IMAGE ke BYTE array ( PEMBATAS 100 )
    ''' </summary>
    ''' <param name="Imagex"></param>
    ''' <param name="SelectSql"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Shared Function ImageToByte(ByVal Imagex As Image, ByVal SelectSql As String) As Byte()
        ' Copies the first column of the first record of SelectSql to a temporary file in 100-byte
        ' chunks, then returns that file's bytes through CInputOutput.FileToByte. Unlike the other
        ' members it shows no message: every exception reaches the caller through the Catch.
        Try
            ' 2) ABRIR LA CONEXIÓN
            Dim iImagen As Image = Nothing

            ' NewConnection chooses the provider, so everything below works with the base
            ' DbCommand and DbDataReader types for every server type.
            Dim oCon As Common.DbConnection = NewConnection(CConnection.ConnectionString)
            oCon.Open()

            ' 3) ABRIR EL LECTOR (LEEMOS LOS DATOS) 
            Dim oCmd As Common.DbCommand = oCon.CreateCommand()
            oCmd.CommandText = SelectSql
            ' SequentialAccess lets GetBytes pull the value piece by piece instead of loading it
            ' whole. Offsets may only move forward, and the loop below never reads an earlier
            ' offset.
            Dim oLecto As Common.DbDataReader = oCmd.ExecuteReader(CommandBehavior.SequentialAccess)

            ' 4) LEEMOS LOS DATOS MEDIANTE EL LECTOR
            Dim strImagenURL As String = Nothing

            If oLecto.Read() Then

                ' BLOCK:  Generamos un nombre de archivo temporal.
                ' imágenes multiples).
                strImagenURL = CGeneral.GetRandomString(20) & ".tmp"

                ' BLOCK:  Tamaño de almacenamiento array validez para (1) buffer o bloque,  
                Dim iLengthBuffer As Integer = 100

                ' BLOCK:  Un (1) buffer temporal. 
                Dim aoBuffer(iLengthBuffer - 1) As Byte

                ' BLOCK:  Validar bytes leidos desde cada buffer.  
                Dim iBytesRead As Long

                ' BLOCK:  Indice sobre el array Bytes 
                Dim iIndex As Long = 0

                ' BLOCK:  Abrir (o Crear) el archivo GIF utilizando
                Dim oFileStream As New FileStream(strImagenURL, FileMode.OpenOrCreate, FileAccess.Write)
                ' The file name is a random 20-character string plus ".tmp", relative to the
                ' current directory, and the writer below sends each chunk into it.
                Dim oBinaryWriter As New BinaryWriter(oFileStream)

                ' BLOCK:  Leemos el objeto BLOB por bloques o partes 
                iIndex = 0
                ' GetBytes copies up to 100 bytes of column 0, starting at offset iIndex, and
                ' returns how many it copied. A full buffer means more data may follow.
                iBytesRead = oLecto.GetBytes(0, iIndex, aoBuffer, 0, iLengthBuffer)
                ' For a 250-byte BLOB, the reads at offsets 0 and 100 return 100 each and are
                ' written whole, and the read at 200 returns 50 and ends the loop. For exactly 200
                ' bytes the third read returns 0, so the final write below adds nothing.
                Do While iBytesRead = iLengthBuffer
                    oBinaryWriter.Write(aoBuffer)
                    oBinaryWriter.Flush()
                    iIndex += iLengthBuffer
                    iBytesRead = oLecto.GetBytes(0, iIndex, aoBuffer, 0, iLengthBuffer)
                Loop

                ' Writes only the bytes the last read filled. Writing the whole buffer here would
                ' append stale bytes left from the previous chunk.
                oBinaryWriter.Write(aoBuffer, 0, CInt(iBytesRead))
                oBinaryWriter.Flush()
                oBinaryWriter.Close()
                oFileStream.Close()
            End If
            ' The writer and stream were closed above, so the temporary file is complete before
            ' FileToByte reads it back.
            oLecto.Close()
            oCon.Close()

            Return CInputOutput.FileToByte(strImagenURL)
        Catch ex As Exception
            ' Rethrows so that the caller, not a message box, decides how to handle a failure
            ' here.
            Throw ex
        End Try
    End Function
End Class
