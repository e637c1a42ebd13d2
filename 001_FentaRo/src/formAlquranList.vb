' Lists surahs from the database in a filterable grid and shows the selected surah's ayat as text,
' as merged GIF images or in an embedded Word document, with its translation, footnotes and
' Asbabun Nuzul beside it. Load fills the filter combos and the grid, but nothing renders until
' Shown draws surah 1 and sets IsFormAlreadyLoad, which the change handlers check. A grid
' selection rebuilds the ayat list through Load_NomorAyat. Ayat, page, display and page-size
' changes then run Load_SuratData, Load_Surat and Load_Terjemah, which calls the footnote and
' Asbabun Nuzul loaders. These calls share CurrentPage, PageCount, htLinkClick, ScalingFactor and
' the current ayat range, and each secondary window is kept in ChildForm.
Imports System.IO
Imports Microsoft.Office
Imports Microsoft.Office.Interop
''' <summary>
''' Takes the form that opened it in its constructor and re-enables and raises that form when
''' closing.
''' </summary>
Public Class FormAlquranList

    ''' <summary>
    ''' Direction for Zoom: ZoomIn adds 0.2 to ScalingFactor and ZoomOut subtracts 0.2.
    ''' </summary>
    Private Enum EZoomType
        ZoomIn
        ZoomOut
    End Enum
    '*******************************************************************************************
    '* DEKLARASI VARIABLE
    '*******************************************************************************************
    Private CallerForm As Form = Nothing
    ''' <summary>
    ''' The secondary window opened most recently. Every opener overwrites it, so only the last one
    ''' is tracked, and Activated raises it whenever this form is activated.
    ''' </summary>
    Private ChildForm As Form = Nothing
    ''' <summary>
    ''' False until Shown has drawn the first surah. Handlers that query or re-render exit while it
    ''' is False, so the selection events raised by filling the combos and grid during Load do
    ''' nothing.
    ''' </summary>
    Private IsFormAlreadyLoad As Boolean = False
    ''' <summary>
    ''' Bitmap from the last image render; the save-to-image commands write it out, and it keeps its
    ''' value after the display is switched to another mode.
    ''' </summary>
    Dim CurrentSuratImage As Bitmap = Nothing
    ''' <summary>
    ''' Panel inside pnContent1 that holds that bitmap as its background; every render removes it
    ''' and an image render builds a new one.
    ''' </summary>
    Dim CurrentSuratPanel As UICustomPanel.CustomPanel = Nothing
    ''' <summary>
    ''' Shared zoom factor used for the image merge and for the Arabic text size of 10 + factor × 10
    ''' points, so the starting 1.0 gives 20 points.
    ''' </summary>
    Private ScalingFactor As Single = 1.0F
    ''' <summary>
    ''' Arabic text pane for text mode; each render removes it, and a text render rebuilds it.
    ''' </summary>
    Dim _UCSuratArabic As UCRichText = Nothing
    ''' <summary>
    ''' Hidden RichTextBox used only to write the Word-mode RTF to disk; it is dropped after each
    ''' save and a new one is made on the next Word render.
    ''' </summary>
    Dim SuratRTB As System.Windows.Forms.RichTextBox = Nothing
    ''' <summary>
    ''' Embedded Word control, created by the first Word render and afterwards only hidden or shown;
    ''' FormClosing tears it down.
    ''' </summary>
    Dim WordControl As WinWordControl.WinWordControl = Nothing
    ''' <summary>
    ''' Translation pane in pnContent2, created by the first Load_Terjemah call and reused
    ''' afterwards.
    ''' </summary>
    Dim _UCTerjemah As UCRichText = Nothing
    ''' <summary>
    ''' Footnote pane in pnContent3, created by the first Load_FootNote call and reused afterwards.
    ''' </summary>
    Dim _UCFootNote As UCRichText = Nothing

    ''' <summary>
    ''' 1-based page shown when "(Semua)" is chosen; Load_NomorAyat resets it to 1 for each surah.
    ''' </summary>
    Dim CurrentPage As Integer = 1
    ''' <summary>
    ''' Pages opened for the current surah, keyed and valued by page number; Create_Page draws their
    ''' links in a different colour.
    ''' </summary>
    Dim htLinkClick As New Hashtable
    ''' <summary>
    ''' Number of pages for the current surah and page size, worked out in Load_Surat and in the
    ''' translation-type handler before Create_Page runs.
    ''' </summary>
    Dim PageCount As Integer = 1
    ''' <summary>
    ''' True while Load_NomorAyat sets nudPageSplit, so its ValueChanged handler does not render in
    ''' the middle of that update.
    ''' </summary>
    Dim IsProcessBeingLoad As Boolean = False

    ''' <summary>
    ''' First and last ayat of the range last rendered by Load_Surat; the Asbabun Nuzul headings use
    ''' them.
    ''' </summary>
    Dim CurrentAyatStart As Integer = 0
    Dim CurrentAyatEnd As Integer = 0
    ''' <summary>
    ''' Text that Open_AsbabunNuzul shows; an empty string hides the link that opens it.
    ''' </summary>
    Dim CurrentAsbabunNuzulTextData As String = Nothing

    '*******************************************************************************************
    '* END
    '*******************************************************************************************
    Public Sub New(ByVal vCallerForm As Form)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CallerForm = vCallerForm
    End Sub

    ''' <summary>
    ''' A disabled child cannot be activated, so it is enabled just long enough to be brought to the
    ''' front and then disabled again; an enabled child is simply activated.
    ''' </summary>
    Private Sub FormAlquranList_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If ChildForm IsNot Nothing Then
            If Not ChildForm.Enabled Then
                ChildForm.Enabled = True
                ChildForm.BringToFront()
                ChildForm.Enabled = False
            Else
                ChildForm.Activate()
            End If
        End If
    End Sub
    '****************************************************************************************************************************************************************
    '* Nama Routine : SetChildForm
    '* Input        :
    '*                - ByVal F As Form : Obyek Form
    '* Keterangan   : Routine untuk mengset child form dari suatu form
    '****************************************************************************************************************************************************************
    Private Sub SetChildForm(ByVal F As Form)
        ' Passed as a callback to each UCRichText so that control can register a form as ChildForm
        ' as well.
        ChildForm = F
    End Sub
    Private Sub FormAlquranList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The steps run in order: command bars are restored and the document dropped before the
        ' control closes, and the shared static wd and wordWnd are cleared so a later
        ' WinWordControl starts without them. Then the wrapper goes to
        ' CUIController.ReleaseComObject and a collection is forced.
        If WordControl IsNot Nothing Then
            WordControl.RestoreCommandBars()
            WordControl.document = Nothing
            WinWordControl.WinWordControl.wd = Nothing
            WinWordControl.WinWordControl.wordWnd = 0
            WordControl.CloseControl()
            CUIController.ReleaseComObject(WordControl)
            GC.Collect()
        End If
        ' The caller is re-enabled only after the Word teardown has finished.
        If CallerForm IsNot Nothing Then
            CallerForm.Enabled = True
            CallerForm.BringToFront()
        End If
        '*******************************************************************************************
        '* DELETE SEMUA FILE TEMP
        '*******************************************************************************************
        CInputOutput.DeleteTempFiles()
        '*******************************************************************************************
        '* END
        '*******************************************************************************************
    End Sub

    ''' <summary>
    ''' Order matters: Load_cbbJuz reads cbbTypeSurat's selection, and Load_NamaSurat reads both
    ''' combos and the name box, so each list is filled before the query that depends on it.
    ''' </summary>
    Private Sub FormAlquranList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Load_cbbTypeSurat()
        Load_cbbJuz()
        Load_cbbTampilanSurat()
        Load_cbbTypeTerjemah()
        Load_cbbTypeOrientasi()

        '*******************************************************************************************
        '* LOAD DATAGRIDVIEW
        '*******************************************************************************************
        Load_NamaSurat()
        ' The ayat list for surah 1 matches what Shown renders; the selection event it raises does
        ' nothing yet because IsFormAlreadyLoad is still False.
        Load_NomorAyat(1)
    End Sub

    Private Sub FormAlquranList_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Renders surah 1 directly, because Load_SuratData would exit while IsFormAlreadyLoad is
        ' False. The flag is set only after this first render, so the handlers stay inactive until
        ' then.
        Load_Surat(1, "Right", True, ScalingFactor)
        txtNamaSurat.Select()

        IsFormAlreadyLoad = True
    End Sub
    '****************************************************************************************************************************************************************
    '* Nama Routine : Load_cbbTypeSurat
    '* Input        :
    '*                -
    '* Keterangan   : Routine untuk melakukan loading data Type Surat pada combobox
    '****************************************************************************************************************************************************************
    Private Sub Load_cbbTypeSurat()
        Try
            '*******************************************************************************************
            '* DEKLARASI VARIABLE
            '* Sql                      : menyimpan string query
            '* DataAdapterTemp      : menyimpan data hasil eksekusi query
            '*******************************************************************************************
            Dim Sql As String
            Dim DataAdapterTemp As DataTable
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
            '*******************************************************************************************
            '* SQL STRING
            '*******************************************************************************************
            Sql = "SELECT IDTypeSurat,NamaTypeSurat FROM TypeSurat"
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
            '*******************************************************************************************
            '* EKSEKUSI DAN CACHING DATA RETURN
            '*******************************************************************************************
            DataAdapterTemp = New DataTable
            ' On a failed query the combo is left unbound and the method returns without a
            ' message.
            Dim IsExecSuccess As Boolean = False
            DataAdapterTemp = CCommand.ExecDataAdapter(Sql, IsExecSuccess)

            If Not IsExecSuccess Then
                Exit Sub
            End If

            ' Puts a row (0, "(Semua)") at index 0. Load_cbbJuz and Load_NamaSurat add a type
            ' filter only when SelectedIndex > 0, so index 0 means every type.
            Dim DRTemp As DataRow = Nothing
            DRTemp = DataAdapterTemp.NewRow
            DRTemp(0) = 0
            DRTemp(1) = "(Semua)"

            DataAdapterTemp.Rows.InsertAt(DRTemp, 0)

            ' Binding raises SelectedIndexChanged; during Load that handler exits on
            ' IsFormAlreadyLoad.
            cbbTypeSurat.DataSource = DataAdapterTemp
            cbbTypeSurat.ValueMember = "IDTypeSurat"
            cbbTypeSurat.DisplayMember = "NamaTypeSurat"
            cbbTypeSurat.SelectedIndex = 0
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    '****************************************************************************************************************************************************************
    '* Nama Routine : Load_cbbJuz
    '* Input        :
    '*                -
    '* Keterangan   : Routine untuk melakukan loading data cbbJuz pada combobox
    '****************************************************************************************************************************************************************
    Private Sub Load_cbbJuz()
        Try
            '*******************************************************************************************
            '* DEKLARASI VARIABLE
            '* Sql                      : menyimpan string query
            '* DataAdapterTemp      : menyimpan data hasil eksekusi query
            '*******************************************************************************************
            Dim Sql, SqlSelect, SqlWhere, SqlJoin, SqlGroupBy As String
            Dim DataAdapterTemp As DataTable
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
            '*******************************************************************************************
            '* SQL STRING
            '*******************************************************************************************
            SqlSelect = "SELECT CSTR(Juz) as Juz FROM ((SuratJuz INNER JOIN SuratHeader ON SuratHeader.NomorSurat=SuratJuz.IDSurat) INNER JOIN TypeSurat ON SuratHeader.IDTypeSurat=TypeSurat.IDTypeSurat)"
            ' WHERE 1=1 lets the optional filter always begin with AND; SqlJoin carries that
            ' filter followed by GROUP BY.
            SqlWhere = " WHERE 1=1"
            SqlJoin = Nothing
            Dim SqlAnd As String = Nothing
            ' Grouping on Juz lists each juz once, even when several surahs share it.
            SqlGroupBy = " GROUP BY Juz"
            ' Only juz holding a surah of the chosen type are listed; for example, type ID 2 adds
            ' " AND SuratHeader.IDTypeSurat=2".
            If cbbTypeSurat.SelectedIndex > 0 Then
                SqlAnd = " AND SuratHeader.IDTypeSurat=" & cbbTypeSurat.SelectedValue
            End If
            SqlJoin = SqlAnd & SqlGroupBy
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
            '*******************************************************************************************
            '* EKSEKUSI DAN CACHING DATA RETURN
            '*******************************************************************************************
            DataAdapterTemp = New DataTable
            Dim IsExecSuccess As Boolean = False
            DataAdapterTemp = CCommand.ExecDataAdapter(SqlSelect & SqlWhere & SqlJoin, IsExecSuccess)

            If Not IsExecSuccess Then
                Exit Sub
            End If

            ' The first column is set to String so the "(Semua)" text can go in the same column as
            ' the juz values, which CSTR already returns as text.
            DataAdapterTemp.Columns(0).DataType = GetType(String)

            Dim DRTemp As DataRow = Nothing
            DRTemp = DataAdapterTemp.NewRow
            DRTemp(0) = "(Semua)"

            ' "(Semua)" is placed at index 0, and Load_NamaSurat treats index 0 as no juz filter.
            DataAdapterTemp.Rows.InsertAt(DRTemp, 0)

            cbbJuz.DataSource = DataAdapterTemp
            cbbJuz.ValueMember = "Juz"
            cbbJuz.DisplayMember = "Juz"
            ' Resetting to index 0 raises cbbJuz's SelectedIndexChanged, which reloads the grid
            ' once loading is done.
            cbbJuz.SelectedIndex = 0
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' The item texts are compared literally in Load_Surat, Zoom and cbbTampilanSurat's handler, so
    ''' renaming an item changes which branch runs. Index 2, "Gambar", is the default display.
    ''' </summary>
    Private Sub Load_cbbTampilanSurat()
        cbbTampilanSurat.Items.Clear()
        cbbTampilanSurat.Items.Add("Text")
        cbbTampilanSurat.Items.Add("Ms Word")
        cbbTampilanSurat.Items.Add("Gambar")
        cbbTampilanSurat.SelectedIndex = 2
    End Sub
    ''' <summary>
    ''' Bound to TypeTerjemah in ID order. The rest of the form uses SelectedIndex + 1 as
    ''' IDTypeTerjemah and SelectedIndex as the row in this table, so it depends on IDs running 1,
    ''' 2, 3 with no gaps.
    ''' </summary>
    Private Sub Load_cbbTypeTerjemah()
        cbbTypeTerjemah.Items.Clear()

        Dim sql As String
        Dim Dt As DataTable
        sql = "SELECT * FROM TypeTerjemah ORDER BY IDTypeTerjemah"
        Dt = CCommand.ExecDataAdapter(sql)

        cbbTypeTerjemah.DataSource = Dt
        cbbTypeTerjemah.ValueMember = "IDTypeTerjemah"
        cbbTypeTerjemah.DisplayMember = "TypeTerjemahName"
        cbbTypeTerjemah.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Load_cbbTypeOrientasi lists these texts, and cbbOrientasi's handler compares them literally
    ''' to set SCContain1's orientation.
    ''' </summary>
    Private Sub Load_cbbTypeOrientasi()
        cbbOrientasi.Items.Clear()
        cbbOrientasi.Items.Add("Horisontal")
        cbbOrientasi.Items.Add("Vertikal")

        cbbOrientasi.SelectedIndex = 0
    End Sub
    '****************************************************************************************************************************************************************
    '* Nama Routine : Load_NamaSurat
    '* Input        :
    '*                -
    '* Keterangan   : Routine untuk melakukan loading data NamaSurat pada datagridview
    '****************************************************************************************************************************************************************
    Private Sub Load_NamaSurat()
        Try
            '*******************************************************************************************
            '* DEKLARASI VARIABLE
            '* Sql                      : menyimpan string query
            '* DataAdapterTemp      : menyimpan data hasil eksekusi query
            '*******************************************************************************************
            Dim Sql, SqlSelect, SqlWhere, SqlJoin, SqlAnd_Typesurat, SqlAnd_NamaSurat, SqlAnd_Juz, SqlOrderBy As String
            Dim DataAdapterTemp As DataTable
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
            '*******************************************************************************************
            '* SQL STRING
            '*******************************************************************************************
            SqlSelect = "SELECT NomorSurat,NamaSurat,ArtiNamaSurat,NamaTypeSurat,CSTR(Juz) as Juz,JumlahAyat FROM ((SuratHeader INNER JOIN TypeSurat ON SuratHeader.IDTypeSurat=TypeSurat.IDTypeSurat)  INNER JOIN SuratJuz ON SuratHeader.NomorSurat=SuratJuz.IDSurat)"
            SqlWhere = " WHERE 1=1"
            SqlJoin = Nothing
            SqlAnd_Typesurat = Nothing
            SqlAnd_Juz = Nothing
            SqlAnd_NamaSurat = Nothing
            ' The juz column is named in full, so it sorts as a number and not as the text alias.
            SqlOrderBy = " ORDER BY NomorSurat,SuratJuz.Juz"

            If cbbTypeSurat.SelectedIndex > 0 Then
                SqlAnd_Typesurat = " AND SuratHeader.IDTypeSurat=" & cbbTypeSurat.SelectedValue
            End If
            ' Compares Juz with the juz combo's selected text value; index 0, "(Semua)", adds no
            ' filter.
            If cbbJuz.SelectedIndex > 0 Then
                SqlAnd_Juz = " AND Juz=" & cbbJuz.SelectedValue
            End If
            ' A non-zero trimmed length counts as True. The untrimmed text goes into LIKE with
            ' single quotes doubled, so typing "al" adds " AND NamaSurat LIKE '%al%'".
            If txtNamaSurat.Text.Trim.Length Then
                SqlAnd_NamaSurat = " AND NamaSurat LIKE '%" & txtNamaSurat.Text.Replace("'", "''") & "%'"
            End If
            ' The three optional filters are joined in order; each is Nothing when unused and adds
            ' no text.
            SqlJoin = SqlAnd_Typesurat & SqlAnd_NamaSurat & SqlAnd_Juz
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
            '*******************************************************************************************
            '* EKSEKUSI DAN CACHING DATA RETURN
            '*******************************************************************************************
            Dim IsExecSuccess As Boolean = False
            DataAdapterTemp = New DataTable
            ' On a failed query the grid keeps its earlier rows and the totals are not updated.
            DataAdapterTemp = CCommand.ExecDataAdapter(SqlSelect & SqlWhere & SqlJoin & SqlOrderBy, IsExecSuccess)

            If Not IsExecSuccess Then
                Exit Sub
            End If

            '*******************************************************************************************
            '* NOMOR SURAT, NOMOR JUZ DAN NAMA TYPE SURAT
            '*******************************************************************************************
            CDataManipulation.Concatenate(DataAdapterTemp, 0, 4, "/")
            '*******************************************************************************************
            '* END
            '*******************************************************************************************

            '*******************************************************************************************
            '* ISI TEXTBOX JUMLAH ITEM DAN JUMLAH AYAT
            '*******************************************************************************************
            txtJumlahItem.Text = DataAdapterTemp.Rows.Count
            ' The ayat total sums column 5, JumlahAyat, over the rows the grid shows.
            txtJumlahAyat.Text = CDataManipulation.Sum(DataAdapterTemp, 5)
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
            '*******************************************************************************************
            '* ASSIGN DATAADAPTER KE DATAGRIDVIEW
            '*******************************************************************************************
            DGV.DataSource = DataAdapterTemp
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
            '*******************************************************************************************
            '* ASSIGN COLUMN HEADERTEXT
            '*******************************************************************************************
            DGV.Columns(0).HeaderText = "Nomor Surat"
            ' Headers and widths are set by position, so they must follow SqlSelect's column
            ' order: NomorSurat, NamaSurat, ArtiNamaSurat, NamaTypeSurat, Juz, JumlahAyat.
            DGV.Columns(1).HeaderText = "Nama Surat"
            DGV.Columns(2).HeaderText = "Arti Nama Surat"
            DGV.Columns(3).HeaderText = "Tipe Surat"
            DGV.Columns(4).HeaderText = "Juz"
            DGV.Columns(5).HeaderText = "Jumlah Ayat"
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
            '*******************************************************************************************
            '* ASSIGN COLUMN WIDTH
            '*******************************************************************************************
            DGV.Columns(0).Width = 50
            DGV.Columns(1).Width = 100
            DGV.Columns(2).Width = 200
            DGV.Columns(3).Width = 100
            DGV.Columns(4).Width = 50
            DGV.Columns(5).Width = 50
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Reads a surah's ayat count from SuratHeader; Load_NomorAyat sizes the ayat list with it, and
    ''' btLast uses it to reach the last index.
    ''' </summary>
    Private Function Get_JumlahAyat(NomorSurat As Integer) As Integer
        Dim sql As String
        sql = "SELECT JumlahAyat FROM SuratHeader WHERE NomorSurat=" & NomorSurat

        Return CInt(CCommand.ExecScalar(sql))
    End Function
    '****************************************************************************************************************************************************************
    '* Nama Routine : Load_NomorAyat
    '* Input        :
    '*                - NomorSurat As Integer
    '* Keterangan   : Routine untuk melakukan loading data NomorAyat pada combobox
    '****************************************************************************************************************************************************************
    Private Sub Load_NomorAyat(ByVal NomorSurat As Integer)
        ' A new surah starts on page 1, with only page 1 marked as visited.
        CurrentPage = 1
        htLinkClick.Clear()
        htLinkClick.Add(1, 1)

        cbbAyat.Items.Clear()

        Dim JumlahAyat As Integer = Get_JumlahAyat(NomorSurat)


        ' Index 0 is "(Semua)" and index n holds ayat n, so a surah of 7 ayat gives 8 items. The
        ' rest of the form relies on SelectedIndex being the ayat number.
        cbbAyat.Items.Add("(Semua)")
        For i = 1 To JumlahAyat
            cbbAyat.Items.Add(i)
        Next
        ' Selecting ayat 1 raises cbbAyat's handler, which renders before txtInfoJumlahAyat and
        ' nudPageSplit below are updated. A single ayat takes its range from the selected item, so
        ' neither value is needed for that render.
        cbbAyat.SelectedIndex = 1

        ' Blocks nudPageSplit_ValueChanged while the Maximum and Value below change, so this
        ' update adds no second render.
        IsProcessBeingLoad = True

        txtInfoJumlahAyat.Text = JumlahAyat
        nudPageSplit.Maximum = JumlahAyat
        ' Page size starts at 10 ayat, or the whole surah when it is shorter: 286 ayat gives 10,
        ' and 7 ayat gives 7.
        If nudPageSplit.Maximum >= 10 Then
            nudPageSplit.Value = 10
        Else
            nudPageSplit.Value = nudPageSplit.Maximum
        End If

        IsProcessBeingLoad = False
    End Sub
    '****************************************************************************************************************************************************************
    '* Nama Routine : Load_Surat
    '* Input        :
    '*                -
    '* Keterangan   : Routine untuk melakukan loading surat
    '****************************************************************************************************************************************************************
    Private Sub Load_Surat(ByVal NomorSurat As Integer, Optional ByVal ImageAlignment As String = "Right", Optional ByVal IsScalingImage As Boolean = False, Optional ByVal ScalingFactor As Single = Nothing)
        ' Each display branch removes the other modes' controls from pnContent1 before showing its
        ' own. All branches that finish pass the same range to Load_Terjemah. The ScalingFactor
        ' parameter hides the field of the same name, and callers pass the field in.
        Application.DoEvents()
        ' Converts the ayat count that Load_NomorAyat wrote into the info box.
        Dim JumlahAyat As Integer = Me.txtInfoJumlahAyat.Text

        '*******************************************************************************************
        '* MEMASUKKAN AYAT KE VARIABLE
        '*******************************************************************************************
        Dim PageSplitNumber As Integer = CInt(nudPageSplit.Value)

        Dim AyatStart As Integer = 0
        Dim AyatEnd As Integer = 0
        Dim Ayat As Integer = 0
        '*******************************************************************************************
        '* END
        '*******************************************************************************************
        If cbbAyat.Text <> "(Semua)" Then
            AyatStart = CInt(cbbAyat.SelectedItem)
            AyatEnd = CInt(cbbAyat.SelectedItem)
        Else
            ' Ceiling division: 286 ayat at 10 per page gives 29 pages.
            PageCount = Math.Ceiling(JumlahAyat / PageSplitNumber)
            ' Page links are rebuilt on every "(Semua)" render, so the visited colouring stays
            ' current.
            Create_Page()
            Application.DoEvents()

            ' Page p covers (p − 1) × size + 1 to p × size, so page 29 at size 10 gives 281 to
            ' 290.
            AyatStart = (CurrentPage - 1) * PageSplitNumber + 1
            AyatEnd = CurrentPage * PageSplitNumber

            ' The last page is clamped to the ayat count, so 290 becomes 286.
            AyatEnd = IIf(JumlahAyat < AyatEnd, JumlahAyat, AyatEnd)
        End If

        ' Kept for the Asbabun Nuzul headings, which are built later from these fields.
        CurrentAyatStart = AyatStart
        CurrentAyatEnd = AyatEnd
        If cbbTampilanSurat.Text = "Text" Then
            If WordControl IsNot Nothing Then
                WordControl.Visible = False
            End If

            ' Text mode removes the image panel and hides the Word control, which stays alive for
            ' later use.
            If CurrentSuratPanel IsNot Nothing Then
                pnContent1.Controls.Remove(CurrentSuratPanel)
                CurrentSuratPanel = Nothing
            End If

            If _UCSuratArabic IsNot Nothing Then
                pnContent1.Controls.Remove(_UCSuratArabic)
                _UCSuratArabic = Nothing
            End If
            '*******************************************************************************************
            '* ISI SURAT
            '*******************************************************************************************
            Dim sb As New System.Text.StringBuilder
            Try
                Dim SqlSelect, SqlWhere, SqlAnd_NomorAyat, SqlAnd_NomorSurat, SqlJoin, Sql As String
                Dim DataAdapterTemp As DataTable
                Dim i As Integer
                Dim UpperBound As Integer
                Dim vDelimiter As String

                ' Text mode reads SuratIsi2 and pairs each ayat's text with its number.
                SqlSelect = "SELECT IsiSurat,Ayat FROM SuratIsi2"
                SqlWhere = " WHERE 1=1"
                SqlAnd_NomorSurat = Nothing
                SqlAnd_NomorSurat = " AND IDSurat=" & NomorSurat
                SqlAnd_NomorAyat = Nothing
                ' A single ayat filters on its number; "(Semua)" filters on the page range with
                ' BETWEEN, which includes both ends.
                If cbbAyat.Text <> "(Semua)" Then
                    SqlAnd_NomorAyat = " AND Ayat=" & cbbAyat.Text
                Else
                    SqlAnd_NomorAyat = " AND (Ayat BETWEEN " & AyatStart & " AND " & AyatEnd & ")"
                End If

                SqlJoin = SqlAnd_NomorSurat & SqlAnd_NomorAyat
                Sql = SqlSelect & SqlWhere & SqlJoin

                DataAdapterTemp = New DataTable
                DataAdapterTemp = CCommand.ExecDataAdapter(Sql)

                UpperBound = DataAdapterTemp.Rows.Count
                vDelimiter = vbLf
                ' Each ayat becomes "text (n)" followed by a line feed.
                For i = 0 To UpperBound - 1
                    sb.Append(DataAdapterTemp.Rows(i)(0) & " (" & DataAdapterTemp.Rows(i)(1) & ")" & vDelimiter)
                Next
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                ' A failed query shows the message and returns before the pane is built or the
                ' translation loaded.
                Exit Sub
            End Try

            Dim Isi_Surat As String
            Isi_Surat = sb.ToString

            Isi_Surat = Isi_Surat.Replace("لَا", "لاََ")
            Isi_Surat = Isi_Surat.Replace("لِإِ", "لإِ")

            ' The branch has already dropped the earlier pane, so this always builds a new one,
            ' sized from the current ScalingFactor.
            If _UCSuratArabic Is Nothing Then
                _UCSuratArabic = New UCRichText(vbLf & vbLf, False, Nothing, "", Nothing, AddressOf SetChildForm)
                _UCSuratArabic.Parent = pnContent1
                _UCSuratArabic.Dock = DockStyle.Fill
                _UCSuratArabic.txtContent.ReadOnly = True
                ' Font size follows ScalingFactor: 1.0 gives 20 points and 1.2 gives 22.
                _UCSuratArabic.txtContent.Font = New Font("Times New Roman", 10 + ScalingFactor * 10)
                ' Right alignment is applied to a selection of the whole content before the ayat
                ' text is assigned below.
                _UCSuratArabic.txtContent.SelectAll()
                _UCSuratArabic.txtContent.SelectionAlignment = HorizontalAlignment.Right
            End If
            Try
                _UCSuratArabic.txtContent.Text = Isi_Surat
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        ElseIf cbbTampilanSurat.Text = "Gambar" Then
            ' Image mode hides the Word control without removing it, so a later Word render can
            ' show it again.
            If WordControl IsNot Nothing Then
                WordControl.Visible = False
            End If

            If CurrentSuratPanel IsNot Nothing Then
                pnContent1.Controls.Remove(CurrentSuratPanel)
                CurrentSuratPanel = Nothing
            End If

            If _UCSuratArabic IsNot Nothing Then
                pnContent1.Controls.Remove(_UCSuratArabic)
                _UCSuratArabic = Nothing
            End If
            '*******************************************************************************************
            '* IMAGE
            '*******************************************************************************************
            Try
                ' A new panel is built for every image render and parented to pnContent1.
                CurrentSuratPanel = New UICustomPanel.CustomPanel
                CurrentSuratPanel.Parent = pnContent1

                Dim i As Integer
                Dim SuratPictureLocation As String
                Dim SuratNameLocation As String
                Dim Extension As String


                ' Each ayat is a separate GIF file. Surah 2, ayat 5 resolves to
                ' AyatQur'an\2\2_5.GIF under the application directory, given to Image.FromFile with the
                ' platform's own separator, which is the only one it takes. The files for AyatStart to
                ' AyatEnd are merged into one bitmap.
                SuratPictureLocation = CInputOutput.GetApplicationDirectoryPath & "AyatQur'an\"
                SuratNameLocation = Nothing

                Extension = "GIF"

                SuratNameLocation = SuratPictureLocation & NomorSurat & "\" & NomorSurat & "_"

                Dim ArrSuratList As New ArrayList
                For i = AyatStart To AyatEnd
                    ArrSuratList.Add((SuratNameLocation & i & "." & Extension).Replace("\", IO.Path.DirectorySeparatorChar))
                Next
                ' One path per ayat from AyatStart to AyatEnd, so a page of 10 gives 10 files. The
                ' merge takes the alignment, scaling flag and factor passed in.
                CurrentSuratImage = CImageManipulation.MergeImageInFolder(ArrSuratList, ImageAlignment, IsScalingImage, ScalingFactor)

                ' The panel is at least as wide as pnContent1 and as tall as the image, so
                ' pnContent1 scrolls whenever the image is larger.
                CurrentSuratPanel.Width = IIf(CurrentSuratImage.Width < pnContent1.Width, pnContent1.Width, CurrentSuratImage.Width)
                CurrentSuratPanel.Height = CurrentSuratImage.Height
                CurrentSuratPanel.BackgroundImage = CurrentSuratImage
                CurrentSuratPanel.BackgroundImageLayout = ImageLayout.Zoom

                CurrentSuratPanel.ContextMenuStrip = cmsSurahImage
                ' Scrolls to the far right, where the right-aligned content begins.
                pnContent1.AutoScrollPosition = New Point(pnContent1.HorizontalScroll.Maximum, 0)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
        ElseIf cbbTampilanSurat.Text = "Ms Word" Then
            ' Word mode removes the image panel and the Arabic text pane, but keeps the Word
            ' control.
            If CurrentSuratPanel IsNot Nothing Then
                pnContent1.Controls.Remove(CurrentSuratPanel)
                CurrentSuratPanel = Nothing
            End If

            If _UCSuratArabic IsNot Nothing Then
                pnContent1.Controls.Remove(_UCSuratArabic)
                _UCSuratArabic = Nothing
            End If

            ' A hidden Word control left from an earlier render is shown again; the chosen range
            ' is loaded into its document below.
            If Not WordControl Is Nothing AndAlso WordControl.Visible = False Then
                WordControl.Visible = True
            End If

            Dim sb As New System.Text.StringBuilder
            Try
                Dim SqlSelect, SqlWhere, SqlAnd_NomorAyat, SqlAnd_NomorSurat, SqlJoin, Sql As String
                Dim DataAdapterTemp As DataTable
                Dim i, UpperBound As Integer
                Dim delimiter As String

                ' Word mode reads SuratIsi, not SuratIsi2, and joins the rows with three spaces
                ' into one string that is used as RTF below.
                SqlSelect = "SELECT IsiSurat FROM SuratIsi"
                SqlWhere = " WHERE 1=1"
                SqlAnd_NomorSurat = Nothing
                SqlAnd_NomorSurat = " AND IDSurat=" & NomorSurat
                SqlAnd_NomorAyat = Nothing
                If cbbAyat.Text <> "(Semua)" Then
                    SqlAnd_NomorAyat = " AND Ayat=" & cbbAyat.Text
                Else
                    SqlAnd_NomorAyat = " AND (Ayat BETWEEN " & AyatStart & " AND " & AyatEnd & ")"
                End If

                SqlJoin = SqlAnd_NomorSurat & SqlAnd_NomorAyat
                Sql = SqlSelect & SqlWhere & SqlJoin

                DataAdapterTemp = New DataTable
                DataAdapterTemp = CCommand.ExecDataAdapter(Sql)

                UpperBound = DataAdapterTemp.Rows.Count
                delimiter = "   "
                For i = 0 To UpperBound - 1
                    sb.Append(DataAdapterTemp.Rows(i)(0) & delimiter)
                Next


            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            End Try


            ' The content reaches Word through this file in the application directory, which every
            ' Word render writes again.
            Dim IsiSuratFile As String = CInputOutput.GetApplicationDirectoryPath & "tempRTF.rtf"
            If SuratRTB Is Nothing Then
                SuratRTB = New System.Windows.Forms.RichTextBox
                SuratRTB.Visible = False
            End If

            Try
                ' GetRTFHeader's text is added at the front only when ayat 1 is outside the range,
                ' that is a single ayat other than 1 or a page after the first. Ranges that
                ' include ayat 1 already begin with that text, because it is cut from ayat 1's own
                ' SuratIsi row.
                SuratRTB.Rtf = IIf((Not cbbAyat.Text = "(Semua)" And Not cbbAyat.Text = "1") Or (cbbAyat.Text = "(Semua)" And CurrentPage > 1), GetRTFHeader(NomorSurat) & sb.ToString, sb.ToString)
                SuratRTB.SaveFile(IsiSuratFile)
                ' The RichTextBox is dropped after saving, so the next Word render makes a new
                ' hidden one.
                SuratRTB = Nothing
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            Try
                ' An existing control gets the file inserted into its document's Range. Only the
                ' first Word render builds the control, loads the file, activates the shared Word
                ' instance and sends Ctrl+F1 to the active window.
                If WordControl IsNot Nothing Then
                    WordControl.document.Range.InsertFile(IsiSuratFile)
                Else
                    WordControl = New WinWordControl.WinWordControl
                    WordControl.Parent = pnContent1
                    WordControl.Dock = DockStyle.Fill
                    WordControl.LoadDocument(IsiSuratFile)
                    WinWordControl.WinWordControl.wd.Activate()
                    Application.DoEvents()
                    SendKeys.SendWait("^{F1}")
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End If
        ' Every path that gets here refreshes the translation for the same range.
        ' SelectedIndex + 1 is used as the IDTypeTerjemah.
        Load_Terjemah(cbbTypeTerjemah.SelectedIndex + 1, NomorSurat, AyatStart, AyatEnd)
    End Sub
    ''' <summary>
    ''' Builds the translation pane for one range, then loads footnotes if the type has them, and
    ''' always loads Asbabun Nuzul. TypeTerjemah − 1 is the row of the type combo's table that holds
    ''' the IsRTFData and IsWithFootNote flags.
    ''' </summary>
    Private Sub Load_Terjemah(ByVal TypeTerjemah As Integer, ByVal NomorSurat As Integer, ByVal AyatStart As Integer, ByVal AyatEnd As Integer)
        Dim sql As String
        sql = "SELECT Ayat,IsiTerjemah FROM SuratTerjemah WHERE IDTypeTerjemah=" & TypeTerjemah & " AND IDSurat=" & NomorSurat & " AND (Ayat BETWEEN " & AyatStart & " AND " & AyatEnd & ")"

        '************************************************************************************
        '* SETUP DATA TABLE
        '************************************************************************************
        Dim Dt As DataTable
        Dt = CCommand.ExecDataAdapter(sql)
        '************************************************************************************
        '* END
        '************************************************************************************

        '************************************************************************************
        '* LOAD DATA TERJEMAH
        '************************************************************************************
        Dim sb As New System.Text.StringBuilder
        Dim i As Integer
        Dim vSepar As String = vbNewLine

        Dim addStr As String
        ' For surah 2, page 1 at 10 per page, this reads "(2. " followed by the name box text and
        ' ", Ayat 1 s/d 10)".
        addStr = "(" & NomorSurat & ". " & txtInfoNamaSurat.Text & ", " & "Ayat " & AyatStart & " s/d " & AyatEnd & ")"

        If CType(cbbTypeTerjemah.DataSource, DataTable).Rows(TypeTerjemah - 1).Item("IsRTFData") = False Then
            ' Plain text: the heading, three line breaks, then "n. text" and a blank line for each
            ' ayat. Do_Save splits on those three breaks, so the two layouts must change together.
            sb.Append(addStr & vSepar & vSepar & vSepar)
            For i = 0 To Dt.Rows.Count - 1
                sb.Append(Dt.Rows(i)(0) & ". " & Dt.Rows(i)(1) & vbNewLine & vbNewLine)
            Next
        Else
            For i = 0 To Dt.Rows.Count - 1
                Dim Temp As String
                ' RTF rows keep the part after the first "\sa100", up to any second one, with its
                ' last three characters removed and the ayat number in front. Rows are joined with
                ' no separator, and a row without "\sa100" raises an exception from the index.
                Temp = Split(Dt.Rows(i).Item(1).ToString, "\sa100")(1)
                sb.Append(Dt.Rows(i).Item(0) & ". " & Temp.Remove(Temp.Length - 3))
            Next

        End If


        ' Created once with its title and content; later calls replace only the title and content.
        ' The Arial 10 font is set on creation only.
        If _UCTerjemah Is Nothing Then
            _UCTerjemah = New UCRichText(vbLf & vbLf, False, Nothing, "", "Terjemah Surat " & txtInfoNamaSurat.Text, AddressOf SetChildForm)
            _UCTerjemah.Parent = pnContent2
            _UCTerjemah.Dock = DockStyle.Fill
            _UCTerjemah.txtContent.ReadOnly = True
            If CType(cbbTypeTerjemah.DataSource, DataTable).Rows(TypeTerjemah - 1).Item("IsRTFData") = True Then
                _UCTerjemah.txtContent.Rtf = CApplication.RTFHeaderStandard2 & sb.ToString
            Else
                _UCTerjemah.txtContent.Text = sb.ToString
            End If

            _UCTerjemah.txtContent.Font = New Font("Arial", 10)

        Else
            _UCTerjemah.TitleText = "Terjemah Surat " & txtInfoNamaSurat.Text

            If CType(cbbTypeTerjemah.DataSource, DataTable).Rows(TypeTerjemah - 1).Item("IsRTFData") = True Then
                _UCTerjemah.txtContent.Rtf = CApplication.RTFHeaderStandard2 & sb.ToString
            Else
                _UCTerjemah.txtContent.Text = sb.ToString
            End If

        End If
        '************************************************************************************
        '* END
        '************************************************************************************
        If CType(cbbTypeTerjemah.DataSource, DataTable).Rows(TypeTerjemah - 1).Item("IsWithFootNote") = True Then
            Load_FootNote(NomorSurat, AyatStart, AyatEnd)
        End If

        Load_AsbabunNuzul(NomorSurat, AyatStart, AyatEnd)
    End Sub
    ''' <summary>
    ''' Lists the range's footnotes as "[n]. text" entries separated by blank lines, and collapses
    ''' the footnote half of SCContain2 when there are none.
    ''' </summary>
    Private Sub Load_FootNote(ByVal NomorSurat As Integer, ByVal AyatStart As Integer, ByVal AyatEnd As Integer)
        Dim sql As String
        sql = "SELECT SuratFootNoteNomor,SuratFootNoteIsi FROM SuratFootNote WHERE IDSurat=" & NomorSurat & " AND (Ayat BETWEEN " & AyatStart & " AND " & AyatEnd & ")"

        '************************************************************************************
        '* SETUP DATA TABLE
        '************************************************************************************
        Dim dt As DataTable

        dt = CCommand.ExecDataAdapter(sql)

        '************************************************************************************
        '* END
        '************************************************************************************

        '************************************************************************************
        '* LOAD DATA FOOTNOTE
        '************************************************************************************
        Dim sb As New System.Text.StringBuilder
        Dim UpperBound As Integer
        Dim vSepar As String = vbNewLine
        UpperBound = dt.Rows.Count

        For i = 0 To UpperBound - 1
            sb.Append("[" & dt.Rows(i)(0) & "]. " & dt.Rows(i)(1) & vSepar & vSepar)
        Next

        ' Created once on first use with 8-point Arial on a light grey background; later calls
        ' replace only the text.
        If _UCFootNote Is Nothing Then
            _UCFootNote = New UCRichText(vbLf & vbLf, False, Nothing, "", Nothing, AddressOf SetChildForm)
            _UCFootNote.Parent = pnContent3
            _UCFootNote.Dock = DockStyle.Fill
            _UCFootNote.txtContent.ReadOnly = True
            _UCFootNote.txtContent.Font = New Font("Arial", 8)
            _UCFootNote.txtContent.Text = sb.ToString
            _UCFootNote.txtContent.BackColor = Color.WhiteSmoke
        Else
            _UCFootNote.txtContent.Text = sb.ToString
        End If
        ' The title is set on every call, so it follows the name box when the surah changes.
        _UCFootNote.TitleText = "FootNote Surat " & txtInfoNamaSurat.Text


        ' An empty result collapses Panel2 of SCContain2, and any row opens it again.
        If dt.Rows.Count = 0 Then
            SCContain2.Panel2Collapsed = True
        Else
            SCContain2.Panel2Collapsed = False
        End If

        '************************************************************************************
        '* END
        '************************************************************************************
    End Sub
    ''' <summary>
    ''' Groups the range's entries by identical text, so a shared passage is listed once with all
    ''' its ayat numbers. Stores the result in CurrentAsbabunNuzulTextData and shows the link only
    ''' when there is text.
    ''' </summary>
    Private Sub Load_AsbabunNuzul(ByVal NomorSurat As Integer, ByVal AyatStart As Integer, ByVal AyatEnd As Integer)
        Dim sql As String
        sql = "SELECT Ayat,SuratAsbabunNuzulIsi FROM SuratAsbabunNuzul WHERE IDSurat=" & NomorSurat & " AND (Ayat BETWEEN " & AyatStart & " AND " & AyatEnd & ") ORDER BY IDSurat,Ayat"

        '************************************************************************************
        '* SETUP DATA TABLE
        '************************************************************************************
        Dim dt As DataTable

        dt = CCommand.ExecDataAdapter(sql)

        If dt.Rows.Count > 0 Then
            ' sl maps each text to its ayat list, and Arr keeps the texts in first-seen order,
            ' which follows the Ayat order of the query.
            Dim sl As New SortedList
            Dim Arr As New ArrayList
            For i = 0 To dt.Rows.Count - 1
                ' A SortedList returns Nothing for a missing key, which marks a text seen for the
                ' first time. A repeat adds " ; n", so ayat 3 and 5 sharing a text give "3 ; 5".
                If sl.Item(dt.Rows(i)(1)) Is Nothing Then
                    sl.Add(dt.Rows(i)(1), CStr(dt.Rows(i)(0)))
                    Arr.Add(dt.Rows(i)(1))
                Else
                    sl.Item(dt.Rows(i)(1)) = sl.Item(dt.Rows(i)(1)) & " ; " & dt.Rows(i)(0)
                End If
            Next

            '************************************************************************************
            '* SETUP TEXT
            '************************************************************************************
            Dim sb As New System.Text.StringBuilder
            ' Each group is written as its ayat list and " : ", a line break, the text and a blank
            ' line. With ayat 3 and 5 sharing X and ayat 4 holding Y, the entries are "3 ; 5 :"
            ' over X, then "4 :" over Y.
            For i = 0 To Arr.Count - 1
                sb.Append(sl.Item(Arr(i)) & " : " & vbNewLine & Arr(i) & vbNewLine & vbNewLine)
            Next

            Dim SuratName As String = Me.txtInfoNamaSurat.Text
            ' The heading uses CurrentAyatStart and CurrentAyatEnd, the range of the last
            ' Load_Surat, not the parameters.
            CurrentAsbabunNuzulTextData = IIf(sb.Length = 0, "", "Asbabun Nuzul - Surat : " & SuratName & ", Ayat " & CurrentAyatStart & " s/d " & CurrentAyatEnd & vbLf & vbLf & sb.ToString)
        Else
            CurrentAsbabunNuzulTextData = ""
        End If
        If CurrentAsbabunNuzulTextData = "" Then
            llbAsbabunNuzul.Visible = False
        Else
            llbAsbabunNuzul.Visible = True
        End If


        '************************************************************************************
        '* END
        '************************************************************************************
    End Sub
    ''' <summary>
    ''' Opens the stored text in a FormShowText titled with the surah name and current range, and
    ''' tracks it as the child window.
    ''' </summary>
    Private Sub Open_AsbabunNuzul()
        Dim f As FormShowText
        Dim SuratName As String = Me.txtInfoNamaSurat.Text
        f = New FormShowText(Me, "Asbabun Nuzul - Surat : " & SuratName & ", Ayat " & CurrentAyatStart & " s/d " & CurrentAyatEnd, CurrentAsbabunNuzulTextData, False)
        f.Show()
        ChildForm = f
    End Sub
    ''' <summary>
    ''' Reads the surah's IsiMuqadimah with a single-value query and shows it in a FormShowText
    ''' tracked as the child window; Load_Penutup does the same with IsiPenutup.
    ''' </summary>
    Private Sub Load_Muqadimah(ByVal NomorSurat As Integer)
        Dim f As FormShowText
        Dim CommandText As String
        CommandText = "SELECT IsiMuqadimah FROM SuratMuqadimah WHERE IDSurat=" & NomorSurat

        Dim ExecResult As String
        ExecResult = CCommand.ExecScalar(CommandText, "")

        f = New FormShowText(Me, "Muqadimah Surat (" & NomorSurat & ") " & Me.txtInfoNamaSurat.Text, ExecResult, False)
        f.Show()
        ChildForm = f
    End Sub
    Private Sub Load_Penutup(ByVal NomorSurat As Integer)
        Dim f As FormShowText
        Dim CommandText As String
        CommandText = "SELECT IsiPenutup FROM SuratPenutup WHERE IDSurat=" & NomorSurat

        Dim ExecResult As String
        ExecResult = CCommand.ExecScalar(CommandText, "")

        f = New FormShowText(Me, "Penutup Surat (" & NomorSurat & ") " & Me.txtInfoNamaSurat.Text, ExecResult, False)
        f.Show()
        ChildForm = f
    End Sub
    ''' <summary>
    ''' Rebuilds one link per page inside pnPage, laid out left to right, then scrolls so the
    ''' current page's link is in view.
    ''' </summary>
    Private Sub Create_Page()
        ' Old links are removed first, and each new link gets its own LinkClicked handler.
        pnPage.Controls.Clear()

        ' Links start 2 pixels in with 2-pixel gaps, each as wide as its measured text plus 2.
        ' Measured widths of 10 give 12-pixel links at 2, 16 and 30.
        Dim PositionLeftDefault As Integer = 2
        Dim PositionLeft As Single = PositionLeftDefault
        Dim AutoScrollPosition_temp As Single = 0
        Dim i As Integer
        For i = 0 To PageCount - 1
            Dim llb As New LinkLabel
            llb.Name = "llbPage" & i
            llb.Parent = pnPage
            llb.Text = i + 1

            Dim MW As Single = System.Windows.Forms.TextRenderer.MeasureText(llb.Text, llb.Font).Width
            llb.Width = MW + 2

            llb.Left = PositionLeft
            llb.Top = 5

            AddHandler llb.LinkClicked, AddressOf llb_LinkClicked

            ' Pages listed in htLinkClick are drawn in SteelBlue.
            If htLinkClick.Item(i + 1) IsNot Nothing Then
                llb.LinkColor = Color.SteelBlue
            End If


            ' Records the left edge of the current page's link for the scroll below.
            If i = CurrentPage - 1 Then
                AutoScrollPosition_temp = PositionLeft
            End If

            PositionLeft = PositionLeft + llb.Width + PositionLeftDefault

        Next

        ' Scrolling is applied only when the links overflow pnPage and its horizontal bar is
        ' shown.
        If pnPage.HorizontalScroll.Visible Then
            pnPage.AutoScrollPosition = New Point(AutoScrollPosition_temp, 0)
        End If
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' The link text is the page number. The page is marked as visited and the surah re-rendered,
    ''' and that render rebuilds the links with the new colouring.
    ''' </summary>
    Private Sub llb_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Dim llb As LinkLabel
        llb = sender
        CurrentPage = CInt(llb.Text)

        If htLinkClick.Item(CurrentPage) Is Nothing Then
            htLinkClick.Add(CurrentPage, CurrentPage)
        End If


        Load_SuratData()
    End Sub
    '****************************************************************************************************************************************************************
    '* Nama Routine : GetRTFHeader
    '* Input        :
    '*                - NomorSurat As Integer : Nomor Surat
    '* Output/Return:
    '*              -
    '* Keterangan   : Fungsi untuk mendapatkan RTFHeader surat
    '*              : Berikur RTF Header di database disimpan :
    '*              sa60\ql\sb0\sa200\sl360\slmult1\f0\fs28 {\fldrslt{\*\bkmkstart TITLE}سُورَةُ الفَاتِحَةِ}{\*\bkmkend TITLE}
    '*              : Makna RTF Header tersebut adalah sebagai berikut:
    '*              - sa60 = Jarak Spasi (20) = sepertiga (60) di baris selanjutnya
    '*              - ql = Alignment Rata Kiri
    '*              - sb0 = Jarak Spasi (20) = 0 di baris sebelumnya
    '*              - sa200 = Jarak Spasi (20) = sepuluh (200) di baris selanjutnya
    '*              - sl360 = Jarak Spasi (10) = tiga puluh enam di antara baris
    '*              - slmult1 = Jarak Spasi (10) = Tebal oleh slXXX
    '*              - f0 = Font (huruf Times New Roman)
    '*              - fs28 = Ukuran Font (14) = dua puluh delapan (28)
    '*              - {\fldrslt{\*\bkmkstart TITLE} - Kode RTF lain yang dipakai untuk mendefinisikan bookmark
    '*              'Diambil bagian yang tertimpa bookmark
    '****************************************************************************************************************************************************************
    Private Function GetRTFHeader(ByVal NomorSurat As Integer) As String
        ' Cuts ayat 1's SuratIsi text at the first "\sa200"; with no "\sa200" the whole text is
        ' returned. A failed query shows the message and returns Nothing, which adds nothing to
        ' the text it is joined to in Load_Surat.
        Dim RTFHeader As String = Nothing
        Try
            '*******************************************************************************************
            '* DEKLARASI VARIABLE
            '* Sql                      : menyimpan string query
            '* ExecReturnResult         : menyimpan data hasil eksekusi query
            '*******************************************************************************************
            Dim Sql As String
            Dim ExecReturnResult As String
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
            '*******************************************************************************************
            '* SQL STRING
            '*******************************************************************************************
            Sql = "SELECT IsiSurat FROM SuratIsi WHERE IDSurat=" & NomorSurat & " AND Ayat=1"
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
            '*******************************************************************************************
            '* EKSEKUSI DAN CACHING DATA RETURN
            '*******************************************************************************************
            ExecReturnResult = CCommand.ExecScalar(Sql)
            RTFHeader = Split(ExecReturnResult, "\sa200")(0)
            '*******************************************************************************************
            '* END
            '*******************************************************************************************
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Return RTFHeader
    End Function
    '****************************************************************************************************************************************************************
    '* Nama Routine : Save_SuratToImage
    '* Input        :
    '*                - 
    '* Keterangan   : Routine menyimpan gambar surat ke file
    '****************************************************************************************************************************************************************
    Private Sub Save_SuratToImage()
        '*******************************************************************************************
        '* DEKLARASI VARIABLE
        '* SFD                      : menyimpan obyek Save File Dialog
        '*******************************************************************************************
        Dim SFD As New SaveFileDialog
        ' Writes CurrentSuratImage, the last merged image, to the chosen path.
        SFD.Filter = "Image File (*.bmp)|*.bmp"
        If SFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            CurrentSuratImage.Save(SFD.FileName)

            MsgBox("File telah disimpan ke folder : " & SFD.FileName)
        End If
        '*******************************************************************************************
        '* END
        '*******************************************************************************************
    End Sub
    ''' <summary>
    ''' Callback given to FormExports; it sends the grid to Excel or Word under the title "Surat
    ''' Alqur'an".
    ''' </summary>
    Private Sub Do_Export(ByVal ExportTypeValue As CDefined.EExportType)
        Select Case ExportTypeValue
            Case CDefined.EExportType.Excel
                CExcel.DatagridViewToExcel(Me.DGV, "Surat Alqur'an", "Surat Alqur'an", 0, "")
            Case CDefined.EExportType.Word
                CWord.DatagridViewToWord(Me.DGV, "Surat Alqur'an")
        End Select
    End Sub
    ''' <summary>
    ''' Needs a selected grid row. Each step moves ScalingFactor by 0.2, and a step that leaves it
    ''' at 0.2 or less is undone with nothing redrawn.
    ''' </summary>
    Private Sub Zoom(ByVal ZoomType As EZoomType)
        If DGV.SelectedRows.Count = 0 Then
            Exit Sub
        End If

        If ZoomType = EZoomType.ZoomIn Then
            ScalingFactor = ScalingFactor + 0.2
        Else
            ScalingFactor = ScalingFactor - 0.2
        End If

        If ScalingFactor <= 0.2 Then
            ScalingFactor = ScalingFactor + 0.2
            Exit Sub
        End If


        ' Image mode re-renders the whole range with the new factor, and text mode only resizes
        ' the font, so 1.4 gives 24 points. Word mode is not zoomed, and its zoom group is hidden.
        If cbbTampilanSurat.Text = "Gambar" Then
            Dim i As Integer = DGV.SelectedRows(0).Index
            Dim NomorSurat As Integer = DGV.Rows(i).Cells(0).Value
            Load_Surat(NomorSurat, "Right", True, ScalingFactor)
        ElseIf cbbTampilanSurat.Text = "Text" Then
            _UCSuratArabic.txtContent.Font = New Font(_UCSuratArabic.txtContent.Font.Name, 10 + ScalingFactor * 10)
        End If
    End Sub
    ''' <summary>
    ''' The common re-render entry for ayat, page, display and page-size changes. "(Semua)" at index
    ''' 0 swaps the previous and next buttons for the page links. Without a selected grid row, as
    ''' when the name filter matches nothing, nothing is rendered.
    ''' </summary>
    Private Sub Load_SuratData()
        If IsFormAlreadyLoad = False Or DGV.SelectedRows.Count = 0 Then
            Exit Sub
        End If

        ' The arrows follow the ayat however it was chosen, so ">" is never offered past the last.
        btPrev.Enabled = cbbAyat.SelectedIndex > 1
        btNext.Enabled = cbbAyat.SelectedIndex < cbbAyat.Items.Count - 1
        If cbbAyat.SelectedIndex = 0 Then
            gbNavigation.Visible = False
            gbPage.Visible = True
        Else
            gbNavigation.Visible = True
            gbPage.Visible = False
        End If

        ' The surah number comes from the first cell of the selected row, as in every handler that
        ' reads the grid.
        Dim i As Integer = DGV.SelectedRows(0).Index
        Dim NomorSurat As Integer = DGV.Rows(i).Cells(0).Value
        '*******************************************************************************************
        '* LOAD SURAT
        '*******************************************************************************************

        Load_Surat(NomorSurat, "Right", True, ScalingFactor)
        '*******************************************************************************************
        '* END
        '*******************************************************************************************
    End Sub
    ''' <summary>
    ''' After loading, each keystroke in the name box runs the grid query again.
    ''' </summary>
    Private Sub txtNamaSurat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNamaSurat.TextChanged
        If IsFormAlreadyLoad = False Then
            Exit Sub
        End If

        Load_NamaSurat()
    End Sub
    ''' <summary>
    ''' The juz list is rebuilt first and reset to "(Semua)", so the grid query that follows does
    ''' not filter on a juz from the old list. That reset also reloads the grid through cbbJuz's
    ''' handler.
    ''' </summary>
    Private Sub cbbTypeSurat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbTypeSurat.SelectedIndexChanged
        If IsFormAlreadyLoad = False Then
            Exit Sub
        End If
        Load_cbbJuz()
        Load_NamaSurat()
    End Sub
    Private Sub cbbJuz_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbJuz.SelectedIndexChanged
        If IsFormAlreadyLoad = False Then
            Exit Sub
        End If
        Load_NamaSurat()
    End Sub
    Private Sub DGV_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        Do_PlayMP3()
    End Sub

    ''' <summary>
    ''' Updates the surah name box on every selection, but rebuilds the ayat list only after
    ''' loading, which then renders ayat 1. Before that, Shown draws surah 1 itself.
    ''' </summary>
    Private Sub DGV_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV.SelectionChanged
        If DGV.SelectedRows.Count = 0 Then
            Exit Sub
        End If

        Dim i As Integer = DGV.SelectedRows(0).Index
        Dim NomorSurat As Integer = DGV.Rows(i).Cells(0).Value

        txtInfoNamaSurat.Text = DGV.Rows(i).Cells(1).Value

        If IsFormAlreadyLoad = True Then
            Load_NomorAyat(NomorSurat)
        End If
    End Sub
    ''' <summary>
    ''' Also raised when the navigation buttons change SelectedIndex, so each of them renders
    ''' through here.
    ''' </summary>
    Private Sub cbbAyat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbAyat.SelectedIndexChanged
        Load_SuratData()
    End Sub
    Private Sub cbbTampilanSurat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbTampilanSurat.SelectedIndexChanged


        ' The zoom buttons are shown only for image and text modes, the two that Zoom handles.
        If cbbTampilanSurat.Text = "Gambar" Then
            gbZoom.Visible = True
        ElseIf cbbTampilanSurat.Text = "Ms Word" Then
            gbZoom.Visible = False
        ElseIf cbbTampilanSurat.Text = "Text" Then
            gbZoom.Visible = True
        End If

        Load_SuratData()
    End Sub
    Private Sub btFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFirst.Click
        ' Setting SelectedIndex renders ayat 1 through cbbAyat's handler, and the button states
        ' are then set again here.
        cbbAyat.SelectedIndex = 1
        btPrev.Enabled = False
        btNext.Enabled = True

    End Sub
    Private Sub btPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPrev.Click
        cbbAyat.SelectedIndex -= 1
        btNext.Enabled = True
        ' At index 1, ayat 1, Previous is disabled, because index 0 is "(Semua)" and not an ayat.
        If cbbAyat.SelectedIndex <= 1 Then
            btPrev.Enabled = False
        End If
    End Sub
    Private Sub btNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNext.Click
        cbbAyat.SelectedIndex += 1
        btPrev.Enabled = True
        ' The index equals the ayat number, so reaching the count in txtInfoJumlahAyat means the
        ' last ayat. The text is converted to a number for the comparison.
        If cbbAyat.SelectedIndex >= txtInfoJumlahAyat.Text Then
            btNext.Enabled = False
        End If
    End Sub
    Private Sub btLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLast.Click
        If DGV.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        Dim i As Integer = DGV.SelectedRows(0).Index
        Dim NomorSurat As Integer = DGV.Rows(i).Cells(0).Value
        ' The ayat count is also the last index, since index n is ayat n.
        cbbAyat.SelectedIndex = Get_JumlahAyat(NomorSurat)
        btPrev.Enabled = True
        btNext.Enabled = False

    End Sub
    Private Sub llbSaveToImage_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Save_SuratToImage()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        ' The selected rows go to the clipboard as the grid's own Ctrl+C puts them, which Mono's
        ' grid does not handle.
        Clipboard.SetDataObject(DGV.GetClipboardContent())
    End Sub
    Private Sub btZoomIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btZoomIn.Click
        Zoom(EZoomType.ZoomIn)
    End Sub
    Private Sub btZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btZoomOut.Click
        Zoom(EZoomType.ZoomOut)
    End Sub
    Private Sub btZoomIn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btZoomIn2.Click
        Zoom(EZoomType.ZoomIn)
    End Sub
    Private Sub btZoomOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btZoomOut2.Click
        Zoom(EZoomType.ZoomOut)
    End Sub

    ''' <summary>
    ''' Ignored before loading and while Load_NomorAyat sets the value. When the current page no
    ''' longer exists at the new size it goes back to 1: on page 20 of 286 ayat, a size of 30 leaves
    ''' 10 pages, so page 1 is shown.
    ''' </summary>
    Private Sub nudPageSplit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPageSplit.ValueChanged
        If IsFormAlreadyLoad = False Then
            Exit Sub
        End If

        If IsProcessBeingLoad Then
            Exit Sub
        End If

        Dim JumlahAyat As Integer = txtInfoJumlahAyat.Text
        Dim PageSplitNumber As Integer = CInt(nudPageSplit.Value)

        If CurrentPage > Math.Ceiling(JumlahAyat / PageSplitNumber) Then
            CurrentPage = 1
        End If

        Load_SuratData()
    End Sub

    ''' <summary>
    ''' Reloads only the translation side for the current range. Types without footnotes collapse
    ''' the footnote pane here; for the others Load_FootNote decides by its row count.
    ''' </summary>
    Private Sub cbbTypeTerjemah_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbTypeTerjemah.SelectedIndexChanged
        If IsFormAlreadyLoad = False Or DGV.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        '*******************************************************************************************
        '* LOAD TERJEMAH
        '*******************************************************************************************
        Dim i As Integer = DGV.SelectedRows(0).Index
        Dim NomorSurat As Integer = DGV.Rows(i).Cells(0).Value

        Dim IsWithFootNote As Boolean = False
        If CType(cbbTypeTerjemah.DataSource, DataTable).Rows(cbbTypeTerjemah.SelectedIndex).Item("IsWithFootNote") = True Then
            IsWithFootNote = True
        End If
        SCContain2.Panel2Collapsed = Not IsWithFootNote

        Dim JumlahAyat As Integer = Me.txtInfoJumlahAyat.Text
        Dim PageSplitNumber As Integer = CInt(nudPageSplit.Value)

        Dim AyatStart As Integer = 0
        Dim AyatEnd As Integer = 0
        Dim Ayat As Integer = 0
        ' Applies the same range rules as Load_Surat, including rebuilding the page links for
        ' "(Semua)". CurrentAyatStart and CurrentAyatEnd are left unchanged here.
        If cbbAyat.Text <> "(Semua)" Then
            AyatStart = CInt(cbbAyat.SelectedItem)
            AyatEnd = CInt(cbbAyat.SelectedItem)
        Else
            PageCount = Math.Ceiling(JumlahAyat / PageSplitNumber)
            Create_Page()
            Application.DoEvents()

            AyatStart = (CurrentPage - 1) * PageSplitNumber + 1
            AyatEnd = CurrentPage * PageSplitNumber

            AyatEnd = IIf(JumlahAyat < AyatEnd, JumlahAyat, AyatEnd)
        End If
        '*******************************************************************************************
        '* END
        '*******************************************************************************************
        Load_Terjemah(cbbTypeTerjemah.SelectedIndex + 1, NomorSurat, AyatStart, AyatEnd)
    End Sub
    ''' <summary>
    ''' Opens the player for the given surah and tracks it as the child window.
    ''' </summary>
    Private Sub PlayMP3(ByVal NomorSurat As Integer)
        Dim f As FormPlayMP3
        f = New FormPlayMP3(Me, NomorSurat)
        f.Show()
        ChildForm = f
    End Sub
    ''' <summary>
    ''' Needs loading to be done and a selected row; the selected surah's number goes to
    ''' Load_Muqadimah.
    ''' </summary>
    Private Sub llbMuqadimah_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbMuqadimah.LinkClicked
        If IsFormAlreadyLoad = False Or DGV.SelectedRows.Count = 0 Then
            Exit Sub
        End If

        Dim i As Integer = DGV.SelectedRows(0).Index
        Dim NomorSurat As Integer = DGV.Rows(i).Cells(0).Value
        Load_Muqadimah(NomorSurat)
    End Sub
    Private Sub llbPenutup_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbPenutup.LinkClicked
        If IsFormAlreadyLoad = False Or DGV.SelectedRows.Count = 0 Then
            Exit Sub
        End If

        Dim i As Integer = DGV.SelectedRows(0).Index
        Dim NomorSurat As Integer = DGV.Rows(i).Cells(0).Value
        Load_Penutup(NomorSurat)
    End Sub
    ''' <summary>
    ''' Searches the chosen translation type for text containing SearchText, with single quotes
    ''' doubled. NomorSurat −1 searches every surah, and any other value adds a filter for that
    ''' surah. Results open in FormResultSearchText.
    ''' </summary>
    Private Sub Find_Text(ByVal SearchText As String, ByVal TypeTerjemahID As Integer, Optional ByVal NomorSurat As Integer = -1)
        Dim sql As String
        sql = "SELECT CONCAT('SURAT : ','(',CSTR(SuratHeader.NomorSurat),') ',SuratHeader.NamaSurat) as NamaSurat,CONCAT('Ayat : ',CSTR(SuratTerjemah.Ayat),'. ') as SubJudul, SuratTerjemah.IsiTerjemah as IsiSurat FROM SuratTerjemah INNER JOIN SuratHeader ON SuratTerjemah.IDSurat = SuratHeader.NomorSurat WHERE IDTypeTerjemah=" & TypeTerjemahID & " AND (IsiTerjemah LIKE '%" & SearchText.Replace("'", "''") & "%')"

        Dim SqlAnd_NomorSurat As String = Nothing
        If NomorSurat <> -1 Then
            SqlAnd_NomorSurat = " AND SuratHeader.NomorSurat=" & NomorSurat
        End If

        sql = sql & SqlAnd_NomorSurat

        '************************************************************************************
        '* SETUP DATA TABLE
        '************************************************************************************
        Dim Dt As DataTable
        Dim IsExecSuccess As Boolean = False
        ' When the query returns, its result replaces this two-column table. On a failed query the
        ' method ends without opening a window.
        Dt = New DataTable
        Dt.Columns.Add("Nama Surat")
        Dt.Columns.Add("Isi Surat")
        Try
            Dt = CCommand.ExecDataAdapter(sql, IsExecSuccess)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        If Not IsExecSuccess Then
            Exit Sub
        End If

        ' Subheadings are asked for only when the first translation type is selected.
        Dim IsWithSubJudul As Boolean = (cbbTypeTerjemah.SelectedIndex = 0)

        Dim f As New FormResultSearchText(Me, "Hasil pencarian untuk kata : " & SearchText, SearchText, Dt, "Surat", "Ayat", False, Nothing, True, IsWithSubJudul, False)

        f.Show()
        ChildForm = f
    End Sub

    ''' <summary>
    ''' Acts only once an image render has produced a bitmap.
    ''' </summary>
    Private Sub SaveToImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToImageToolStripMenuItem.Click
        If CurrentSuratImage Is Nothing = False Then
            Dim sfd As New SaveFileDialog
            sfd.Filter = "Image File (*.bmp)|*.bmp"
            If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
                CurrentSuratImage.Save(sfd.FileName)

                MsgBox("Data telah disimpan ke : " & sfd.FileName, MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' An empty or cancelled input box gives an empty string, and no search is run.
    ''' </summary>
    Private Sub Do_FindText(Optional ByVal NomorSurat As Integer = -1)
        'cari kata : 
        Dim SearchText As String
        SearchText = InputBox("Masukkan kata kunci", "Pencarian Kata")

        If Not SearchText = "" Then
            Find_Text(SearchText, cbbTypeTerjemah.SelectedIndex + 1, NomorSurat)
        End If
    End Sub
    ''' <summary>
    ''' The toolbar search covers every surah, while the context-menu search is limited to the
    ''' selected one.
    ''' </summary>
    Private Sub btFindText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFindText.Click
        Do_FindText()
    End Sub
    ''' <summary>
    ''' Needs a selected grid row. The grid double-click and both Play Murotal commands come
    ''' through here.
    ''' </summary>
    Private Sub Do_PlayMP3()
        If DGV.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        Dim i As Integer = DGV.SelectedRows(0).Index
        Dim NomorSurat As Integer = DGV.Rows(i).Cells(0).Value
        PlayMP3(NomorSurat)
    End Sub

    Private Sub btPlayMurotal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btPlayMurotal.Click
        Do_PlayMP3()
    End Sub
    ''' <summary>
    ''' Needs a selected row; opens FormAnalisa for that surah and tracks it as the child window.
    ''' </summary>
    Private Sub Do_Analisa()
        If DGV.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        Dim i As Integer = DGV.SelectedRows(0).Index
        Dim NomorSurat As Integer = DGV.Rows(i).Cells(0).Value

        Dim f As FormAnalisa
        f = New FormAnalisa(Me, NomorSurat)
        f.Show()
        ChildForm = f
    End Sub
    Private Sub btAnalisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAnalisa.Click
        Do_Analisa()
    End Sub

    ''' <summary>
    ''' FormExports calls Do_Export back with the export type the user chose.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        Dim f As FormExports
        f = New FormExports(Me, AddressOf Do_Export)
        f.Show()
        ChildForm = f
    End Sub

    ''' <summary>
    ''' Opens print preview for the grid and tracks it as the child window.
    ''' </summary>
    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        Dim f As FormPrintMenu1
        f = New FormPrintMenu1(Me, Me.DGV, "Surat Alqur'an")
        f.Show()
        ChildForm = f

    End Sub

    ''' <summary>
    ''' Lets FormSelectColumn change the grid's columns, tracked as the child window.
    ''' </summary>
    Private Sub SelectColumnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectColumnToolStripMenuItem.Click
        Dim f As FormSelectColumn
        f = New FormSelectColumn(Me, Me.DGV)
        f.Show()
        ChildForm = f
    End Sub

    ''' <summary>
    ''' Limits the search to the selected surah by passing its number to Do_FindText.
    ''' </summary>
    Private Sub FindTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindTextToolStripMenuItem.Click
        If DGV.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        Dim i As Integer = DGV.SelectedRows(0).Index
        Do_FindText(DGV.Rows(i).Cells(0).Value)
    End Sub

    Private Sub PlayMurotalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayMurotalToolStripMenuItem.Click
        Do_PlayMP3()
    End Sub

    Private Sub AnalisaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnalisaToolStripMenuItem.Click
        Do_Analisa()
    End Sub

    Private Sub btSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSave.Click
        Do_Save()
    End Sub
    ''' <summary>
    ''' Saves a single ayat only. Index 0 "(Semua)" is refused, and SelectedIndex is the ayat
    ''' number. An RTF type stores the Rtf property; a plain-text type stores the ayat's text alone,
    ''' without the heading line and the "n. " prefix that Load_Terjemah shows. An existing row for
    ''' the same type, surah and ayat is updated through its IDSuratTerjemah; otherwise a new row is
    ''' inserted.
    ''' </summary>
    Private Sub Do_Save()
        Try
            ' An empty translation pane stops the save before any query runs.
            If _UCTerjemah.txtContent.Text.Trim.Length = 0 Then
                MsgBox("Tidak ada data!", MsgBoxStyle.Critical)
                Exit Sub
            End If

            If DGV.SelectedRows.Count = 0 Then
                MsgBox("Tidak ada surat yang dipilih!", MsgBoxStyle.Critical)
                Exit Sub
            End If
            Dim i As Integer = DGV.SelectedRows(0).Index
            Dim IDSurat As Integer = DGV.Rows(i).Cells(0).Value
            ' The type ID is SelectedIndex + 1, as everywhere else in this form.
            Dim IDTypeTerjemah = cbbTypeTerjemah.SelectedIndex + 1
            Dim Ayat As Integer = 0
            If cbbAyat.SelectedIndex = 0 Then
                MsgBox("Harus per ayat!", MsgBoxStyle.Critical)
                Exit Sub
            Else
                Ayat = cbbAyat.SelectedIndex
            End If

            Dim sql As String
            ' Looks up an existing row for the same type, surah and ayat; its IDSuratTerjemah
            ' decides between update and insert below.
            sql = "SELECT IDSuratTerjemah FROM SuratTerjemah WHERE IDTypeTerjemah=" & IDTypeTerjemah & " AND IDSurat=" & IDSurat & " AND Ayat=" & Ayat
            Dim Val As String
            Val = CCommand.ExecScalar(sql)
            ' Nothing is written unless the user answers Yes.
            If MsgBox("Are you sure want to save?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                Dim arr As New CTwoArraylist
                arr.Add("IDTypeTerjemah", IDTypeTerjemah)
                arr.Add("IDSurat", IDSurat)
                arr.Add("Ayat", Ayat)
                If CType(cbbTypeTerjemah.DataSource, DataTable).Rows(IDTypeTerjemah - 1).Item("IsRTFData") = True Then
                    arr.Add("IsiTerjemah", _UCTerjemah.txtContent.Rtf)
                Else
                    ' The text after the heading line and its blank lines, less the "n. " prefix.
                    Dim Isi As String = Split(_UCTerjemah.txtContent.Text.Replace(vbCr, ""), vbLf & vbLf & vbLf, 2)(1)
                    ' For ayat 5, the part after the break reads "5. Some text" followed by line
                    ' feeds. Removing the three characters of "5. " and the trailing line feeds
                    ' leaves "Some text".
                    arr.Add("IsiTerjemah", Isi.Substring(Len(Ayat & ". ")).TrimEnd(CChar(vbLf)))
                End If
                ' An empty lookup result inserts a new row; otherwise the update is keyed by the
                ' ID found.
                If Val = "" Then
                    CCommand.ExecInsertOrUpdate("SuratTerjemah", arr, CCommand.InsertOrUpdate.Insert, "")
                    MsgBox("Data Telah Disimpan", MsgBoxStyle.Information)
                Else
                    CCommand.ExecInsertOrUpdate("SuratTerjemah", arr, CCommand.InsertOrUpdate.Update, " WHERE IDSuratTerjemah=" & Val)
                    MsgBox("Data Telah Di-Update", MsgBoxStyle.Information)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub cbbOrientasi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbOrientasi.SelectedIndexChanged
        If IsFormAlreadyLoad = False Then
            Exit Sub
        End If

        ' Switches SCContain1 between a horizontal and a vertical split according to the combo's
        ' text.
        If cbbOrientasi.Text = "Horisontal" Then
            SCContain1.Orientation = Orientation.Horizontal
        Else
            SCContain1.Orientation = Orientation.Vertical
        End If

    End Sub

    Private Sub llbAsbabunNuzul_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbAsbabunNuzul.LinkClicked
        Open_AsbabunNuzul()
    End Sub
End Class
