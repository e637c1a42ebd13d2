' Lets the user pick one of three table names and shows every row of that table in a grid. Each
' change of selection calls Load_Data, which opens a Jet OLE DB connection to an .mdb file in the
' application directory, fills a new DataTable and binds it. Errors are shown in a message box,
' and the Finally block disposes the command and closes the connection.
Imports System.Data.OleDb
Public Class FormTools7


    Private Sub FormTools7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cbbTerjemah.Items.Add("Kitab1")
        cbbTerjemah.Items.Add("Kitab2")
        cbbTerjemah.Items.Add("Kitab3")
    End Sub
    Private Sub Load_Data()

        Dim DBFilePath = CInputOutput.GetApplicationDirectoryPath() & "DA2301111.mdb"
        Dim connString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DBFilePath

        Dim conn As New OleDbConnection(connString)
        Dim cmd As New OleDbCommand
        Dim strSQL As String
        Dim adp As OleDbDataAdapter
        Dim dt As DataTable

        Try
            ' A table name cannot be a command parameter, so it is placed inside brackets, and
            ' removing "]" stops it from closing the bracket early. For example, "Kitab1" becomes
            ' SELECT * FROM [Kitab1] ORDER BY Perjanjian,Buku,Bab.
            strSQL = "SELECT * FROM [" & cbbTerjemah.Text.Replace("]", "") & "] ORDER BY Perjanjian,Buku,Bab"
            cmd.CommandText = strSQL
            cmd.Connection = conn
            conn.Open()

            adp = New OleDbDataAdapter(cmd)
            dt = New DataTable
            adp.Fill(dt)
            adp.Dispose()

            ' Binding a new DataTable replaces whatever the grid showed for the previous
            ' selection.
            DataGridView1.DataSource = dt

        Catch ex As OleDbException
            MsgBox(ex.Message, vbCritical)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        Finally
            If Not cmd Is Nothing Then cmd.Dispose()
            ' The Finally block runs after both success and failure, so the connection opened
            ' above is closed either way.
            If Not conn Is Nothing Then conn.Close()
            If Not conn Is Nothing Then conn.Dispose()
        End Try
    End Sub

    Private Sub SaveData(ByVal NomorSurat As String)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    Private Sub cbbTerjemah_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbTerjemah.SelectedIndexChanged
        Call Load_Data()

    End Sub
End Class
