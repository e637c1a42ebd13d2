''' <summary>
''' Shows a chart-choice window over a caller form. The constructor disables the caller and keeps
''' the table and three titles. Load docks a UCPilihanGrafik in pnMain and passes those values to it
''' through DATAKIRIMAN. Closing re-enables the caller.
''' </summary>
Public Class FormPilihanGrafik
    Private CallerForm As Form
    Private dt As New DataTable
    Private Judul As String
    Private JudulSbX As String
    Private JudulSbY As String
    Sub New(ByVal vCallerForm As Form, ByVal dtData As DataTable, ByVal Judul As String, ByVal JudulSbX As String, ByVal JudulSbY As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CallerForm = vCallerForm
        ' The caller stays disabled until FormClosing runs, so hiding this form instead of closing
        ' it leaves the caller locked.
        CallerForm.Enabled = False
        dt = dtData
        Me.Judul = Judul
        Me.JudulSbX = JudulSbX
        Me.JudulSbY = JudulSbY

    End Sub
    Private Sub FormPilihanGrafik_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If (CallerForm IsNot Nothing) Then
            CallerForm.Enabled = True
            CallerForm.BringToFront()
        End If
    End Sub

    Private Sub FormPilihanGrafik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim PilihanGrafik As New UCPilihanGrafik
        PilihanGrafik.Parent = Me.pnMain
        PilihanGrafik.Dock = DockStyle.Fill
        PilihanGrafik.DATAKIRIMAN(dt, Judul, JudulSbX, JudulSbY)
    End Sub

    Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
        ' Close raises FormClosing, which hands control back to the caller.
        Me.Close()
    End Sub
End Class
