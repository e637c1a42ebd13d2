''' <summary>
''' A dictionary window that disables the form that opened it until it closes, then re-enables that
''' form and brings it to the front. On load, and on every edit of txtKata after that, the entry
''' list is requeried from BibleKamus, filtered with LIKE when the box holds non-blank text.
''' Selecting an entry fetches its Penjelasan text and shows it in a new UCRichText control. That
''' control receives SetChildForm, and the form stored there is raised above this window whenever
''' the window is activated.
''' </summary>
Public Class FormBibleKamus

Private CallerForm As Form = Nothing
Private ChildForm As Form = Nothing
Private IsFormAlreadyLoad As Boolean = False

Public Sub New(ByVal _callerform As Form)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    CallerForm = _callerform
    ' The caller is re-enabled only in FormClosing.
    CallerForm.Enabled = False
End Sub

Private Sub FormBibleKamus_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    If ChildForm Is Nothing = False Then
        ' A disabled form is enabled just long enough to bring it to the front, then disabled
        ' again.
        If ChildForm.Enabled = False Then
            ChildForm.Enabled = True
            ChildForm.BringToFront()
            ChildForm.Enabled = False
        Else
            ChildForm.Activate()
        End If
    End If
End Sub

Private Sub SetChildForm(ByVal F As Form)
    ChildForm = F
End Sub

Private Sub FormBibleKamus_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    If CallerForm Is Nothing = False Then
        CallerForm.Enabled = True
        CallerForm.BringToFront()
    End If
End Sub

Private Sub FormBibleKamus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Load_Word()

    ' Set after the first query so that TextChanged events before this point do not run Load_Word.
    IsFormAlreadyLoad = True
End Sub

Private Sub Load_Word()
    Dim sqlcommand As String = "SELECT Entri FROM BibleKamus"
    Dim optional_param As String = Nothing
    ' Blank or whitespace-only input adds no filter, so every entry is listed. Quotes are doubled,
    ' so O'Neil is sent as O''Neil.
    If txtKata.Text.Trim.Length = 0 = False Then
        optional_param = " WHERE Entri LIKE '%" & txtKata.Text.Replace("'", "''") & "%'"
    End If
    sqlcommand = sqlcommand & optional_param
    Dim dt As New DataTable
    dt = CCommand.ExecDataAdapter(sqlcommand, False, False, Nothing)

    lbWord.DisplayMember = "Entri"
    lbWord.DataSource = dt
End Sub

Private Sub Load_TextData()
    Dim Word As String = lbWord.Text
    Dim sql As String = "SELECT Penjelasan FROM BibleKamus WHERE Entri='" & Word.Replace("'", "''") & "'"
    Dim TextContent As String = CCommand.ExecScalar(sql, "")

    ' The previous entry's text control and its font are disposed.
    For Each Old As Control In Me.pnContain1.Controls.Cast(Of Control).ToList()
        Dim OldFont As Font = Old.Font
        Old.Dispose()
        OldFont.Dispose()
    Next
    Me.pnContain1.Controls.Clear()
    Dim RTF As New UCRichText(vbLf & vbLf, False, Nothing, "", Nothing, AddressOf Me.SetChildForm)
    RTF.Dock = DockStyle.Fill
    RTF.Parent = pnContain1
    RTF.Font = New Font("Arial", 10)
    RTF.txtContent.Text = TextContent

End Sub

Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
    Me.Close()
End Sub

Private Sub lbWord_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbWord.SelectedIndexChanged
    Load_TextData()
End Sub

Private Sub txtKata_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKata.TextChanged
    If IsFormAlreadyLoad Then Load_Word()
End Sub
End Class
