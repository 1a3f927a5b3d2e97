''' <summary>
''' Filters of ElaboraSPOT: parts of callsigns (FilterCALL, matched with Contains) and entity names
''' (FilterCountry, matched whole) whose spots go to the Ignored tab, and ignoreCNFD, which hides the
''' spots confirmed in band and mode. Every change is saved to the settings at once.
''' </summary>
Public Class impFILTRI

    Private Sub impFILTRI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBoxCountry.Items.AddRange(NomiEntita())
        CheckBoxCNFD.Checked = My.Settings.ignoreCNFD
        Visualizzazione()
    End Sub

    Private Sub Visualizzazione()
        MostraElenco(ListBoxCALL, My.Settings.FilterCALL)
        MostraElenco(ListBoxCountry, My.Settings.FilterCountry)
    End Sub

    Private Sub ButtonAddCALL_Click(sender As Object, e As EventArgs) Handles ButtonAddCALL.Click
        AggiungiVoce(My.Settings.FilterCALL, TextBoxCALL.Text.Trim.ToUpper)
        Visualizzazione()
        TextBoxCALL.Clear()
    End Sub

    Private Sub ButtonRemoveCALL_Click(sender As Object, e As EventArgs) Handles ButtonRemoveCALL.Click
        RimuoviVoce(My.Settings.FilterCALL, ListBoxCALL.SelectedItem)
        Visualizzazione()
    End Sub

    Private Sub ButtonAddCountry_Click(sender As Object, e As EventArgs) Handles ButtonAddCountry.Click
        AggiungiVoce(My.Settings.FilterCountry, ComboBoxCountry.Text.Trim)
        Visualizzazione()
    End Sub

    Private Sub ButtonRemoveCountry_Click(sender As Object, e As EventArgs) Handles ButtonRemoveCountry.Click
        RimuoviVoce(My.Settings.FilterCountry, ListBoxCountry.SelectedItem)
        Visualizzazione()
    End Sub

    Private Sub CheckBoxCNFD_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCNFD.CheckedChanged
        My.Settings.ignoreCNFD = CheckBoxCNFD.Checked
        My.Settings.Save()
    End Sub

End Class
