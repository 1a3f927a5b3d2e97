Public Class AutoSEND
    Inherits System.Windows.Forms.Form
End Class
