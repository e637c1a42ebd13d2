' Reshapes DataTable contents: Concatenate merges runs of adjacent rows that share a primary value
' into one row, editing the passed table in place, and Sum totals one column.
Imports Microsoft.Office.Interop
Public Class CDataManipulation

    Public Shared Sub Concatenate(ByRef dtSource As DataTable, _
    ByVal PrimaryColumnIndex As Integer, _
    ByVal ConcatenateColumnIndex As Integer, _
    Optional ByVal Delimiter As String = ",")
        'Refine And Concatenate Surah And Ayah
        If dtSource.Rows.Count = 0 Then
            Exit Sub
        Else
            ' Only adjacent rows merge, so the table must be ordered by the primary column;
            ' example: (1,a),(1,b),(2,c) becomes (1,"a,b"),(2,c).
            Dim PrimaryColumnValue As String = dtSource.Rows(0).Item(PrimaryColumnIndex)
            Dim ConcatenateColumnValue As String = dtSource.Rows(0).Item(ConcatenateColumnIndex)
            Dim i As Integer = 1
            While i <= dtSource.Rows.Count - 1
                If dtSource.Rows(i).Item(PrimaryColumnIndex) = PrimaryColumnValue Then
                    ConcatenateColumnValue = ConcatenateColumnValue & (Delimiter & dtSource.Rows(i).Item(ConcatenateColumnIndex))
                    dtSource.Rows.RemoveAt(i)
                    'Row Removed, So The Index Is Not Advanced
                Else
                    ' A different value starts a new group, so the finished group's joined text
                    ' goes onto its surviving first row, now at i - 1.
                    dtSource.Rows(i - 1).Item(ConcatenateColumnIndex) = ConcatenateColumnValue
                    PrimaryColumnValue = dtSource.Rows(i).Item(PrimaryColumnIndex)
                    ConcatenateColumnValue = dtSource.Rows(i).Item(ConcatenateColumnIndex)
                    i += 1
                End If
            End While
            ' The last group is never closed inside the loop, so its joined text is written here.
            dtSource.Rows(dtSource.Rows.Count - 1).Item(ConcatenateColumnIndex) = ConcatenateColumnValue
        End If
    End Sub

    Public Shared Function Sum(ByVal dtSource As DataTable, ByVal ColumnIndex As Integer) As Double
        ' Nothing for a Double is 0, so an empty table sums to 0.
        Dim SumValue As Double = Nothing

        If dtSource.Rows.Count = 0 Then
            Return SumValue
        End If

        For i As Integer = 0 To dtSource.Rows.Count - 1
            SumValue = SumValue + dtSource.Rows(i).Item(ColumnIndex)
        Next
        Return SumValue
    End Function

End Class
