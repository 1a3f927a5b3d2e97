''' <summary>
''' Una voce dello storico delle entità spottate, salvato in StoricoDX.bin.
''' </summary>
<Serializable()>
Public Class SPOTstorico
    Public Entità As String
    Public Banda As String
    Public Modo As String
    Public Data As String
    Public LOTW As Boolean
End Class
