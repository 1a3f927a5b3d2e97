''' <summary>
''' The main window as its controls join it: the toolbar's Connect, the terminal and the spot lists.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub Connect_ShowsWhatTheServerSends()
        ' Principale shows the main window the first time it is called and puts a Windows Forms
        ' synchronization context on the calling thread, so each test calls it before touching any
        ' control.
        Dim principale = ProgramHost.Principale()
        ' The listener takes a free loopback port, and disposing it closes both the connection and
        ' the listener, so the next test's cluster starts from a closed session.
        Using cluster As New ClusterDiProva()
            ' Connetti fills host and port, presses Connect and blocks until the listener accepts,
            ' then a background task records every line the program sends.
            cluster.Connetti(principale)
            cluster.Invia("Welcome to the test node")
            ' Attendi pumps the UI thread every 10 ms for up to 5 s, so the program's receive
            ' handlers can write the welcome line into the terminal while the test waits.
            Assert.True(ProgramHost.Attendi(Function() principale.RichTextBoxTerminale.Text.Contains("Welcome to the test node")))
            ' Receiving data on a new connection is expected to bring the terminal tab to the
            ' front.
            Assert.Same(principale.TabPageTERMINALE, principale.TabControlMAIN.SelectedTab)
            Assert.True(principale.ButtonINVIA.Enabled)
        End Using
    End Sub

    ''' <summary>Presses keys on the display as a user does (xdotool), for the window that has the focus.</summary>
    Private Shared Sub Tasti(ParamArray argomenti As String())
        ' The process is waited for, so the key events are on the display before the next wait
        ' pumps the UI and lets the focused box handle them.
        Using xdotool = Process.Start("xdotool", String.Join(" ", argomenti))
            xdotool.WaitForExit()
        End Using
    End Sub

    <Fact>
    Public Sub CommandBox_EnterSendsUpRecalls_ClusterCommandsButtonSends()
        Dim principale = ProgramHost.Principale()
        Using cluster As New ClusterDiProva()
            cluster.Connetti(principale)
            ' Tasti types into whichever window holds the focus, so the main window is activated
            ' and the command box focused before any key is sent.
            principale.Activate()
            principale.TextBoxCOMMAND.Focus()
            principale.TextBoxCOMMAND.Text = "sh/dx 20"
            ' A real Return press is used rather than a click, because sending is tied to the
            ' box's key handling.
            Tasti("key", "Return")
            ' Ricevuta compares only the start of each received line, ignoring case, and waits up
            ' to 5 s.
            Assert.True(cluster.Ricevuta("sh/dx 20"))
            ' The box is emptied once the command has gone, which leaves the history as the only
            ' source for the recall below.
            Assert.True(ProgramHost.Attendi(Function() principale.TextBoxCOMMAND.Text = ""))
            ' The history is read from the key held down while the box handles it.
            Tasti("keydown", "Up")
            ' The finally releases Up even when the wait fails; a key left held on the display
            ' would reach every later test.
            Try
                Assert.True(ProgramHost.Attendi(Function() principale.TextBoxCOMMAND.Text = "sh/dx 20"))
            Finally
                Tasti("keyup", "Up")
            End Try
            ' The Commands window writes through the same connection, so its buttons are checked
            ' against the cluster's received lines.
            principale.CommandToolStripMenuItem.PerformClick()
            My.Forms.clusterCommmands.ButtonSHwcy.PerformClick()
            Assert.True(cluster.Ricevuta("show/wcy"))
            My.Forms.clusterCommmands.ButtonDXonDC.PerformClick()
            ' Only the start of the line is matched, so any text the button appends after this
            ' prefix is accepted.
            Assert.True(cluster.Ricevuta("show/dx on bc"))
            My.Forms.clusterCommmands.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Bye_EndsTheSession()
        Dim principale = ProgramHost.Principale()
        Using cluster As New ClusterDiProva()
            cluster.Connetti(principale)
            ' Send is pressed while the session is still open, ahead of Bye.
            principale.ButtonINVIA.PerformClick()
            principale.ButtonBYE.PerformClick()
            Assert.True(cluster.Ricevuta("bye"))
            ' Or does not short-circuit: all three states are read, and the assertion fails if any
            ' one of them is still enabled.
            Assert.False(principale.ButtonINVIA.Enabled Or principale.TextBoxCOMMAND.Enabled Or principale.ButtonBYE.Enabled)
            Assert.Contains("Discon", principale.RichTextBoxTerminale.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DxSpot_LandsInAllBandsAndCWLists()
        Dim principale = ProgramHost.Principale()
        Using cluster As New ClusterDiProva()
            cluster.Connetti(principale)
            ' Counted from zero, the call starts at 26 and the comment "CW" at 39, the same layout
            ' RigaSpot builds with PadLeft(11) and PadRight(39).
            cluster.Invia("DX de IK2ABC:    14025.0  JA1XYZ       CW 599 TNX                     1234Z")
            ' The wait is on the CW list; the All and phone lists are then read directly, with no
            ' further pumping.
            Assert.True(ProgramHost.Attendi(Function() principale.MyListViewCW.Items.Cast(Of ListViewItem).Any(Function(i) i.Text.Contains("JA1XYZ"))))
            Assert.Contains(principale.myListViewAllDX.Items.Cast(Of ListViewItem), Function(i) i.Text.StartsWith("DX de IK2ABC:    14025.0  JA1XYZ"))
            Assert.DoesNotContain(principale.MyListViewPH.Items.Cast(Of ListViewItem), Function(i) i.Text.Contains("JA1XYZ"))
            ' The tab's caption carries a count in parentheses after this text.
            Assert.StartsWith("All bands and modes (", principale.TabPageAllbm.Text)
        End Using
        ' The entity comes from entities.ini.
        Dim spot = principale.ListaSPOT.Last(Function(s) s.Nominativo = "JA1XYZ")
        ' ListaSPOT still holds the spot after the session ends; Last takes the newest entry for
        ' the call, and Trim drops padding around the stored fields.
        Assert.Equal({"Japan", "AS", "339"}, {spot.Entità.Trim, spot.Continente.Trim, spot.DXCCn.ToString})
    End Sub

    <Fact>
    Public Sub SpotBurstAfterLoginAndCommands_LandsInAllOnceEach()
        Dim principale = ProgramHost.Principale()
        ' Clearing first means the final comparison sees only this test's forty calls.
        principale.ClearAllToolStripMenuItem.PerformClick()
        ' n \ 26 and n Mod 26 give two letters: n = 0 gives JA1AAX, n = 27 gives JA1BBX, n = 39
        ' gives JA1BNX, so the list is already in ascending order.
        Dim nominativi = Enumerable.Range(0, 40).Select(Function(n) "JA1" & ChrW(65 + n \ 26) & ChrW(65 + n Mod 26) & "X").ToList()
        Using cluster As New ClusterDiProva()
            cluster.Connetti(principale)
            ' Send, WWV and Help put the program's own commands on the wire ahead of the burst, as
            ' after a login.
            principale.ButtonINVIA.PerformClick()
            principale.ButtonWWV.PerformClick()
            principale.ButtonHELP.PerformClick()
            ' Waiting for "help" makes sure the last command went out before any spot arrives.
            Assert.True(cluster.Ricevuta("help"))
            ' Ten spots, then, once they are read, thirty more in one write: a later read shows no more than it
            ' received, and a line cut at the end of a full read is kept for the next one.
            For Each nominativo In nominativi.Take(10)
                ' Each of the first ten spots is a separate write.
                cluster.Invia(RigaSpot("14025.0", nominativo, "CW"))
            Next
            ' The pause lets the program read the first ten before the other thirty arrive.
            Threading.Thread.Sleep(200)
            ' Thirty lines are joined by CR LF into one write, and Invia adds the final CR LF.
            cluster.Invia(String.Join(vbCrLf, nominativi.Skip(10).Select(Function(n) RigaSpot("14025.0", n, "CW"))))
            ' The result is not asserted: the wait only stops as soon as forty rows are present.
            ProgramHost.Attendi(Function() principale.myListViewAllDX.Items.Count >= nominativi.Count)
            ' A condition that never holds makes Attendi pump the UI for the full 300 ms, giving
            ' any duplicate row time to appear before the count is compared.
            ProgramHost.Attendi(Function() False, 300)
        End Using
        ' RigaSpot puts the call at index 26 (13 characters of "DX de IK2ABC:", 11 of frequency, 2
        ' spaces) and each call has 6 letters; sorted, the sequence must equal the forty calls,
        ' each exactly once.
        Assert.Equal(nominativi, principale.myListViewAllDX.Items.Cast(Of ListViewItem).Select(Function(v) v.Text.Substring(26, 6)).OrderBy(Function(n) n))
    End Sub

    <Fact>
    Public Sub CustomWindow_SavedBandsAndModesFillTheCustomLists()
        Dim principale = ProgramHost.Principale()
        Using cluster As New ClusterDiProva()
            cluster.Connetti(principale)
            ' Finland is confirmed nowhere in the test report: OH1NEW and OH2NEW are new ones.
            cluster.Invia(String.Join(vbCrLf, {RigaSpot("7150.0", "JA7PHN", "SSB"), RigaSpot("7010.0", "JA7CWX", "CW"), RigaSpot("7160.0", "OH1NEW", "SSB"), RigaSpot("7170.0", "OH2NEW", "SSB"), RigaSpot("14250.0", "JA2PHN", "SSB")}))
            ' JA2PHN is the last line of the single write.
            Assert.True(ProgramHost.Attendi(Function() Voce(principale.myListViewAllDX, "JA2PHN") IsNot Nothing))
        End Using
        principale.CustomBandModeToolStripMenuItem.PerformClick()
        Dim custom = My.Forms.impCUSTOM
        ' Only 40 m and phone.
        For Each casella In custom.GroupBox1.Controls.OfType(Of CheckBox).Concat(custom.GroupBox2.Controls.OfType(Of CheckBox))
            ' Every box in both groups is set, checked only for 40 m and phone; Or here compares
            ' the two references without short-circuit.
            casella.Checked = casella Is custom.CheckBox40 Or casella Is custom.CheckBoxPH
        Next
        Using messaggi As New ChiudiMessaggi
            custom.ButtonSAVE.PerformClick()
        End Using
        custom.Close()
        ' JA7PHN is 7150 kHz SSB, both 40 m and phone; JA7CWX is 40 m but CW, and JA2PHN is phone
        ' but 14250 kHz, so both stay out.
        Assert.NotNull(Voce(principale.MyListViewCustomPH, "JA7PHN"))
        Assert.Null(Voce(principale.MyListViewCustom, "JA7CWX"))
        Assert.Null(Voce(principale.MyListViewCustom, "JA2PHN"))
        ' The rebuild holds each new one once.
        Assert.Equal({"OH1NEW", "OH2NEW"}, principale.ListViewNewOne.Items.Cast(Of ListViewItem).Select(Function(v) v.Text.Substring(26, 6)).Where(Function(n) n.EndsWith("NEW")))
    End Sub

    <Fact>
    Public Sub OnlyThisBand_KeepsTheHoveredBandButton()
        Dim principale = ProgramHost.Principale()
        ' The mouse passing over a band button names the band that the tab menu then keeps alone.
        GetType(ToolStripItem).GetMethod("OnMouseEnter", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(principale.ToolStripButton17, {EventArgs.Empty})
        ' The reflection call above raises ToolStripItem's protected OnMouseEnter on button 17,
        ' since no real mouse passes over the button in the test.
        principale.OnlyThisBandToolStripMenuItem.PerformClick()
        ' The kept band shows in the saved custom band settings: 17 on, 20 off.
        Assert.True(My.Settings.custom17)
        Assert.False(My.Settings.custom20)
        ' The custom spot tab is selected after the change.
        Assert.Same(principale.TabPageCUSTOM, principale.TabControlSPOT.SelectedTab)
    End Sub

    <Fact>
    Public Sub CleanUp_RemovesConfirmedNonLotwByContinentAndAll()
        Dim principale = ProgramHost.Principale()
        ' inElenco matches the call anywhere in a row's text of the All list.
        Dim inElenco = Function(nominativo As String) principale.myListViewAllDX.Items.Cast(Of ListViewItem).Any(Function(v) v.Text.Contains(nominativo))
        principale.ClearAllToolStripMenuItem.PerformClick()
        ' Both the list view and ListaSPOT start empty, so every row found below comes from this
        ' test.
        Assert.Equal({0, 0}, {principale.myListViewAllDX.Items.Count, principale.ListaSPOT.Count})
        Using cluster As New ClusterDiProva()
            cluster.Connetti(principale)
            ' Japan 20 m CW is confirmed in the test report; W1ABC uses LOTW, OH9CLN and OH8CLN (adjacent)
            ' do not. One write, so that the four lines come in one read.
            cluster.Invia(String.Join(vbCrLf, {"JA9CLN", "W1ABC", "OH9CLN", "OH8CLN"}.Select(Function(nominativo) RigaSpot("14025.0", nominativo, "CW"))))
            ' OH8CLN is the last of the four calls in the write.
            Assert.True(ProgramHost.Attendi(Function() inElenco("OH8CLN")))
            principale.SPOTConfirmedInBandAndModeToolStripMenuItem.PerformClick()
            ' Only the confirmed Japan spot goes; W1ABC and the Finnish calls stay.
            Assert.Equal({False, True, True}, {inElenco("JA9CLN"), inElenco("W1ABC"), inElenco("OH9CLN")})
            principale.SPOTNotLOTWUserToolStripMenuItem.PerformClick()
            ' W1ABC stays as a LOTW user, and both Finnish calls go, the adjacent OH8CLN included.
            Assert.Equal({True, False, False}, {inElenco("W1ABC"), inElenco("OH9CLN"), inElenco("OH8CLN")})
            principale.NorthAmericaToolStripMenuItem.PerformClick()
            ' W1ABC is the only North American call left, so its removal is all this step checks.
            Assert.False(inElenco("W1ABC"))
        End Using
    End Sub

    <Fact>
    Public Sub SniperMode_HidesTheWindowUntilResumed_AlwaysOnTop()
        Dim principale = ProgramHost.Principale()
        principale.SniperModeToolStripMenuItem.PerformClick()
        ' Sniper mode hides the main window instead of closing it.
        Assert.False(principale.Visible)
        ' The tray menu's item (also the tray icon's double-click) brings the window back.
        principale.ModeToolStripMenuItem.PerformClick()
        Assert.True(principale.Visible)
        principale.CheckBoxPrimoPiano.Checked = True
        ' The check box maps straight onto the form's TopMost.
        Assert.True(principale.TopMost)
        ' Unchecked again so later tests run with the window not on top.
        principale.CheckBoxPrimoPiano.Checked = False
    End Sub

    <Fact>
    Public Sub CopyCall_PastedInLotwLookUp_ShowsEntity()
        Dim principale = ProgramHost.Principale()
        Using cluster As New ClusterDiProva()
            cluster.Connetti(principale)
            cluster.Invia(RigaSpot("14025.0", "K1ABC", "CW"))
            Assert.True(ProgramHost.Attendi(Function() Voce(principale.myListViewAllDX, "K1ABC") IsNot Nothing))
            ' MenuDelloSpot selects and focuses the newest K1ABC row, then opens and closes the
            ' list menu, so the menu's items act on that row.
            MenuDelloSpot(principale, principale.myListViewAllDX, "K1ABC")
            principale.LBCopy.PerformClick()
            principale.TabControlMAIN.SelectedTab = principale.TabPageHELPER
            ' Paste reads what Copy put there and starts the LOTW lookup on the helper tab.
            principale.ButtonLOTWpaste.PerformClick()
        End Using
        Assert.Equal("K1ABC", principale.TextBoxLoTWsearch.Text)
        Assert.StartsWith("LOTW user, last upload", principale.TextBoxLOTWinfo1.Text)
        ' The entity and continent text comes from the lookup of the pasted call.
        Assert.Contains("United States of America - Continent: NA", principale.TextBoxLOTWinfo1.Text)
        ' Cleared so the search box holds no call for later tests.
        principale.TextBoxLoTWsearch.Text = ""
    End Sub

    <Fact>
    Public Sub SearchInTerminal_FindsTheTextAndSpotsStillArrive()
        Dim principale = ProgramHost.Principale()
        ' The timer runs on the UI thread and keeps ticking while the modal input box pumps
        ' messages, which lets it answer the box from inside the search call.
        Using cluster As New ClusterDiProva(), risposta As New Timer With {.Interval = 50, .Enabled = True}
            ' The search's input box, answered with a call that is in the terminal.
            AddHandler risposta.Tick, Sub()
                                          ' ToList copies the open forms first, since pressing
                                          ' Accept closes one and would change
                                          ' Application.OpenForms during the loop.
                                          For Each finestra In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Text = "Enter text to be found").ToList()
                                              finestra.Controls.OfType(Of TextBox).First().Text = "K1FIND"
                                              finestra.AcceptButton.PerformClick()
                                          Next
                                      End Sub
            cluster.Connetti(principale)
            cluster.Invia(RigaSpot("14025.0", "K1FIND", "CW"))
            Assert.True(ProgramHost.Attendi(Function() Voce(principale.myListViewAllDX, "K1FIND") IsNot Nothing))
            principale.SearchInTerminalToolStripMenuItem.PerformClick()
            ' The search leaves the match selected in the terminal.
            Assert.Equal("K1FIND", principale.RichTextBoxTerminale.SelectedText)
            cluster.Invia(RigaSpot("14025.0", "K1NEXT", "CW"))
            ' A spot arriving after the search shows the connection is still being read.
            Assert.True(ProgramHost.Attendi(Function() Voce(principale.myListViewAllDX, "K1NEXT") IsNot Nothing))
        End Using
    End Sub

    <Fact>
    Public Sub SpotMenuQrz_HandsTheCallsAddressToTheBrowser()
        Dim principale = ProgramHost.Principale()
        ' A browser of the test's own (xdg-open hands it the address where no desktop runs): it writes the address down.
        Dim aperto = IO.Path.Combine(IO.Path.GetTempPath(), "browser-" & Process.GetCurrentProcess().Id)
        ' The script's path shares the per-process prefix, so parallel runs do not overwrite each
        ' other's files.
        Dim browser = aperto & ".sh"
        ' The script writes to a .tmp file and then renames it, so once the file exists it already
        ' holds the whole address.
        IO.File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & aperto & ".tmp"" && mv """ & aperto & ".tmp"" """ & aperto & """" & vbLf)
        Process.Start("chmod", "+x """ & browser & """").WaitForExit()
        ' BROWSER is set for this process, and processes it starts inherit it.
        Environment.SetEnvironmentVariable("BROWSER", browser)
        Try
            Using cluster As New ClusterDiProva()
                cluster.Connetti(principale)
                cluster.Invia(RigaSpot("14025.0", "K1QRZ", "CW"))
                Assert.True(ProgramHost.Attendi(Function() Voce(principale.myListViewAllDX, "K1QRZ") IsNot Nothing))
                MenuDelloSpot(principale, principale.myListViewAllDX, "K1QRZ")
                principale.LBcercaQRZ.PerformClick()
                ' The wait is 10 s, longer than the default, as the browser runs in a separate
                ' process.
                Assert.True(ProgramHost.Attendi(Function() IO.File.Exists(aperto), 10000))
            End Using
            ' Trim removes the newline echo adds.
            Assert.Equal("http://www.qrz.com/db/k1qrz", IO.File.ReadAllText(aperto).Trim)
        Finally
            ' Environment and files are restored in the finally, even when an assertion fails.
            Environment.SetEnvironmentVariable("BROWSER", Nothing)
            IO.File.Delete(browser)
            IO.File.Delete(aperto)
        End Try
    End Sub

End Class
