''' <summary>
''' Shows search results from a DataTable as one read-only text or RTF document in a rich-text
''' control, groups the rows under headers, and counts headers, rows and occurrences of the search
''' text. The constructor disables the calling form, builds the document through Process_Data and
''' fills the control. The FormClosing handler re-enables the caller. Load applies optional
''' highlighting and then sets IsFormAlreadyLoad, so the summary box shows only from Shown on the
''' first pass and from Process_Data on later recounts. The Activated handler passes focus on to any
''' child form that the rich-text control reports through SetChildForm.
''' </summary>
Public Class FormResultSearchText


#Region "Construktor"

    Public Sub New(ByVal _CallerForm As System.Windows.Forms.Form, ByVal Title As String, ByVal SearchText As String, ByVal dtData As DataTable, Optional ByVal HeaderTitle As String = "Judul", Optional ByVal DataTitle As String = "Hasil Pencarian", Optional ByVal IsDrawLink As Boolean = False, Optional ByVal AcceptorTextData As GetTextData = Nothing, Optional ByVal IsDataTextVisible As Boolean = True, Optional ByVal IsRTF As Boolean = False, Optional ByVal IsAutoHighLight As Boolean = False)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        CallerForm = _CallerForm
        ' The caller stays disabled while this form is open, and FormClosing is the only place
        ' that enables it again.
        CallerForm.Enabled = False

        Me.Text = Title
        Me.SearchText = SearchText
        Me.HeaderTitle = HeaderTitle
        Me.DataTitle = DataTitle
        Me.dtData = dtData
        Me.AcceptTextData = AcceptorTextData
        Me.IsDataTextVisible = IsDataTextVisible
        Me.IsRTF = IsRTF
        Me.IsAutoHighLight = IsAutoHighLight

        'Init UCRichText

        If Not IsDrawLink Then
            ' Without link drawing no data callback or search text is passed, but SetChildForm is
            ' still registered so that forms opened from the control are tracked for the Activated
            ' handler.
            _UC = New UCRichText(vbLf & vbLf, False, Nothing, "", Nothing, AddressOf SetChildForm)
        Else
            _UC = New UCRichText(vbLf & vbLf, True, AddressOf AcceptInvokeData, SearchText, Nothing, AddressOf SetChildForm)
        End If
        _UC.Parent = pnMain
        _UC.Dock = DockStyle.Fill
        _UC.txtContent.ReadOnly = True
        _UC.txtContent.WordWrap = True
        _UC.txtContent.Font = New System.Drawing.Font("Arial", 12)
        'Finish

        Try


            'Bind Data
            Dim TempString As New System.Text.StringBuilder
            TempString = Process_Data()

            ' Process_Data returns Nothing when the table has no rows, because its Exit Function
            ' leaves before the return value is set, so the box is cleared instead.
            If TempString IsNot Nothing Then

                If Not (IsRTF) Then
                    _UC.txtContent.Text = TempString.ToString
                Else
                    _UC.txtContent.Rtf = TempString.ToString
                End If

            Else

                _UC.txtContent.Text = ""

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        'Init label
        lbJumlahHeader.Text = "Jumlah " & HeaderTitle
        lbJumlahHasilPencarian.Text = "Jumlah " & DataTitle

        If Not (IsDataTextVisible) Then
            pnJumlahkata.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The rich-text control calls this when it opens a form, and the Activated handler then uses
    ''' that reference.
    ''' </summary>
    Private Sub SetChildForm(ByVal F As Form)

        Me.ChildForm = F

    End Sub

    ''' <summary>
    ''' The rich-text control asks for a record by its ID, and the request is forwarded to the
    ''' delegate the caller supplied; without one the result is Nothing.
    ''' </summary>
    Private Function AcceptInvokeData(ByVal DataID As Integer) As Object

        'Method ini akan di gunakan untuk menerima data yang akan di oper antara 2 form, jadi child hanya meminta dataId, kemudia parent akan memberikan balasan berupa object dari Datanya.
        'Method ini akan di daftarkan kepada child pada saat memanggil form pencarian, pada saat menampilkan ayat yang menyebut kata tertentu.

        If Me.AcceptTextData IsNot Nothing Then
            'User telah mendaftarkan suatu object method.
            Return AcceptTextData.Invoke(DataID)
        End If

        'Bila tidak terjadi invokasi, maka tidak mendaftarkan pemrosesan lain.

        Return Nothing
    End Function

#End Region

#Region "Attributes"

    Private CallerForm As System.Windows.Forms.Form = Nothing
    Private ChildForm As System.Windows.Forms.Form = Nothing
    Private _UC As UCRichText
    Private SearchText As String = Nothing
    Private dtData As System.Data.DataTable = Nothing
    ''' <summary>
    ''' This stays False until Load has run, which keeps the checkbox handlers and the summary box
    ''' in Process_Data inactive while the constructor runs.
    ''' </summary>
    Private IsFormAlreadyLoad As Boolean = False
    Private IsCaseSensitive As Boolean = False
    Private IsMatchWholeWord As Boolean = False
    Private IsDrawLink As Boolean = False
    Private IsRTF As Boolean = False

    Private HeaderCount As Integer = 0
    Private SumMatchWord As Integer = 0

    Private AcceptTextData As GetTextData

    Private HeaderTitle As String = Nothing
    Private DataTitle As String = Nothing
    Private IsDataTextVisible As Boolean = True
    Private IsAutoHighLight As Boolean = False
#End Region

#Region "Method"

    ''' <summary>
    ''' Each row is read as column 0 header, column 1 prefix, column 2 text. A header is written
    ''' only when it differs from the previous row's, so only consecutive rows are grouped. For
    ''' example, rows (A,"1:","x"), (A,"2:","y"), (B,"1:","z") in plain mode give two line feeds,
    ''' "A", "1:x", a blank line, "2:y", a blank line, two line feeds, "B" and "1:z", with
    ''' HeaderCount 2 and 3 rows.
    ''' </summary>
    Private Function Process_Data() As System.Text.StringBuilder

        Dim TempString As New System.Text.StringBuilder
        Dim OldHeader As String = Nothing
        Dim I As Integer

        Try

            'Bind Data
            If Me.dtData.Rows.Count = 0 Then

                'Set Jumlah data
                txtJumlahHeader.Text = 0
                txtJumlahHasilPencarian.Text = 0

                Exit Function

            End If

            ' The counters are reset here because the checkbox handlers call this method again on
            ' the same form.
            OldHeader = Nothing
            HeaderCount = 0
            SumMatchWord = 0

            If IsRTF And dtData.Rows.Count <> 0 Then

                ' In RTF mode each row holds a whole RTF document. The part before the first
                ' "\sa100" of row 0 is used once as the preamble for the combined document.
                Dim RTFHeader As String = Split(dtData.Rows(0).Item(2), "\sa100")(0)
                TempString.Append(RTFHeader)

            End If

            For I = 0 To Me.dtData.Rows.Count - 1

                ' VB compares a Nothing string as empty, so a first row whose header is an empty
                ' string does not open a group or add to HeaderCount.
                If OldHeader <> dtData.Rows(I).Item(0) Then

                    TempString.Append(IIf(IsRTF, CApplication.RTFLineFeed, vbLf))
                    TempString.Append(IIf(IsRTF, CApplication.RTFLineFeed, vbLf))
                    TempString.Append(dtData.Rows(I).Item(0) & IIf(IsRTF, CApplication.RTFLineFeed, vbLf))

                    OldHeader = dtData.Rows(I).Item(0)
                    HeaderCount += 1

                End If

                Dim ParsedText As String = Nothing

                If IsRTF Then


                    ' The body after "\sa100" loses its last three characters so that each row's
                    ' closing part is dropped and only one RTFEndStandard ends the document.
                    ParsedText = Split(dtData.Rows(I).Item(2), "\sa100")(1)
                    ParsedText = ParsedText.Remove(ParsedText.Length - 3)

                Else
                    ParsedText = dtData.Rows(I).Item(2)
                End If

                ' In plain mode a second vbLf leaves a blank line between entries, while RTF mode
                ' adds only the RTF line feed.
                TempString.Append(dtData.Rows(I).Item(1) & ParsedText & IIf(IsRTF, CApplication.RTFLineFeed, vbLf) & IIf(IsRTF, vbNullString, vbLf))

                ' Occurrences are counted in the row body only, with the current case and
                ' whole-word settings, so header and prefix text are not counted.
                SumMatchWord += CStrings.CountOfOccurence(ParsedText, SearchText, Me.IsCaseSensitive, Me.IsMatchWholeWord)

            Next

            If IsRTF Then
                TempString.Append(CApplication.RTFEndStandard)
            End If

            txtJumlahHeader.Text = HeaderCount
            txtJumlahHasilPencarian.Text = dtData.Rows.Count
            txtJumlahKata.Text = SumMatchWord

            ' After Load, this method runs only from the checkbox handlers, so the summary here
            ' reports the recount.
            If Me.IsFormAlreadyLoad Then
                If Me.IsDataTextVisible Then
                    MsgBox("Ditemukan " & SumMatchWord & " kata yang cocok" & ". Dari " & dtData.Rows.Count & " " & DataTitle & ". Dari " & HeaderCount & " " & HeaderTitle & ".", MsgBoxStyle.Information)
                Else
                    MsgBox("Ditemukan beberapa kata yang cocok" & ". Dari " & dtData.Rows.Count & " " & DataTitle & ". Dari " & HeaderCount & " " & HeaderTitle & ".", MsgBoxStyle.Information)
                End If
            End If

            'Finish

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        Return TempString
    End Function

    Private Sub FormResultSearchText_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        'Memindahkan posisi :
        'Parent ---> Child ---> Granchild ---> Resurected
        'Sehingga dengan demikian built-in control windows Z-order terjadi, dan dialog wil berada paling atas dari windows.
        If Not (Me.ChildForm Is Nothing) Then
            ' A disabled child has presumably opened its own dialog. Enabling it briefly lets
            ' BringToFront raise it, so the chain of forms keeps its order, and it is disabled
            ' again afterwards.
            If Not (Me.ChildForm.Enabled) Then
                Me.ChildForm.Enabled = True
                Me.ChildForm.BringToFront()
                Me.ChildForm.Enabled = False
            Else
                Me.ChildForm.Activate()
            End If
        End If

    End Sub

    Private Sub FormResultSearchText_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If Not (Me.CallerForm Is Nothing) Then

            Me.CallerForm.Enabled = True
            Me.CallerForm.BringToFront()

        End If

    End Sub

    Private Sub FormResultSearchText_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Highlighting runs here, once the box has its window: it colours the text already in the
        ' box, and Mono drops colours given before the window is made.
        If IsAutoHighLight Then
            ' This runs after the constructor has filled the box, so the existing text is
            ' coloured.
            Call HighLightText()
        End If
        ' This is set after highlighting and before Shown, so later recounts report through
        ' Process_Data.
        Me.IsFormAlreadyLoad = True
    End Sub

    Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each new header value is coloured blue. The loop stops if the text box has been disposed,
    ''' for example when the form closes during the work.
    ''' </summary>
    Private Sub HighLightHeader()

        Dim OldHeader As String = Nothing
        Dim NewHeader As String = Nothing
        Dim I As Integer

        For I = 0 To Me.dtData.Rows.Count - 1

            If Me._UC.txtContent.IsDisposed Then
                Exit Sub
            End If

            If OldHeader <> dtData.Rows(I).Item(0) Then

                NewHeader = dtData.Rows(I).Item(0)

                Call CUIController.HighlightWords(Me._UC.txtContent, NewHeader, Color.Blue, _UC.txtContent.ForeColor, True, False, IsCaseSensitive, IsMatchWholeWord)

                OldHeader = dtData.Rows(I).Item(0)

            End If

        Next

    End Sub

    Private Sub HighLightText()
        Call CUIController.HighlightWords(Me._UC.txtContent, Me.SearchText, Color.Red, _UC.txtContent.ForeColor, True, True, IsCaseSensitive, IsMatchWholeWord)
    End Sub

    Private Sub LinkLllbShowHighlightHeader_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLllbShowHighlightHeader.LinkClicked
        Call HighLightHeader()
    End Sub

    Private Sub llbShowHighlightSearchText_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbShowHighlightSearchText.LinkClicked
        Call HighLightText()
    End Sub

    ''' <summary>
    ''' The first summary is shown here rather than in Process_Data, because IsFormAlreadyLoad was
    ''' still False when the constructor built the text.
    ''' </summary>
    Private Sub FormResultSearchText_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        If Me.IsDataTextVisible Then
            MsgBox("Ditemukan " & SumMatchWord & " kata yang cocok" & ". Dari " & dtData.Rows.Count & " " & DataTitle & ". Dari " & HeaderCount & " " & HeaderTitle & ".", MsgBoxStyle.Information)
        Else
            MsgBox("Ditemukan beberapa kata yang cocok" & ". Dari " & dtData.Rows.Count & " " & DataTitle & ". Dari " & HeaderCount & " " & HeaderTitle & ".", MsgBoxStyle.Information)
        End If

    End Sub

