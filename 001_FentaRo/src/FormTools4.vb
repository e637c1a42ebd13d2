''' <summary>
''' Tool window 4, opened by the main window's hidden Label6. Nothing in the program gives it
''' content, so it is a plain form.
''' </summary>
Public Class FormTools4
    Inherits System.Windows.Forms.Form
End Class
