' Shared paths, both built from the working directory when the module initializes.
Imports System.IO.Directory

Module ModuleApplication
    Public PlayListFilePath As String = GetCurrentDirectory() & "\PlayListData.xml"
    Public MP3FileDirectoryName As String = "\MP3 Files\"
    Public MP3FileDirectoryPath As String = GetCurrentDirectory() & MP3FileDirectoryName

End Module