#End Region

#Region "Delegate"

    ''' <summary>
    ''' This is supplied by the caller through the constructor and invoked by AcceptInvokeData to
    ''' turn a record ID into data for the rich-text control.
    ''' </summary>
    Public Delegate Function GetTextData(ByVal DataID As Integer) As Object

#End Region

    Private Sub cbCaseSensitive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCaseSensitive.CheckedChanged

        ' CheckedChanged can fire before Load, and nothing should be recomputed at that point.
        If Not Me.IsFormAlreadyLoad Then
            Return
        End If

        Me.IsCaseSensitive = cbCaseSensitive.Checked
        ' Resetting all text to the fore colour removes earlier highlighting, because it may no
        ' longer match the new setting.
        Me._UC.txtContent.SelectAll()
        Me._UC.txtContent.SelectionColor = Me._UC.txtContent.ForeColor

        ' The returned text is not put back in the box. The call only updates the counters and
        ' shows the summary for the new setting.
        Process_Data()
    End Sub

    Private Sub cbMatchWholeWord_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMatchWholeWord.CheckedChanged

        If Not Me.IsFormAlreadyLoad Then
            Return
        End If

        ' As in the case-sensitive handler, colours are reset and matches recounted without
        ' rebuilding the text.
        Me.IsMatchWholeWord = cbMatchWholeWord.Checked
        Me._UC.txtContent.SelectAll()
        Me._UC.txtContent.SelectionColor = Me._UC.txtContent.ForeColor

        Process_Data()
    End Sub

End Class
