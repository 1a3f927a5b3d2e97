Public Class storico
    Private Sub storico_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Elenco()
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        Elenco()
    End Sub

    ''' <summary>
    ''' Una riga per voce di Form1.SPOTstorici: entità, banda, modo, ultima volta vista (UTC) e LOTW.
    ''' </summary>
    Private Sub Elenco()
        ListView1.Items.Clear()
        For Each voce As SPOTstorico In Form1.SPOTstorici
            Dim riga As New ListViewItem(voce.Entità)
            riga.SubItems.Add(voce.Banda)
            riga.SubItems.Add(voce.Modo)
            riga.SubItems.Add(voce.Data)
            If voce.LOTW Then riga.SubItems.Add("LOTW") Else riga.SubItems.Add("")
            ListView1.Items.Add(riga)
        Next
        StatusLabelTOT.Text = "Entries: " & Form1.SPOTstorici.Count
    End Sub
End Class
