''' <summary>
''' Tool window 6, opened by the main window's hidden Label8. Nothing in the program gives it
''' content, so it is a plain form.
''' </summary>
Public Class FormTools6
    Inherits System.Windows.Forms.Form
End Class
