Public Class CInputOutput
    Public Shared Function GetDirectoryName(ByVal Input As String) As String
        Dim StrCollection() As String = Split(Input, "\")
        Dim Ctr As Integer = 0 : Dim Output As String = Nothing

        ' Keeps everything up to the last backslash, so "C:\a\b.txt" gives "C:\a\". Input with no
        ' backslash gives Nothing.
        For Ctr = 0 To StrCollection.Length - 2 : Output += StrCollection(Ctr) & "\" : Next

        Return Output
    End Function
    Public Shared Function GetDirectoryPath(ByVal Path As String) As String
        ' Path must contain a backslash or a slash. Otherwise trimming reaches an empty string and
        ' Remove throws.
        While Not Path.EndsWith("\") AndAlso Not Path.EndsWith("/") : Path = Path.Remove(Path.Length - 1, 1) : End While
        Return Path
    End Function
    Public Shared Function GetApplicationDirectoryPath() As String
        Return GetDirectoryPath(Application.ExecutablePath)
    End Function
    Public Shared Function GetFileExtension(ByVal Path As String) As String
        If Not Path.Contains(".") Then Return Nothing
        Dim StrCollection() As String = Split(Path, ".")
        If StrCollection.Length > 1 Then Return StrCollection(StrCollection.Length - 1)
        Return Nothing
    End Function
    Public Shared Function GetFileNameOnly(ByVal Path As String, Optional ByVal WithExtension As Boolean = False) As String
        Dim StrCollection() As String = Split(Path.Replace("/", "\"), "\")
        If WithExtension Then Return StrCollection(StrCollection.Length - 1)
        ' Without the extension, the text before the first dot is kept, so "a.b.txt" gives "a".
        Return Split(StrCollection(StrCollection.Length - 1), ".")(0)
    End Function
    Public Shared Sub RunURL(ByVal URL As String)
        ' Mono's Process.Start finds xdg-open but does not run it, so there it is called by name with a
        ' "/" path.
        If IO.Path.DirectorySeparatorChar = "/" Then Process.Start("xdg-open", """" & URL.Replace("\", "/") & """") Else Process.Start(URL)
    End Sub
    Public Shared Sub DeleteFiles(ByVal DirectoryPath As String, ByVal ContainsFileText As String)
        Dim FilesArray As Array = System.IO.Directory.GetFiles(DirectoryPath)
        For Ctr As Integer = 0 To FilesArray.Length - 1
            Try
                ' The text is matched anywhere in the full path, folder included. Files that fail
                ' to delete are skipped.
                If System.IO.File.Exists(FilesArray(Ctr)) AndAlso FilesArray(Ctr).ToString.Contains(ContainsFileText) Then System.IO.File.Delete(FilesArray(Ctr))
            Catch
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Deletes the program's own temporary files, found by name in the program folder and the
    ''' working folder: tempRTF.rtf (the Ms Word view), tempsearch&lt;n&gt; (a blob search) and
    ''' temp&lt;n&gt;.ldb (a compact). Files that fail to delete are skipped.
    ''' </summary>
    Public Shared Sub DeleteTempFiles()
        Dim Folders() As String = {GetApplicationDirectoryPath(), System.IO.Directory.GetCurrentDirectory()}
        For Each Folder As String In Folders
            For Each FilePath As String In System.IO.Directory.GetFiles(Folder)
                Dim FileName As String = System.IO.Path.GetFileName(FilePath)
                Try
                    If FileName = "tempRTF.rtf" OrElse FileName Like "tempsearch#*" OrElse FileName Like "temp#*.ldb" Then System.IO.File.Delete(FilePath)
                Catch
                End Try
            Next
        Next
    End Sub
    Public Shared Function FileToByte(ByVal Filename As String) As Byte()
        Dim FileBuffer() As Byte = Nothing
        Try
            Dim InputFile As New IO.FileStream(Filename, IO.FileMode.Open, IO.FileAccess.Read)
            ' The upper bound is Length - 1, so a zero-length file gives an empty array.
            ReDim FileBuffer(InputFile.Length - 1)
            InputFile.Read(FileBuffer, 0, InputFile.Length)
            InputFile.Close() : InputFile.Dispose()
        Catch ex As Exception
            FileBuffer = Nothing : MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Return FileBuffer
    End Function
End Class
