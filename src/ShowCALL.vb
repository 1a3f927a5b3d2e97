Public Class ShowCALL
    Inherits System.Windows.Forms.Form
End Class
