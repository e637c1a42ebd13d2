' Stand-in for WinWordControl, a control that hosts Microsoft Word inside a form, which does not
' exist here. It shows the document that LoadDocument opens, and what is later loaded into that
' document's range, through the Word stand-in.
Namespace WinWordControl

    Public Class WinWordControl
        Inherits UserControl

        Public Shared wd As Microsoft.Office.Interop.Word.Application
        Public Shared wordWnd As Integer
        Public document As Microsoft.Office.Interop.Word.Document

        Public Sub LoadDocument(ByVal FileName As String)
            If wd Is Nothing Then wd = New Microsoft.Office.Interop.Word.ApplicationClass
            document = wd.Documents.Open(FileName)
            Controls.Clear()
            document.Box.Dock = DockStyle.Fill
            Controls.Add(document.Box)
        End Sub

        ''' <summary>
        ''' Word's command bars are not shown here, so there is nothing to restore.
        ''' </summary>
        Public Sub RestoreCommandBars()
        End Sub

        Public Sub CloseControl()
            Controls.Clear()
        End Sub
    End Class
End Namespace
