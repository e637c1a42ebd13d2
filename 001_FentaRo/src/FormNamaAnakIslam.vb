Public Class FormNamaAnakIslam
    Private CallerForm As Form = Nothing
    Private ChildForm As Form = Nothing

    Sub New(ByVal _callerform As Form)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CallerForm = _callerform
        ' The calling window stays disabled while this window is open.
        CallerForm.Enabled = False
    End Sub

    ''' <summary>
    ''' The calling window is enabled again. A disabled child is enabled only long enough to bring
    ''' it to the front, then disabled again; an enabled child is activated instead.
    ''' </summary>
    Private Sub FormNamaAnakIslam_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If CallerForm IsNot Nothing Then
            CallerForm.Enabled = True
            CallerForm.BringToFront()
        End If
        If ChildForm IsNot Nothing Then
            If (ChildForm.Enabled = False) Then
                ChildForm.Enabled = True
                ChildForm.BringToFront()
                ChildForm.Enabled = False
            Else
                ChildForm.Activate()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Until this is called, ChildForm stays Nothing and the closing handler leaves it alone.
    ''' </summary>
    Private Sub SetChildForm(ByVal F As Form)
        ChildForm = F
    End Sub
    Private Sub FormNamaAnakIslam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Load_Data()
        Dim SQL As String = ""
        Dim DT As New DataTable
        DT = CCommand.ExecDataAdapter(SQL, False, False, Nothing)

    End Sub
End Class
