''' <summary>
''' Tentang Pembuat: shows the program's name and version from CApplication.
''' </summary>
Public Class FormAboutMe
    Dim CallerForm As Form = Nothing

    ''' <summary>
    ''' Disables the calling window for as long as this one is open; FormClosing enables it again
    ''' and brings it to the front.
    ''' </summary>
    Public Sub New(ByVal _CallerForm As Form)
        InitializeComponent()
        CallerForm = _CallerForm
        CallerForm.Enabled = False
        lbName.Text = CApplication.ApplicationNameLong
        ' With major version 1 and minor version 2, this shows "Versi 1.2".
        lbVersion.Text = "Versi " & CApplication.ApplicationVersionMajor & "." & CApplication.ApplicationVersionMinor
    End Sub

    Private Sub FormAboutMe_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If CallerForm IsNot Nothing Then
            CallerForm.Enabled = True
            CallerForm.BringToFront()
        End If
    End Sub

    Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
        Me.Close()
    End Sub
End Class
