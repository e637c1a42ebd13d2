''' <summary>
''' Form1's grid, for Mono. Entering a bound grid's new row runs Mono's OnUserAddedRow twice: its
''' second AddNew commits the first, still empty row, and the row then typed is lost. Here the new
''' row stays the grid's own until an edit starts in it, when its table row is added.
''' </summary>
Public Class BoundDataGridView
    Inherits DataGridView

    Protected Overrides Sub OnUserAddedRow(ByVal e As DataGridViewRowEventArgs)
        If DataSource Is Nothing Then
            MyBase.OnUserAddedRow(e)
        Else
            ' Mono moves the binding past the last table row, which puts it back on that row and
            ' takes the current cell with it: the new row is made current again.
            CurrentCell = e.Row.Cells(CurrentCell.ColumnIndex)
        End If
    End Sub

    ''' <summary>
    ''' An edit in the new row starts again in a row added to the table, which takes the new
    ''' row's place.
    ''' </summary>
    Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
        If DataSource Is Nothing OrElse Rows(e.RowIndex).DataBoundItem IsNot Nothing Then
            MyBase.OnCellBeginEdit(e)
        Else
            e.Cancel = True
            CType(DataSource, DataTable).Rows.Add()
            CurrentCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
            BeginEdit(True)
        End If
    End Sub

    ''' <summary>
    ''' No sorting: a sorted Mono grid moves a row while it is typed into and then loses track of it.
    ''' </summary>
    Protected Overrides Sub OnColumnAdded(ByVal e As DataGridViewColumnEventArgs)
        e.Column.SortMode = DataGridViewColumnSortMode.NotSortable
        MyBase.OnColumnAdded(e)
    End Sub
End Class
