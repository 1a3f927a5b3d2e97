''' <summary>
''' Uno spot DX ricevuto dal cluster, con i dati ricavati da frequenza e nominativo.
''' </summary>
Public Class SPOT
    Public testo As String
    Public Nominativo As String
    Public Frequenza As Decimal
    Public Spotter As String
    Public Commento As String
    Public Orario As String
    Public LOTW As Boolean
    Public Banda As String
    Public Modo As String
    Public Entità As String
    Public Continente As String
    Public ITUzone As String
    Public CQzone As String
    Public DXCCn As Integer
    Public Appendice As String
End Class
