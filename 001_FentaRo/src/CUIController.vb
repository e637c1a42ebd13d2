''' <summary>
''' Holds shared Windows Forms helpers and three nested catalogues that keep column, form and
''' added-column settings as parallel lists. In each catalogue, one index across every list is one
''' entry. Callers fill a catalogue with Add, read each setting back by index and loop up to Count.
''' Each StandardFormProperties entry holds a whole StandardColumnProperties catalogue for its form.
''' HighlightWords colors every match of a string in a RichTextBox, and other code can set the
''' shared IsStopLooping flag to end a long run early. The other helpers style grids, paint a
''' gradient, send a key chord, release COM references, create objects by type name and blank text
''' boxes.
''' </summary>
Public Class CUIController


    ''' <summary>
    ''' Describes the columns of one grid. Column i is made of element i of each private list, so
    ''' the lists must always have the same length.
    ''' </summary>
    Public Class StandardColumnProperties
        ''' <summary>
        ''' Callback stored per column: it receives the raw text and whether an error message should
        ''' be shown, and returns an Object the caller interprets.
        ''' </summary>
        Public Delegate Function AcceptValidation(ByVal Value As String, ByVal IsShowErrorMessage As Boolean) As Object
        Public Enum EControlType
            TextBox
            Combobox
            DateTimePicker
            NumericUpDown
            Checkbox
        End Enum
        Public Enum EDataType
            TypeString = 0
            TypeInteger = 1
        End Enum
        ''' <summary>
        ''' Thirteen parallel ArrayLists, one per column setting. They are only changed together
        ''' through Add and Clear, which keeps every index aligned.
        ''' </summary>
        Private VisibleList, HeaderTextList, TableFieldNameList, WidthList, ControlTypeList, ComboboxSourceList, _
        MultiLineList, IsMustBeInputtedList, InputFilterList, SQLALiasList, DataTypeList, IsOneBooleanValuesList, ValidationFunctionList As New ArrayList

        ''' <summary>
        ''' Appends one value to every list in the same call, so the new column gets index Count - 1
        ''' in all of them. Omitted optional settings are stored as Nothing, TypeString or False, so
        ''' reads by index never fall out of range.
        ''' </summary>
        Public Sub Add(ByVal Visible As Boolean, ByVal HeaderText As String, ByVal TableFieldName As String, ByVal HeaderWidth As Single, _
        ByVal ControlType As EControlType, ByVal ComboboxSource As String, ByVal MultiLine As Boolean, ByVal IsMustBeInputted As Boolean, _
        ByVal InputFilter As String, Optional ByVal SQLAlias As String = Nothing, Optional ByVal DataType As EDataType = EDataType.TypeString, _
        Optional ByVal IsOneBooleanValues As Boolean = False, Optional ByVal ValidationFunction As AcceptValidation = Nothing)
            VisibleList.Add(Visible)
            HeaderTextList.Add(HeaderText)
            TableFieldNameList.Add(TableFieldName)
            WidthList.Add(HeaderWidth)
            ControlTypeList.Add(ControlType)
            ComboboxSourceList.Add(ComboboxSource)
            MultiLineList.Add(MultiLine)
            IsMustBeInputtedList.Add(IsMustBeInputted)
            InputFilterList.Add(InputFilter)
            SQLALiasList.Add(SQLAlias)
            DataTypeList.Add(DataType)
            IsOneBooleanValuesList.Add(IsOneBooleanValues)
            ValidationFunctionList.Add(ValidationFunction)
        End Sub
        ''' <summary>
        ''' Empties every list together. Clearing only some of them would shift the indexes of the
        ''' rest against each other.
        ''' </summary>
        Public Sub Clear()
            VisibleList.Clear()
            HeaderTextList.Clear()
            TableFieldNameList.Clear()
            WidthList.Clear()
            ControlTypeList.Clear()
            ComboboxSourceList.Clear()
            MultiLineList.Clear()
            IsMustBeInputtedList.Clear()
            InputFilterList.Clear()
            SQLALiasList.Clear()
            DataTypeList.Clear()
            IsOneBooleanValuesList.Clear()
            ValidationFunctionList.Clear()
        End Sub
        ''' <summary>
        ''' As the Default property, cp(i) reads the Visible flag of column i. An index outside 0 to
        ''' Count - 1 raises the ArrayList range exception.
        ''' </summary>
        Default ReadOnly Property Visible(ByVal Index As Integer) As Boolean
            Get
                Return VisibleList(Index)
            End Get
        End Property
        ReadOnly Property HeaderText(ByVal Index As Integer) As String
            Get
                Return HeaderTextList(Index)
            End Get
        End Property
        ReadOnly Property TableFieldName(ByVal Index As Integer) As String
            Get
                Return TableFieldNameList(Index)
            End Get
        End Property
        ReadOnly Property Width(ByVal Index As Integer) As Single
            Get
                Return WidthList(Index)
            End Get
        End Property
        ReadOnly Property ControlType(ByVal Index As Integer) As EControlType
            Get
                ' ArrayList holds the enum as a boxed Object, so CType turns it back into
                ' EControlType. The same is done for DataType and ValidationFunction below.
                Return CType(ControlTypeList(Index), EControlType)
            End Get
        End Property
        ReadOnly Property ComboboxSource(ByVal Index As Integer) As String
            Get
                Return ComboboxSourceList(Index)
            End Get
        End Property
        ReadOnly Property MultiLine(ByVal Index As Integer) As Boolean
            Get
                Return MultiLineList(Index)
            End Get
        End Property
        ReadOnly Property IsMustBeInputted(ByVal Index As Integer) As Boolean
            Get
                Return IsMustBeInputtedList(Index)
            End Get
        End Property
        ReadOnly Property InputFilter(ByVal Index As Integer) As String
            Get
                Return InputFilterList(Index)
            End Get
        End Property
        ReadOnly Property SQLALias(ByVal Index As Integer) As String
            Get
                Return SQLALiasList(Index)
            End Get
        End Property
        ReadOnly Property DataType(ByVal Index As Integer) As EDataType
            Get
                Return CType(DataTypeList(Index), EDataType)
            End Get
        End Property
        ReadOnly Property IsOneBooleanValues(ByVal Index As Integer) As Boolean
            Get
                Return IsOneBooleanValuesList(Index)
            End Get
        End Property
        ReadOnly Property ValidationFunction(ByVal Index As Integer) As AcceptValidation
            Get
                Return CType(ValidationFunctionList(Index), AcceptValidation)
            End Get
        End Property

        ''' <summary>
        ''' Read from VisibleList, which is valid only because Add and Clear keep every list the
        ''' same length.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return VisibleList.Count
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Describes the forms built from these settings, again as parallel lists where index i across
    ''' every list is one form.
    ''' </summary>
    Public Class StandardFormProperties
        ''' <summary>
        ''' Twelve parallel lists. ColumnPropertiesList holds a reference to a
        ''' StandardColumnProperties object for each form, not a copy of its entries.
        ''' </summary>
        Private FormTitleList, SQLSELECTQueryList, SQLDELETEQueryList, TableNameList, ColumnPropertiesList, FormTypeList, _
        SQLGroupQueryList, ImageFieldNameList, SequenceNumberFieldNameList, DataTypeFieldNameList, IsSaveToDBFieldNameList, FileNameFieldNameList As New ArrayList
        Public Enum EFormType
            DatagridView
            PictureGallery
        End Enum

        ''' <summary>
        ''' Only the title, the two queries, the table name and the column catalogue are required.
        ''' The gallery-related field names default to Nothing and are appended anyway, to keep
        ''' every list aligned.
        ''' </summary>
        Public Sub Add(ByVal FormTitle As String, ByVal SQLSELECTQuery As String, ByVal SQLDELETEQuery As String, _
        ByVal TableName As String, ByVal ColumnProperties As StandardColumnProperties, Optional ByVal FormType As EFormType = EFormType.DatagridView, _
        Optional ByVal SQLGroupQuery As String = Nothing, Optional ByVal ImageFieldName As String = Nothing, Optional ByVal SequenceNumberFieldName As String = Nothing, _
        Optional ByVal DataTypeFieldName As String = Nothing, Optional ByVal IsSaveToDBFieldName As String = Nothing, Optional ByVal FileNameFieldName As String = Nothing)
            FormTitleList.Add(FormTitle)
            SQLSELECTQueryList.Add(SQLSELECTQuery)
            SQLDELETEQueryList.Add(SQLDELETEQuery)
            TableNameList.Add(TableName)
            ' Stores the caller's object, so columns the caller adds to it later are visible
            ' through ColumnProperties(i).
            ColumnPropertiesList.Add(ColumnProperties)
            FormTypeList.Add(FormType)
            SQLGroupQueryList.Add(SQLGroupQuery)
            ImageFieldNameList.Add(ImageFieldName)
            SequenceNumberFieldNameList.Add(SequenceNumberFieldName)
            DataTypeFieldNameList.Add(DataTypeFieldName)
            IsSaveToDBFieldNameList.Add(IsSaveToDBFieldName)
            FileNameFieldNameList.Add(FileNameFieldName)
        End Sub
        Public Sub Clear()
            FormTitleList.Clear()
            SQLSELECTQueryList.Clear()
            SQLDELETEQueryList.Clear()
            TableNameList.Clear()
            ColumnPropertiesList.Clear()
            FormTypeList.Clear()
            SQLGroupQueryList.Clear()
            ImageFieldNameList.Clear()
            SequenceNumberFieldNameList.Clear()
            DataTypeFieldNameList.Clear()
            IsSaveToDBFieldNameList.Clear()
            FileNameFieldNameList.Clear()
        End Sub
        ''' <summary>
        ''' Default property: fp(i) returns the title of form i.
        ''' </summary>
        Default ReadOnly Property FormTitle(ByVal Index As Integer) As String
            Get
                Return FormTitleList(Index)
            End Get
        End Property
        ReadOnly Property SQLSELECTQuery(ByVal Index As Integer) As String
            Get
                Return SQLSELECTQueryList(Index)
            End Get
        End Property
        ReadOnly Property SQLDELETEQuery(ByVal Index As Integer) As String
            Get
                Return SQLDELETEQueryList(Index)
            End Get
        End Property
        ReadOnly Property TableName(ByVal Index As Integer) As String
            Get
                Return TableNameList(Index)
            End Get
        End Property
        ReadOnly Property ColumnProperties(ByVal Index As Integer) As StandardColumnProperties
            Get
                Return ColumnPropertiesList(Index)
            End Get
        End Property
        ReadOnly Property FormType(ByVal Index As Integer) As EFormType
            Get
                Return CType(FormTypeList(Index), EFormType)
            End Get
        End Property
        ReadOnly Property SQLGroupQuery(ByVal Index As Integer) As String
            Get
                Return SQLGroupQueryList(Index)
            End Get
        End Property
        ReadOnly Property ImageFieldName(ByVal Index As Integer) As String
            Get
                Return ImageFieldNameList(Index)
            End Get
        End Property
        ReadOnly Property SequenceNumberFieldName(ByVal Index As Integer) As String
            Get
                Return SequenceNumberFieldNameList(Index)
            End Get
        End Property
        ReadOnly Property DataTypeFieldName(ByVal Index As Integer) As String
            Get
                Return DataTypeFieldNameList(Index)
            End Get
        End Property
        ReadOnly Property IsSaveToDBFieldName(ByVal Index As Integer) As String
            Get
                Return IsSaveToDBFieldNameList(Index)
            End Get
        End Property
        ReadOnly Property FileNameFieldName(ByVal Index As Integer) As String
            Get
                Return FileNameFieldNameList(Index)
            End Get
        End Property
        ''' <summary>
        ''' Counts FormTitleList, which Add and Clear keep the same length as the other eleven
        ''' lists.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return FormTitleList.Count
            End Get
        End Property
    End Class
    ''' <summary>
    ''' A third parallel-list catalogue. Each entry pairs a title and visibility and read-only flags
    ''' with an index into a column catalogue and three delegates.
    ''' </summary>
    Public Class StandardColumnPropertiesAdded
        Public Enum AcceptType
            [Equal]
        End Enum
        ''' <summary>
        ''' The two-argument delegate is stored as given. The two parameterless delegates below are
        ''' stored beside it so that callers can supply its arguments on demand.
        ''' </summary>
        Public Delegate Function AcceptInvoke(Object1 As Object, Object2 As Object) As Object
        Public Delegate Function AcceptInvokeObject1() As Object
        Public Delegate Function AcceptInvokeObject2() As Object
        ''' <summary>
        ''' Seven parallel lists indexed like the other catalogues. Add and Clear touch all seven
        ''' together.
        ''' </summary>
        Private IsVisibleList, IsReadOnlyList, TitleList, ColumnPropertiesTriggerIndexList, InvokerList, InvokerObject1List, InvokerObject2List As New ArrayList

        Public Sub Add(ByVal IsVisible As Boolean, ByVal IsReadOnly As Boolean, ByVal Title As String, _
        ByVal ColumnPropertiesTriggerIndex As Integer, ByVal Invoker As AcceptInvoke, ByVal InvokerObject1 As AcceptInvokeObject1, _
        ByVal InvokerObject2 As AcceptInvokeObject2)
            IsVisibleList.Add(IsVisible)
            IsReadOnlyList.Add(IsReadOnly)
            TitleList.Add(Title)
            ColumnPropertiesTriggerIndexList.Add(ColumnPropertiesTriggerIndex)
            InvokerList.Add(Invoker)
            InvokerObject1List.Add(InvokerObject1)
            InvokerObject2List.Add(InvokerObject2)
        End Sub
        Public Sub Clear()
            IsVisibleList.Clear()
            IsReadOnlyList.Clear()
            TitleList.Clear()
            ColumnPropertiesTriggerIndexList.Clear()
            InvokerList.Clear()
            InvokerObject1List.Clear()
            InvokerObject2List.Clear()
        End Sub

        Default ReadOnly Property IsVisible(ByVal Index As Integer) As Boolean
            Get
                Return IsVisibleList(Index)
            End Get
        End Property
        ReadOnly Property IsReadOnly(ByVal Index As Integer) As Boolean
            Get
                Return IsReadOnlyList(Index)
            End Get
        End Property
        ReadOnly Property Title(ByVal Index As Integer) As String
            Get
                Return TitleList(Index)
            End Get
        End Property
        ''' <summary>
        ''' Returns the stored integer as given. Nothing here checks it against the size of any
        ''' column catalogue.
        ''' </summary>
        ReadOnly Property ColumnPropertiesTriggerIndex(ByVal Index As Integer) As Integer
            Get
                Return ColumnPropertiesTriggerIndexList(Index)
            End Get
        End Property
        ReadOnly Property Invoker(ByVal Index As Integer) As AcceptInvoke
            Get
                Return InvokerList(Index)
            End Get
        End Property
        ReadOnly Property InvokerObject1(ByVal Index As Integer) As AcceptInvokeObject1
            Get
                Return InvokerObject1List(Index)
            End Get
        End Property
        ReadOnly Property InvokerObject2(ByVal Index As Integer) As AcceptInvokeObject2
            Get
                Return InvokerObject2List(Index)
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return IsVisibleList.Count
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Shared cancel flag. HighlightWords checks it on every match and returns 0 when it is True.
    ''' It also silences that method's error message box.
    ''' </summary>
    Public Shared IsStopLooping As Boolean = False

    ''' <summary>
    ''' Win32 keyboard-input call used by SendCtrlF1 to fake key presses.
    ''' </summary>
    Private Declare Sub keybd_event Lib "user32.dll" (ByVal bVk As Integer, ByVal bScan As Integer, ByVal dwFlags As Integer, ByVal dwExtraInfo As IntPtr)

    ''' <summary>
    ''' Returns how many positions the search visited. The Catch path shows a message and falls off
    ''' the end, so the Integer result is 0.
    ''' </summary>
    Public Shared Function HighlightWords(ByVal rtb As RichTextBox, ByVal sFindString As String, _
                                            ByVal lColor As Color, ByVal OriginalTextColor As Color, _
                                             Optional ByVal IsMultiHighlight As Boolean = False, Optional ByVal IsRestorePreviousSelected As Boolean = True, _
                                              Optional ByVal IsCaseSensitive As Boolean = False, Optional ByVal IsMatchWholeWord As Boolean = False) As Integer
    Try

        Dim SearchLoc As Integer
        Dim SearchChars As Integer
        Dim iOrgSelStart As Long
        Dim iOrgSelLen As Long
        Dim iWordCount As Integer


        ' Saves the user's selection before the loop moves the selection to each match, so that it
        ' can be put back at the end.
        iOrgSelStart = rtb.SelectionStart
        iOrgSelLen = rtb.SelectionLength
        ' In single-highlight mode the whole text is first reset to OriginalTextColor, so only
        ' matches from this call stay colored. In multi mode, earlier highlights are kept.
        If Not IsMultiHighlight Then
            rtb.SelectAll()
            rtb.SelectionColor = OriginalTextColor
        End If

        ' search chars
        SearchChars = Len(sFindString)

        ' RichTextBoxFinds.None searches without regard to case. Case sensitivity is applied below
        ' by comparing the selected text.
        If IsMatchWholeWord = False Then
            SearchLoc = rtb.Find(sFindString, 0, RichTextBoxFinds.None) 'Cari karakter dalam seluruh bagian teks
        Else
            SearchLoc = FindWholeWord(rtb, sFindString, 0) 'Cari karakter dalam seluruh bagian teks
        End If

        ' Find and FindWholeWord both return -1 when there are no more matches, which ends the
        ' loop.
        Do While SearchLoc >= 0 ' 0 = beginning

            ' The control can be disposed during DoEvents below, for example if its form closes,
            ' so this is checked before the selection is touched again.
            If rtb.IsDisposed Then Return 0
            If IsStopLooping = True Then Return 0
            ' Counted before the case check, so a hit whose case differs still adds one.
            iWordCount = iWordCount + 1


            ' select search
            rtb.SelectionStart = SearchLoc
            rtb.SelectionLength = SearchChars
            ' With case sensitivity, a hit is colored only when the selected text equals the
            ' search string exactly.
            If IsCaseSensitive Then
                If rtb.SelectedText = sFindString Then
                    rtb.SelectionColor = lColor
                End If
            Else
                rtb.SelectionColor = lColor 'If string is selected
            End If
            ' Get next match and loop
            If IsMatchWholeWord = False Then
                ' Resumes just past the current match, so overlapping matches are skipped. For
                ' "aa" in "aaa", only position 0 is found.
                SearchLoc = rtb.Find(sFindString, SearchLoc + SearchChars, RichTextBoxFinds.None)
            Else
                SearchLoc = FindWholeWord(rtb, sFindString, SearchLoc + SearchChars)
            End If

            ' Lets the UI repaint and handle events between matches, which is also how
            ' IsStopLooping can become True while the loop runs.
            Application.DoEvents()
        Loop

        ' Puts back the selection saved before the search. The loop has left the selection on the
        ' last match.
        If IsRestorePreviousSelected Then
            rtb.SelectionStart = iOrgSelStart
            rtb.SelectionLength = iOrgSelLen
        End If
        Return iWordCount

    Catch ex As Exception
        ' When the run was cancelled, an exception is dropped without a message box.
        If Not IsStopLooping Then MsgBox(ex.Message, MsgBoxStyle.Critical)
    End Try
    End Function

    ''' <summary>
    ''' Find with WholeWord as RichEdit has it, where a comma or full stop also ends a word. Mono's
    ''' RichTextBox ends a word only at a space or bracket, so "Allah," was not found as "allah".
    ''' </summary>
    Private Shared Function FindWholeWord(ByVal rtb As RichTextBox, ByVal sFindString As String, ByVal Start As Integer) As Integer
        Dim Text As String = rtb.Text
        ' A position counts as a word boundary when it lies before the start, past the end, or on
        ' a character that is neither a letter nor a digit.
        Dim IsWordEnd As Func(Of Integer, Boolean) = Function(i) i < 0 OrElse i >= Text.Length OrElse Not Char.IsLetterOrDigit(Text(i))
        ' Uses the same case-insensitive Find as HighlightWords and then filters the hits by their
        ' boundaries.
        Dim SearchLoc As Integer = rtb.Find(sFindString, Start, RichTextBoxFinds.None)
        ' Keeps only a hit with a boundary on both sides. Example: "cat" in "cat, catalog" from 0
        ' gives 0, because position -1 and the comma at 3 are boundaries. A search from 3 finds 5,
        ' which is rejected because the "a" at 8 is a letter.
        Do While SearchLoc >= 0 AndAlso Not (IsWordEnd(SearchLoc - 1) AndAlso IsWordEnd(SearchLoc + sFindString.Length))
            ' Moves on by one character rather than by the match length, so a later match that
            ' starts inside the rejected one is still found.
            SearchLoc = rtb.Find(sFindString, SearchLoc + 1, RichTextBoxFinds.None)
        Loop
        Return SearchLoc
    End Function

    ''' <summary>
    ''' Fakes Ctrl+F1 as four keyboard events: Ctrl down, F1 down, F1 up, Ctrl up. The releases come
    ''' in reverse order so that F1 is seen while Ctrl is held.
    ''' </summary>
    Public Shared Sub SendCtrlF1()
        Dim VK_CONTROL As Integer
        Dim VK_F1 As Integer
        VK_CONTROL = &H11
        VK_F1 = &H70
        keybd_event(VK_CONTROL, 0, 0, 0)
        keybd_event(VK_F1, 0, 0, 0)
        ' Flag 2 is the Win32 key-up flag. Without these two calls the keys would stay pressed.
        keybd_event(VK_F1, 0, 2, 0)
        keybd_event(VK_CONTROL, 0, 2, 0)
    End Sub

    ''' <summary>
    ''' Releases a COM reference completely and clears the caller's variable. Because it is ByRef,
    ''' the caller's variable is Nothing afterwards, whether or not the release succeeded.
    ''' </summary>
    Public Shared Sub ReleaseComObject(ByRef Reference As Object)
        Try
            ' Marshal.ReleaseComObject returns the remaining reference count, so the loop repeats
            ' until it reaches 0.
            Do While System.Runtime.InteropServices.Marshal.ReleaseComObject(Reference) > 0
            Loop
            Exit Sub
        Catch
            Exit Sub
        Finally
            ' Runs after either Exit Sub, so a failing release still clears the reference.
            Reference = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Applies a fixed look to a grid: AliceBlue rows alternating with Bisque rows, sunken cell
    ''' borders and raised header borders.
    ''' </summary>
    Public Shared Sub SetDatagridviewStyle(ByVal DGV As DataGridView)

        ' Create defaults for row and alternation style.
        Dim Defaultstyle As New DataGridViewCellStyle
        Defaultstyle.BackColor = Color.AliceBlue
        Dim Alternationstyle As New DataGridViewCellStyle
        Alternationstyle.BackColor = Color.Bisque

        'Set Settinngs
        DGV.RowsDefaultCellStyle = Defaultstyle
        DGV.AlternatingRowsDefaultCellStyle = Alternationstyle
        DGV.CellBorderStyle = DataGridViewCellBorderStyle.Sunken
        DGV.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
    End Sub

    Public Shared Sub SetGradientColor(ByVal Control As Control, ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ' The gradient runs horizontally from x = 0 to the control's width. It is meant to be
        ' called from a Paint handler with that event's arguments.
        Dim backBrush As System.Drawing.Drawing2D.LinearGradientBrush = New System.Drawing.Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(Control.Width, 0), Color.OliveDrab, Color.FromArgb(64, 64, 0))
        g.FillRectangle(backBrush, Control.ClientRectangle)
        backBrush.Dispose()

    End Sub

    ''' <summary>
    ''' Creates a type from the entry assembly by name. Both failure paths give Nothing: a type that
    ''' is not found makes CreateInstance return Nothing, and any other error is caught.
    ''' </summary>
    Public Shared Function CreateObjectInstance(ByVal objectName As String) As Object
        Try
            ' A name without a dot is treated as a type in the entry assembly's root namespace.
            ' For example, "FrmMain" becomes "<assembly name>.FrmMain".
            If objectName.LastIndexOf(".") = -1 Then objectName = Reflection.Assembly.GetEntryAssembly.GetName().Name + "." + objectName
            Return Reflection.Assembly.GetEntryAssembly.CreateInstance(objectName)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Converts the created object to Form. Nothing passes through unchanged, but an object of any
    ''' other type raises InvalidCastException.
    ''' </summary>
    Public Shared Function CreateForm(ByVal FormName As String) As Form
        Return CUIController.CreateObjectInstance(FormName)
    End Function

    ''' <summary>
    ''' Blanks text boxes only two levels deep: the direct children of the given control and their
    ''' children. Text boxes nested deeper are left alone.
    ''' </summary>
    Public Shared Sub ClearTextBoxes(ByVal frmClearMe As Control)
        Dim Ctrl As Control
        For Each Ctrl In frmClearMe.Controls
            If (TypeOf Ctrl Is TextBox) Then
                Ctrl.Text = ""
            End If
            Dim cCtrl As Control
            For Each cCtrl In Ctrl.Controls
                If TypeOf (cCtrl) Is TextBox Then
                    cCtrl.Text = ""
                End If
            Next
        Next
    End Sub

End Class
