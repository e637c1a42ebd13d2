''' <summary>
''' Tool window 5, opened by the main window's hidden Label7. Nothing in the program gives it
''' content, so it is a plain form.
''' </summary>
Public Class FormTools5
    Inherits System.Windows.Forms.Form
End Class
