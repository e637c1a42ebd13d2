' Stand-in for Microsoft.Office.Interop.Excel (Microsoft Excel's automation library), which does
' not exist here. A worksheet keeps the cells written to it in a grid, and the application shows
' its latest sheet in a window of its own when it is made Visible. Cell formats are kept as they
' are set and are not drawn.
Namespace Microsoft.Office.Interop.Excel

    Public Enum XlHAlign
        xlHAlignCenter = -4108
        xlHAlignLeft = -4131
    End Enum

    Public Enum XlLineStyle
        xlContinuous = 1
        xlDouble = -4119
    End Enum

    Public Class Application
        ''' <summary>
        ''' Nothing in this stub reads DisplayAlerts, whereas Excel uses it to turn its prompts off.
        ''' </summary>
        Public DisplayAlerts As Boolean
        Public ReadOnly Workbooks As Workbooks
        Friend ReadOnly Window As New StandInWindow("Sheet")

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public Property Visible() As Boolean
            Get
                Return Window.Visible
            End Get
            Set(ByVal value As Boolean)
                Window.Visible = value
            End Set
        End Property

        Public Sub Quit()
            Window.Close()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly Owner As Application

        Friend Sub New(ByVal Owner As Application)
            Me.Owner = Owner
        End Sub

        Public Function Add() As Workbook
            Return New Workbook(Owner)
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Worksheets As Sheets

        Friend Sub New(ByVal Owner As Application)
            Worksheets = New Sheets(Owner)
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly Owner As Application

        Friend Sub New(ByVal Owner As Application)
            Me.Owner = Owner
        End Sub

        Public Function Add() As Worksheet
            Add = New Worksheet
            Owner.Window.Show(Add.Grid)
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly Grid As New DataGridView With {.AllowUserToAddRows = False, .Name = "Sheet"}

        Public Property Name() As String
            Get
                Return Grid.Name
            End Get
            Set(ByVal value As String)
                Grid.Name = value
            End Set
        End Property

        ''' <summary>
        ''' Every cell of the sheet; Cells(row, column) is one cell, counted from 1.
        ''' </summary>
        Public ReadOnly Property Cells() As Range
            Get
                Return New Range(Me, 1, 1, Integer.MaxValue, Integer.MaxValue)
            End Get
        End Property

        Public ReadOnly Property Columns() As Range
            Get
                Return Cells
            End Get
        End Property

        Public ReadOnly Property Rows() As Range
            Get
                Return Cells
            End Get
        End Property

        Public ReadOnly Property Range(ByVal Cell1 As Range, ByVal Cell2 As Range) As Range
            Get
                Return New Range(Me, Cell1.Row, Cell1.Column, Cell2.Row, Cell2.Column)
            End Get
        End Property

        ''' <summary>
        ''' A text that starts with an apostrophe is kept as text, without the apostrophe.
        ''' </summary>
        Friend Sub SetValue(ByVal Row As Integer, ByVal Column As Integer, ByVal Value As Object)
            If TypeOf Value Is String AndAlso CStr(Value).StartsWith("'") Then Value = CStr(Value).Substring(1)
            If Grid.ColumnCount < Column Then Grid.ColumnCount = Column
            If Grid.RowCount < Row Then Grid.RowCount = Row
            Grid.Rows(Row - 1).Cells(Column - 1).Value = Value
        End Sub
    End Class

    Public Class Range
        Friend ReadOnly Sheet As Worksheet
        Friend ReadOnly Row, Column, LastRow, LastColumn As Integer
        Public HorizontalAlignment, VerticalAlignment As Object
        Public ColumnWidth, RowHeight, WrapText As Object
        Public ReadOnly Font As New Font
        Public ReadOnly Borders As New Borders

        Friend Sub New(ByVal Sheet As Worksheet, ByVal Row As Integer, ByVal Column As Integer, ByVal LastRow As Integer, ByVal LastColumn As Integer)
            Me.Sheet = Sheet : Me.Row = Row : Me.Column = Column : Me.LastRow = LastRow : Me.LastColumn = LastColumn
        End Sub

        ''' <summary>
        ''' The cell at RowIndex, ColumnIndex counted from this range's first cell; setting it
        ''' writes the cell's value.
        ''' </summary>
        Default Public Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Object
            Get
                Return New Range(Sheet, Row + RowIndex - 1, Column + ColumnIndex - 1, Row + RowIndex - 1, Column + ColumnIndex - 1)
            End Get
            Set(ByVal value As Object)
                Sheet.SetValue(Row + RowIndex - 1, Column + ColumnIndex - 1, value)
            End Set
        End Property

        Public ReadOnly Property EntireColumn() As Range
            Get
                Return New Range(Sheet, 1, Column, Integer.MaxValue, LastColumn)
            End Get
        End Property

        Public ReadOnly Property EntireRow() As Range
            Get
                Return New Range(Sheet, Row, 1, LastRow, Integer.MaxValue)
            End Get
        End Property

        ''' <summary>
        ''' Does nothing in this stub, unlike Excel, where it selects the range.
        ''' </summary>
        Public Sub [Select]()
        End Sub

        ''' <summary>
        ''' Does nothing here, so cells stay apart, unlike Excel, which merges the range into one
        ''' cell.
        ''' </summary>
        Public Sub Merge()
        End Sub

        Public Sub AutoFit()
            ' Resizes every column of the grid whatever the range, while Excel fits only the
            ' columns or rows the range covers.
            Sheet.Grid.AutoResizeColumns()
        End Sub
    End Class

    Public Class Font
        Public Bold, Size As Object
    End Class

    Public Class Borders
        Public LineStyle As Object
    End Class
End Namespace
