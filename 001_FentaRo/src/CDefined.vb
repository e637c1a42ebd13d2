''' <summary>
''' Defines export formats; GetExportTypeEnum lists their names so each index equals its member's
''' value.
''' </summary>
Public Class CDefined
    Public Enum EExportType
        Excel
        Word
    End Enum

    Public Shared Function GetExportTypeEnum() As ArrayList
        Dim Result As New ArrayList
        Result.Add("Excel")
        Result.Add("Word")
        Return Result
    End Function
End Class
