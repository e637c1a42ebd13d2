''' <summary>
''' Shows a numeric prompt that blocks its caller: the constructor disables the calling form, Shown
''' seeds the spinner with the default and focuses it, and OK (from the button or Enter) hands the
''' value to the supplied delegate and closes. Closing by any route re-enables the caller and brings
''' it forward.
''' </summary>
Public Class FormInputBoxNumeric
    Public Delegate Sub AcceptValue(ByVal InputValue As Single)
    Private CallerForm As Form = Nothing
    Private Acceptor As AcceptValue
    Private DefaultValue As Single = 0

    Public Sub New(ByVal vCallerForm As Form, ByVal vAcceptor As AcceptValue, Optional ByVal DefaultValue As Single = 0)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CallerForm = vCallerForm
        ' The caller stays disabled until FormClosing runs, so this form must be shown and closed
        ' to restore it.
        CallerForm.Enabled = False
        Me.Acceptor = vAcceptor
        Me.DefaultValue = DefaultValue
    End Sub

    Private Sub FormInputBoxNumeric_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not (CallerForm Is Nothing) Then
            CallerForm.Enabled = True
            CallerForm.BringToFront()
        End If
    End Sub

    Private Sub FormInputBoxNumeric_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        Me.Close()
    End Sub

    Private Sub OK()
        'Save Changes
        If Acceptor IsNot Nothing Then
            ' The spinner's Decimal is narrowed to Single, and without a delegate OK neither
            ' reports nor closes.
            Acceptor(Convert.ToSingle(nud.Value))
            Me.Close()
        End If
    End Sub

    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        Call OK()
    End Sub

    Private Sub nud_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nud.KeyPress
        ' Enter arrives as character 13, which equals Keys.Enter.
        If e.KeyChar = ChrW(Keys.Enter) Then
            Call OK()
        End If
    End Sub

    Private Sub nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud.ValueChanged
    End Sub

    Private Sub FormInputBoxNumeric_Shown(ByVal sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The default must lie within the spinner's Minimum and Maximum, or the assignment throws.
        nud.Value = DefaultValue
        nud.Select()
    End Sub

End Class
