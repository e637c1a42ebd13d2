' The window that the Excel and Word stand-ins show when they are made Visible, as the programs
' they stand in for would: it holds the last sheet or document handed to it.
Friend Class StandInWindow
    Private ReadOnly Title As String
    Private Window As Form
    Private Content As Control

    Friend Sub New(ByVal Title As String)
        Me.Title = Title
    End Sub

    Friend Property Visible() As Boolean
        Get
            Return Window IsNot Nothing AndAlso Window.Visible
        End Get
        Set(ByVal value As Boolean)
            If value AndAlso Window Is Nothing Then
                Window = New Form With {.Text = Title, .Size = New Size(640, 480)}
                If Content IsNot Nothing Then Show(Content)
            End If
            If Window IsNot Nothing Then Window.Visible = value
        End Set
    End Property

    Friend Sub Show(ByVal Control As Control)
        Content = Control
        If Window Is Nothing Then Exit Sub
        Window.Controls.Clear()
        Control.Dock = DockStyle.Fill
        Window.Controls.Add(Control)
    End Sub

    Friend Sub Activate()
        If Window IsNot Nothing Then Window.Activate()
    End Sub

    Friend Sub Close()
        If Window IsNot Nothing Then Window.Close()
        Window = Nothing
    End Sub
End Class
