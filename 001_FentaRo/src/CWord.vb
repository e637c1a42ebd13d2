''' <summary>
''' Opens a new, visible Word document with a title line in bold Verdana 12 and body text in Verdana
''' 10 below it. The body comes from a plain string, from each row of a DataTable, or from each data
''' row of a DataGridView. All three methods follow the same steps: start Word, build the document,
''' release the COM references held here, and then force a garbage collection. After a successful
''' build Word stays open for the user, and it is quit only when building fails.
''' </summary>
Public Class CWord
    Public Shared Sub TextToWord(ByVal Text As String, Optional ByVal TitleText As String = "")
        Try
            ' If Word cannot be started, the exception lands in the outer Catch, which reports
            ' that Word is missing or not installed. Errors while building the document go to the
            ' inner Catch instead.
            Dim ApWord As Word.Application = New Word.ApplicationClass
            Dim DoWord As Word.Document = Nothing
            ' This becomes True only once the document is complete. While it is False, the Finally
            ' block quits Word, so a failed run does not leave a Word window open.
            Dim ReleaseObject As Boolean = False
            Try
                ApWord.Visible = True
                ' Turns off Word's prompts so that a dialog cannot stop the automation partway
                ' through.
                ApWord.DisplayAlerts = Word.WdAlertLevel.wdAlertsNone
                DoWord = ApWord.Documents.Add()
                DoWord.Range.InsertAfter(TitleText & vbCrLf)
                ' Character positions 0 up to the title length cover the title. For example, with
                ' TitleText "Sales" the range 0–5 becomes bold Verdana 12. With an empty title the
                ' range is empty, and no text gets title formatting.
                DoWord.Range(0, TitleText.Length).Font.Bold = True
                DoWord.Range(0, TitleText.Length).Font.Name = "Verdana"
                DoWord.Range(0, TitleText.Length).Font.Size = 12
                ' This range starts one character past the end of the title, so the text after the
                ' title line is set to plain Verdana 10. For "Sales" it starts at position 6.
                DoWord.Range(TitleText.Length + 1).Font.Bold = False
                DoWord.Range(TitleText.Length + 1).Font.Name = "Verdana"
                DoWord.Range(TitleText.Length + 1).Font.Size = 10
                DoWord.Range.InsertAfter(Text)
                ReleaseObject = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                ' Word is quit only on failure. After a successful build it stays open with the
                ' new document, and only the references held here are released.
                If ApWord IsNot Nothing And ReleaseObject = False Then
                    ApWord.Quit()
                End If
                CUIController.ReleaseComObject(DoWord)
                CUIController.ReleaseComObject(ApWord)
                DoWord = Nothing
                ' Collecting right after the release lets the runtime free any wrappers still
                ' pointing at Word.
                GC.Collect()
            End Try
        Catch ex As Exception
            MsgBox("Microsoft Word belum ada atau tidak ter-install" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Shared Sub DatatableToWord(ByVal dt As DataTable, Optional ByVal TitleText As String = "")
        Try
            Dim ApWord As Word.Application = New Word.ApplicationClass
            Dim DoWord As Word.Document = Nothing
            Dim RowCount, ColumnCount As Integer
            Dim ReleaseObject As Boolean = False
            Try
                ApWord.Visible = True
                ApWord.DisplayAlerts = Word.WdAlertLevel.wdAlertsNone
                DoWord = ApWord.Documents.Add()
                ColumnCount = dt.Columns.Count
                RowCount = dt.Rows.Count
                DoWord.Range.InsertAfter(TitleText & vbCrLf)
                DoWord.Range(0, TitleText.Length).Font.Bold = True
                DoWord.Range(0, TitleText.Length).Font.Name = "Verdana"
                DoWord.Range(0, TitleText.Length).Font.Size = 12
                DoWord.Range(TitleText.Length + 1).Font.Bold = False
                DoWord.Range(TitleText.Length + 1).Font.Name = "Verdana"
                DoWord.Range(TitleText.Length + 1).Font.Size = 10
                ' Puts an empty line between the title and the first record.
                DoWord.Range.InsertAfter(vbCrLf)
                For irow As Integer = 0 To RowCount - 1
                    Dim strdata As New System.Text.StringBuilder
                    For i As Integer = 0 To ColumnCount - 1
                        ' Each row becomes one "name : value" line per column, followed by a blank
                        ' line. For example, columns Item and Qty with the row ("Pen", 3) give
                        ' "Item : Pen", "Qty : 3" and then an empty line.
                        strdata.Append(dt.Columns(i).ColumnName & " : " & dt.Rows(irow)(i) & vbCrLf)
                    Next
                    strdata.Append(vbCrLf)
                    ' The whole row is built first and inserted in one call, so Word is called
                    ' once per record rather than once per field.
                    DoWord.Range.InsertAfter(strdata.ToString())
                Next
                ReleaseObject = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                If ApWord IsNot Nothing And ReleaseObject = False Then
                    ApWord.Quit()
                End If
                CUIController.ReleaseComObject(DoWord)
                CUIController.ReleaseComObject(ApWord)
                DoWord = Nothing
                GC.Collect()
            End Try
        Catch ex As Exception
            MsgBox("Microsoft Word belum ada atau tidak ter-install" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Shared Sub DatagridViewToWord(ByVal DGV As DataGridView, Optional ByVal TitleText As String = "")
        Try
            Dim ApWord As Word.Application = New Word.ApplicationClass
            Dim DoWord As Word.Document = Nothing
            Dim RowCount, ColumnCount As Integer
            Dim ReleaseObject As Boolean = False
            Try
                ApWord.Visible = True
                ApWord.DisplayAlerts = Word.WdAlertLevel.wdAlertsNone
                DoWord = ApWord.Documents.Add()
                ColumnCount = DGV.Columns.Count
                ' When the grid allows adding rows, Rows.Count includes the new-row placeholder,
                ' which the loop then skips.
                RowCount = DGV.Rows.Count
                DoWord.Range.InsertAfter(TitleText & vbCrLf)
                DoWord.Range(0, TitleText.Length).Font.Bold = True
                DoWord.Range(0, TitleText.Length).Font.Name = "Verdana"
                DoWord.Range(0, TitleText.Length).Font.Size = 12
                DoWord.Range(TitleText.Length + 1).Font.Bold = False
                DoWord.Range(TitleText.Length + 1).Font.Name = "Verdana"
                DoWord.Range(TitleText.Length + 1).Font.Size = 10
                DoWord.Range.InsertAfter(vbCrLf)
                For irow As Integer = 0 To RowCount - 1
                    ' The grid's new-row placeholder holds no data.
                    If DGV.Rows(irow).IsNewRow Then Continue For
                    Dim strdata As New System.Text.StringBuilder
                    For i As Integer = 0 To ColumnCount - 1
                        ' Hidden columns are left out, and header text is used instead of column
                        ' names, so the document matches what the grid shows. A cell whose Value
                        ' is Nothing prints as an empty value.
                        If DGV.Columns(i).Visible = True Then
                            strdata.Append(DGV.Columns(i).HeaderText & " : " & DGV.Rows(irow).Cells(i).Value & vbCrLf)
                        End If
                    Next
                    strdata.Append(vbCrLf)
                    DoWord.Range.InsertAfter(strdata.ToString())
                Next
                ReleaseObject = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                If ApWord IsNot Nothing And ReleaseObject = False Then
                    ApWord.Quit()
                End If
                CUIController.ReleaseComObject(DoWord)
                CUIController.ReleaseComObject(ApWord)
                DoWord = Nothing
                GC.Collect()
            End Try
        Catch ex As Exception
            MsgBox("Microsoft Word belum ada atau tidak ter-install" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
