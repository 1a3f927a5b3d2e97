''' <summary>
''' The slips of issue 11 in the jobs they spoil: the LogBook window's lists, the Add server window's
''' close, the entity alarm from the list menu, spots and statistics under an English culture (a "."
''' decimal separator), QUERY lines beside the spot lists, and 60 m digital spots.
''' </summary>
Public Class SlipsTests

    Private Shared Function Voce(lista As ListView, nominativo As String) As ListViewItem
        Return lista.Items.Cast(Of ListViewItem).LastOrDefault(Function(v) v.Text.Contains(nominativo))
    End Function

    ''' <summary>Runs the test body under the English culture, as a user with English settings runs the program.</summary>
    Private Shared Sub InInglese(corpo As Action)
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            corpo()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

    <Fact>
    Public Sub LogBook_ListsTheLogAtOpenAndAfterImport()
        Dim principale = ProgramHost.Principale()
        Dim registro = IO.Path.Combine(ProgramHost.CartellaDati, "logbook.adi")
        Dim importato = IO.Path.Combine(IO.Path.GetTempPath(), "importato.adi")
        IO.File.WriteAllText(registro, "<PROGRAMID:4>TEST <EOH>" & vbLf & "<CALL:5>K1ABC <BAND:3>20M <MODE:2>CW <DXCC:3>291 <COUNTRY:24>UNITED STATES OF AMERICA <EOR>" & vbLf)
        IO.File.WriteAllText(importato, IO.File.ReadAllText(registro) & "<CALL:6>JA1XYZ <BAND:3>40M <MODE:3>SSB <DXCC:3>339 <COUNTRY:5>JAPAN <EOR>" & vbLf)
        Try
            principale.LogBookToolStripMenuItem.PerformClick()
            Dim finestra = My.Forms.LogBook
            Assert.Equal({"UNITED STATES OF AMERICA"}, finestra.ListBoxMIXED.Items.Cast(Of String))
            ' The file dialog of Mono is answered as a user does: the file's name, then Open.
            Dim campo = Function(nome As String) GetType(FileDialog).GetField(nome, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(finestra.OpenFileDialog1)
            Using orologio As New Timer With {.Interval = 100}
                AddHandler orologio.Tick, Sub()
                                              If DirectCast(campo("form"), Form)?.Visible Then
                                                  orologio.Stop()
                                                  DirectCast(campo("fileNameComboBox"), ComboBox).Text = importato
                                                  DirectCast(campo("openSaveButton"), Button).PerformClick()
                                              End If
                                          End Sub
                orologio.Start()
                ' The dialog opens where it was last left, or on the Desktop, which this machine may lack.
                finestra.OpenFileDialog1.InitialDirectory = IO.Path.GetTempPath()
                finestra.ToolStripButton1.PerformClick()
            End Using
            Assert.Equal({"JAPAN", "UNITED STATES OF AMERICA"}, finestra.ListBoxMIXED.Items.Cast(Of String))
            Assert.Equal({"JAPAN"}, finestra.ListBoxPH.Items.Cast(Of String))
            Assert.Equal("2", finestra.ListView2.Items(4).SubItems(1).Text)
        Finally
            My.Forms.LogBook.Close()
            IO.File.Delete(registro)
            IO.File.Delete(importato)
            My.Settings.MIXadif = False
            My.Settings.Save()
            ModuloDXCC.ElaboraDXCC()
        End Try
    End Sub

    <Fact>
    Public Sub ServerAdd_ClosingShowsTheServerListAgain()
        Dim principale = ProgramHost.Principale()
        principale.ServerListToolStripMenuItem.PerformClick()
        My.Forms.ServerList.ButtonAdd.PerformClick()
        Assert.True(ProgramHost.Attendi(Function() My.Forms.ServerAdd.Visible And Not My.Forms.ServerList.Visible))
        My.Forms.ServerAdd.Close()
        Assert.True(ProgramHost.Attendi(Function() My.Forms.ServerList.Visible))
        My.Forms.ServerList.Close()
    End Sub

    <Fact>
    Public Sub EntityAlarmFromListMenu_HasBandAndModeAndFires()
        InInglese(Sub()
                      Dim principale = ProgramHost.Principale()
                      Dim allarmi = principale.ListaAllarmiEntità.Count
                      Try
                          Using cluster As New ClusterDiProva
                              cluster.Connetti(principale)
                              cluster.Invia(RigaSpot("14025.0", "OH0AAA", "CW"))
                              Assert.True(ProgramHost.Attendi(Function() Voce(principale.myListViewAllDX, "OH0AAA") IsNot Nothing))
                              Voce(principale.myListViewAllDX, "OH0AAA").Focused = True
                              Voce(principale.myListViewAllDX, "OH0AAA").Selected = True
                              principale.ContextMenuStripListBox.Show(principale.myListViewAllDX, Drawing.Point.Empty)
                              principale.ContextMenuStripListBox.Close()
                              Assert.Equal("Tune VFO-A: 14025.0 kHz CW", principale.TuneVFOAToolStrip.Text)
                              principale.LBaddCountryAlarms.PerformClick()
                              Dim allarme = principale.ListaAllarmiEntità.Last
                              Assert.Equal({"Aland Islands", "20M", "CW"}, {allarme.Entity, allarme.Band, allarme.Mode})
                              cluster.Invia(RigaSpot("14030.0", "OH0BBB", "CW"))
                              Assert.True(ProgramHost.Attendi(Function() Voce(principale.ListViewAllert, "OH0BBB") IsNot Nothing))
                          End Using
                      Finally
                          principale.ListaAllarmiEntità.RemoveRange(allarmi, principale.ListaAllarmiEntità.Count - allarmi)
                      End Try
                  End Sub)
    End Sub

    <Fact>
    Public Sub QueryLine_MatchesTheSpotListsInColourLabelsAndConfirmations()
        InInglese(Sub()
                      Dim principale = ProgramHost.Principale()
                      ' Entity 5 confirmed on 20 m CW, entity 150 (whose number holds a 5) on 40 m phone.
                      Dim conferme = {New QSL With {.DXCCn = "005", .banda = "20M", .modo = "CW", .entity = "ALAND ISLANDS"},
                                      New QSL With {.DXCCn = "150", .banda = "40M", .modo = "PHONE", .entity = "AUSTRALIA"}}
                      ModuloDXCC.conferme.AddRange(conferme)
                      Try
                          Using cluster As New ClusterDiProva
                              cluster.Connetti(principale)
                              cluster.Invia(RigaSpot("14025.0", "OH0CCC", "CW"))
                              Assert.True(ProgramHost.Attendi(Function() Voce(principale.myListViewAllDX, "OH0CCC") IsNot Nothing))
                              principale.ButtonINVIA.PerformClick()
                              principale.ButtonDX.PerformClick()
                              Assert.True(cluster.Ricevuta("sh/dx"))
                              cluster.Invia("  14025.0  OH0CCC        15-Dec-2026 1952Z cq                           <IK0ABC>")
                              Assert.True(ProgramHost.Attendi(Function() Voce(principale.ListViewQUERY, "OH0CCC") IsNot Nothing))
                          End Using
                          Dim elenco = Voce(principale.myListViewAllDX, "OH0CCC"), query = Voce(principale.ListViewQUERY, "OH0CCC")
                          Assert.Equal(Drawing.Color.White, elenco.ForeColor)
                          Assert.Equal(Drawing.Color.White, query.ForeColor)
                          Assert.Equal(elenco.Text.Substring(elenco.Text.IndexOf("< ")), query.Text.Substring(query.Text.IndexOf("< ")))
                          elenco.Focused = True
                          elenco.Selected = True
                          principale.TabControlMAIN.SelectedTab = principale.TabPageQUERY
                          query.Focused = True
                          query.Selected = True
                          principale.TextBoxLoTWsearch.Text = "OH0CCC"
                          Assert.Equal({"Confirmed in: CW - 20M ", "Confirmed in: CW - 20M ", "Confirmed in: CW - 20M "},
                                       {principale.LabelSPOTstatusConferme.Text, principale.LabelDXstatusConferme.Text, principale.TextBoxLOTWinfo2.Text})
                      Finally
                          principale.TextBoxLoTWsearch.Text = ""
                          For Each conferma In conferme
                              ModuloDXCC.conferme.Remove(conferma)
                          Next
                      End Try
                  End Sub)
    End Sub

    <Fact>
    Public Sub SixtyMetreDigitalSpot_GoesToTheDigitalList()
        Dim principale = ProgramHost.Principale()
        Using cluster As New ClusterDiProva
            cluster.Connetti(principale)
            cluster.Invia(RigaSpot("5367.0", "OH0FT8", "FT8"))
            Assert.True(ProgramHost.Attendi(Function() Voce(principale.MyListViewRY, "OH0FT8") IsNot Nothing))
        End Using
    End Sub

End Class
