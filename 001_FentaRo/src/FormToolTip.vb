''' <summary>
''' Shows a block of text in a small popup and keeps the calling form disabled until the popup
''' closes, when FormClosed re-enables the caller and brings it forward. The second constructor
''' passes the new instance to a callback right after its controls are built, so the caller can fill
''' it, for example through SET_DATA.
''' </summary>
Public Class FormToolTip

    Private _currentChildForm As Form

    Public Delegate Sub AcceptedSub(ByVal Formx As Form)
    Dim Acceptor As AcceptedSub = Nothing
    Dim CallerForm As Form = Nothing
    Public Sub New(ByVal callerformx As Form)
        InitializeComponent()
        CallerForm = callerformx
        CallerForm.Enabled = False
    End Sub
    Public Sub New(ByVal callerformx As Form, ByVal acceptorx As AcceptedSub)
        InitializeComponent()
        CallerForm = callerformx
        CallerForm.Enabled = False
        Acceptor = acceptorx
        ' The callback runs inside the constructor, after InitializeComponent, so txtText already
        ' exists when the callback fills it.
        Acceptor(Me)


    End Sub
    Private Sub FormToolTip_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        If _currentChildForm Is Nothing Then
            Exit Sub
        End If
        _currentChildForm.Activate()
        _currentChildForm.BringToFront()

    End Sub

    Private Sub FormToolTip_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If CallerForm Is Nothing Then
            Exit Sub
        End If

        ' Without this the caller would stay disabled after the popup is gone, because only the
        ' constructor changes its Enabled state.
        CallerForm.Enabled = True
        CallerForm.BringToFront()
    End Sub

    Private Sub FormToolTip_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Public Sub SET_DATA(ByVal textData As String)
        txtText.Text = textData


    End Sub

    Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
        Me.Close()

    End Sub

End Class
