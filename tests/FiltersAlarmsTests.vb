''' <summary>
''' The filters window (impFILTRI) and the alarms window (impALLARMI), opened from the main menu,
''' and what they do to the spots a cluster sends.
''' </summary>
Public Class FiltersAlarmsTests

    ''' <summary>
    ''' Matches a substring of each item's first-column Text, so a longer call that contains the one
    ''' asked for also counts as present.
    ''' </summary>
    Private Shared Function Contiene(lista As ListView, nominativo As String) As Boolean
        Return lista.Items.Cast(Of ListViewItem).Any(Function(voce) voce.Text.Contains(nominativo))
    End Function

    <Fact>
    Public Sub Filters_CallAndEntity_GoToIgnoredUntilRemoved()
        Dim principale = ProgramHost.Principale()
        principale.FiltersToolStripMenuItem.PerformClick()
        ' Single throws when no impFILTRI is open, or when more than one is open, for example one
        ' left open by an earlier test.
        Dim filtri = Application.OpenForms.OfType(Of impFILTRI).Single
        Using cluster As New ClusterDiProva
            cluster.Connetti(principale)
            ' An empty part is refused: every callsign contains it.
            filtri.TextBoxCALL.Text = " "
            filtri.ButtonAddCALL.PerformClick()
            filtri.TextBoxCALL.Text = "9a1f"
            filtri.ButtonAddCALL.PerformClick()
            filtri.ComboBoxCountry.SelectedItem = "Spain"
            filtri.ButtonAddCountry.PerformClick()
            ' Only the second entry is kept, and it is upper-cased: " " adds nothing and "9a1f" is
            ' stored as "9A1F".
            Assert.Equal({"9A1F"}, My.Settings.FilterCALL.Cast(Of String))
            cluster.Invia(RigaSpot("14025.0", "9A1FLT", "CQ"))
            ' EA1FLT should reach the ignored list through the Spain entity filter, and 9A1FLT
            ' through the call part 9A1F.
            cluster.Invia(RigaSpot("14025.0", "EA1FLT", "CQ"))
            Assert.True(ProgramHost.Attendi(Function() Contiene(principale.ListViewIgnored, "9A1FLT") And Contiene(principale.ListViewIgnored, "EA1FLT")))
            ' This check runs once, with no wait: both spots already sit in the ignored list, so
            ' both have been handled by the time it runs.
            Assert.False(Contiene(principale.myListViewAllDX, "9A1FLT") Or Contiene(principale.myListViewAllDX, "EA1FLT"))
            ' The lists rebuilt twice: each filtered spot stays once in the ignored list, and out of the others.
            principale.ToolStripSplitButtonShowCUSTOM.PerformButtonClick()
            principale.ToolStripSplitButtonShowCUSTOM.PerformButtonClick()
            ' Counting instead of calling Contiene makes a copy added by either rebuild fail the
            ' test.
            Assert.Equal(1, principale.ListViewIgnored.Items.Cast(Of ListViewItem).Count(Function(v) v.Text.Contains("9A1FLT")))
            Assert.Equal(1, principale.ListViewIgnored.Items.Cast(Of ListViewItem).Count(Function(v) v.Text.Contains("EA1FLT")))
            Assert.False(Contiene(principale.myListViewAllDX, "9A1FLT") Or Contiene(principale.myListViewAllDX, "EA1FLT"))

            filtri.ListBoxCALL.SelectedItem = "9A1F"
            filtri.ButtonRemoveCALL.PerformClick()
            filtri.ListBoxCountry.SelectedItem = "Spain"
            filtri.ButtonRemoveCountry.PerformClick()
            Assert.Empty(My.Settings.FilterCALL)
            Assert.Empty(My.Settings.FilterCountry)
            ' The calls are new ones, so the wait can only succeed once these freshly sent spots
            ' pass unfiltered.
            cluster.Invia(RigaSpot("14025.0", "9A1FLU", "CQ"))
            cluster.Invia(RigaSpot("14025.0", "EA1FLU", "CQ"))
            Assert.True(ProgramHost.Attendi(Function() Contiene(principale.myListViewAllDX, "9A1FLU") And Contiene(principale.myListViewAllDX, "EA1FLU")))
        End Using
        filtri.Close()
    End Sub

    <Fact>
    Public Sub ListMenu_IgnoreEntity_OffForASpotOfNoEntity()
        Dim principale = ProgramHost.Principale()
        Using cluster As New ClusterDiProva
            cluster.Connetti(principale)
            cluster.Invia(RigaSpot("14025.0", "Q0IGN", "CQ"))
            Assert.True(ProgramHost.Attendi(Function() Contiene(principale.myListViewAllDX, "Q0IGN")))
        End Using
        MenuDelloSpot(principale, principale.myListViewAllDX, "Q0IGN")
        principale.LBIgnoreCountry.PerformClick()
        Assert.Empty(My.Settings.FilterCountry)
    End Sub

    ''' <summary>The LOTW report of the tests confirms Japan on 20M CW.</summary>
    <Fact>
    Public Sub Filters_IgnoreConfirmed_HidesSpotConfirmedInBandAndMode()
        Dim principale = ProgramHost.Principale()
        principale.FiltersToolStripMenuItem.PerformClick()
        Dim filtri = Application.OpenForms.OfType(Of impFILTRI).Single
        Using cluster As New ClusterDiProva
            cluster.Connetti(principale)
            ' The filter is switched on before the spots arrive. JA1CNF at 14025 kHz is 20M CW,
            ' which the report confirms. JA1CNG at 14250 kHz is 20M PHONE, which it does not
            ' confirm.
            filtri.CheckBoxCNFD.Checked = True
            cluster.Invia(RigaSpot("14025.0", "JA1CNF", "CQ"))
            cluster.Invia(RigaSpot("14250.0", "JA1CNG", "CQ"))
            Assert.True(ProgramHost.Attendi(Function() Contiene(principale.myListViewAllDX, "JA1CNG")))
            ' This check runs once, with no wait: JA1CNG being shown is taken as the sign that the
            ' earlier spot JA1CNF has already been handled.
            Assert.False(Contiene(principale.myListViewAllDX, "JA1CNF"))
            filtri.CheckBoxCNFD.Checked = False
            ' Unchecking the box writes the setting at once, with no save step.
            Assert.False(My.Settings.ignoreCNFD)
            cluster.Invia(RigaSpot("14025.0", "JA1CNH", "CQ"))
            ' JA1CNH is on the same 20M CW as JA1CNF and now shows, so the checkbox, not the call,
            ' was hiding JA1CNF.
            Assert.True(ProgramHost.Attendi(Function() Contiene(principale.myListViewAllDX, "JA1CNH")))
        End Using
        filtri.Close()
    End Sub

    ''' <summary>
    ''' Entity alarms are kept in allarmi-entita.xml, read at the next start by Form1_Load with a
    ''' serializer of List(Of Allarme).
    ''' </summary>
    <Fact>
    Public Sub Alarms_CallWordEntity_PutSpotsInAllerts_EntityKeptInFile()
        Dim principale = ProgramHost.Principale()
        principale.AlarmsToolStripMenuItem.PerformClick()
        Dim allarmi = Application.OpenForms.OfType(Of impALLARMI).Single
        Dim file = IO.Path.Combine(ProgramHost.CartellaDati, "allarmi-entita.xml")
        ' This serializer reads the file with the same List(Of Allarme) type that Form1_Load uses.
        Dim lettore As New Xml.Serialization.XmlSerializer(GetType(List(Of Allarme)))
        Using cluster As New ClusterDiProva
            cluster.Connetti(principale)
            ' Empty entries are refused.
            allarmi.ButtonAddCALL.PerformClick()
            allarmi.ButtonAddEntity.PerformClick()
            allarmi.TextBoxCALL.Text = "VK2ALM"
            allarmi.ButtonAddCALL.PerformClick()
            allarmi.TextBoxCommento.Text = "Dxpedition"
            allarmi.ButtonAddCommento.PerformClick()
            allarmi.ComboBoxEntity.SelectedItem = "Japan"
            allarmi.ComboBoxBand.SelectedItem = "15M"
            allarmi.ComboBoxMode.SelectedItem = "CW"
            allarmi.ButtonAddEntity.PerformClick()
            Assert.Equal({"VK2ALM"}, My.Settings.ListAlarmCALL.Cast(Of String))
            ' The comment word is stored upper-cased, yet the spot comment "dxpedition qrv" sent
            ' below still matches it.
            Assert.Equal({"DXPEDITION"}, My.Settings.ListAlarmComment.Cast(Of String))
            Using flusso = IO.File.OpenRead(file)
                Assert.Equal({New Allarme With {.Entity = "Japan", .Band = "15M", .Mode = "CW"}}, DirectCast(lettore.Deserialize(flusso), List(Of Allarme)))
            End Using

            cluster.Invia(RigaSpot("14025.0", "VK2ALM", "CQ"))
            cluster.Invia(RigaSpot("14025.0", "OH1ALM", "dxpedition qrv"))
            cluster.Invia(RigaSpot("21025.0", "JA2ALM", "CQ"))
            ' VK2ALM matches by its call and OH1ALM by a comment word. JA2ALM matches the Japan
            ' 15M CW alarm, because 21025 kHz lies in 15M.
            Assert.True(ProgramHost.Attendi(Function() {"VK2ALM", "OH1ALM", "JA2ALM"}.All(Function(n) Contiene(principale.ListViewAllert, n))))

            ' Removing at index 0 works only because each list holds a single entry, as the
            ' asserts above showed.
            allarmi.ListBoxCALL.SelectedIndex = 0
            allarmi.ButtonRemoveCALL.PerformClick()
            allarmi.ListBoxCommento.SelectedIndex = 0
            allarmi.ButtonRemoveCommento.PerformClick()
            allarmi.ListViewEntity.Items(0).Selected = True
            allarmi.ButtonRemoveEntity.PerformClick()
            Assert.Empty(My.Settings.ListAlarmCALL)
            Assert.Empty(My.Settings.ListAlarmComment)
            ' Removing the entity alarm empties the main form's list too, and the file stays in
            ' place holding an empty list rather than being deleted.
            Assert.Empty(principale.ListaAllarmiEntità)
            Using flusso = IO.File.OpenRead(file)
                Assert.Empty(DirectCast(lettore.Deserialize(flusso), List(Of Allarme)))
            End Using
        End Using
        ' Deleting the file means a later start of the program finds no entity alarms from this
        ' test.
        IO.File.Delete(file)
        allarmi.Close()
    End Sub

    <Fact>
    Public Sub EntityAlarmFromListMenu_HasBandAndModeAndFires()
        InInglese(Sub()
                      Dim principale = ProgramHost.Principale()
                      ' The count is taken first, so the Finally block removes only the alarms
                      ' this test added. With 2 alarms before and 3 after, RemoveRange(2, 1) drops
                      ' just the new one.
                      Dim allarmiPrima = principale.ListaAllarmiEntità.Count
                      Try
                          Using cluster As New ClusterDiProva
                              cluster.Connetti(principale)
                              cluster.Invia(RigaSpot("14025.0", "OH0AAA", "CW"))
                              Assert.True(ProgramHost.Attendi(Function() Voce(principale.myListViewAllDX, "OH0AAA") IsNot Nothing))
                              MenuDelloSpot(principale, principale.myListViewAllDX, "OH0AAA")
                              ' The menu item shows the spot's frequency as it was sent, with the
                              ' CW mode derived from it.
                              Assert.Equal("Tune VFO-A: 14025.0 kHz CW", principale.TuneVFOAToolStrip.Text)
                              principale.LBaddCountryAlarms.PerformClick()
                              Dim allarme = principale.ListaAllarmiEntità.Last
                              ' OH0 is the Aland Islands prefix, and 14025 kHz gives 20M CW, so
                              ' the alarm takes the spot's entity, band and mode.
                              Assert.Equal({"Aland Islands", "20M", "CW"}, {allarme.Entity, allarme.Band, allarme.Mode})
                              ' A different call from the same entity at 14030 kHz, still 20M CW,
                              ' can reach the alerts list only through the new entity alarm.
                              cluster.Invia(RigaSpot("14030.0", "OH0BBB", "CW"))
                              Assert.True(ProgramHost.Attendi(Function() Voce(principale.ListViewAllert, "OH0BBB") IsNot Nothing))
                          End Using
                      Finally
                          ' Runs even when an assert fails, so the alarms this test added do not
                          ' stay in the main form's list for later tests.
                          principale.ListaAllarmiEntità.RemoveRange(allarmiPrima, principale.ListaAllarmiEntità.Count - allarmiPrima)
                      End Try
                  End Sub)
    End Sub

End Class
