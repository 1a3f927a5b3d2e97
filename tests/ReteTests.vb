''' <summary>
''' What the program does over a DX cluster or a web site, through the main window and the
''' server list: a cluster (ClusterDiProva) and a web site (SitoDiProva) on the loopback stand for them,
''' and the download addresses are pointed at the site through their settings.
''' </summary>
Public Class ReteTests

    <Fact>
    Public Sub ShDx_FillsQueryListAsTheSpotListsInColourLabelsAndConfirmations()
        InInglese(Sub()
                      Dim principale = ProgramHost.Principale()
                      ' Entity 5 confirmed on 20 m CW, entity 150 (whose number holds a 5) on 40 m phone.
                      Dim conferme = {New QSL With {.DXCCn = "005", .banda = "20M", .modo = "CW", .entity = "ALAND ISLANDS"},
                                      New QSL With {.DXCCn = "150", .banda = "40M", .modo = "PHONE", .entity = "AUSTRALIA"}}
                      ' The two confirmations go into the shared ModuloDXCC.conferme list, and the
                      ' Finally removes these same instances, so the list is put back even when an
                      ' assertion fails.
                      ModuloDXCC.conferme.AddRange(conferme)
                      Try
                          Using cluster As New ClusterDiProva
                              cluster.Connetti(principale)
                              ' The spot must first be listed in myListViewAllDX, so that its
                              ' entry can later be compared with the SH/DX answer for the same
                              ' call.
                              cluster.Invia(RigaSpot("14025.0", "OH0CCC", "CW"))
                              Assert.True(ProgramHost.Attendi(Function() Voce(principale.myListViewAllDX, "OH0CCC") IsNot Nothing))
                              ' ButtonINVIA logs in first, which enables the send buttons; only
                              ' then can ButtonDX put sh/dx on the lines the cluster receives.
                              principale.ButtonINVIA.PerformClick()
                              principale.ButtonDX.PerformClick()
                              Assert.True(cluster.Ricevuta("sh/dx"))
                              ' Two lines in one read; the second, a call of no entity, is Gray as in the spot lists, and has no leading LF.
                              cluster.Invia("  14025.0  OH0CCC        15-Dec-2026 1952Z cq                           <IK0ABC>" & vbCrLf &
                                            "  14025.0  Q0ZZZ         15-Dec-2026 1953Z cq                           <IK0ABC>")
                              ' Q0ZZZ is the second line of a single read, so once it is listed
                              ' the read has been split into both of its lines.
                              Assert.True(ProgramHost.Attendi(Function() Voce(principale.ListViewQUERY, "Q0ZZZ") IsNot Nothing))
                              Assert.Equal(Drawing.Color.Gray, Voce(principale.ListViewQUERY, "Q0ZZZ").ForeColor)
                              ' The text must begin with the line's own two leading spaces, so
                              ' nothing was put in front of it.
                              Assert.StartsWith("  14025.0  Q0ZZZ", Voce(principale.ListViewQUERY, "Q0ZZZ").Text)
                          End Using
                          ' Both entries for OH0CCC are read after the cluster is closed: one from
                          ' the spot list and one from the SH/DX answer.
                          Dim voceElenco = Voce(principale.myListViewAllDX, "OH0CCC"), query = Voce(principale.ListViewQUERY, "OH0CCC")
                          Assert.Equal(Drawing.Color.White, voceElenco.ForeColor)
                          Assert.Equal(Drawing.Color.White, query.ForeColor)
                          ' Each text must contain "< ", or Substring(-1) throws; from there to
                          ' the end the two texts must be identical.
                          Assert.Equal(voceElenco.Text.Substring(voceElenco.Text.IndexOf("< ")), query.Text.Substring(query.Text.IndexOf("< ")))
                          ' Focusing and selecting the entry in each list, switching to the query
                          ' tab and typing the call into the LoTW search set each of the three
                          ' texts checked below.
                          voceElenco.Focused = True
                          voceElenco.Selected = True
                          principale.TabControlMAIN.SelectedTab = principale.TabPageQUERY
                          query.Focused = True
                          query.Selected = True
                          principale.TextBoxLoTWsearch.Text = "OH0CCC"
                          ' Only the CW 20M confirmation of entity 005 must appear in all three;
                          ' the 40M PHONE one of entity 150 must not.
                          Assert.Equal({"Confirmed in: CW - 20M ", "Confirmed in: CW - 20M ", "Confirmed in: CW - 20M "},
                                       {principale.LabelSPOTstatusConferme.Text, principale.LabelDXstatusConferme.Text, principale.TextBoxLOTWinfo2.Text})
                      Finally
                          ' Clearing the search box in the Finally leaves the shared main window
                          ' as the next test expects it.
                          principale.TextBoxLoTWsearch.Text = ""
                          For Each conferma In conferme
                              ModuloDXCC.conferme.Remove(conferma)
                          Next
                      End Try
                  End Sub)
    End Sub

    <Fact>
    Public Sub Announce_ReachesAnnTab()
        Dim principale = ProgramHost.Principale()
        ' ChiudiMessaggi closes the message boxes the program opens while the cluster talks and
        ' keeps their texts, so mentions can be checked without anyone clicking.
        Using cluster As New ClusterDiProva, messaggi As New ChiudiMessaggi
            cluster.Connetti(principale)
            cluster.Invia("To ALL de IK0ABC <1952Z>: QRV on 20m tonight")
            ' A plain announcement that starts a read must show up in RichTextBoxANN.
            Assert.True(ProgramHost.Attendi(Function() principale.RichTextBoxANN.Text.Contains("QRV on 20m tonight")))
            ' Not the first line of a read, and naming the station: the box names the announcer.
            cluster.Invia("Welcome" & vbCrLf & "To ALL de JA1AAA <1953Z>: IK0TST qrv?" & vbCrLf & "WWV de W1AW <18>:   SFI=150, A=5, K=1")
            ' Exactly one box is expected from this read: the mention of the station in JA1AAA's
            ' announcement.
            Assert.True(ProgramHost.Attendi(Function() messaggi.Chiusi = 1))
            Assert.StartsWith("JA1AAA ti ha citato", messaggi.Testi(0))
            ' The WWV line behind them reads whole in the WWV list.
            Assert.True(ProgramHost.Attendi(Function() principale.ListBoxWWV.Items.Cast(Of String).Any(Function(r) r.Contains("W1AW <18>"))))
            Assert.StartsWith("WWV de W1AW", principale.ListBoxWWV.Items.Cast(Of String).Last())
            ' A local announcement behind another line, and a mention in a line with no "<".
            cluster.Invia("Welcome" & vbCrLf & "To LOCAL de IK1LOC <1954Z>: net at 21" & vbCrLf & "To ALL de IK2NOB: IK0TST hi")
            ' The second read brings the count to two, so Testi(1) holds the box opened for
            ' IK2NOB.
            Assert.True(ProgramHost.Attendi(Function() messaggi.Chiusi = 2))
            Assert.StartsWith("IK2NOB ti ha citato", messaggi.Testi(1))
            Assert.Contains("net at 21", principale.RichTextBoxANN.Text)
        End Using
        ' After all three reads the announcement box must hold no two LFs in a row.
        Assert.DoesNotContain(vbLf & vbLf, principale.RichTextBoxANN.Text)
    End Sub

    <Fact>
    Public Sub VersionCheck_NewerVersionShowsNotice()
        Dim principale = ProgramHost.Principale()
        ' The site returns the same page for every path, so any address under Indirizzo serves the
        ' version line.
        Using sito As New SitoDiProva("DXFC last version is: 9.9.9.9" & vbCrLf)
            ' AutoAggiornamento reads its address from the settings, so setting URLversione first
            ' sends the check to the loopback site.
            My.Settings.URLversione = sito.Indirizzo & "files/dxfc-version.txt"
            principale.AutoAggiornamento()
            Assert.True(ProgramHost.Attendi(Function() principale.RichTextBoxTerminale.Text.Contains("New version is available!") And principale.RichTextBoxTerminale.Text.Contains("ver. 9.9.9.9")))
        End Using
    End Sub

    <Fact>
    Public Sub LotwUserList_DownloadIsLoaded()
        Dim principale = ProgramHost.Principale()
        ' The test folder's CSV with one extra ZZ9ZZZ line, so the dictionary can only contain
        ' ZZ9ZZZ if this download was loaded.
        Dim elenco = IO.File.ReadAllText(IO.Path.Combine(ProgramHost.CartellaTest, "lotw-user-activity.csv")) & "ZZ9ZZZ,2026-12-01,10:00:00" & vbLf
        Using sito As New SitoDiProva(elenco), messaggi As New ChiudiMessaggi
            My.Settings.URLutentiLOTW = sito.Indirizzo & "lotw-user-activity.csv"
            principale.LOTWUserListToolStripMenuItem.PerformClick()
            ' A second click while the download runs starts no other.
            principale.LOTWUserListToolStripMenuItem.PerformClick()
            ' The wait ends once the first box has been closed; after that, the dictionary and the
            ' terminal are checked once the site is gone.
            Assert.True(ProgramHost.Attendi(Function() messaggi.Chiusi = 1))
        End Using
        Assert.True(principale.LOTWuserDict.ContainsKey("ZZ9ZZZ"))
        Assert.Contains("LOTW user list updated!", principale.RichTextBoxTerminale.Text)
    End Sub

    <Fact>
    Public Sub DxccEntitiesList_DownloadIsLoaded()
        Dim principale = ProgramHost.Principale()
        ' Entity lines are key=fields separated by semicolons; the extra ZZ9 line proves the
        ' downloaded list is the one that was loaded.
        Dim elenco = IO.File.ReadAllText(IO.Path.Combine(ProgramHost.CartellaTest, "entities.ini")) & "ZZ9=Test Island;OC;1;1;999" & vbLf
        Using sito As New SitoDiProva(elenco), messaggi As New ChiudiMessaggi
            My.Settings.URLentita = sito.Indirizzo & "files/entities.ini"
            principale.DXCCEntitiesListToolStripMenuItem.PerformClick()
            Assert.True(ProgramHost.Attendi(Function() messaggi.Chiusi = 1))
        End Using
        Assert.Equal("Test Island;OC;1;1;999", principale.EntitaDXCC("ZZ9"))
        ' Each field of the JA entry is trimmed before joining, so padding around the fields in
        ' the file does not affect the check.
        Assert.Equal("Japan;AS;45;25;339", String.Join(";", principale.EntitaDXCC("JA").Split(";"c).Select(Function(campo) campo.Trim)))
    End Sub

    <Fact>
    Public Sub DxccEntitiesList_FailedDownloadKeepsTheList()
        Dim principale = ProgramHost.Principale()
        ' The data-folder list, whose text is saved here and written back at the end, because the
        ' test deletes the file.
        Dim elenco = IO.Path.Combine(ProgramHost.CartellaDati, "entities.ini")
        Dim prima = IO.File.ReadAllText(elenco)
        ' Every request gets a 404 status with the body "Not found".
        Using sito As New SitoDiProva("Not found", 404)
            My.Settings.URLentita = sito.Indirizzo & "files/missing.ini"
            principale.DXCCEntitiesListToolStripMenuItem.PerformClick()
            ' Once no entities-old.ini is left in the data folder, the list must hold exactly the
            ' text it had before the click.
            Assert.True(ProgramHost.Attendi(Function() Not IO.File.Exists(IO.Path.Combine(ProgramHost.CartellaDati, "entities-old.ini"))))
            Assert.Equal(prima, IO.File.ReadAllText(elenco))
            ' A first download, with no list in the data folder, that fails: the seed list comes back at the next start.
            IO.File.Delete(elenco)
            principale.DXCCEntitiesListToolStripMenuItem.PerformClick()
            ' The count includes the first click's request, so two means the second download
            ' reached the site.
            Assert.True(ProgramHost.Attendi(Function() sito.Richieste.Count = 2))
            ' Polling a condition that never holds runs for the full 1000, which gives the failed
            ' download time to finish before the check that it wrote no file.
            ProgramHost.Attendi(Function() False, 1000)
            Assert.False(IO.File.Exists(elenco))
        End Using
        ' The file is recreated with its saved text, because the test deleted it.
        IO.File.WriteAllText(elenco, prima)
    End Sub

    <Fact>
    Public Sub ServerListUpdate_ListsDownloadedServers()
        Dim principale = ProgramHost.Principale()
        ' Two server lines, one of which ends in a trailing space; the assertion expects the
        ' second field of each in the host column.
        Using sito As New SitoDiProva("DXFC-stand-in 127.0.0.1 7300 S - " & vbLf & "Second localhost 7301 S CW " & vbLf), messaggi As New ChiudiMessaggi
            My.Settings.URLserver = sito.Indirizzo & "files/dxserver.dat"
            principale.ServerListToolStripMenuItem.PerformClick()
            My.Forms.ServerList.ButtonUpdate.PerformClick()
            ' Checked right after the click: the box was opened and closed while the click was
            ' still running.
            Assert.Equal(1, messaggi.Chiusi)
        End Using
        ' The items are taken before the window is closed and read afterwards.
        Dim elenco = My.Forms.ServerList.ListView1.Items
        My.Forms.ServerList.Close()
        Assert.Equal({"127.0.0.1", "localhost"}, {elenco(0).SubItems(1).Text, elenco(1).SubItems(1).Text})
    End Sub

End Class

''' <summary>A web site on the loopback: answers every request with the page given and keeps the addresses asked.</summary>
Public Class SitoDiProva
    Implements IDisposable

    Private ReadOnly ascolto As New Net.HttpListener
    Public ReadOnly Indirizzo As String
    Public ReadOnly Richieste As New List(Of String)

    ''' <summary>
    ''' The page is sent with status stato (200 unless given) to every request, whatever path was
    ''' asked for.
    ''' </summary>
    Public Sub New(pagina As String, Optional stato As Integer = 200)
        ' A TcpListener on port 0 is given a free port by the system; it is stopped at once so
        ' that the HttpListener can take that port.
        Dim libera As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libera.Start()
        Indirizzo = "http://127.0.0.1:" & CType(libera.LocalEndpoint, Net.IPEndPoint).Port & "/"
        libera.Stop()
        ' HttpListener prefixes must end in "/", which Indirizzo already does.
        ascolto.Prefixes.Add(Indirizzo)
        ascolto.Start()
        ' The serving loop runs on a pool thread; GetContext blocks until a request arrives.
        Threading.Tasks.Task.Run(Sub()
                                     ' Dispose closes the listener, which makes GetContext throw;
                                     ' the empty Catch then ends the loop and the task.
                                     Try
                                         Do
                                             Dim richiesta = ascolto.GetContext()
                                             ' The list is locked while adding, because tests read
                                             ' it from their own thread.
                                             SyncLock Richieste
                                                 Richieste.Add(richiesta.Request.RawUrl)
                                             End SyncLock
                                             Dim corpo = System.Text.Encoding.UTF8.GetBytes(pagina)
                                             richiesta.Response.StatusCode = stato
                                             richiesta.Response.OutputStream.Write(corpo, 0, corpo.Length)
                                             ' Closing the response sends it and frees the context
                                             ' before the next GetContext.
                                             richiesta.Response.Close()
                                         Loop
                                     Catch ex As Exception
                                     End Try
                                 End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ascolto.Close()
    End Sub

End Class

''' <summary>Closes, counts and keeps the texts of the message boxes the program opens while it is alive.</summary>
Public Class ChiudiMessaggi
    Implements IDisposable

    ''' <summary>
    ''' A WinForms timer ticks on the UI thread every 50 ms from construction on, so it also runs
    ''' inside a modal message box's loop while test code waits.
    ''' </summary>
    Private WithEvents Orologio As New Timer With {.Interval = 50, .Enabled = True}
    Public Chiusi As Integer
    Public ReadOnly Testi As New List(Of String)

    Private Sub Orologio_Tick(sender As Object, e As EventArgs) Handles Orologio.Tick
        ' Message boxes are recognised by their runtime type name; ToList copies them first,
        ' because closing a form changes Application.OpenForms during the loop.
        For Each finestra In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.Name = "MessageBoxForm").ToList()
            ' The text is read from the form's private instance field by reflection before the
            ' form is closed.
            Testi.Add(CStr(finestra.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(finestra)))
            finestra.Close()
            Chiusi += 1
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing the timer stops it, so boxes opened later stay open.
        Orologio.Dispose()
    End Sub

End Class
