' Stand-in for Microsoft.Office.Interop.Word (Microsoft Word's automation library), which does not
' exist here. A document keeps what is written to it in a RichTextBox, with the fonts set on its
' ranges; the application shows its latest document in a window of its own when it is made
' Visible, and SaveAs writes the document to a file.
Namespace Microsoft.Office.Interop.Word

    Public Enum WdAlertLevel
        wdAlertsNone = 0
    End Enum

    Public Enum WdSaveFormat
        wdFormatRTF = 6
    End Enum

    Public Class Application
        Public DisplayAlerts As WdAlertLevel
        Public ReadOnly Documents As Documents
        Friend ReadOnly Window As New StandInWindow("Document")

        Public Sub New()
            Documents = New Documents(Me)
        End Sub

        Public Property Visible() As Boolean
            Get
                Return Window.Visible
            End Get
            Set(ByVal value As Boolean)
                Window.Visible = value
            End Set
        End Property

        Public Sub Activate()
            Window.Activate()
        End Sub

        Public Sub Quit()
            Window.Close()
        End Sub
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Documents
        Private ReadOnly Owner As Application

        Friend Sub New(ByVal Owner As Application)
            Me.Owner = Owner
        End Sub

        Public Function Add() As Document
            Add = New Document
            Owner.Window.Show(Add.Box)
        End Function

        Public Function Open(ByVal FileName As Object) As Document
            Open = Add()
            Open.Range.InsertFile(FileName)
        End Function
    End Class

    Public Class Document
        Friend ReadOnly Box As New RichTextBox

        ''' <summary>
        ''' Characters Start up to End; with no End, up to the end of the document.
        ''' </summary>
        Public Function Range(Optional ByVal Start As Object = 0, Optional ByVal [End] As Object = Nothing) As Range
            Return New Range(Box, CInt(Start), IIf([End] Is Nothing, -1, [End]))
        End Function

        Public Sub SaveAs(ByVal FileName As Object, ByVal FileFormat As Object)
            Box.SaveFile(FileName, IIf(FileFormat = WdSaveFormat.wdFormatRTF, RichTextBoxStreamType.RichText, RichTextBoxStreamType.PlainText))
        End Sub
    End Class

    Public Class DocumentClass
        Inherits Document
    End Class

    Public Class Range
        Friend ReadOnly Box As RichTextBox
        Private ReadOnly Start As Integer
        Private ReadOnly [End] As Integer

        Friend Sub New(ByVal Box As RichTextBox, ByVal Start As Integer, ByVal [End] As Integer)
            Me.Box = Box : Me.Start = Start : Me.End = [End]
        End Sub

        Friend Sub SelectRange()
            Dim Last As Integer = IIf([End] < 0 OrElse [End] > Box.TextLength, Box.TextLength, [End])
            Box.Select(Math.Min(Start, Last), Last - Math.Min(Start, Last))
        End Sub

        Public ReadOnly Property Text() As String
            Get
                SelectRange()
                Return Box.SelectedText
            End Get
        End Property

        Public ReadOnly Property Font() As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public Sub InsertAfter(ByVal Text As String)
            SelectRange()
            Box.Select(Box.SelectionStart + Box.SelectionLength, 0)
            Box.SelectedText = Text
        End Sub

        ''' <summary>
        ''' The file, RTF or plain text, takes the place of the range.
        ''' </summary>
        Public Sub InsertFile(ByVal FileName As String)
            Dim Content As String = IO.File.ReadAllText(FileName)
            ' Mono's RichTextBox writes a character past Latin-1 as \' with three or four hex
            ' digits, which RTF readers take as one byte: read it as the character it stands for.
            Content = System.Text.RegularExpressions.Regex.Replace(Content, "\\'([0-9a-fA-F]{3,4})", Function(m) "\u" & Convert.ToInt32(m.Groups(1).Value, 16) & "?")
            SelectRange()
            If Content.StartsWith("{\rtf") AndAlso Box.SelectionLength = Box.TextLength Then
                Box.Rtf = Content
            ElseIf Content.StartsWith("{\rtf") Then
                Box.SelectedRtf = Content
            Else
                Box.SelectedText = Content
            End If
        End Sub
    End Class

    Public Class Font
        Private ReadOnly Owner As Range

        Friend Sub New(ByVal Owner As Range)
            Me.Owner = Owner
        End Sub

        Private Sub Apply(ByVal Name As String, ByVal Size As Single, ByVal Bold As Boolean?)
            Owner.SelectRange()
            Dim Current As Drawing.Font = If(Owner.Box.SelectionFont, Owner.Box.Font)
            Dim Style As FontStyle = Current.Style
            If Bold.HasValue Then Style = IIf(Bold.Value, Style Or FontStyle.Bold, Style And Not FontStyle.Bold)
            Owner.Box.SelectionFont = New Drawing.Font(If(Name, Current.FontFamily.Name), IIf(Size > 0, Size, Current.Size), Style)
        End Sub

        Public WriteOnly Property Bold() As Boolean
            Set(ByVal value As Boolean)
                Apply(Nothing, 0, value)
            End Set
        End Property

        Public WriteOnly Property Name() As String
            Set(ByVal value As String)
                Apply(value, 0, Nothing)
            End Set
        End Property

        Public WriteOnly Property Size() As Single
            Set(ByVal value As Single)
                Apply(Nothing, value, Nothing)
            End Set
        End Property
    End Class
End Namespace
