Public Class FormPrintMenu1
    ''' <summary>
    ''' _UC is created in Load_PrintControl, and Gathering_Values then configures it; UCPrint
    ''' receives that method as a callback.
    ''' </summary>
    Dim _UC As UCPrint = Nothing
    Dim DT As DataTable
    Dim DGV As DataGridView
    ''' <summary>
    ''' Every constructor disables CallerForm, and only FormClosing enables it again, so the caller
    ''' stays locked for as long as this form is open.
    ''' </summary>
    Dim CallerForm As Form
    Dim Title As String = Nothing

    Dim TextData As String = Nothing
    Dim IsPrintTextData As Boolean = False
    Dim DelimiterSplittingData As String = vbCrLf
    Dim FontData As Font = Nothing

    ''' <summary>
    ''' This holds the preview dialog that UCPrint reports through SetChildForm, and it stays
    ''' Nothing until UCPrint calls that method.
    ''' </summary>
    Dim ChildFOrm As PrintPreviewDialog = Nothing

    Sub New(ByVal CallerForm As Form, ByVal DGV As DataGridView, Optional ByVal Title As String = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        Me.CallerForm = CallerForm
        CallerForm.Enabled = False

        Me.DGV = DGV
        Me.Title = Title
        txtTitle.Text = Title
        
    End Sub
    Sub New(ByVal CallerForm As Form, ByVal dt As DataTable, Optional ByVal Title As String = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        Me.CallerForm = CallerForm
        CallerForm.Enabled = False

        Me.DT = dt
        Me.Title = Title
        txtTitle.Text = Title

    End Sub
    ''' <summary>
    ''' Text mode sets IsPrintTextData, which makes Load_PrintControl pick the text overload of
    ''' UCPrint; when no font is given, FontData falls back to Arial 8.
    ''' </summary>
    Sub New(ByVal CallerForm As Form, ByVal TextData As String, Optional ByVal Title As String = Nothing, Optional ByVal DelimiterSplittingData As String = vbCrLf, Optional ByVal FontData As Font = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        Me.CallerForm = CallerForm
        CallerForm.Enabled = False

        Me.Title = Title
        txtTitle.Text = Title
        Me.TextData = TextData
        Me.IsPrintTextData = True
        Me.DelimiterSplittingData = DelimiterSplittingData
        Me.FontData = IIf(Not FontData Is Nothing, FontData, New Font("Arial", 8))

    End Sub
    ''' <summary>
    ''' When a preview dialog exists, it is kept in front of this form; a disabled dialog is briefly
    ''' enabled around BringToFront, then disabled again, so its enabled state does not change.
    ''' </summary>
    Private Sub FormPrintMenu1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not ChildFOrm Is Nothing Then
            If Not ChildFOrm.Enabled Then
                ChildFOrm.Enabled = True
                ChildFOrm.BringToFront()
                ChildFOrm.Enabled = False
            Else
                ChildFOrm.Activate()
            End If
        End If
    End Sub
    Private Sub FormPrintMenu1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The caller is given back input and brought forward as this form closes, whether it
        ' closes by Cancel or by the window's close button.
        If Not CallerForm Is Nothing Then
            CallerForm.Enabled = True
            CallerForm.BringToFront()
        End If
    End Sub
    Private Sub FormPrintMenu1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Load_PrintControl()
    End Sub
    Private Sub SetChildForm(ByVal F As PrintPreviewDialog)
        ChildFOrm = F
    End Sub
    Private Sub Load_PrintControl()
        ' The panel is cleared first, so a reload never stacks a second UCPrint on an old one.
        pnPrint.Controls.Clear()

        ' 1: DataTable
        ' 2: DataGridView
        ' 3: Text
        If Not IsPrintTextData Then
            ' The text flag is checked first; between table and grid, a non-null DT wins, so the
            ' grid constructor (which leaves DT Nothing) reaches the grid overload.
            If Not DT Is Nothing Then
                _UC = New UCPrint(Me, DT, AddressOf Gathering_Values, AddressOf SetChildForm)
            Else
                _UC = New UCPrint(Me, DGV, AddressOf Gathering_Values, AddressOf SetChildForm)
            End If
        Else
            _UC = New UCPrint(Me, TextData, AddressOf Gathering_Values, DelimiterSplittingData, FontData, AddressOf SetChildForm)
        End If

        ' Setting Parent adds the control to pnPrint, and Fill makes it take the whole panel.
        _UC.Parent = pnPrint
        _UC.Name = "_UCPrint"
        _UC.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' UCPrint calls this callback to pull settings; if _UC is not built yet, it does nothing.
    ''' </summary>
    Private Sub Gathering_Values()
        If Not _UC Is Nothing Then
            ' An unchecked box clears the title even when the textbox has text, so "Sales" with
            ' the box unchecked prints no title.
            If cbShowTitle.Checked Then
                Title = txtTitle.Text
            Else
                Title = Nothing
            End If

            ' Table and grid print landscape with fixed Arial 8 fonts; text prints portrait with
            ' the constructor's font. The header font replaced here is UCPrint's own or one made
            ' by an earlier call, and the data font is made once.
            _UC.FontHeader.Dispose()
            If Not IsPrintTextData Then
                ' Menampilkan dpt dilakukan berdasarkan datasource
                '   landscape diaktifkan (dibalik).
                '   dan fontnya disekecilkan
                _UC.PrintDocument1.DefaultPageSettings.Landscape = True
                ' Only the text constructor sets FontData, so in table or grid mode the first call
                ' creates it and later calls reuse that same font.
                If FontData Is Nothing Then FontData = New Font("Arial", 8)
                _UC.FontData = FontData
                _UC.FontHeader = New Font("Arial", 8, FontStyle.Bold)
            Else
                ' Menampilkan dpt dilakukan langsung
                '   landscape dimatikan ke posisi default
                '   fontnya pada umumnya
                _UC.PrintDocument1.DefaultPageSettings.Landscape = False
                _UC.FontData = FontData
                _UC.FontHeader = New Font("Arial", 8, FontStyle.Bold)
            End If

            ' Each of the four margins is set to 20 on every call, whatever the print mode.
            _UC.MarginLeft = 20F
            _UC.MarginTop = 20F
            _UC.MarginRight = 20F
            _UC.MarginBottom = 20F

            ' The print date is turned off for every print from this form.
            _UC.IsPrintDate = False

            _UC.Title = Title
        End If
    End Sub

    Private Sub btCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancel.Click
        ' Closing raises FormClosing, which re-enables and raises the caller.
        Me.Close()
    End Sub
End Class
