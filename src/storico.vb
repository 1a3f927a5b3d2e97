Public Class storico
    Inherits System.Windows.Forms.Form
End Class
