' Copies every row of the SQL Server table Quran into the SuratTerjemah table through CCommand,
' tagged with the translation type chosen in the combo box. On load, the combo is filled from
' TypeTerjemah and the connection box is prefilled. The button runs SaveData, which reads all
' source rows over the connection in that box, deletes the target rows for the chosen type, then
' inserts each source row with a progress count. The source connection and CCommand's own
' connection are separate, so the source is whatever the box holds when the button is clicked.
Imports System.Windows.Forms
Public Class FormTools3

    Private Sub FormTools3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Load_cbbTypeTerjemah()

        Dim SQLInstanceName As String = "(local)"
        Dim DBName As String = "Indonesian"
        Dim uid As String = "sa"
        Dim pwd As String = "password"


        ' The box stays editable, and SaveData reads it at click time, so the load can be pointed
        ' at another server or database.
        txtSQLConn.Text = "data source=" & SQLInstanceName & ";persist security info=True;initial catalog=" & DBName & ";user id=" & uid & ";password=" & pwd
    End Sub

    Private Sub Load_cbbTypeTerjemah()
        cbbTypeTerjemah.Items.Clear()
        Dim sSQL As String = "SELECT * FROM TypeTerjemah"
        Dim dt As DataTable = CCommand.ExecDataAdapter(sSQL, False, False, Nothing)
        cbbTypeTerjemah.DataSource = dt
        cbbTypeTerjemah.ValueMember = "IDTypeTerjemah"
        cbbTypeTerjemah.DisplayMember = "TypeTerjemahName"
        ' SelectedIndex 0 needs at least one row, so an empty TypeTerjemah table makes this Load
        ' handler throw.
        cbbTypeTerjemah.SelectedIndex = 0
    End Sub

    Private Sub SaveData()
        Try
            ' Save is off until the transfer ends, so a click while the loop below lets events run
            ' cannot start it again.
            Button1.Enabled = False
            txtLog.Text &= "Loading Data From SQL" & vbNewLine

            Dim sSQL As String = "SELECT * FROM Quran"

            Dim dt As New DataTable
            Dim cnn As New System.Data.SqlClient.SqlConnection(txtSQLConn.Text)
            Dim cmd As New System.Data.SqlClient.SqlCommand
            Try
                cmd.CommandText = sSQL
                cmd.Connection = cnn
                cnn.Open()

                Dim da As New System.Data.SqlClient.SqlDataAdapter(cmd)
                ' The connection is already open, so Fill leaves it open, and the Finally below
                ' closes it. All rows are held in memory before any target row is touched.
                da.Fill(dt)
                da.Dispose()

            Catch ex As SqlClient.SqlException
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                ' Exit Sub still runs this Finally and the outer one, so the button is enabled
                ' again.
                Exit Sub
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            Finally
                If cmd Is Nothing = False Then cmd.Dispose()
                If cnn Is Nothing = False Then cnn.Close()
                If cnn Is Nothing = False Then cnn.Dispose()
            End Try

            ' This runs only when the SQL load succeeded, so a failed load keeps the existing rows.
            ' The type is read once, so a change of selection during the loop does not move rows.
            Dim IDTypeTerjemah As Long = CLng(cbbTypeTerjemah.SelectedValue)
            ' The delete is limited to the chosen type, so rows stored under other types are kept.
            Call CCommand.ExecNonQuery("DELETE FROM SuratTerjemah WHERE IDTypeTerjemah=" & IDTypeTerjemah)
            txtLog.Text &= "Deleting Existed MsAccess Data" & vbNewLine

            txtLog.Text &= "Starting transfering data from SQL to MsAccess" & vbNewLine

            Dim TotData As Integer = dt.Rows.Count
            For i As Integer = 0 To TotData - 1
                Dim Arry As New CTwoArraylist
                Arry.Add("IDTypeTerjemah", IDTypeTerjemah)
                ' Source columns are read by position: indexes 2, 3 and 4 feed IDSurat, Ayat and
                ' IsiTerjemah, and columns 0 and 1 are not copied. The Quran table's column order
                ' must match this layout.
                Arry.Add("IDSurat", dt.Rows(i)(2))
                Arry.Add("Ayat", dt.Rows(i)(3))
                Arry.Add("IsiTerjemah", dt.Rows(i)(4))
                Call CCommand.ExecInsertOrUpdate("SuratTerjemah", Arry, CCommand.InsertOrUpdate.Insert, "")

                ' The title counts from 1. With 20 source rows it ends at "20 of 20".
                Me.Text = i + 1 & " of " & TotData
                System.Windows.Forms.Application.DoEvents()
            Next

            txtLog.Text &= "Saving Done" & vbNewLine
            MsgBox("Data has been saved", MsgBoxStyle.Information)
        Catch ex As Exception
            ' An insert error ends the loop at that row, so the rows written before it stay in the
            ' table for this type.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            Button1.Enabled = True
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The click only calls SaveData, which handles its own errors and re-enables the button.
        SaveData()
    End Sub
End Class
