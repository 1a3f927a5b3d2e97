''' <summary>
''' Filters of ElaboraSPOT: parts of callsigns (FilterCALL, matched with Contains) and entity names
''' (FilterCountry, matched whole) whose spots go to the Ignored tab, and ignoreCNFD, which hides the
''' spots confirmed in band and mode. Every change is saved to the settings at once.
''' </summary>
Public Class impFILTRI

    Private Sub impFILTRI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Entity names as ElaboraNominativi gives them: the text before the first ";" in entities.ini.
        For Each valore As String In Form1.EntitaDXCC.Values
            Dim nome As String = valore.Split(";")(0).Trim
            If Not ComboBoxCountry.Items.Contains(nome) Then ComboBoxCountry.Items.Add(nome)
        Next
        CheckBoxCNFD.Checked = My.Settings.ignoreCNFD
        Visualizzazione()
    End Sub

    Private Sub Visualizzazione()
        ListBoxCALL.Items.Clear()
        For Each nominativo As String In My.Settings.FilterCALL
            ListBoxCALL.Items.Add(nominativo)
        Next
        ListBoxCountry.Items.Clear()
        For Each paese As String In My.Settings.FilterCountry
            ListBoxCountry.Items.Add(paese)
        Next
    End Sub

    ''' <summary>
    ''' An empty entry is not added: every callsign contains the empty text, so it would hide every
    ''' spot. Duplicates are not added either.
    ''' </summary>
    Private Sub Aggiungi(elenco As System.Collections.Specialized.StringCollection, voce As String)
        If voce <> "" AndAlso Not elenco.Contains(voce) Then
            elenco.Add(voce)
            My.Settings.Save()
        End If
        Visualizzazione()
    End Sub

    Private Sub Rimuovi(elenco As System.Collections.Specialized.StringCollection, voce As Object)
        If voce IsNot Nothing Then
            elenco.Remove(CStr(voce))
            My.Settings.Save()
        End If
        Visualizzazione()
    End Sub

    Private Sub ButtonAddCALL_Click(sender As Object, e As EventArgs) Handles ButtonAddCALL.Click
        Aggiungi(My.Settings.FilterCALL, TextBoxCALL.Text.Trim.ToUpper)
        TextBoxCALL.Clear()
    End Sub

    Private Sub ButtonRemoveCALL_Click(sender As Object, e As EventArgs) Handles ButtonRemoveCALL.Click
        Rimuovi(My.Settings.FilterCALL, ListBoxCALL.SelectedItem)
    End Sub

    Private Sub ButtonAddCountry_Click(sender As Object, e As EventArgs) Handles ButtonAddCountry.Click
        Aggiungi(My.Settings.FilterCountry, ComboBoxCountry.Text.Trim)
    End Sub

    Private Sub ButtonRemoveCountry_Click(sender As Object, e As EventArgs) Handles ButtonRemoveCountry.Click
        Rimuovi(My.Settings.FilterCountry, ListBoxCountry.SelectedItem)
    End Sub

    Private Sub CheckBoxCNFD_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCNFD.CheckedChanged
        My.Settings.ignoreCNFD = CheckBoxCNFD.Checked
        My.Settings.Save()
    End Sub

End Class
