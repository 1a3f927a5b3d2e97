Public Class sendTALK
    Inherits System.Windows.Forms.Form
End Class
