''' <summary>
''' Lists the archive entries from the ArchieveList table in a grid and opens the chosen entry's
''' file from the Archieve folder under the application directory. The constructor disables the
''' calling form, and FormClosing re-enables it and brings it to the front, so the list behaves like
''' a modal window. Load fills the grid, and both the open button and a cell double click go through
''' Open_Archieve.
''' </summary>
Public Class FormArchieveList
    Dim CallerForm As Form = Nothing

    Public Sub New(ByVal _callerform As Form)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CallerForm = _callerform
        CallerForm.Enabled = False
    End Sub

    Private Sub FormArchieveList_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If CallerForm IsNot Nothing Then
            CallerForm.Enabled = True
            CallerForm.BringToFront()
        End If
    End Sub

    Private Sub FormArchieveList_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Load_Data()
    End Sub

    Private Sub Load_Data()
        Dim sQuery As String = "SELECT IDArchieveList,Title,FileName FROM ArchieveList ORDER BY IDArchieveList"
        Dim Tb As New DataTable
        Tb = CCommand.ExecDataAdapter(sQuery, False, False, Nothing)
        DGV.DataSource = Tb

        ' Column indexes follow the SELECT order: 0 is IDArchieveList, 1 is Title and 2 is
        ' FileName, which is hidden but still read when opening.
        DGV.Columns(0).HeaderText = "Nomor"
        DGV.Columns(1).HeaderText = "Judul"
        DGV.Columns(0).Width = 50
        DGV.Columns(1).Width = 400
        DGV.Columns(2).Visible = False
    End Sub

    Private Sub Open_Archieve()
        ' With no row selected there is nothing to open, so it returns quietly.
        If DGV.SelectedRows.Count = 0 Then Return

        Dim idx As Integer = DGV.SelectedRows(0).Index
        Dim FileName As String = DGV.Rows(idx).Cells(2).Value
        ' Plain concatenation, so file "a.pdf" becomes the application directory path followed by
        ' "Archieve\a.pdf".
        Dim FullFileName As String = CInputOutput.GetApplicationDirectoryPath() + "Archieve\" + FileName
        CInputOutput.RunURL(FullFileName)
    End Sub

    Private Sub btOpen_Click(sender As Object, e As System.EventArgs) Handles btOpen.Click
        Open_Archieve()
    End Sub

    Private Sub DGV_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        Open_Archieve()
    End Sub

    Private Sub btClose_Click(sender As Object, e As System.EventArgs) Handles btClose.Click
        Me.Close()
    End Sub
End Class
