Public Class FormExports
    ' How to pass values between forms in VB.Net Using Delegates
    ' http://vb.net-informations.com/communications/vb-delegates-form-communication.htm

    Public Delegate Sub AcceptValue(ByVal ExportTypeValue As CDefined.EExportType)
    ' 2) Above code is for acceptor 's delegate and events
    ' Write acccess modifier (public or private etc) and delegate keyword write
    ' function or sub leave one line simple (private sub or public function mistake avoided)
    ' write a name of a function and take normal parameter same as of event we pass
    ' Kind of event template for our function
    ' write AcceptValue by capital



    ' 3) Decleare variable now those will be used for connection
    Private CallerForm As Form
    ' This is going to store caller of this args form object
    Private Acceptor As AcceptValue
    ' Store acceptor of this form 
    ' Declared as user define type AcceptValue Delegate


    Public Sub New(ByVal vCallerForm As Form, ByVal vAcceptor As AcceptValue)

        InitializeComponent()

        ' Set values in local variable to use in methods
        Me.CallerForm = vCallerForm
        ' Store caller form as property
        Me.CallerForm.Enabled = False
        ' Disable caller form that should not be accessible 
        Me.Acceptor = vAcceptor
    End Sub

    ''' <summary>
    ''' Every way of closing comes through here, so the caller disabled in the constructor is always
    ''' re-enabled.
    ''' </summary>
    Private Sub FormExports_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not CallerForm Is Nothing Then
            ' Caller form is not set then simply do not use it for enabling true
            ' Before closing enable caller form 
            CallerForm.Enabled = True
            ' Bring caller form to front because enable not make that form to be at top
            CallerForm.BringToFront()
        End If
    End Sub

    Private Sub FormExports_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Load_cbbExportType()
    End Sub

    Private Sub Load_cbbExportType()
        cbbExportType.Items.Clear()

        cbbExportType.DataSource = CDefined.GetExportTypeEnum()
        ' Preselecting the first entry means OK always has a valid index; an empty list would make
        ' this assignment throw.
        cbbExportType.SelectedIndex = 0
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        ' Close is needed because the button's DialogResult alone does not close a form opened
        ' with Show.
        Me.Close()
    End Sub

    Private Sub btOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btOK.Click
        If Not Acceptor Is Nothing Then
            ' The list index is cast straight to the enum, so each entry's position in
            ' GetExportTypeEnum must equal its numeric EExportType value.
            Acceptor.Invoke(CType(cbbExportType.SelectedIndex, CDefined.EExportType))
            Me.Close()
        End If
    End Sub
End Class
