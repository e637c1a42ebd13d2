Imports FentaRo

''' <summary>
''' The print dialog (FormPrintMenu1 with UCPrint) on tables and texts that each test makes. Print
''' answers the print dialog as a user would, and the pages go to a recorder instead of the printer.
''' </summary>
Public Class PrintExportTests
    Implements IDisposable

    Public Sub New()
        Messages.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Keeps the pages as a preview would, and whether the print was cancelled at each page's end.
    ''' </summary>
    Private Class PageRecorder
        Inherits Printing.PreviewPrintController
        Public ReadOnly Cancelled As New List(Of Boolean)

        Public Overrides Sub OnEndPage(ByVal document As Printing.PrintDocument, ByVal e As Printing.PrintPageEventArgs)
            Cancelled.Add(e.Cancel)
            ' A run that would never end is stopped here (Mono then ends the print).
            If Cancelled.Count = 50 Then e.Cancel = True
            MyBase.OnEndPage(document, e)
        End Sub
    End Class

    ''' <summary>
    ''' Opens the print dialog for a grid (or a text) over a window of its own, as the row menus and
    ''' text panels do.
    ''' </summary>
    Private Function OpenPrintMenu(ByVal Data As Object, Optional ByVal Delimiter As String = vbCrLf) As UCPrint
        Dim Host As New Form
        Host.Show()
        If TypeOf Data Is DataGridView Then Host.Controls.Add(Data)
        Dim Menu As FormPrintMenu1
        If TypeOf Data Is String Then Menu = New FormPrintMenu1(Host, CStr(Data), "Daftar", Delimiter) Else Menu = New FormPrintMenu1(Host, CType(Data, DataGridView), "Daftar")
        Menu.Show()
        Pump()
        Return Menu.pnPrint.Controls(0)
    End Function

    Private Function Grid(ByVal Table As DataTable) As DataGridView
        Grid = New DataGridView With {.DataSource = Table, .AllowUserToAddRows = False}
        Grid.BindingContext = New BindingContext
    End Function

    Private Function Rows(ByVal Count As Integer) As DataTable
        Rows = New DataTable
        Rows.Columns.Add("Nomor", GetType(Integer))
        Rows.Columns.Add("Nama")
        For i As Integer = 1 To Count
            Rows.Rows.Add(i, "Surat nomor " & i & " dengan nama yang cukup panjang untuk dibungkus ke baris berikutnya")
        Next
    End Function

    ''' <summary>
    ''' Clicks Print and answers the print dialog with OK, for pages FromPage to ToPage when given.
    ''' </summary>
    Private Function Print(ByVal UC As UCPrint, Optional ByVal FromPage As Integer = 0, Optional ByVal ToPage As Integer = 0) As PageRecorder
        Dim Recorder As New PageRecorder
        Dim T As New Timer With {.Interval = 50}
        AddHandler T.Tick, Sub()
                               Dim F As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Modal AndAlso x.GetType.Name = "DialogForm")
                               If F Is Nothing Then Exit Sub
                               T.Stop()
                               Dim Dialog As Object = Field(F, "owner")
                               If FromPage > 0 Then
                                   Field(Dialog, "radio_pages").Checked = True
                                   Field(Dialog, "txtFrom").Text = FromPage
                                   Field(Dialog, "txtTo").Text = ToPage
                               End If
                               UC.PrintDocument1.PrintController = Recorder
                               Field(Dialog, "accept_button").PerformClick()
                           End Sub
        T.Start()
        Try
            Click(UC.btPrint)
        Finally
            T.Dispose()
        End Try
        Return Recorder
    End Function

    <Fact>
    Public Sub TablePrintsOnA4WithEveryPageInsideTheBottomMarginAndEndsWithoutCancelling()
        Dim UC As UCPrint = OpenPrintMenu(Grid(Rows(80)))
        Assert.Equal("A4", UC.PrintDocument1.DefaultPageSettings.PaperSize.PaperName)
        Dim Recorder As PageRecorder = Print(UC)
        Dim Pages As DataTable = Field(UC, "dtData")
        Dim Room As Single = Field(UC, "PositionMarginBottom") - Field(UC, "PositionMarginTopOfData")
        Assert.True(Recorder.GetPreviewPageInfo.Length > 2)
        Assert.Equal(Recorder.GetPreviewPageInfo.Length, CInt(Pages.Rows(Pages.Rows.Count - 1)("PageNumber")))
        For Each Page In Pages.Rows.Cast(Of DataRow).GroupBy(Function(r) CInt(r("PageNumber")))
            Assert.True(Page.Sum(Function(r) CSng(r("RowHeight"))) <= Room, "page " & Page.Key)
        Next
        Assert.DoesNotContain(True, Recorder.Cancelled)
    End Sub

    <Fact>
    Public Sub TablePrintOfChosenPagesPrintsOnlyThosePages()
        Dim UC As UCPrint = OpenPrintMenu(Grid(Rows(80)))
        Assert.Equal(2, Print(UC, 2, 3).GetPreviewPageInfo.Length)
        Assert.Equal(4, Field(UC, "CurrentPageIndex"))
    End Sub

    <Fact>
    Public Sub PrintLeavesTheNullCellsOfTheCallersGridAsTheyAre()
        Dim Table As DataTable = Rows(2)
        Table.Rows(0)("Nomor") = DBNull.Value
        Table.Rows(1)("Nama") = DBNull.Value
        Dim UC As UCPrint = OpenPrintMenu(Grid(Table))
        Assert.Single(Print(UC).GetPreviewPageInfo)
        Assert.Empty(Messages)
        Assert.True(IsDBNull(Table.Rows(0)("Nomor")) And IsDBNull(Table.Rows(1)("Nama")))
    End Sub

    <Fact>
    Public Sub TextOfSingleLinesLongerThanAPagePrintsOnSeveralPages()
        ' Split as the text panels do, at blank lines.
        Dim UC As UCPrint = OpenPrintMenu(String.Join(vbLf, Enumerable.Range(1, 200).Select(Function(i) "Baris nomor " & i)), vbLf & vbLf)
        Assert.InRange(Print(UC).GetPreviewPageInfo.Length, 2, 10)
    End Sub

    <Fact>
    Public Sub TextPrintedAgainPrintsAllItsPagesAgain()
        Dim UC As UCPrint = OpenPrintMenu(String.Join(vbCrLf, Enumerable.Range(1, 200).Select(Function(i) "Baris nomor " & i)))
        Dim First As Integer = Print(UC).GetPreviewPageInfo.Length
        Assert.True(First > 1)
        Assert.Equal(First, Print(UC).GetPreviewPageInfo.Length)
    End Sub
End Class
