''' <summary>
''' Lets the user choose which columns of a grid are visible through a checklist of header texts,
''' while the calling form stays disabled. The constructor disables the caller and fills the list in
''' column order, so list item i matches grid column i. Each selection change copies every check
''' state back to the grid, and closing re-enables the caller and brings it forward.
''' </summary>
Public Class FormSelectColumn
    Dim CallerForm As Form
    Dim DGV As DataGridView
    Sub New(ByVal vCallerForm As Form, ByVal DGV As DataGridView)

        ' This call is required by the designer.
        InitializeComponent()
        CallerForm = vCallerForm
        CallerForm.Enabled = False
        Me.DGV = DGV
        ' Add any initialization after the InitializeComponent() call.
        Fill_ColumnData()
    End Sub

    Private Sub Fill_ColumnData()
        Dim i As Integer
        For i = 0 To DGV.ColumnCount - 1
            CLB.Items.Add(DGV.Columns.Item(i).HeaderText)
            ' Each item starts checked only if its column is currently visible.
            If DGV.Columns.Item(i).Visible Then
                CLB.SetItemChecked(i, True)
            Else
                CLB.SetItemChecked(i, False)
            End If
        Next i
    End Sub
    Private Sub FormSelectColumn_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not CallerForm Is Nothing Then
            CallerForm.Enabled = True
            CallerForm.BringToFront()
        End If
    End Sub

    Private Sub FormSelectColumn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CLB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CLB.SelectedIndexChanged
        Dim i As Integer
        ' Relies on item i still being column i; a hidden column becomes visible when its item is
        ' checked.
        For i = 0 To CLB.Items.Count - 1
            If CLB.GetItemChecked(i) = True Then
                DGV.Columns.Item(i).Visible = True
            Else
                DGV.Columns.Item(i).Visible = False
            End If
        Next
    End Sub
End Class
