Public Class MiniScreen
    Inherits System.Windows.Forms.Form
    Friend WithEvents RichTextBox1 As New RichTextBox
End Class
