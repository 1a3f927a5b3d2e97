''' <summary>
''' Una conferma (LOTW o logbook). Structure, così conferme.Contains confronta i valori.
''' </summary>
Friend Structure QSL
    Public DXCCn As String
    Public banda As String
    Public modo As String
    Public entity As String
End Structure
