''' <summary>
''' Lets the user pick two visible columns of a caller's grid and builds a two-column table from
''' them for a charting form. The constructor disables the calling form and stores the grid, and the
''' closing handler re-enables the caller. Load fills both combo boxes from the grid's visible
''' headers. OK guesses each column's type from row 0 and copies every data row through FixValue
''' into a new DataTable. It then opens FormPilihanGrafik with that table and the two chosen
''' headers.
''' </summary>
Public Class FormSelectColumnForGraphics
    Private CallerForm As Form
    Private DGV As DataGridView

    ''' <summary>
    ''' The caller stays disabled until this form's FormClosing handler enables it again, so the
    ''' user cannot change the grid while choosing columns.
    ''' </summary>
    Public Sub New(ByVal vCallerForm As Form, ByVal DGV As DataGridView)
        InitializeComponent()
        Me.CallerForm = vCallerForm
        Me.CallerForm.Enabled = False
        Me.DGV = DGV
    End Sub

    ''' <summary>
    ''' Runs on every close, whether from btClose or the window's own close button, so the caller is
    ''' never left disabled.
    ''' </summary>
    Private Sub FormSelectColumnForGraphics_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not CallerForm Is Nothing Then
            CallerForm.Enabled = True
            CallerForm.BringToFront()
        End If
    End Sub

    Private Sub FormSelectColumnForGraphics_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Call Fill_Cbb()
    End Sub

    ''' <summary>
    ''' Both lists get the same header texts in the same order. Hidden columns are skipped, so a
    ''' list index need not match a grid column index; btOK_Click looks columns up by header text
    ''' instead.
    ''' </summary>
    Private Sub Fill_Cbb()
        Me.cbbColumn1.Items.Clear()
        Me.cbbColumn2.Items.Clear()
        For i As Integer = 0 To Me.DGV.ColumnCount - 1
            If Me.DGV.Columns(i).Visible Then
                Me.cbbColumn1.Items.Add(Me.DGV.Columns(i).HeaderText)
                Me.cbbColumn2.Items.Add(Me.DGV.Columns(i).HeaderText)
            End If
        Next i
        ' On a grid with no visible columns the lists stay empty and nothing is selected.
        If Me.cbbColumn1.Items.Count > 0 Then Me.cbbColumn1.SelectedIndex = 0
        If Me.cbbColumn2.Items.Count > 0 Then Me.cbbColumn2.SelectedIndex = 0
    End Sub

    Private Sub btClose_Click(sender As Object, e As System.EventArgs) Handles btClose.Click
        Me.Close()
    End Sub

    Private Sub btOK_Click(sender As Object, e As System.EventArgs) Handles btOK.Click
        Dim Column1 As String = Me.cbbColumn1.Text
        Dim Column2 As String = Me.cbbColumn2.Text

        ' Type detection reads row 0, so an empty grid, or one showing only its new-row
        ' placeholder, makes OK do nothing.
        If Me.DGV.RowCount <= 0 OrElse Me.DGV.Rows(0).IsNewRow Then Exit Sub
        ' The combos list header texts, so each cell is read from the visible column with that
        ' header.
        Dim Index1 As Integer = Me.DGV.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible AndAlso c.HeaderText = Column1).Index
        Dim Index2 As Integer = Me.DGV.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible AndAlso c.HeaderText = Column2).Index
        ' Only the first row's value is tested, and that type is applied to every row of the
        ' column. An empty cell (Nothing or DBNull) is read as "".
        Dim Column1Type As ColumnType = FindColType(Me.DGV.Rows(0).Cells(Index1).Value & "")
        Dim Column2Type As ColumnType = FindColType(Me.DGV.Rows(0).Cells(Index2).Value & "")

        ' The columns are added without a type, so they hold strings, matching the text values
        ' copied in below.
        Dim NewTab As New DataTable
        NewTab.Columns.Add("Column1")
        NewTab.Columns.Add("Column2")

        Dim ARow As DataRow = Nothing
        Dim ValueColumn1, ValueColumn2 As String
        For i As Integer = 0 To Me.DGV.RowCount - 1
            ' The new-row placeholder, always last, holds no data.
            If Me.DGV.Rows(i).IsNewRow Then Exit For
            ARow = NewTab.NewRow()
            ValueColumn1 = Me.DGV.Rows(i).Cells(Index1).Value & ""
            ValueColumn2 = Me.DGV.Rows(i).Cells(Index2).Value & ""
            ValueColumn1 = FixValue(Column1Type, ValueColumn1)
            ValueColumn2 = FixValue(Column2Type, ValueColumn2)
            ARow(0) = ValueColumn1
            ARow(1) = ValueColumn2
            NewTab.Rows.Add(ARow)
        Next i

        ' The title passed along is the text of the grid's parent control, not of this form.
        Dim GraphicsForm As New FormPilihanGrafik(Me, NewTab, Me.DGV.Parent.Text, Column1, Column2)
        GraphicsForm.Show()
    End Sub

    ''' <summary>
    ''' Tests run in order and the first match wins. For example, "12:30" is not numeric and has
    ''' none of the spaced markers, so it falls to TimeDegree, while "5" is Number.
    ''' </summary>
    Private Function FindColType(ByVal TestValue As String) As ColumnType
        If TestValue.Contains(CChar("""")) Then
            Return ColumnType.ArcDegree
        ElseIf IsNumeric(TestValue) Then
            Return ColumnType.Number
        ElseIf TestValue.Contains(" M") Then
            Return ColumnType.DateTimeIndonesia
        ElseIf TestValue.Contains(" H") Then
            Return ColumnType.DateTimeHijriah
        ElseIf TestValue.Contains(" s") Then
            Return ColumnType.TimeString
        ElseIf TestValue.Contains(":") Then
            ' If no test matches, the function ends without a Return and yields the enum's default
            ' value, Number.
            Return ColumnType.TimeDegree
        End If
    End Function

    Private Enum ColumnType
        Number
        DateTimeIndonesia
        DateTimeHijriah
        ArcDegree
        TimeString
        TimeDegree
    End Enum

    ''' <summary>
    ''' Each branch returns the value as given, so the output table holds the grid's text unaltered
    ''' whatever type was detected.
    ''' </summary>
    Private Function FixValue(ByVal ColType As ColumnType, ByVal Value As String) As String
        Select Case ColType
            Case ColumnType.Number
                Return Value
            Case ColumnType.DateTimeIndonesia
                Return Value
            Case ColumnType.DateTimeHijriah
                Return Value
            Case ColumnType.ArcDegree
                Return Value
            Case ColumnType.TimeString
                Return Value
            Case ColumnType.TimeDegree
                Return Value
            Case Else
                Return Value
        End Select
    End Function
End Class
