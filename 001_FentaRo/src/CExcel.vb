Imports Microsoft.Office.Interop
Public Class CExcel

    ''' <summary>
    ''' Puts the title in A3 and all of TextData in A6 of a new sheet in a new, visible Excel
    ''' instance, keeping rows 1 to 5 for title information. On success Excel stays open.
    ''' </summary>
    Public Shared Sub TextToExcel(ByVal TextData As String, Optional ByVal SheetName As String = "$Sheet1", _
                                         Optional ByVal TitleText As String = "", Optional ByVal TitleHeight As Integer = 0, _
                                         Optional ByVal SaveFilePath As String = "")
        ' The outer handler catches what the inner Try does not cover, chiefly creating
        ' Excel.Application, so its message reports that Excel is missing or not installed.
        Try
            ' Buat variabel untuk menampung aplikasi excel / Create variable for create excel application
            Dim xlsApp As New Excel.Application
            Dim xlsBook As Excel.Workbook = Nothing
            Dim xlsSheet As Excel.Worksheet = Nothing
            Dim xlsRange As Excel.Range = Nothing
            Dim isExecuted As Boolean = False
            Dim xlsStartRow As Integer

            Try
                ' Visible excel / Visible the excel application
                xlsApp.Visible = True

                ' No Alert / Don't showing any notification
                xlsApp.DisplayAlerts = False

                ' Buat Workbook / Create Workbook
                xlsBook = xlsApp.Workbooks.Add

                ' Buat worksheet 1 untuk menampung data tabel / 
                ' Create 1 worksheet to hold table data
                xlsSheet = xlsBook.Worksheets.Add

                ' Beri nama / Rename
                xlsSheet.Name = SheetName

                ' Buat Sel / Create cell
                xlsRange = xlsSheet.Cells

                ' Bayangin kertas Microsoft Excel mulai dari baris 6 / 
                '   Imagine Microsoft Excel paper will start from the line 6
                ' Ini untuk mempercantik info informasi pada baris 1 sampai 5 / 
                ' This should be beautifull for showing informations from line 1 until line 5
                xlsStartRow = 6

                ' Set Judul / Set Title
                With xlsSheet.Range(xlsRange(3, 1), xlsRange(3, 1))
                    .Select()
                    .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                    .VerticalAlignment = Excel.XlHAlign.xlHAlignCenter
                    .Font.Bold = True
                    .Font.Size = 10
                    ' The title sits in one unmerged cell, so column A is widened for it. TextData
                    ' in A6 shares the same width.
                    .ColumnWidth = 100
                End With
                xlsRange(3, 1) = TitleText

                ' Masukan data / Insert the data
                xlsRange(xlsStartRow, 1) = TextData

                ' Tinggi judul / Title height
                If Not TitleHeight = 0 Then
                    xlsSheet.Range(xlsRange(3, 1), xlsRange(3, 1)).RowHeight = TitleHeight
                End If
                isExecuted = True
            Catch ex As Exception
                ' Errors after Excel has started are shown here. isExecuted stays False, so
                ' Finally closes Excel.
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                ' Excel quits only when isExecuted is still False, meaning a step failed. After
                ' success the visible instance keeps running with the new workbook for the user,
                ' and only this code's references are released.
                If Not xlsApp Is Nothing AndAlso Not isExecuted Then xlsApp.Quit()
                CUIController.ReleaseComObject(xlsRange)
                CUIController.ReleaseComObject(xlsSheet)
                CUIController.ReleaseComObject(xlsBook)
                CUIController.ReleaseComObject(xlsApp)
                xlsBook = Nothing
                xlsSheet = Nothing
                xlsRange = Nothing
                ' This forces a collection after the references are dropped, so leftover COM
                ' wrappers are finalized now rather than later.
                GC.Collect()
            End Try
        Catch ex As Exception
            MsgBox("Microsoft Excel belum ada atau tidak ter-install" & vbNewLine & vbNewLine & ex.Message, _
                   MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a DataTable to a new sheet in a visible Excel. The title is merged over row 3, column
    ''' names go in row 5 and data starts in row 6, with one Excel column per DataColumn in table
    ''' order.
    ''' </summary>
    Public Shared Sub DataTableToExcel(ByVal dt As DataTable, Optional ByVal SheetName As String = "$Sheet1", _
                                      Optional ByVal TitleText As String = "", Optional ByVal TitleHeight As Integer = 0, _
                                      Optional ByVal SaveFilePath As String = "")
        Try
            ' Buat variabel untuk menampung aplikasi excel / Create variable for create excel application
            Dim xlsApp As New Excel.Application
            Dim xlsBook As Excel.Workbook = Nothing
            Dim xlsSheet As Excel.Worksheet = Nothing
            Dim xlsRange As Excel.Range = Nothing
            Dim isExecuted As Boolean = False
            Dim xlsStartRow As Integer, ColCount As Integer, RowCount As Integer

            Try
                ' Visible excel / Visible the excel application
                xlsApp.Visible = True

                ' No Alert / Don't showing any notification
                xlsApp.DisplayAlerts = False

                ' Buat Workbook / Create Workbook
                xlsBook = xlsApp.Workbooks.Add

                ' Buat worksheet 1 untuk menampung data tabel / 
                ' Create 1 worksheet to hold table data
                xlsSheet = xlsBook.Worksheets.Add

                ' Beri nama / Rename
                xlsSheet.Name = SheetName

                ' Buat Sel / Create cell
                xlsRange = xlsSheet.Cells

                ' Bayangin kertas Microsoft Excel mulai dari baris 6 / 
                '   Imagine Microsoft Excel paper will start from the line 6
                ' Ini untuk mempercantik info informasi pada baris 1 sampai 5 / 
                ' This should be beautifull for showing informations from line 1 until line 5
                xlsStartRow = 6

                ' Jumlah kolom / Column count
                ColCount = dt.Columns.Count

                ' Jumlah baris / Rows count
                RowCount = dt.Rows.Count

                ' Buat Judul / Create title
                With xlsSheet.Range(xlsRange(3, 1), xlsRange(3, ColCount))
                    .Select()
                    .Merge()
                    .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                    .VerticalAlignment = Excel.XlHAlign.xlHAlignCenter
                    .Font.Bold = True
                    .Font.Size = 10
                End With
                xlsRange(3, 1) = TitleText

                ' Buat Header Kolom / Create Collomn Header
                For j As Integer = 0 To ColCount - 1
                    ' Headers go one row above xlsStartRow, so moving the data start moves the
                    ' header row with it.
                    xlsRange(xlsStartRow - 1, j + 1) = dt.Columns.Item(j).ColumnName
                Next

                With xlsSheet.Range(xlsRange(xlsStartRow - 1, 1), xlsRange(xlsStartRow - 1, ColCount))
                    .Font.Size = 8
                    .Font.Bold = True
                    .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                    .VerticalAlignment = Excel.XlHAlign.xlHAlignCenter
                    .Borders.LineStyle = Excel.XlLineStyle.xlDouble
                End With

                ' Masukan data / Insert the data

                Dim dr As DataRow
                Dim arr_value() As Object
                For i As Integer = 0 To RowCount - 1
                    dr = dt.Rows(i)
                    arr_value = dr.ItemArray
                    ' ItemArray has one entry per column, so j runs to ColCount - 1 and lines up
                    ' with the header columns.
                    For j As Integer = 0 To UBound(arr_value)
                        ' The leading apostrophe makes Excel store the value as text, so leading
                        ' zeros and long digit strings are kept and nothing is turned into a
                        ' number or date. The apostrophe itself is not shown in the cell. A DBNull
                        ' value becomes an empty string.
                        xlsRange(i + xlsStartRow, j + 1) = "'" & arr_value(j).ToString()
                    Next
                Next

                ' Buat grid / Create grid
                ' With no rows the range would reach up into the header row.
                If RowCount > 0 Then
                    With xlsSheet.Range(xlsRange(xlsStartRow, 1), xlsRange(xlsStartRow + RowCount - 1, ColCount))
                        .HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
                        .VerticalAlignment = Excel.XlHAlign.xlHAlignCenter
                        .Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                        .Font.Size = 8
                    End With
                End If

                ' Columns are fitted while wrapping is still off, so widths follow the full length
                ' of each value before WrapText is turned on.
                xlsSheet.Columns.EntireColumn.AutoFit()
                xlsSheet.Rows.EntireRow.AutoFit()
                xlsSheet.Rows.EntireRow.WrapText = True

                ' Tinggi judul / Title height
                If Not TitleHeight = 0 Then
                    ' This is set after the row AutoFit, which would otherwise reset the title row
                    ' height.
                    xlsSheet.Range(xlsRange(3, 1), xlsRange(3, ColCount)).RowHeight = TitleHeight
                End If
                isExecuted = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                If Not xlsApp Is Nothing AndAlso Not isExecuted Then xlsApp.Quit()
                CUIController.ReleaseComObject(xlsRange)
                CUIController.ReleaseComObject(xlsSheet)
                CUIController.ReleaseComObject(xlsBook)
                CUIController.ReleaseComObject(xlsApp)
                xlsBook = Nothing
                xlsSheet = Nothing
                xlsRange = Nothing
                GC.Collect()
            End Try
        Catch ex As Exception
            MsgBox("Microsoft Excel belum ada atau tidak ter-install" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same layout as DataTableToExcel, but exports only visible grid columns, packed to
    ''' the left in column index order, with HeaderText as headers.
    ''' </summary>
    Public Shared Sub DatagridViewToExcel(ByVal dgv As DataGridView, Optional ByVal SheetName As String = "$Sheet1", _
                                     Optional ByVal TitleText As String = "", Optional ByVal TitleHeight As Integer = 0, _
                                     Optional ByVal SaveFilePath As String = "")
        Try
            ' Buat variabel untuk menampung aplikasi excel / Create variable for create excel application
            Dim xlsApp As New Excel.Application
            Dim xlsBook As Excel.Workbook = Nothing
            Dim xlsSheet As Excel.Worksheet = Nothing
            Dim xlsRange As Excel.Range = Nothing
            Dim isExecuted As Boolean = False
            Dim xlsStartRow As Integer, ColCount As Integer, RowCount As Integer
            Dim InvisibleColumnCount As Integer

            Try
                ' Visible excel / Visible the excel application
                xlsApp.Visible = True

                ' No Alert / Don't showing any notification
                xlsApp.DisplayAlerts = False

                ' Buat Workbook / Create Workbook
                xlsBook = xlsApp.Workbooks.Add

                ' Buat worksheet 1 untuk menampung data tabel / 
                ' Create 1 worksheet to hold table data
                xlsSheet = xlsBook.Worksheets.Add

                ' Beri nama / Rename
                xlsSheet.Name = SheetName

                ' Buat Sel / Create cell
                xlsRange = xlsSheet.Cells

                ' Bayangin kertas Microsoft Excel mulai dari baris 6 / 
                '   Imagine Microsoft Excel paper will start from the line 6
                ' Ini untuk mempercantik info informasi pada baris 1 sampai 5 / 
                ' This should be beautifull for showing informations from line 1 until line 5
                xlsStartRow = 6

                ' Jumlah kolom / Column count
                ColCount = dgv.Columns.Count

                ' Jumlah baris / Rows count
                RowCount = dgv.Rows.Count
                ' The new-row placeholder of a grid that lets users add rows holds no data.
                If dgv.NewRowIndex >= 0 Then RowCount -= 1

                ' Tentukan kolom tersembunyi / Identify the invisible columns
                InvisibleColumnCount = 0
                ' The Excel width is ColCount - InvisibleColumnCount. The title, header and grid
                ' ranges all use it, so it must equal the number of visible columns written below.
                For j As Integer = 0 To ColCount - 1
                    If dgv.Columns(j).Visible = False Then InvisibleColumnCount += 1
                Next

                ' Buat Judul / Create title
                With xlsSheet.Range(xlsRange(3, 1), xlsRange(3, ColCount - InvisibleColumnCount))
                    .Select()
                    .Merge()
                    .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                    .VerticalAlignment = Excel.XlHAlign.xlHAlignCenter
                    .Font.Bold = True
                    .Font.Size = 10
                End With
                xlsRange(3, 1) = TitleText

                ' Buat Header Kolom / Create Collomn Header
                Dim ix As Integer = 0
                ' ix counts only visible columns, so hidden ones leave no gap. If grid column 0 is
                ' visible, 1 is hidden and 2 is visible, they go to Excel columns 1 and 2.
                For j As Integer = 0 To ColCount - 1
                    If dgv.Columns(j).Visible = True Then
                        xlsRange(xlsStartRow - 1, ix + 1) = dgv.Columns(j).HeaderText
                        ix += 1
                    End If
                Next

                With xlsSheet.Range(xlsRange(xlsStartRow - 1, 1), xlsRange(xlsStartRow - 1, ColCount - InvisibleColumnCount))
                    .Font.Size = 8
                    .Font.Bold = True
                    .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                    .VerticalAlignment = Excel.XlHAlign.xlHAlignCenter
                    .Borders.LineStyle = Excel.XlLineStyle.xlDouble
                End With

                ' Masukan data / Insert the data
                For i As Integer = 0 To RowCount - 1
                    ix = 0
                    For j As Integer = 0 To dgv.ColumnCount - 1
                        If dgv.Columns(j).Visible = True Then
                            ' A Nothing value concatenates to just the apostrophe, giving an empty
                            ' text cell.
                            xlsRange(i + xlsStartRow, ix + 1) = "'" & dgv.Rows(i).Cells(j).Value
                            ix += 1
                        End If
                    Next
                Next

                ' Buat grid / Create grid
                If RowCount > 0 Then
                    With xlsSheet.Range(xlsRange(xlsStartRow, 1), xlsRange(xlsStartRow + RowCount - 1, ColCount - InvisibleColumnCount))
                        .HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
                        .VerticalAlignment = Excel.XlHAlign.xlHAlignCenter
                        .Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                        .Font.Size = 8
                    End With
                End If

                xlsSheet.Columns.EntireColumn.AutoFit()
                xlsSheet.Rows.EntireRow.AutoFit()
                xlsSheet.Rows.EntireRow.WrapText = True

                ' Tinggi judul / Title height
                If Not TitleHeight = 0 Then
                    xlsSheet.Range(xlsRange(3, 1), xlsRange(3, ColCount - InvisibleColumnCount)).RowHeight = TitleHeight
                End If
                isExecuted = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                If Not xlsApp Is Nothing AndAlso Not isExecuted Then xlsApp.Quit()
                CUIController.ReleaseComObject(xlsRange)
                CUIController.ReleaseComObject(xlsSheet)
                CUIController.ReleaseComObject(xlsBook)
                CUIController.ReleaseComObject(xlsApp)
                xlsBook = Nothing
                xlsSheet = Nothing
                xlsRange = Nothing
                GC.Collect()
            End Try
        Catch ex As Exception
            MsgBox("Microsoft Excel belum ada atau tidak ter-install" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
