Public Class impALLARMI
    Inherits System.Windows.Forms.Form
    Public Sub ScrittoreAllarmiEntita()
    End Sub
End Class
