''' <summary>
''' The LOTW window's award lists and the LogBook's count, from a report and a log of tests/data.
''' </summary>
Public Class LotwLogBookTests

    ''' <summary>
    ''' The report downloaded replaces the test report's Japan; its US and Alaska QSOs carry their
    ''' states, and Italy has a DATA QSO on 40 m and an IMAGE one on 20 m.
    ''' </summary>
    <Fact>
    Public Sub Lotw_DownloadedReportFillsAwardsAndPairsEachStateWithItsMode()
        Dim principale = ProgramHost.Principale()
        Dim report = IO.File.ReadAllText(IO.Path.Combine(ProgramHost.CartellaTest, "data", "lotwwas.adi"))
        Try
            Using sito As New SitoDiProva(report), messaggi As New ChiudiMessaggi
                My.Settings.URLreportLOTW = sito.Indirizzo & "lotwreport.adi?"
                My.Forms.LOTW = Nothing
                principale.LOTWToolStripMenuItem.PerformClick()
                My.Forms.LOTW.TextBoxUser.Text = "IK0TST"
                My.Forms.LOTW.MaskedTextBox1.Text = "secret"
                My.Forms.LOTW.ButtonDownloadReport.PerformClick()
                Assert.True(ProgramHost.Attendi(Function() messaggi.Chiusi = 1))
            End Using
            Dim finestra = My.Forms.LOTW
            ' A redraw through a mode box.
            finestra.CheckBoxCW.Checked = False
            finestra.CheckBoxCW.Checked = True
            Assert.Equal({"AK - PHONE", "CA - CW", "CT - DATA", "CT - PHONE"}, finestra.ListBox3play.Items.Cast(Of String))
            Assert.Equal({"3", "3/50"}, {finestra.ListViewAwards.Items(0).SubItems(1).Text, finestra.ListViewAwards.Items(16).SubItems(1).Text})
            finestra.ListBoxDIGI.SelectedItem = "ITALY"
            Assert.Equal("Digital, confirmed in: 20M 40M", finestra.StatusLabelDXCC.Text)
        Finally
            My.Forms.LOTW.Close()
            IO.File.Copy(IO.Path.Combine(ProgramHost.CartellaTest, "data", "lotwreport.adi"), IO.Path.Combine(ProgramHost.CartellaDati, "lotwreport.adi"), True)
            ModuloDXCC.ElaboraDXCC()
        End Try
    End Sub

    ''' <summary>The count that the start's welcome text gives as "Total QSO in the LogBook".</summary>
    <Fact>
    Public Sub LogBook_ReprocessCountsTheQsosOfTheLog()
        Dim principale = ProgramHost.Principale()
        Dim registro = IO.Path.Combine(ProgramHost.CartellaDati, "logbook.adi")
        IO.File.Copy(IO.Path.Combine(ProgramHost.CartellaTest, "data", "logbook.adi"), registro, True)
        Try
            principale.LogBookToolStripMenuItem.PerformClick()
            My.Forms.LogBook.RadioButtonMIX.Checked = True
            My.Forms.LogBook.Button1.PerformClick()
            Assert.Equal(3, ModuloDXCC.LOGBOOKcount)
        Finally
            My.Forms.LogBook.Close()
            IO.File.Delete(registro)
            My.Settings.MIXadif = False
            My.Settings.Save()
            ModuloDXCC.ElaboraDXCC()
        End Try
    End Sub

End Class
