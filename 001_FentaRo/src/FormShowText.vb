''' <summary>
''' Shows text or RTF in a read-only, word-wrapped rich text control while keeping the calling form
''' disabled, so this form acts like a modal dialog. The constructor disables the caller, and
''' FormClosing re-enables it and brings it forward. A form reported through the SetChildForm
''' callback is kept above this one each time it activates.
''' </summary>
Public Class FormShowText
    Private CallerForm As Form = Nothing
    ''' <summary>
    ''' SetChildForm is handed to the control so it can report a form it opens; Activated then
    ''' raises that form.
    ''' </summary>
    Public _UC As New UCRichText(vbLf & vbLf, False, Nothing, "", Nothing, AddressOf Me.SetChildForm)
    Private ChildForm As Form = Nothing

    Public Sub New(ByVal _CallerForm As Form, ByVal Title As String, ByVal TextData As String, Optional ByVal IsRTFFormat As Boolean = False)
        ' This call is required by the designer.
        InitializeComponent()
        CallerForm = _CallerForm
        ' Stays disabled until FormClosing re-enables it.
        CallerForm.Enabled = False
        Me.Text = Title
        _UC.Parent = pnMain
        _UC.Dock = DockStyle.Fill
        _UC.txtContent.ReadOnly = True
        _UC.txtContent.WordWrap = True
        _UC.txtContent.Font = New Font("Arial", 12)
        If IsRTFFormat = False Then
            _UC.txtContent.Text = TextData
        Else
            _UC.txtContent.Rtf = TextData
        End If

    End Sub
    Private Sub FormShowText_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If ChildForm Is Nothing = False Then
            If ChildForm.Enabled = False Then
                ' A disabled child is briefly enabled so it can be brought forward, then disabled
                ' again to keep its state.
                ChildForm.Enabled = True
                ChildForm.BringToFront()
                ChildForm.Enabled = False
            Else
                ChildForm.Activate()
            End If
        End If
    End Sub
    Private Sub FormShowText_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If CallerForm Is Nothing = False Then
            CallerForm.Enabled = True
            CallerForm.BringToFront()
        End If

    End Sub
    Private Sub FormShowText_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
    Private Sub SetChildForm(ByVal F As Form)
        ChildForm = F
    End Sub

    Private Sub btClose_Click(sender As Object, e As EventArgs) Handles btClose.Click
        Close()
    End Sub
End Class
