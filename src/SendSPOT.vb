Public Class SendSPOT
    Inherits System.Windows.Forms.Form
End Class
