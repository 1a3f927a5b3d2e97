Public Class impGENERALI
    Inherits System.Windows.Forms.Form
    Public Sub CambioDimensioniTesto()
    End Sub
End Class
