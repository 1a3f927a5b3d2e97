Public Class statisticheDXCC
    Private Sub statisticheDXCC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Conteggi()
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        Conteggi()
    End Sub

    ''' <summary>
    ''' I conteggi che la finestra principale tiene per la DXCC priority (gli stessi del tooltip di
    ''' TabPageDXCCpriority): le liste new one, new one di banda e di modo, e i nominativi sconosciuti.
    ''' </summary>
    Private Sub Conteggi()
        LabelNewOne.Text = "NEW ONE: " & Form1.ListViewNewOne.Items.Count
        LabelNewOneBand.Text = "New one of band: " & Form1.ListViewNewOneBand.Items.Count
        LabelNewOneMode.Text = "New one of mode: " & Form1.ListViewNewOneMode.Items.Count
        LabelSconosciuti.Text = "Unknown calls: " & Form1.NominativiSconosciuti.Count
        StatusLabelTOT.Text = "Total SPOT: " & Form1.ListaSPOT.Count
    End Sub
End Class
