Public Class statisticheDXCC
    Inherits System.Windows.Forms.Form
End Class
