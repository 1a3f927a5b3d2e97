''' <summary>
''' Una radio dell'utente per rigctld, salvata in listaradio.xml.
''' </summary>
Public Class RadioUtente
    Public Property Nome As String
    Public Property Model As String
    Public Property Porta As String
    Public Property Velocità As Integer
    Public Property StopBits As Integer
    Public Property DTR As Boolean
    Public Property RTS As Boolean
    Public Property CVI As String
    Public Property HamLib As String
End Class
