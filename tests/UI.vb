''' <summary>
''' Helpers for driving the programs' forms in a test. Tests run one at a time; a message box that
''' the code opens is closed at once from another thread, its text kept in Messages.
''' </summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module UI
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' What is typed into the next InputBox, which Mono shows as a plain form with one text box.
    ''' </summary>
    Public InputAnswer As String = Nothing
    ''' <summary>
    ''' The file name given to the next file dialog, which is then accepted.
    ''' </summary>
    Public FileAnswer As String = Nothing
    ''' <summary>
    ''' False while a test answers the message boxes and dialogs itself.
    ''' </summary>
    Public ClosingDialogs As Boolean = True
    ''' <summary>
    ''' True while the closer answers a question box with Yes.
    ''' </summary>
    Public AnsweringYes As Boolean = False
    Private ReadOnly Closer As New Threading.Timer(AddressOf CloseMessageBoxes, Nothing, 0, 50)

    ''' <summary>
    ''' Mono's message box is a form of its own whose text is in a private field.
    ''' </summary>
    Private Sub CloseMessageBoxes(ByVal State As Object)
        If Not ClosingDialogs Then Exit Sub
        Try
            For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                If F.GetType.Name = "MessageBoxForm" AndAlso F.IsHandleCreated AndAlso F.Tag Is Nothing Then
                    F.Tag = "closing"
                    SyncLock Messages
                        Messages.Add(F.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F))
                    End SyncLock
                    Dim Yes As Button = F.Controls.OfType(Of Button).FirstOrDefault(Function(B) AnsweringYes And B.Text.Replace("&", "") = "Yes")
                    F.BeginInvoke(If(Yes Is Nothing, New MethodInvoker(AddressOf F.Close), New MethodInvoker(AddressOf Yes.PerformClick)))
                ElseIf TypeOf F Is PrintPreviewDialog AndAlso F.IsHandleCreated AndAlso F.Tag Is Nothing Then
                    F.Tag = "previewed"
                    SyncLock Messages
                        Messages.Add("Print preview: " & F.Text)
                    End SyncLock
                    F.BeginInvoke(New MethodInvoker(Sub()
                                                        Application.DoEvents()
                                                        F.Close()
                                                    End Sub))
                ElseIf F.GetType.Name = "DialogForm" AndAlso FileAnswer IsNot Nothing AndAlso F.IsHandleCreated AndAlso F.Tag Is Nothing Then
                    F.Tag = FileAnswer
                    FileAnswer = Nothing
                    Dim Dialog As Object = Field(F, "owner")
                    F.BeginInvoke(New MethodInvoker(Sub()
                                                        Dim Flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                                                        GetType(FileDialog).GetField("fileNameComboBox", Flags).GetValue(Dialog).Text = F.Tag
                                                        GetType(FileDialog).GetField("openSaveButton", Flags).GetValue(Dialog).PerformClick()
                                                    End Sub))
                ElseIf F.GetType Is GetType(Form) AndAlso F.Modal AndAlso InputAnswer IsNot Nothing AndAlso F.IsHandleCreated AndAlso F.Tag Is Nothing Then
                    F.Tag = InputAnswer
                    InputAnswer = Nothing
                    F.BeginInvoke(New MethodInvoker(Sub()
                                                        F.Controls.OfType(Of TextBox).First.Text = F.Tag
                                                        F.DialogResult = DialogResult.OK
                                                    End Sub))
                End If
            Next
        Catch ex As InvalidOperationException
        End Try
    End Sub

    ''' <summary>
    ''' Lets the forms handle what is waiting, for about the given time.
    ''' </summary>
    Public Sub Pump(Optional ByVal Milliseconds As Integer = 100)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < Until
    End Sub

    ''' <summary>
    ''' Raises a control's event as a click would, through its protected On... method.
    ''' </summary>
    Public Sub Raise(ByVal Target As Object, ByVal MethodName As String, ByVal Args As EventArgs)
        Target.GetType.GetMethod(MethodName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public, Nothing, {Args.GetType}, Nothing).Invoke(Target, {Args})
        Pump()
    End Sub

    Public Sub Click(ByVal Target As Control)
        Raise(Target, "OnClick", EventArgs.Empty)
    End Sub

    Public Sub ClickLink(ByVal Target As LinkLabel)
        Raise(Target, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Target.Links(0)))
    End Sub

    ''' <summary>
    ''' A form's own (private) field.
    ''' </summary>
    Public Function Field(ByVal Target As Object, ByVal Name As String) As Object
        Return Target.GetType.GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Target)
    End Function

    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).Last()
    End Function

    ''' <summary>
    ''' Closes every form the test left open.
    ''' </summary>
    Public Sub CloseAll()
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Close()
        Next
        Pump()
    End Sub
End Module
