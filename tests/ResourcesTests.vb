''' <summary>
''' The windows whose layout and content come from their .resx, each opened through the main
''' window's own menu and taken through its first step.
''' </summary>
Public Class ResourcesTests

    <Fact>
    Public Sub LotwELogBook_SenzaReportMostranoNoData()
        ' Principale is called first so the main window and its menus exist.
        Dim principale = ProgramHost.Principale()
        Dim report = IO.Path.Combine(ProgramHost.CartellaDati, "lotwreport.adi")
        ' Moving the report aside leaves the data folder without it; the .prova name keeps it for
        ' the restore below.
        IO.File.Move(report, report & ".prova")
        Try
            principale.LOTWToolStripMenuItem.PerformClick()
            principale.LogBookToolStripMenuItem.PerformClick()
            ' Both windows load asynchronously, so the test waits until both are visible.
            Assert.True(ProgramHost.Attendi(Function() My.Forms.LOTW.Visible AndAlso My.Forms.LogBook.Visible))
            Assert.Equal("Report generated at:", My.Forms.LOTW.ListView2.Items(0).Text)
            ' With no report, the first row's value reads NO DATA.
            Assert.Equal("NO DATA", My.Forms.LOTW.ListView2.Items(0).SubItems(1).Text)
            Assert.Equal("LOG from:", My.Forms.LogBook.ListView2.Items(0).Text)
            Assert.Equal("NO DATA", My.Forms.LogBook.ListView2.Items(0).SubItems(1).Text)
        Finally
            ' The report goes back first, so later tests find it even if closing a window fails.
            IO.File.Move(report & ".prova", report)
            My.Forms.LOTW.Close()
            My.Forms.LogBook.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ServerListEServerAdd_ElencanoESalvanoIServer()
        Dim principale = ProgramHost.Principale()
        Dim elenco = IO.Path.Combine(ProgramHost.CartellaDati, "dxserver.dat")
        ' prima is Nothing when there is no server file; a single loopback line is then written so
        ' the list has one entry.
        Dim prima = If(IO.File.Exists(elenco), IO.File.ReadAllText(elenco), Nothing)
        If prima Is Nothing Then IO.File.WriteAllText(elenco, "Loopback 127.0.0.1 17200 S - ")
        Try
            Dim righe = IO.File.ReadAllLines(elenco).Count(Function(r) r.Split(" "c).Length >= 5)
            principale.ServerListToolStripMenuItem.PerformClick()
            Dim lista = My.Forms.ServerList
            Assert.True(ProgramHost.Attendi(Function() lista.Visible))
            Assert.Equal(righe, lista.ListView1.Items.Count)

            lista.ButtonAdd.PerformClick()
            Dim aggiunta = My.Forms.ServerAdd
            ' Opening Add hides the list; And evaluates both sides.
            Assert.True(ProgramHost.Attendi(Function() aggiunta.Visible And Not lista.Visible))
            aggiunta.TextBoxServerName.Text = "Prova"
            aggiunta.TextBoxHOST.Text = "127.0.0.1"
            aggiunta.TextBoxPORT.Text = "17299"
            aggiunta.ButtonSalva.PerformClick()
            ' The saved line keeps the five fields plus the trailing space.
            Assert.Contains("Prova 127.0.0.1 17299 S - ", IO.File.ReadAllLines(elenco))
            ' Closing the Add server window shows the server list again.
            aggiunta.Close()
            Assert.True(ProgramHost.Attendi(Function() My.Forms.ServerList.Visible))
            My.Forms.ServerList.Close()
        Finally
            ' The file is restored, or deleted if the test created it.
            If prima Is Nothing Then IO.File.Delete(elenco) Else IO.File.WriteAllText(elenco, prima)
        End Try
    End Sub

    <Fact>
    Public Sub ImpStazione_ControllaIlNominativo()
        Dim principale = ProgramHost.Principale()
        principale.StationToolStripMenuItem.PerformClick()
        Dim stazione = My.Forms.impSTAZIONE
        Assert.True(ProgramHost.Attendi(Function() stazione.Visible))
        stazione.TextBoxMyLoc.Text = "JN61FW"
        stazione.TextBoxMyCall.Text = "IKABC"
        ' IKABC has no digit and is refused: Save disabled and an error set on the box.
        Assert.False(stazione.Button1.Enabled)
        Assert.NotEqual("", stazione.ErrorProvider1.GetError(stazione.TextBoxMyCall))
        stazione.TextBoxMyCall.Text = "IK0ABC"
        ' IK0ABC passes and enables Save.
        Assert.True(stazione.Button1.Enabled)
        stazione.Close()
    End Sub

    <Fact>
    Public Sub Splash_MostraTitoloEVersione()
        ProgramHost.Principale()
        Dim splash = My.Forms.SplashScreen1
        splash.Show()
        Assert.True(ProgramHost.Attendi(Function() splash.Visible))
        Assert.NotEqual("Titolo applicazione", splash.ApplicationTitle.Text)
        ' The pattern takes one or more digits, a dot and exactly two digits: Versione 1.23
        ' matches, Versione 1.2 does not.
        Assert.Matches("^Versione \d+\.\d\d$", splash.Version.Text)
        splash.Close()
    End Sub

End Class
