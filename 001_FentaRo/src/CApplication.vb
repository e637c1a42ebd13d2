' Holds the application's shared names, RTF fragments and font list, and reads and writes an
' encrypted settings file made of name=value lines. Each settings routine reads the whole file,
' decrypts it through CCryptography.Rijndael with the key and IV kept in the shared fields, splits
' the text on line feeds and scans the lines. Writing encrypts the full text again and replaces
' the file. Errors in the settings routines are shown in a message box rather than thrown, while
' InstallFont discards them.
Imports System.IO

Public Class CApplication
    'Application master name
    Public Shared ApplicationNameLong As String = "FentaRo"
    Public Shared ApplicationNameBrief As String = "MAHDI"
    Public Shared ApplicationVersionMajor As String = "1"
    Public Shared ApplicationVersionMinor As String = "0.1"

    'Key and IV for Decrypt Encrypt
    Public Shared SavedKeyApplicationSetting As String = "7A615g70AcbDrlR7FfQ3kISu55FUd4T/TD+E+O2+IIc="
    Public Shared SavedIVApplicationSetting As String = "bwyJhAa6tYTzc4v0R2LMhQ=="

    'RTF file template
    Public Shared RTFHeaderStandard1 As String = _
    "{\rtf1\ansi\ansicpg1252\deff0\deflang1033{\fonttbl{\f0\froman\fcharset0 Times New Roman;}{\f1\fnil\fcharset0 Arial;}}" & _
    vbNewLine & "\viewkind4\uc1\pard\sb100\sa100\f0\fs24 "
    Public Shared RTFHeaderStandard2 As String = _
    "{\rtf1\ansi\ansicpg1252\deff0\deflang1033{\fonttbl{\f0\froman\fcharset0 Arial;}{\f1\fnil\fcharset0 Arial;}}" & _
    vbNewLine & "\viewkind4\uc1\pard\sb100\sa100\f0\fs24 "
    Public Shared RTFEndStandard As String = "\par" & vbNewLine & "\pard\f1\par" & vbNewLine & "}"
    Public Shared RTFLineFeed As String = "\par" & vbNewLine

    'Requested font
    Public Shared FontFolder As String = "Font"
    ''' <summary>
    ''' Returns a new list on each call, holding six file names that InstallFont looks for in the
    ''' FontFolder subfolder.
    ''' </summary>
    Public Shared Function GetFontlist() As ArrayList
        GetFontlist = New ArrayList

        GetFontlist.Add("HQPB1.TTf")
        GetFontlist.Add("HQPB2.TTf")
        GetFontlist.Add("HQPB3.TTf")
        GetFontlist.Add("HQPB4.TTf")
        GetFontlist.Add("HQPB5.TTf")
        GetFontlist.Add("HQPB7.TTf")
    End Function
    ''' <summary>
    ''' Copies each listed font from the application's font folder into the system Fonts folder,
    ''' skipping any that already exist there. The first failure, such as a missing source file or
    ''' denied access, ends the loop silently, so the later fonts are not copied.
    ''' </summary>
    Public Shared Sub InstallFont()
        Try
            Dim sysFonts, appPath, appFontFolder As String
            sysFonts = CInputOutput.GetDirectoryPath(Environment.SystemDirectory) & "Fonts\"
            appPath = CInputOutput.GetApplicationDirectoryPath()
            appFontFolder = appPath & FontFolder & "\"
            Dim FontList As ArrayList

            FontList = GetFontlist()

            For i As Integer = 0 To FontList.Count - 1
                If IO.File.Exists(sysFonts & FontList(i)) = False Then
                    IO.File.Copy(appFontFolder & FontList(i), sysFonts & FontList(i))
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    'For Application Setting
    Public Shared Function GetApplicationConfigHT(ByVal Path As String) As Hashtable
        GetApplicationConfigHT = New Hashtable
        Try
            Dim str As String
            str = IO.File.ReadAllText(Path)
            ' Key and IV are set on the shared Rijndael object before Decrypt is called with empty
            ' strings. GetApplicationConfigDT, GetApplicationConfig and SaveApplicationConfig do
            ' the same.
            CCryptography.Rijndael.Key = Convert.FromBase64String(CApplication.SavedKeyApplicationSetting)
            CCryptography.Rijndael.IV = Convert.FromBase64String(CApplication.SavedIVApplicationSetting)
            str = CCryptography.Rijndael.Decrypt(str, "", "")

            ' Lines are split on LF only. If the text used CR LF, the CR stays at the end of each
            ' value.
            Dim DefaultConf() As String = Split(str, vbLf)
            Dim ConfParameter() As String = Nothing
            For i As Integer = 0 To DefaultConf.Length - 1
                If DefaultConf(i).Contains("=") Then
                    ' The limit of 2 keeps later "=" signs in the value, so "a=b=c" gives the name
                    ' "a" and the value "b=c". Lines without "=" are skipped.
                    ConfParameter = Split(DefaultConf(i), "=", 2)
                    ' Everything after the first "=" is the value. A duplicate name makes Add
                    ' throw, which leaves a partly filled table.
                    GetApplicationConfigHT.Add(ConfParameter(0), ConfParameter(1))
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Shared Function GetApplicationConfigDT(ByVal Path As String) As DataTable
        GetApplicationConfigDT = New DataTable
        GetApplicationConfigDT.Columns.Add("ConfigName")
        GetApplicationConfigDT.Columns.Add("ConfigValue")

        Try
            Dim str As String
            str = IO.File.ReadAllText(Path)
            CCryptography.Rijndael.Key = Convert.FromBase64String(CApplication.SavedKeyApplicationSetting)
            CCryptography.Rijndael.IV = Convert.FromBase64String(CApplication.SavedIVApplicationSetting)
            str = CCryptography.Rijndael.Decrypt(str, "", "")

            ' Unlike the hashtable version, duplicate names each become their own row, in file
            ' order.
            Dim DefaultConf() As String = Split(str, vbLf)
            Dim ConfParameter() As String = Nothing
            For i As Integer = 0 To DefaultConf.Length - 1
                If DefaultConf(i).Contains("=") Then
                    ConfParameter = Split(DefaultConf(i), "=", 2)
                    Dim Row As DataRow = GetApplicationConfigDT.NewRow
                    Row.Item("ConfigName") = ConfParameter(0)
                    Row.Item("ConfigValue") = ConfParameter(1)
                    GetApplicationConfigDT.Rows.Add(Row)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    ''' <summary>
    ''' Returns the value of the first matching line, or Nothing if no line matches or reading
    ''' fails. For example, for the name "Lang", the line "Lang=EN=x" returns "EN=x", and
    ''' "Language=EN" does not match.
    ''' </summary>
    Public Shared Function GetApplicationConfig(ByVal Path As String, ByVal ParameterName As String) As String
        GetApplicationConfig = Nothing
        Try
            Dim str As String
            str = IO.File.ReadAllText(Path)
            CCryptography.Rijndael.Key = Convert.FromBase64String(CApplication.SavedKeyApplicationSetting)
            CCryptography.Rijndael.IV = Convert.FromBase64String(CApplication.SavedIVApplicationSetting)
            str = CCryptography.Rijndael.Decrypt(str, "", "")

            Dim DefaultConf() As String = Split(str, vbLf)
            Dim ConfParameter() As String = Nothing
            For i As Integer = 0 To DefaultConf.Length - 1
                ' Only the line that starts with the name and "=" matches.
                If DefaultConf(i).StartsWith(ParameterName & "=") Then
                    ConfParameter = Split(DefaultConf(i), "=", 2)
                    Return ConfParameter(1)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function
    Public Shared Function SetApplicationConfig(ByVal Path As String, ByVal ParameterName As String, ByVal ParameterValue As String) As Boolean
        Try

            Dim str As String = IO.File.ReadAllText(Path)
            ' Here the key and IV strings are passed to Decrypt and Encrypt directly, instead of
            ' being set on the shared object first.
            str = CCryptography.Rijndael.Decrypt(str, CApplication.SavedKeyApplicationSetting, CApplication.SavedIVApplicationSetting)

            Dim DefaultConf() As String = Split(str, vbLf)
            Dim ConfParameter() As String
            For i As Integer = 0 To DefaultConf.Length - 1
                If DefaultConf(i).StartsWith(ParameterName & "=") Then
                    ConfParameter = Split(DefaultConf(i), "=", 2)
                    ' Only this line is changed; the others are joined back as they were.
                    DefaultConf(i) = ConfParameter(0) & "=" & ParameterValue
                    str = Join(DefaultConf, vbLf)
                    ' The file is rewritten only when a line matched. Otherwise the function
                    ' returns False.
                    IO.File.WriteAllText(Path, CCryptography.Rijndael.Encrypt(str, CApplication.SavedKeyApplicationSetting, CApplication.SavedIVApplicationSetting, "", ""))
                    Return True
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Writes one line per row, "column 0 = column 1" followed by LF, so a row ("Lang", "EN")
    ''' becomes "Lang=EN". It reads the columns by position, not by name. It returns the encrypted
    ''' text it wrote, or Nothing if anything fails.
    ''' </summary>
    Public Shared Function SaveApplicationConfig(ByVal Path As String, ByVal TableData As DataTable) As String
        SaveApplicationConfig = Nothing
        Try
            Dim sb As New Text.StringBuilder
            CCryptography.Rijndael.Key = Convert.FromBase64String(CApplication.SavedKeyApplicationSetting)
            CCryptography.Rijndael.IV = Convert.FromBase64String(CApplication.SavedIVApplicationSetting)
            For i As Integer = 0 To TableData.Rows.Count - 1
                sb.Append(TableData.Rows(i).Item(0) & "=" & TableData.Rows(i).Item(1) & ControlChars.Lf)
            Next

            ' The whole file is replaced. Any name that is not in the table is lost.
            SaveApplicationConfig = CCryptography.Rijndael.Encrypt(sb.ToString, "", "", "", "")
            IO.File.WriteAllText(Path, SaveApplicationConfig)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Function

End Class
