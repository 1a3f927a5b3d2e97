Public Class Aggiornamento
    Inherits System.Windows.Forms.Form
End Class
