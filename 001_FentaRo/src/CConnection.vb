''' <summary>
''' Holds one process-wide database connection setup in shared fields: SetConnectionString records
''' the server type, address, database and credentials, then builds ConnectionString and picks
''' ParameterSymbol for that server family. Other code reads these shared fields, so
''' SetConnectionString must run before any of them is used; until then ConnectionString is Nothing.
''' GetServerTypeName and GetServerTypeEnum convert between the enum and its member names, so a
''' server type stored as text can be turned back into the same enum value.
''' </summary>
Public Class CConnection
    Public Shared ConnectionString As String = Nothing 'Will Be Initialized When Starting Up

    'Initialized When Settings Changed Or Program Starts Up

    Public Enum EServerType
        MsAccess2000 = 0
        MsAccess2003 = 1
        MsAccess2007 = 2
        MySQL = 3
        SQL2000 = 4
        SQL2005 = 5
        Oracle = 6
    End Enum

    ''' <summary>
    ''' Defaults to MsAccess2000, the zero member, until SetConnectionString assigns it.
    ''' </summary>
    Public Shared ServerType As EServerType

    Public Shared ServerAddress As String = Nothing
    Public Shared DatabaseName As String = Nothing
    Public Shared UserName As String = Nothing
    Public Shared Password As String = Nothing

    Public Shared ParameterSymbol As Char = Nothing 'Attention, When Adding Parameter Also Add Parameter Name Prefix Like: ?Parameter For MySQL, Or @Parameter For The Others
    Public Shared Function GetServerTypeName(ByVal ServerType As EServerType) As String
        Select Case ServerType
            Case EServerType.MsAccess2000
                Return "MsAccess2000"
            Case EServerType.MsAccess2003
                Return "MsAccess2003"
            Case EServerType.MsAccess2007
                Return "MsAccess2007"
            Case EServerType.MySQL
                Return "MySQL"
            Case EServerType.SQL2000
                Return "SQL2000"
            Case EServerType.SQL2005
                Return "SQL2005"
            Case EServerType.Oracle
                Return "Oracle"
            ' Reached only by a value cast from an integer outside 0 to 6, which yields Nothing.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' The name must match a member name exactly, including case; any other text returns Nothing,
    ''' which as the enum is MsAccess2000.
    ''' </summary>
    Public Shared Function GetServerTypeEnum(ByVal ServerTypeName As String) As EServerType
        Select Case ServerTypeName
            Case "MsAccess2000"
                Return EServerType.MsAccess2000
            Case "MsAccess2003"
                Return EServerType.MsAccess2003
            Case "MsAccess2007"
                Return EServerType.MsAccess2007
            Case "MySQL"
                Return EServerType.MySQL
            Case "SQL2000"
                Return EServerType.SQL2000
            Case "SQL2005"
                Return EServerType.SQL2005
            Case "Oracle"
                Return EServerType.Oracle
            Case Else
                Return Nothing
        End Select
    End Function

    Public Shared Sub SetConnectionString( _
    ByVal ServerType As EServerType, _
    ByVal ServerAddress As String, _
    ByVal DatabaseName As String, _
    ByVal UserName As String, _
    ByVal Password As String, _
    Optional ByVal IsRelativePath As Boolean = False _
    )

        ' Qualified with the class name because the parameters of the same names shadow the shared
        ' fields.
        CConnection.ServerType = ServerType

        ' IIf evaluates both arguments, so the application directory is read even when
        ' IsRelativePath is False; with True, the directory path is put in front of the given
        ' address.
        CConnection.ServerAddress = IIf(IsRelativePath, CInputOutput.GetApplicationDirectoryPath() & ServerAddress, ServerAddress)
        CConnection.DatabaseName = DatabaseName
        CConnection.UserName = UserName
        CConnection.Password = Password

        Select Case ServerType
            Case EServerType.MySQL
                ' Example: address srv, database db1, user u, password p gives
                ' Server=srv;Database=db1;User Id=u;Password=p, built from the arguments as
                ' passed.
                ParameterSymbol = CType("?", Char)
                ConnectionString = "Server=" + ServerAddress + _
                ";Database=" + DatabaseName + _
                ";User Id=" + UserName + _
                ";Password=" + Password
            ' Access 2000 and 2003 both use the Jet 4.0 OLE DB provider, and the data source is
            ' the stored address, so a relative path carries the directory prefix.
            Case EServerType.MsAccess2000, EServerType.MsAccess2003
                ParameterSymbol = CType("@", Char)
                ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" + _
                    "Data Source=" + CConnection.ServerAddress

            ' Access 2007 uses the ACE 12.0 provider instead of Jet, with the same stored address.
            Case EServerType.MsAccess2007
                ParameterSymbol = CType("@", Char)
                ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" + _
                    "Data Source=" + CConnection.ServerAddress
            Case EServerType.SQL2000, EServerType.SQL2005
                ParameterSymbol = CType("@", Char)
                ConnectionString = "data source=" + ServerAddress + _
                    ";persist security info=True" + _
                    ";initial catalog=" + DatabaseName + _
                    ";user id=" + UserName + _
                    ";password=" + Password
            ' Oracle lands here and gets the same text as the SQL Server case, built from the
            ' ServerAddress argument without any directory prefix.
            Case Else
                ParameterSymbol = CType("@", Char)
                ConnectionString = "data source=" + ServerAddress + _
                    ";persist security info=True" + _
                    ";initial catalog=" + DatabaseName + _
                    ";user id=" + UserName + _
                    ";password=" + Password
        End Select
    End Sub

End Class
