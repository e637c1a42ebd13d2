' Stand-in for Microsoft.Office.Interop.Access (Microsoft Access automation), which does not exist
' here. Only DBEngine.CompactDatabase is called: there is no Access engine to compact with, so it
' writes the destination as a plain copy of the source database file.
Namespace Microsoft.Office.Interop.Access

    Public Class Application
        Public ReadOnly DBEngine As New DBEngine
    End Class

    Public Class DBEngine
        Public Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String)
            IO.File.Copy(SrcName, DstName)
        End Sub
    End Class
End Namespace
