''' <summary>
''' Allarme su entità, banda e modo, salvato in allarmi-entita.xml.
''' </summary>
Public Structure Allarme
    Public Entity As String
    Public Mode As String
    Public Band As String
End Structure
