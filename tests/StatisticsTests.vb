''' <summary>
''' The statistics windows and the history of spotted entities, opened from the main window's menus
''' after spots came from a cluster on the loopback.
''' </summary>
Public Class StatisticsTests

    ''' <summary>Sends the spot lines and pumps the UI until the last one is in ListaSPOT.</summary>
    Private Sub RiceviSpot(principale As Form1, ParamArray righe As String())
        ' Each call opens its own cluster, connects the shared main window to it, and closes the
        ' cluster once the last spot has arrived.
        Using cluster As New ClusterDiProva
            cluster.Connetti(principale)
            For Each riga In righe
                cluster.Invia(riga)
            Next
            ' Mid takes 12 characters from column 27 (1-based); in these lines "DX de IK2ABC:" is
            ' 13 characters, the padding and frequency end at 24 and two spaces follow, so the
            ' call starts at column 27.
            Dim ultimo = Mid(righe.Last(), 27, 12).Trim
            Assert.True(ProgramHost.Attendi(Function() principale.ListaSPOT.Exists(Function(s) s.Nominativo = ultimo)))
        End Using
    End Sub

    <Fact>
    Public Sub DxccPriority_ShowsTheMainWindowCounts()
        Dim principale = ProgramHost.Principale()
        ' The three settings are saved here and put back in the Finally.
        Dim impostazioni = {My.Settings.custom17, My.Settings.customCW, My.Settings.customPH}
        My.Settings.custom17 = True : My.Settings.customCW = True : My.Settings.customPH = True
        Try
            principale.StatisticForDXCCPriorityToolStripMenuItem.PerformClick()
            ' The four counts before the spots, compared one by one with those after the refresh.
            Dim prima = {principale.ListViewNewOne.Items.Count, principale.ListViewNewOneBand.Items.Count, principale.ListViewNewOneMode.Items.Count, principale.NominativiSconosciuti.Count}
            ' The test report confirms Japan on 20 m CW only.
            RiceviSpot(principale,
                       "DX de IK2ABC:    18080.0  K1ABC        CW                             1234Z",
                       "DX de IK2ABC:    18080.0  JA1ABC       CW                             1234Z",
                       "DX de IK2ABC:    18150.0  JA1ABC       SSB                            1234Z",
                       "DX de IK2ABC:    18080.0  QQ9QQ        CW                             1234Z")
            Dim finestra = My.Forms.statisticheDXCC
            finestra.RefreshToolStripMenuItem.PerformClick()
            Dim dopo = {principale.ListViewNewOne.Items.Count, principale.ListViewNewOneBand.Items.Count, principale.ListViewNewOneMode.Items.Count, principale.NominativiSconosciuti.Count}
            ' Each of the four counts must have grown after the spots.
            Assert.All(Enumerable.Range(0, 4), Sub(i) Assert.True(dopo(i) > prima(i)))
            ' The window's labels show these same counts after fixed prefixes.
            Assert.Equal({"NEW ONE: " & dopo(0), "New one of band: " & dopo(1), "New one of mode: " & dopo(2), "Unknown calls: " & dopo(3)},
                         {finestra.LabelNewOne.Text, finestra.LabelNewOneBand.Text, finestra.LabelNewOneMode.Text, finestra.LabelSconosciuti.Text})
            finestra.Close()
        Finally
            My.Settings.custom17 = impostazioni(0) : My.Settings.customCW = impostazioni(1) : My.Settings.customPH = impostazioni(2)
        End Try
    End Sub

    <Fact>
    Public Sub History_ListsEntityBandAndMode()
        Dim principale = ProgramHost.Principale()
        RiceviSpot(principale, "DX de IK2ABC:    21250.0  VK2AA        SSB                            1234Z")
        principale.ShowHistoricalOfSpottedEntitiesToolStripMenuItem.PerformClick()
        Dim righe = My.Forms.storico.ListView1.Items.Cast(Of ListViewItem).ToList()
        My.Forms.storico.Close()
        ' The history window lists one row for each SPOTstorici entry.
        Assert.Equal(principale.SPOTstorici.Count, righe.Count)
        ' 21250 kHz must fall in 15M, and SSB must be listed as PHONE.
        Assert.Contains(righe, Function(r) r.Text = "Australia" And r.SubItems(1).Text = "15M" And r.SubItems(2).Text = "PHONE")
    End Sub

    <Fact>
    Public Sub BandStatistic_ChartCountsTheSpots()
        Dim principale = ProgramHost.Principale()
        RiceviSpot(principale,
                   "DX de IK2ABC:    24895.0  EA8AA        CW                             1234Z",
                   "DX de IK2ABC:    24940.0  EA8AA        SSB                            1234Z")
        principale.StatisticForBandToolStripMenuItem.PerformClick()
        Dim grafico = My.Forms.statisticheBANDA.Chart1
        ' valore reads the "12 Meter" point of a series; Single throws if that point is missing or
        ' appears twice.
        Dim valore = Function(serie As Integer) CInt(grafico.Series(serie).Points.Single(Function(p) p.AxisLabel = "12 Meter").YValues(0))
        Dim spot12 = principale.ListaSPOT.Where(Function(s) s.Banda = "12M")
        ' Both frequencies are in 12M, and the three series hold the total, the CW spots and the
        ' PHONE spots; the SSB spot counts under PHONE.
        Assert.Equal({spot12.Count, spot12.Count(Function(s) s.Modo = "CW"), spot12.Count(Function(s) s.Modo = "PHONE")}, {valore(0), valore(1), valore(2)})
        My.Forms.statisticheBANDA.Close()
    End Sub

    <Fact>
    Public Sub EntitiesStatistic_ChartsCountTheSpots()
        Dim principale = ProgramHost.Principale()
        principale.StatisticForEntitiesToolStripMenuItem.PerformClick()
        Dim finestra = My.Forms.statisticheEntità
        ' The Y values of Chart1's first series, read again after each refresh.
        Dim modi = Function() finestra.Chart1.Series(0).Points.Select(Function(p) p.YValues(0)).ToArray()
        Dim prima = modi()
        RiceviSpot(principale,
                   "DX de IK2ABC:     7020.0  ZS1AA        CW                             1234Z",
                   "DX de IK2ABC:     7150.0  ZS1AA        SSB                            1234Z")
        finestra.RefreshToolStripMenuItem.PerformClick()
        ' One CW spot and one SSB spot for ZS1AA add one each to the first two points and nothing
        ' to the third.
        Assert.Equal({prima(0) + 1, prima(1) + 1, prima(2)}, modi())
        ' Chart2 holds just the nonzero values of Chart1, in the same order.
        Assert.Equal(modi().Where(Function(v) v > 0), finestra.Chart2.Series(0).Points.Select(Function(p) p.YValues(0)))
        finestra.Close()
    End Sub

End Class
