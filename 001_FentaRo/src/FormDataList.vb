' Provides a window for browsing, editing and searching one of four content collections. Each
' collection is stored as header rows, chapter rows under a header, and content rows keyed by
' chapter ID that hold RTF text. On load the form builds a rich-text editor and then fills a
' two-level tree from the header and chapter tables. Selecting a chapter loads its content into
' the editor, and saving writes the editor's RTF back as an insert or an update. Searches run a
' LIKE query over the content column and pass the rows to a result window, which can show link
' markers that it resolves through GetData. The EFormType chosen at construction picks the table
' and column names for every query, and the form keeps its caller disabled and its latest child
' window in front while it is open.
Imports System.Windows.Forms

Public Class FormDataList
    ''' <summary>
    ''' The window that opened this form. The constructor disables it and FormClosing re-enables it,
    ''' so it takes no input while this form is open.
    ''' </summary>
    Dim CallerForm As Form = Nothing
    ''' <summary>
    ''' The last window this form opened. It is either a search result form or a window reported by
    ''' the rich-text control through SetChildForm, and the Activated handler keeps it in front.
    ''' </summary>
    Dim ChildForm As Form = Nothing
    ''' <summary>
    ''' The editor control built in Create_RTBControl. It is Nothing until Load runs, so any method
    ''' that touches txtContent must run after Load.
    ''' </summary>
    Dim UCRTB As UCRichText = Nothing
    ''' <summary>
    ''' Start and end markers placed around a chapter reference in link-mode search results.
    ''' Find_Text puts the chapter ID and chapter title between them.
    ''' </summary>
    Dim _strMarkedLinkStart As String = "#LN:"
    Dim _strMarkedLinkEnd As String = "#"
    Dim _htLinkText As New Hashtable
    Dim _htLinkTitle As New Hashtable
    Dim _htLinkMapNumber As New Hashtable
    ''' <summary>
    ''' The node under the last right-click, kept for the context menu handlers because a menu item
    ''' click does not carry a node.
    ''' </summary>
    Dim CurrentNode As TreeNode
    ''' <summary>
    ''' Set once in the constructor. Every query branches on it to choose the table and column
    ''' prefix.
    ''' </summary>
    Dim FormType As EFormType = EFormType.Hadist
    ''' <summary>
    ''' Stays False until Load has built the editor and the first tree, so filter text changes
    ''' raised before then do not rebuild the tree.
    ''' </summary>
    Dim IsFormAlreadyLoad As Boolean = False

    ''' <summary>
    ''' Each member selects a table family that shares its name as a prefix, such as HadistHeader,
    ''' HadistBab and HadistIsi, linked by their ID columns.
    ''' </summary>
    Enum EFormType
        Hadist
        Artikel
        Motivasi
        DongengAnak
    End Enum

    Sub New(ByVal _CallerForm As Form, Optional ByVal FormType As EFormType = EFormType.Hadist)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.CallerForm = _CallerForm
        ' Blocks input to the caller while this form is open; FormClosing undoes this.
        CallerForm.Enabled = False
        Me.FormType = FormType

        ' Only the window title is set here. The table names for this type are chosen later,
        ' inside each query.
        If FormType = EFormType.Hadist Then
            Me.Text = "Hadist List"
        ElseIf FormType = EFormType.Artikel Then
            Me.Text = "Artikel List"
        ElseIf FormType = EFormType.Motivasi Then
            Me.Text = "Kumpulan Motivasi List"
        ElseIf FormType = EFormType.DongengAnak Then
            Me.Text = "Kumpulan Dongeng Anak"
        End If
    End Sub

    Private Sub FormDataList_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' A disabled child is enabled only long enough for BringToFront and then disabled again,
        ' so it is raised above this form without losing its disabled state. An enabled child is
        ' simply activated.
        If Not ChildForm Is Nothing Then
            If ChildForm.Enabled = False Then
                ChildForm.Enabled = True
                ChildForm.BringToFront()
                ChildForm.Enabled = False
            Else
                ChildForm.Activate()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Passed as a callback to UCRichText so that windows opened from the editor also become this
    ''' form's ChildForm.
    ''' </summary>
    Private Sub SetChildForm(ByVal F As Form)
        ChildForm = F
    End Sub
    Private Sub FormDataList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Re-enables and raises the caller; without this the caller would stay disabled after this
        ' form closes.
        If Not CallerForm Is Nothing Then
            CallerForm.Enabled = True
            CallerForm.BringToFront()
        End If
    End Sub

    Private Sub FormDataList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order matters. Load_DataHeader clears txtContent and selects a chapter that loads
        ' text into it, so the editor must exist first. The flag is set last so the filter handler
        ' reloads only after this first fill.
        Create_RTBControl()
        Load_DataHeader()
        IsFormAlreadyLoad = True
    End Sub
    Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
        Me.Close()
    End Sub
    Private Sub Load_DataHeader()
        Try
            ' The tree is cleared first so that tree index i matches header row i in the loop
            ' below, which TV.Nodes(i) relies on.
            UCRTB.txtContent.Text = ""
            Me.TV.Nodes.Clear()
            Dim DTHeader As New DataTable
            Dim Command As String = Nothing
            Dim CommandOrderBy As String = Nothing
            If FormType = EFormType.Hadist Then
                Command = "SELECT IDHadistHeader,HadistHeaderTitle FROM HadistHeader"
                CommandOrderBy = " ORDER BY IDHadistHeader"
            ElseIf FormType = EFormType.Artikel Then
                Command = "SELECT IDArtikelHeader,ArtikelHeaderTitle FROM ArtikelHeader"
                CommandOrderBy = " ORDER BY IDArtikelHeader"
            ElseIf FormType = EFormType.Motivasi Then
                Command = "SELECT IDMotivasiHeader,MotivasiHeaderTitle FROM MotivasiHeader"
                CommandOrderBy = " ORDER BY IDMotivasiHeader"
            ElseIf FormType = EFormType.DongengAnak Then
                Command = "SELECT IDDongengAnakHeader,DongengAnakHeaderTitle FROM DongengAnakHeader"
                CommandOrderBy = " ORDER BY IDDongengAnakHeader"
            End If

            ' Headers are listed in ID order. For Artikel, for example, this gives SELECT
            ' IDArtikelHeader,ArtikelHeaderTitle FROM ArtikelHeader ORDER BY IDArtikelHeader.
            Dim CommandHeader As String = Command & CommandOrderBy
            DTHeader = CCommand.ExecDataAdapter(CommandHeader, False, False, Nothing)
            For i As Integer = 0 To DTHeader.Rows.Count - 1
                ' Column 1 is the title shown in the tree and column 0 is the ID stored in Tag. A
                ' header node's Tag is never read as a chapter ID here, because every reader first
                ' checks for level 1.
                TV.Nodes.Add(DTHeader.Rows(i).Item(1))
                TV.Nodes(i).Tag = DTHeader.Rows(i).Item(0)

                '----------------------------------------------------------------
                Dim DTBab As New DataTable
                Dim Command1 As String = Nothing
                Dim CommandOrderBy1 As String = Nothing
                Dim CommandBab As String = Nothing
                Dim Command2 As String = Nothing
                If FormType = EFormType.Hadist Then
                    Command1 = "SELECT IDHadistBab,HadistBabTitle FROM HadistBab WHERE IDHadistHeader=" & DTHeader.Rows(i).Item(0)
                    CommandOrderBy1 = " ORDER BY IDHadistBab"
                    ' The filter applies only to chapter titles, so a header with no matching
                    ' chapter still appears, with no children. Whitespace-only input adds no
                    ' clause. Otherwise the text is lowercased and single quotes are doubled, so
                    ' Rock's becomes AND HadistBabTitle LIKE '%rock''s%'.
                    If txtFilterJudul.Text.Trim.Length <> 0 Then
                        Command2 = " AND HadistBabTitle LIKE '%" & txtFilterJudul.Text.ToLower.Replace("'", "''") & "%'"
                    End If
                ElseIf FormType = EFormType.Artikel Then
                    Command1 = "SELECT IDArtikelBab,ArtikelBabTitle FROM ArtikelBab WHERE IDArtikelHeader=" & DTHeader.Rows(i).Item(0)
                    CommandOrderBy1 = " ORDER BY IDArtikelBab"
                    If txtFilterJudul.Text.Trim.Length <> 0 Then
                        Command2 = " AND ArtikelBabTitle LIKE '%" & txtFilterJudul.Text.ToLower.Replace("'", "''") & "%'"
                    End If
                ElseIf FormType = EFormType.Motivasi Then
                    Command1 = "SELECT IDMotivasiBab,MotivasiBabTitle FROM MotivasiBab WHERE IDMotivasiHeader=" & DTHeader.Rows(i).Item(0)
                    CommandOrderBy1 = " ORDER BY IDMotivasiBab"
                    If txtFilterJudul.Text.Trim.Length <> 0 Then
                        Command2 = " AND MotivasiBabTitle LIKE '%" & txtFilterJudul.Text.ToLower.Replace("'", "''") & "%'"
                    End If
                ElseIf FormType = EFormType.DongengAnak Then
                    Command1 = "SELECT IDDongengAnakBab,DongengAnakBabTitle FROM DongengAnakBab WHERE IDDongengAnakHeader=" & DTHeader.Rows(i).Item(0)
                    CommandOrderBy1 = " ORDER BY IDDongengAnakBab"
                    If txtFilterJudul.Text.Trim.Length <> 0 Then
                        Command2 = " AND DongengAnakBabTitle LIKE '%" & txtFilterJudul.Text.ToLower.Replace("'", "''") & "%'"
                    End If
                End If

                ' When no filter is set, Command2 stays Nothing and adds nothing to the string, so
                ' the WHERE clause holds only the header ID.
                CommandBab = Command1 & Command2 & CommandOrderBy1
                DTBab = CCommand.ExecDataAdapter(CommandBab, False, False, Nothing)
                For j As Integer = 0 To DTBab.Rows.Count - 1
                    ' Chapter nodes go under header node i. Their Tag holds the chapter ID that
                    ' AfterSelect, Do_Save and the chapter search menu read.
                    TV.Nodes(i).Nodes.Add(DTBab.Rows(j).Item(1))
                    TV.Nodes(i).Nodes(j).Tag = DTBab.Rows(j).Item(0)
                Next

            Next
            ' Selecting the first chapter of the first header fires AfterSelect, which loads that
            ' chapter's text. If the first header has no chapters, nothing is selected and the
            ' editor stays empty.
            TV.ExpandAll()
            If TV.Nodes.Count > 0 Then
                If TV.Nodes(0).Nodes.Count > 0 Then
                    TV.SelectedNode = TV.Nodes(0).Nodes(0)
                End If
            End If
        Catch ex As Exception
            ' After an error the tree keeps whatever nodes were added before it.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ExpandAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpandAllToolStripMenuItem.Click
        TV.ExpandAll()
    End Sub

    Private Sub CollapseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollapseAllToolStripMenuItem.Click
        TV.CollapseAll()
    End Sub
    Private Sub Create_RTBControl()
        ' The control is docked to fill cpnDataText. Its txtContent is the one editor that every
        ' load, save and clear in this form uses.
        UCRTB = New UCRichText("" & vbLf & "" & vbLf & "", False, Nothing, "", Nothing, AddressOf SetChildForm)
        UCRTB.Name = "UCRTB"
        UCRTB.Parent = cpnDataText
        UCRTB.Dock = DockStyle.Fill

        UCRTB.Font = New Font("Arial", 12)
        UCRTB.txtContent.WordWrap = True

    End Sub
    ''' <summary>
    ''' NomorBab is the chapter ID taken from a level-1 node's Tag. Any exception from the query or
    ''' from the RTF assignment is shown in a message box.
    ''' </summary>
    Private Sub Load_DataText(ByVal NomorBab As Integer)
        Try
            Dim Command1 As String = Nothing
            If FormType = EFormType.Hadist Then
                Command1 = "SELECT IsiHadist FROM HadistIsi WHERE IDHadistBab=" & NomorBab
            ElseIf FormType = EFormType.Artikel Then
                Command1 = "SELECT IsiArtikel FROM ArtikelIsi WHERE IDArtikelBab=" & NomorBab
            ElseIf FormType = EFormType.Motivasi Then
                Command1 = "SELECT IsiMotivasi FROM MotivasiIsi WHERE IDMotivasiBab=" & NomorBab
            ElseIf FormType = EFormType.DongengAnak Then
                Command1 = "SELECT IsiDongengAnak FROM DongengAnakIsi WHERE IDDongengAnakBab=" & NomorBab
            End If


            ' Setting Rtf replaces the whole editor content. Text that is not valid RTF raises an
            ' exception, which is caught below.
            UCRTB.txtContent.Rtf = CCommand.ExecScalar(Command1, "")
            UCRTB.txtContent.ScrollToCaret()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub TV_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TV.AfterSelect
        ' Level 1 is a chapter node. Selecting a header clears the editor so that no chapter's
        ' text is left showing.
        If e.Node.Level = 1 Then
            Me.Load_DataText(e.Node.Tag)
        Else
            UCRTB.txtContent.Text = ""
        End If
    End Sub

    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSave.Click
        Me.Do_Save()
    End Sub
    ''' <summary>
    ''' Writes the editor's RTF as the content of the selected chapter. Any error in the lookup or
    ''' the write is shown in a message box and ends the save.
    ''' </summary>
    Private Sub Do_Save()
        Dim NomorIsi As String
        Dim NomorBab As Integer
        Try
            ' Only a chapter node carries a chapter ID in its Tag. A header's Tag is a header ID
            ' and would store the content under the wrong key.
            If TV.SelectedNode.Level <> 1 Then
                MsgBox("Bukan node yang tepat", MsgBoxStyle.Critical)
                Exit Sub
            End If
            NomorBab = TV.SelectedNode.Tag

            Dim Command As String = Nothing
            If FormType = EFormType.Hadist Then
                Command = "SELECT IDHadistIsi FROM HadistIsi WHERE IDHadistBab=" & NomorBab
            ElseIf FormType = EFormType.Artikel Then
                Command = "SELECT IDArtikelIsi FROM ArtikelIsi WHERE IDArtikelBab=" & NomorBab
            ElseIf FormType = EFormType.Motivasi Then
                Command = "SELECT IDMotivasiIsi FROM MotivasiIsi WHERE IDMotivasiBab=" & NomorBab
            ElseIf FormType = EFormType.DongengAnak Then
                Command = "SELECT IDDongengAnakIsi FROM DongengAnakIsi WHERE IDDongengAnakBab=" & NomorBab
            End If

            ' Looks up the existing content row for this chapter before asking for confirmation.
            ' Its ID, kept as a string, decides between insert and update below.
            NomorIsi = CCommand.ExecScalar(Command, "")
            '-------------------------
            If MsgBox("Are you sure want to save?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                ' Column name and value pairs for the write. For Hadist chapter 7 these are
                ' IDHadistBab=7 and IsiHadist set to the editor's current RTF.
                Dim TAL As New CTwoArraylist

                If FormType = EFormType.Hadist Then
                    TAL.Add("IDHadistBab", NomorBab)
                    TAL.Add("IsiHadist", UCRTB.txtContent.Rtf)
                ElseIf FormType = EFormType.Artikel Then
                    TAL.Add("IDArtikelBab", NomorBab)
                    TAL.Add("IsiArtikel", UCRTB.txtContent.Rtf)
                ElseIf FormType = EFormType.Motivasi Then
                    TAL.Add("IDMotivasiBab", NomorBab)
                    TAL.Add("IsiMotivasi", UCRTB.txtContent.Rtf)
                ElseIf FormType = EFormType.DongengAnak Then
                    TAL.Add("IDDongengAnakBab", NomorBab)
                    TAL.Add("IsiDongengAnak", UCRTB.txtContent.Rtf)
                End If

                Dim Table As String = Nothing
                Dim Recordset As String = Nothing
                If FormType = EFormType.Hadist Then
                    Table = "HadistIsi"
                    Recordset = " WHERE IDHadistIsi=" & NomorIsi
                ElseIf FormType = EFormType.Artikel Then
                    Table = "ArtikelIsi"
                    Recordset = " WHERE IDArtikelIsi=" & NomorIsi
                ElseIf FormType = EFormType.Motivasi Then
                    Table = "MotivasiIsi"
                    Recordset = " WHERE IDMotivasiIsi=" & NomorIsi
                ElseIf FormType = EFormType.DongengAnak Then
                    Table = "DongengAnakIsi"
                    Recordset = " WHERE IDDongengAnakIsi=" & NomorIsi
                End If

                ' An empty lookup result is taken to mean the chapter has no content row yet, so a
                ' new row is inserted with the chapter ID. Otherwise the existing row is updated
                ' by its content ID, for example WHERE IDHadistIsi=15.
                If NomorIsi = "" Then
                    CCommand.ExecInsertOrUpdate(Table, TAL, CCommand.InsertOrUpdate.Insert, "")
                    MsgBox("Data Telah Disimpan", MsgBoxStyle.Information)
                Else
                    CCommand.ExecInsertOrUpdate(Table, TAL, CCommand.InsertOrUpdate.Update, Recordset)
                    MsgBox("Data Telah Di-Update", MsgBoxStyle.Information)
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one query that searches the content column, narrows it by chapter and header IDs when
    ''' these are not -1, and opens a result window on the rows. In link mode each match gives a
    ''' title, a BAB label and a chapter marker. Otherwise the title and label are empty and the
    ''' third column holds the content itself.
    ''' </summary>
    Private Sub Find_Text(ByVal SearchText As String, Optional ByVal NomorBab As Integer = -1, Optional ByVal NomorHeader As Integer = -1, Optional ByVal IsShowLink As Boolean = True)
        'Isi data format menjadi :
        'TITLE : Teks Judul -> res=(Title,IsTitle,IsLink, Text, HadistBabIsiID)
        'BAB : Bab Title    -> res=(Bab,IsBab, IsLink, Text, HadistBabIsiID)
        'AL HADIST..        -> res=(AL HADIST,No Title, No Link, Text, No Link)

        Dim Command As String
        Dim Command1 As String = Nothing
        ' Single quotes are doubled so the search text stays inside its string literal. Unlike the
        ' tree filter, the case is left as typed.
        Dim SqlSearchText As String = Replace(SearchText, "'", "''")

        If IsShowLink Then
            If FormType = EFormType.Hadist Then
                ' For header 3 titled Prayer and chapter 12 titled Intro, a matching row reads
                ' TITLE : (3) Prayer, then BAB : , then #LN:12:Intro#, with the marker built from
                ' the two fields above.
                Command1 = "SELECT CONCAT('TITLE : ','(',CSTR(HadistHeader.IDHadistHeader),') ',HadistHeader.HadistHeaderTitle) as HadistTitle,'BAB : ' as Bab,CONCAT('" & _
                                _strMarkedLinkStart & "',CSTR(HadistBab.IDHadistBab),':',HadistBab.HadistBabTitle,'" & _strMarkedLinkEnd & "') as IsiHadist " & _
                           "FROM ((HadistIsi INNER JOIN HadistBab ON HadistIsi.IDHadistBab = HadistBab.IDHadistBab) " & _
                                "INNER JOIN HadistHeader ON HadistBab.IDHadistHeader = HadistHeader.IDHadistHeader) " & _
                           "WHERE (HadistIsi.IsiHadist LIKE '%" & SqlSearchText & "%')"
            ElseIf FormType = EFormType.Artikel Then
                Command1 = "SELECT CONCAT('TITLE : ','(',CSTR(ArtikelHeader.IDArtikelHeader),') ',ArtikelHeader.ArtikelHeaderTitle) as ArtikelTitle,'BAB : ' as Bab,CONCAT('" & _
                                _strMarkedLinkStart & "',CSTR(ArtikelBab.IDArtikelBab),':',ArtikelBab.ArtikelBabTitle,'" & _strMarkedLinkEnd & "') as IsiArtikel " & _
                            "FROM ((ArtikelIsi INNER JOIN ArtikelBab ON ArtikelIsi.IDArtikelBab = ArtikelBab.IDArtikelBab) " & _
                                    "INNER JOIN ArtikelHeader ON ArtikelBab.IDArtikelHeader = ArtikelHeader.IDArtikelHeader) " & _
                            "WHERE (ArtikelIsi.IsiArtikel LIKE '%" & SqlSearchText & "%')"
            ElseIf FormType = EFormType.Motivasi Then
                Command1 = "SELECT CONCAT('TITLE : ','(',CSTR(MotivasiHeader.IDMotivasiHeader),') ',MotivasiHeader.MotivasiHeaderTitle) as MotivasiTitle,'BAB : ' as Bab,CONCAT('" & _
                                _strMarkedLinkStart & "',CSTR(MotivasiBab.IDMotivasiBab),':',MotivasiBab.MotivasiBabTitle,'" & _strMarkedLinkEnd & "') as IsiMotivasi " & _
                           "FROM ((MotivasiIsi INNER JOIN MotivasiBab ON MotivasiIsi.IDMotivasiBab = MotivasiBab.IDMotivasiBab) " & _
                                "INNER JOIN MotivasiHeader ON MotivasiBab.IDMotivasiHeader = MotivasiHeader.IDMotivasiHeader) " & _
                           "WHERE (MotivasiIsi.IsiMotivasi LIKE '%" & SqlSearchText & "%')"
            ElseIf FormType = EFormType.DongengAnak Then
                Command1 = "SELECT CONCAT('TITLE : ','(',CSTR(DongengAnakHeader.IDDongengAnakHeader),') ',DongengAnakHeader.DongengAnakHeaderTitle) as DongengAnakTitle,'BAB : ' as Bab,CONCAT('" & _
                                _strMarkedLinkStart & "',CSTR(DongengAnakBab.IDDongengAnakBab),':',DongengAnakBab.DongengAnakBabTitle,'" & _strMarkedLinkEnd & "') as IsiDongengAnak " & _
                           "FROM ((DongengAnakIsi INNER JOIN DongengAnakBab ON DongengAnakIsi.IDDongengAnakBab = DongengAnakBab.IDDongengAnakBab) " & _
                                "INNER JOIN DongengAnakHeader ON DongengAnakBab.IDDongengAnakHeader = DongengAnakHeader.IDDongengAnakHeader) " & _
                           "WHERE (DongengAnakIsi.IsiDongengAnak LIKE '%" & SqlSearchText & "%')"
            End If
        Else
            If FormType = EFormType.Hadist Then
                ' Uses the same joins and search condition as link mode, so the same rows match,
                ' but the third column carries the content for display.
                Command1 = "SELECT '' as HadistTitle,'' as Bab,HadistIsi.IsiHadist as IsiHadist " & _
                           "FROM ((HadistIsi INNER JOIN HadistBab ON HadistIsi.IDHadistBab = HadistBab.IDHadistBab) " & _
                                "INNER JOIN HadistHeader ON HadistBab.IDHadistHeader = HadistHeader.IDHadistHeader) " & _
                           "WHERE (HadistIsi.IsiHadist LIKE '%" & SqlSearchText & "%')"
            ElseIf FormType = EFormType.Artikel Then
                Command1 = "SELECT '' as ArtikelTitle,'' as Bab,ArtikelIsi.IsiArtikel as IsiArtikel " & _
                            "FROM ((ArtikelIsi INNER JOIN ArtikelBab ON ArtikelIsi.IDArtikelBab = ArtikelBab.IDArtikelBab) " & _
                                    "INNER JOIN ArtikelHeader ON ArtikelBab.IDArtikelHeader = ArtikelHeader.IDArtikelHeader) " & _
                            "WHERE (ArtikelIsi.IsiArtikel LIKE '%" & SqlSearchText & "%')"
            ElseIf FormType = EFormType.Motivasi Then
                Command1 = "SELECT '' as MotivasiTitle,'' as Bab,MotivasiIsi.IsiMotivasi as IsiMotivasi " & _
                           "FROM ((MotivasiIsi INNER JOIN MotivasiBab ON MotivasiIsi.IDMotivasiBab = MotivasiBab.IDMotivasiBab) " & _
                                "INNER JOIN MotivasiHeader ON MotivasiBab.IDMotivasiHeader = MotivasiHeader.IDMotivasiHeader) " & _
                           "WHERE (MotivasiIsi.IsiMotivasi LIKE '%" & SqlSearchText & "%')"
            ElseIf FormType = EFormType.DongengAnak Then
                Command1 = "SELECT '' as DongengAnakTitle,'' as Bab,DongengAnakIsi.IsiDongengAnak as IsiDongengAnak " & _
                           "FROM ((DongengAnakIsi INNER JOIN DongengAnakBab ON DongengAnakIsi.IDDongengAnakBab = DongengAnakBab.IDDongengAnakBab) " & _
                                "INNER JOIN DongengAnakHeader ON DongengAnakBab.IDDongengAnakHeader = DongengAnakHeader.IDDongengAnakHeader) " & _
                           "WHERE (DongengAnakIsi.IsiDongengAnak LIKE '%" & SqlSearchText & "%')"
            End If
        End If

        Dim Command2 As String = Nothing
        Dim Command3 As String = Nothing
        '------------------------------------------
        If NomorBab <> -1 Then
            If FormType = EFormType.Hadist Then
                Command2 = " AND HadistIsi.IDHadistBab=" & NomorBab
            ElseIf FormType = EFormType.Artikel Then
                Command2 = " AND ArtikelIsi.IDArtikelBab=" & NomorBab
            ElseIf FormType = EFormType.Motivasi Then
                Command2 = " AND MotivasiIsi.IDMotivasiBab=" & NomorBab
            ElseIf FormType = EFormType.DongengAnak Then
                Command2 = " AND DongengAnakIsi.IDDongengAnakBab=" & NomorBab
            End If
        End If
        If NomorHeader <> -1 Then
            If FormType = EFormType.Hadist Then
                Command3 = " AND HadistHeader.IDHadistHeader=" & NomorHeader
            ElseIf FormType = EFormType.Artikel Then
                Command3 = " AND ArtikelHeader.IDArtikelHeader=" & NomorHeader
            ElseIf FormType = EFormType.Motivasi Then
                Command3 = " AND MotivasiHeader.IDMotivasiHeader=" & NomorHeader
            ElseIf FormType = EFormType.DongengAnak Then
                Command3 = " AND DongengAnakHeader.IDDongengAnakHeader=" & NomorHeader
            End If
        End If
        '------------------------------------------
        Command = Command1 & Command2 & Command3
        Dim IsExecSuccess As Boolean = False
        Dim DT As New DataTable
        DT.Columns.Add("Nama Bab")
        DT.Columns.Add("Isi Bab")
        Try
            DT = CCommand.ExecDataAdapter(Command, IsExecSuccess, False, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        ' The result form opens only when ExecDataAdapter leaves IsExecSuccess True. After a failed
        ' query, the message box is shown and the method stops here.
        If IsExecSuccess = False Then
            Exit Sub
        End If
        If IsShowLink Then
            ' Only link mode passes GetData. Plain-mode rows already carry the content, so no
            ' callback is given.
            Dim FRST As FormResultSearchText = New FormResultSearchText(Me, "Hasil pencarian untuk kata : " & SearchText, SearchText, DT, "Title", "Bab", True, AddressOf GetData, False, False, False)
            FRST.Show()
            ' Recording the result window lets the Activated handler bring it back in front
            ' whenever this form is activated.
            ChildForm = FRST
        Else
            Dim FRST As FormResultSearchText = New FormResultSearchText(Me, "Hasil pencarian untuk kata : " & SearchText, SearchText, DT, "Title", "Bab", False, Nothing, True, True, True)
            FRST.Show()
            ChildForm = FRST
        End If

    End Sub
    ''' <summary>
    ''' Used as the callback for FormResultSearchText. The argument is the chapter ID that the link
    ''' marker carries, so the chapter's content row is returned.
    ''' </summary>
    Private Function GetData(ByVal DataBabID As Integer) As Object
        Dim Command1 As String = Nothing
        If FormType = EFormType.Hadist Then
            ' This is the same query that Load_DataText runs, so the result window shows the same
            ' content the editor would load for that chapter.
            Command1 = "SELECT IsiHadist FROM HadistIsi WHERE IDHadistBab=" & DataBabID
        ElseIf FormType = EFormType.Artikel Then
            Command1 = "SELECT IsiArtikel FROM ArtikelIsi WHERE IDArtikelBab=" & DataBabID
        ElseIf FormType = EFormType.Motivasi Then
            Command1 = "SELECT IsiMotivasi FROM MotivasiIsi WHERE IDMotivasiBab=" & DataBabID
        ElseIf FormType = EFormType.DongengAnak Then
            Command1 = "SELECT IsiDongengAnak FROM DongengAnakIsi WHERE IDDongengAnakBab=" & DataBabID
        End If

        Return CCommand.ExecScalar(Command1, "")
    End Function

    Private Sub Do_FindText(Optional ByVal NomorBab As Integer = -1, Optional ByVal NomorHeader As Integer = -1, Optional ByVal IsShowLink As Boolean = True)
        Dim SearchText As String
        ' InputBox returns an empty string both on Cancel and on an empty entry, and either one
        ' ends the search here.
        SearchText = InputBox("Masukkan kata kunci", "Pencarian Kata")
        If SearchText = "" Then
            Exit Sub
        End If
        Find_Text(SearchText, NomorBab, NomorHeader, IsShowLink)
    End Sub
    Private Sub btFindText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFindText.Click
        ' The toolbar search covers every chapter and shows link markers rather than content.
        Me.Do_FindText(-1, -1, True)
    End Sub
    ' //////////////////////////////////Yang ini cuma kontrol tampilan 
    
    Private Sub TV_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TV.NodeMouseClick
        ' A right-click selects the node, which fires AfterSelect and loads its text. It also
        ' records the node for the menu items and then opens the menu at the click point.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If e.Node Is Nothing Then
                Exit Sub
            End If
            ExpandItemToolStripMenuItem.Text = "&Expand : " & e.Node.Text
            CollapseItemToolStripMenuItem.Text = "&Collapse : " & e.Node.Text
            TV.SelectedNode = e.Node
            CurrentNode = e.Node
            cmsTV.Show(sender, New Point(e.X, e.Y))
        End If
    End Sub

    Private Sub ExpandItemToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandItemToolStripMenuItem.Click
        ' CurrentNode stays Nothing until the first right-click on a node.
        If Not CurrentNode Is Nothing Then
            CurrentNode.ExpandAll()
        End If
    End Sub

    Private Sub CollapseItemToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CollapseItemToolStripMenuItem.Click
        If Not CurrentNode Is Nothing Then
            CurrentNode.Collapse()
        End If
    End Sub

    Private Sub FindTextToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindTextToolStripMenuItem.Click
        Dim NomorBab As Integer = -1
        ' The context-menu search runs only for chapter nodes, limited to that chapter and shown
        ' without links; on a header node it does nothing.
        If CurrentNode.Level = 1 Then
            NomorBab = CInt(CurrentNode.Tag)
            Me.Do_FindText(NomorBab, -1, False)
        End If
    End Sub

    Private Sub CopyJudulToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyJudulToolStripMenuItem.Click
        If Not CurrentNode Is Nothing Then
            Clipboard.SetText(CurrentNode.Text)
        End If
    End Sub

    Private Sub txtFilterJudul_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFilterJudul.TextChanged
        ' Each keystroke in the filter rebuilds the whole tree, running one chapter query per
        ' header, and resets the selection to the first chapter. The flag skips this until Load
        ' has finished.
        If IsFormAlreadyLoad = True Then
            Me.Load_DataHeader()
        End If
    End Sub
End Class
