''' <summary>
''' Lets the user browse scripture books from a database, filtered by testament and by a name
''' fragment, and shows the text of the selected book in the chosen translation. The grid of books
''' drives the chapter combo, and the chapter and translation combos drive the text shown in a rich
''' text control that is rebuilt on every load. Load fills the controls in dependency order, and the
''' change handlers do nothing until IsFormAlreadyLoad is set. The caller form stays disabled while
''' this form is open. The last text window opened is kept in ChildForm, and each activation of this
''' form raises it. The zoom level lives in ScalingFactor and FontCurrentTextData, so it survives
''' text reloads.
''' </summary>
Public Class FormBibleList


    ''' <summary>
    ''' Disabled in the constructor and re-enabled on closing, which blocks the caller much as a
    ''' modal dialog would.
    ''' </summary>
    Private CallerForm As Form = Nothing
    ''' <summary>
    ''' The last window opened from here, either by the Load_* info methods or through the
    ''' SetChildForm callback given to the text control.
    ''' </summary>
    Private ChildForm As Form = Nothing
    ''' <summary>
    ''' Stays False while Load fills the combos and grid, so setting their selections does not fire
    ''' repeated reloads; it is set only after every Load_* step has run.
    ''' </summary>
    Private IsFormAlreadyLoad As Boolean = False

    Private Enum EZoomType
        ZoomIn = 0
        ZoomOut = 1
    End Enum
    ''' <summary>
    ''' Zoom offset in steps of 0.2; the font size is 10 + ScalingFactor * 10, so 0 is the initial
    ''' 10 point.
    ''' </summary>
    Private ScalingFactor As Single = 0
    Private UCRTB As UCRichText = Nothing
    ''' <summary>
    ''' Applied to each new text control so the zoom level carries over when Load_TextData rebuilds
    ''' it.
    ''' </summary>
    Private FontCurrentTextData As New Font("Arial", 10)

    ''' <summary>
    ''' The caller must not be Nothing, because it is disabled here without a check.
    ''' </summary>
    Public Sub New(ByVal _callerform As Form)

        ' This call is required by the designer.
        Me.InitializeComponent()

        Me.CallerForm = _callerform
        Me.CallerForm.Enabled = False

    End Sub

    Private Sub FormBibleList_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Me.ChildForm IsNot Nothing Then
            ' A disabled child is enabled just long enough to bring it to the front, then disabled
            ' again, so its enabled state is left unchanged.
            If Me.ChildForm.Enabled = False Then
                Me.ChildForm.Enabled = True
                Me.ChildForm.BringToFront()
                Me.ChildForm.Enabled = False
            Else
                Me.ChildForm.Activate()
            End If
        End If
    End Sub

    Private Sub SetChildForm(ByVal F As Form)
        Me.ChildForm = F
    End Sub

    Private Sub FormBibleList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.CallerForm IsNot Nothing Then
            ' Gives control back to the caller that the constructor disabled.
            Me.CallerForm.Enabled = True
            Me.CallerForm.BringToFront()
        End If
    End Sub

 
    Private Sub FormBibleList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Order matters: Load_cbbBab reads the grid row that Load_Kitab fills, and Load_TextData
        ' reads both cbbBab and cbbTypeTerjemah, so those must be filled first.
        Me.Load_cbbBibleType()
        Me.Load_Kitab()
        Me.Load_cbbBab()
        Me.Load_cbbTypeTerjemah()
        Me.Load_TextData()
        Me.IsFormAlreadyLoad = True
    End Sub

    Private Sub Load_cbbBibleType()
        Me.cbbPerjanjian.Items.Add("(Semua)")
        Me.cbbPerjanjian.Items.Add("Lama")
        Me.cbbPerjanjian.Items.Add("Baru")
        ' This fires the change handler, but it is ignored because loading is not finished.
        Me.cbbPerjanjian.SelectedIndex = 0
    End Sub

    Private Sub Load_Kitab()
        Dim SQL As String
        Dim SQL_Select As String = "SELECT Buku,Perjanjian FROM BiblePerikop"
        ' The always-true condition lets each optional filter be appended starting with AND. For
        ' example, "Lama" with "Kej" gives WHERE 1=1 AND Perjanjian='Lama' AND Buku LIKE '%Kej%'
        ' ORDER BY [ID].
        Dim SQL_Where As String = " WHERE 1=1"
        Dim SQL_Where_Perjanjian As String = Nothing
        If Me.cbbPerjanjian.Text <> "(Semua)" Then
            SQL_Where_Perjanjian = " AND Perjanjian='" & Me.cbbPerjanjian.SelectedItem & "'"
        End If

        Dim SQL_Where_NamaKitab As String = Nothing
        If Me.txtNamaKitab.Text.Trim.Length <> 0 Then
            SQL_Where_NamaKitab = " AND Buku LIKE '%" & Replace(Me.txtNamaKitab.Text, "'", "''") & "%'"
        End If

        Dim SQL_Order As String = " ORDER BY [ID]"

        SQL = SQL_Select & SQL_Where & SQL_Where_Perjanjian & SQL_Where_NamaKitab & SQL_Order
        Dim Temp_DataTable As New DataTable
        Temp_DataTable = CCommand.ExecDataAdapter(SQL, False, False, Nothing)

        Me.DGV.DataSource = Temp_DataTable

        ' The row count of the filtered result is shown as the item count.
        Me.txtJumlahItem.Text = Temp_DataTable.Rows.Count
    End Sub

    Private Function GetJumlahBab(ByVal Kitab As String) As Integer
        Dim Result As Integer = 0

        ' The number of rows in BibleKitab1 for the book is used as the chapter count, whichever
        ' translation is selected.
        Dim SQL As String = "SELECT COUNT(*) FROM BibleKitab1 WHERE Buku='" & Replace(Kitab, "'", "''") & "'"
        Result = CCommand.ExecScalar(SQL, 0)

        Return Result
    End Function

    Private Sub Load_cbbBab()
        ' With no grid row selected, the chapter combo keeps its previous items.
        If Me.DGV.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        Dim Idx As Integer = Me.DGV.SelectedRows(0).Index
        Dim Temp_Buku As String = Me.DGV.Rows(Idx).Cells(0).Value
        Dim Temp_Jumlah_Bab As Integer = 0

        Temp_Jumlah_Bab = Me.GetJumlahBab(Temp_Buku)

        Me.cbbBab.Items.Clear()
        ' With "(Semua)" at index 0, each index equals its chapter number. For example, a count of
        ' 50 gives (Semua), 1 to 50, and index 3 is chapter 3. Load_TextData relies on this.
        Me.cbbBab.Items.Add("(Semua)")
        For i As Integer = 0 To Temp_Jumlah_Bab - 1
            Me.cbbBab.Items.Add(i + 1)
        Next
        ' Once loading is done, this selection fires cbbBab_SelectedIndexChanged, so picking a new
        ' book shows all of its text.
        Me.cbbBab.SelectedIndex = 0
    End Sub

    Private Sub Load_cbbTypeTerjemah()
        Me.cbbTypeTerjemah.Items.Add("Bahasa Sehari-Hari")
        Me.cbbTypeTerjemah.Items.Add("Terjemahan Resmi")
        Me.cbbTypeTerjemah.Items.Add("Versi King James")

        ' Index 1 is the default; in Load_TextData it becomes 2, which selects BibleKitab2.
        Me.cbbTypeTerjemah.SelectedIndex = 1
    End Sub

    Private Sub Load_TextData()
        Try
            If Me.DGV.SelectedRows.Count = 0 Then
                Exit Sub
            End If

            Dim Idx As Integer = Me.DGV.SelectedRows(0).Index
            Dim Temp_Buku As String = Me.DGV.Rows(Idx).Cells(0).Value

            Dim Temp_Bab As Integer = Me.cbbBab.SelectedIndex

            ' The combo index is shifted by one so that indexes 0, 1 and 2 select the tables
            ' ending in 1, 2 and 3.
            Dim Temp_Terjemahan As Integer = Me.cbbTypeTerjemah.SelectedIndex + 1
            Dim Temp_Terjemahan_Table As String = Nothing
            Select Case Temp_Terjemahan
                Case 1 : Temp_Terjemahan_Table = "BibleKitab1"
                Case 2 : Temp_Terjemahan_Table = "BibleKitab2"
                Case 3 : Temp_Terjemahan_Table = "BibleKitab3"
            End Select

            Dim SQL_Select As String = "SELECT Isi FROM " & Temp_Terjemahan_Table & " WHERE Buku='" & Replace(Temp_Buku, "'", "''") & "'"
            Dim SQL_Where_Bab As String = Nothing
            ' Chapter index 0, "(Semua)", adds no Bab filter, so every row of the book is
            ' returned.
            If Temp_Bab <> 0 Then
                SQL_Where_Bab = " AND Bab=" & Temp_Bab
            End If

            Dim SQL As String = SQL_Select & SQL_Where_Bab
            Dim Temp_DataTable As New DataTable
            Temp_DataTable = CCommand.ExecDataAdapter(SQL, False, False, Nothing)

            Dim SB As New System.Text.StringBuilder
            For i As Integer = 0 To Temp_DataTable.Rows.Count - 1
                ' Each row's Isi is followed by two line feeds, so rows appear separated by a
                ' blank line.
                SB.Append(Temp_DataTable.Rows(i).Item(0) & vbLf & vbLf)
            Next

            ' The previous text control is disposed; its font, FontCurrentTextData, is kept.
            If Me.UCRTB IsNot Nothing Then Me.UCRTB.Dispose()
            Me.pnContent1.Controls.Clear()

            ' SetChildForm is passed as a callback, so a window the text control opens becomes
            ' ChildForm and is raised when this form is activated.
            Me.UCRTB = New UCRichText(vbLf & vbLf, False, Nothing, "", Nothing, AddressOf Me.SetChildForm)
            Me.UCRTB.Parent = Me.pnContent1
            Me.UCRTB.Dock = DockStyle.Fill

            Me.UCRTB.txtContent.ReadOnly = True
            ' Reapplying the stored font keeps the zoom level across reloads.
            Me.UCRTB.txtContent.Font = Me.FontCurrentTextData
            Me.UCRTB.txtContent.Text = SB.ToString

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Changes the text size by 0.2 steps. For example, two zoom-ins give 0.4 and a size of 10 + 4
    ''' = 14 point, and a zoom-out at 0 is undone.
    ''' </summary>
    Private Sub Zoom(ByVal ZoomType As EZoomType)
        If Me.DGV.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        If Me.UCRTB Is Nothing Then
            Exit Sub
        End If

        If ZoomType = EZoomType.ZoomIn Then
            Me.ScalingFactor = Me.ScalingFactor + 0.2
        Else
            Me.ScalingFactor = Me.ScalingFactor - 0.2
        End If

        ' Below 0, the starting size, 0.2 is added back and the font is left unchanged.
        If Me.ScalingFactor < 0 Then
            Me.ScalingFactor = Me.ScalingFactor + 0.2
            Exit Sub
        End If

        ' Only the family name and the size are carried into the new font.
        Me.UCRTB.txtContent.Font = New Font(Me.UCRTB.txtContent.Font.Name, (10 + (Me.ScalingFactor * 10)))

        ' Stored so that the next text control created by Load_TextData uses the same size.
        Me.FontCurrentTextData = Me.UCRTB.txtContent.Font

    End Sub

    Private Sub cbbPerjanjian_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbPerjanjian.SelectedIndexChanged
        If Me.IsFormAlreadyLoad = True Then
            ' Changing the testament filter reloads the book grid.
            Me.Load_Kitab()
        End If
    End Sub

    Private Sub DGV_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGV.SelectionChanged
        If Me.IsFormAlreadyLoad = True Then
            ' Rebuilding the chapter list resets it to "(Semua)", which reloads the text through
            ' the chapter handler.
            Me.Load_cbbBab()
        End If
    End Sub

   
    Private Sub cbbTypeTerjemah_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbTypeTerjemah.SelectedIndexChanged
        If Me.IsFormAlreadyLoad = True Then
            ' Switching translation reloads the text from the matching table, keeping the chapter
            ' selection.
            Me.Load_TextData()
        End If
    End Sub

    Private Sub cbbBab_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbBab.SelectedIndexChanged
        If Me.IsFormAlreadyLoad = True Then
            ' Picking a chapter reloads the text with that chapter's filter.
            Me.Load_TextData()
        End If
    End Sub

 
    Private Sub btZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btZoomIn.Click
        Me.Zoom(EZoomType.ZoomIn)
    End Sub

    Private Sub btZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btZoomOut.Click
        Me.Zoom(EZoomType.ZoomOut)
    End Sub


    Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the Pengantar column of BiblePengantar for the selected book and shows it in a
    ''' FormShowText window.
    ''' </summary>
    Private Sub Load_Pengantar()
        Try
            If Me.DGV.SelectedRows.Count = 0 Then
                Exit Sub
            End If
            Dim Idx As Integer = Me.DGV.SelectedRows(0).Index

            Dim Temp_Buku As String = Me.DGV.Rows(Idx).Cells(0).Value
            Dim SQL As String = "SELECT Pengantar FROM BiblePengantar WHERE Buku='" & Replace(Temp_Buku, "'", "''") & "'"

            Dim TeksData As String = CCommand.ExecScalar(SQL, "")
            Dim F As New FormShowText(Me, "Pengantar Buku " & Temp_Buku, TeksData, False)
            F.Show()

            ' Recorded so that activating this form brings the text window back to the front.
            Me.ChildForm = F
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as Load_Pengantar, using the Survai column.
    ''' </summary>
    Private Sub Load_Survai()
        Try
            If Me.DGV.SelectedRows.Count = 0 Then
                Exit Sub
            End If
            Dim Idx As Integer = Me.DGV.SelectedRows(0).Index

            Dim Temp_Buku As String = Me.DGV.Rows(Idx).Cells(0).Value
            Dim SQL As String = "SELECT Survai FROM BiblePengantar WHERE Buku='" & Replace(Temp_Buku, "'", "''") & "'"

            Dim TeksData As String = CCommand.ExecScalar(SQL, "")
            Dim F As New FormShowText(Me, "Survai Buku " & Temp_Buku, TeksData, False)
            F.Show()

            Me.ChildForm = F
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as Load_Pengantar, using the CiriKhas column.
    ''' </summary>
    Private Sub Load_CiriKhas()
        Try
            If Me.DGV.SelectedRows.Count = 0 Then
                Exit Sub
            End If
            Dim Idx As Integer = Me.DGV.SelectedRows(0).Index

            Dim Temp_Buku As String = Me.DGV.Rows(Idx).Cells(0).Value
            Dim SQL As String = "SELECT CiriKhas FROM BiblePengantar WHERE Buku='" & Replace(Temp_Buku, "'", "''") & "'"

            Dim TeksData As String = CCommand.ExecScalar(SQL, "")
            Dim F As New FormShowText(Me, "Ciri Khas Buku " & Temp_Buku, TeksData, False)
            F.Show()

            Me.ChildForm = F
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow, but it reads PerikopInfo from BiblePerikop, the table that also fills the grid.
    ''' </summary>
    Private Sub Load_PerikopInfo()
        Try
            If Me.DGV.SelectedRows.Count = 0 Then
                Exit Sub
            End If
            Dim Idx As Integer = Me.DGV.SelectedRows(0).Index

            Dim Temp_Buku As String = Me.DGV.Rows(Idx).Cells(0).Value
            Dim SQL As String = "SELECT PerikopInfo FROM BiblePerikop WHERE Buku='" & Replace(Temp_Buku, "'", "''") & "'"

            Dim TeksData As String = CCommand.ExecScalar(SQL, "")
            Dim F As New FormShowText(Me, "Perikop Info Buku " & Temp_Buku, TeksData, False)
            F.Show()

            Me.ChildForm = F
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
        End Try
    End Sub

    Private Sub llbPengantar_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbPengantar.LinkClicked
        Me.Load_Pengantar()
    End Sub

    Private Sub llbSurvai_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbSurvai.LinkClicked
        Me.Load_Survai()
    End Sub

    Private Sub llbCiriKhas_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbCiriKhas.LinkClicked
        Me.Load_CiriKhas()
    End Sub

    Private Sub llbPerikopInfo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbPerikopInfo.LinkClicked
        Me.Load_PerikopInfo()
    End Sub

 
    Private Sub btKamus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btKamus.Click
        ' The dictionary window is given this form but is not recorded as ChildForm, so activation
        ' does not raise it.
        Dim F As New FormBibleKamus(Me)
        F.Show()
    End Sub

    ''' <summary>
    ''' The grid is filtered again on each keystroke once loading is done.
    ''' </summary>
    Private Sub txtNamaKitab_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNamaKitab.TextChanged
        If Me.IsFormAlreadyLoad = True Then
            Me.Load_Kitab()
        End If
    End Sub

End Class
