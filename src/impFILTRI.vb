Public Class impFILTRI
    Inherits System.Windows.Forms.Form
End Class
