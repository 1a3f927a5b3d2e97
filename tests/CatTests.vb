''' <summary>
''' The radio (CAT) through rigctld, as the toolbar and Settings › Radios join it. The stand-in of
''' stubs/hamlib runs Hamlib's Dummy rig, which starts on VFO A at 145 MHz.
''' </summary>
Public Class CatTests

    ''' <summary>
    ''' The program's CAT Disconnect ends every rigctld on the machine, so each test, all of which connect a radio,
    ''' first checks that no other program's rigctld runs: every one found afterwards is the test's.
    ''' </summary>
    Public Sub New()
        Assert.True(Rigctld() = 0, "Another program's rigctld runs here; the program's CAT Disconnect would end it.")
    End Sub

    Private Shared Function Rigctld() As Integer
        Return Process.GetProcessesByName("rigctld").Length
    End Function

    ''' <summary>Connects the toolbar's radio at the index given and waits for VFO A's reading.</summary>
    Private Shared Sub Connetti(principale As Form1, indice As Integer)
        principale.ComboBoxRadio.SelectedIndex = indice
        principale.ButtonCATconnect.PerformClick()
        Assert.True(ProgramHost.Attendi(Function() principale.LabelVFOA.Text = "145.000,000", 10000))
    End Sub

    ''' <summary>Disconnects, ends any rigctld the test started and left, and takes the radio list away.</summary>
    Private Sub Ripristina(principale As Form1)
        If principale.ButtonCATdisconnect.Enabled Then principale.ButtonCATdisconnect.PerformClick()
        For Each processo In Process.GetProcessesByName("rigctld")
            ' One ended by the disconnect may still be listed.
            If Not processo.HasExited Then processo.Kill()
        Next
        principale.ListaRadioUtente.Clear()
        principale.ComboBoxRadio.Items.Clear()
        IO.File.Delete(IO.Path.Combine(ProgramHost.CartellaDati, "listaradio.xml"))
    End Sub

    <Fact>
    Public Sub UserRadio_ConnectsSetsTunesAndDisconnects()
        Dim principale = ProgramHost.Principale()
        Try
            principale.RadiosCATToolStripMenuItem.PerformClick()
            Dim radio = My.Forms.impRADIO
            radio.ComboBoxNOME.SelectedItem = radio.ComboBoxNOME.Items.Cast(Of String).First(Function(nome) nome.EndsWith(" Dummy"))
            radio.ComboBoxPortaSeriale.SelectedItem = "/dev/ttyS0"
            radio.ComboBoxVelocitàHL.SelectedIndex = 1
            radio.ButtonHL.PerformClick()
            ' A second radio, selected in its row and removed: the toolbar keeps the first.
            radio.ButtonHL.PerformClick()
            radio.DataGridView1.CurrentCell = radio.DataGridView1.Rows(1).Cells(0)
            GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(radio.DataGridView1, {New DataGridViewCellEventArgs(0, 1)})
            radio.RemoveToolStripMenuItem.PerformClick()
            Assert.Equal(3, principale.ComboBoxRadio.Items.Count)
            radio.Close()
            Assert.StartsWith("--model=1 ", principale.ListaRadioUtente.Last.HamLib)
            Connetti(principale, 2)

            principale.TabControlMAIN.SelectedTab = principale.TabPageRADIO
            principale.TextBoxQRG.Text = "14074.5"
            principale.CBmode.SelectedItem = "USB"
            principale.ButtonSETa.PerformClick()
            Assert.True(ProgramHost.Attendi(Function() principale.LabelVFOA.Text = "14.074,500" And principale.LabelModeA.Text.StartsWith("USB"), 10000))

            Using cluster As New ClusterDiProva
                cluster.Connetti(principale)
                cluster.Invia("DX de IK2ABC:    14025.0  JA1CAT       CW 599                         1234Z")
                cluster.Invia(RigaSpot("14074.0", "JA1FT8", "FT8"))
                Assert.True(ProgramHost.Attendi(Function() Voce(principale.myListViewAllDX, "JA1FT8") IsNot Nothing))
            End Using
            MenuDelloSpot(principale, principale.myListViewAllDX, "JA1CAT")
            principale.TuneVFOAToolStrip.PerformClick()
            Assert.True(ProgramHost.Attendi(Function() principale.LabelVFOA.Text = "14.025,000" And principale.LabelModeA.Text.StartsWith("CW"), 10000))
            ' A spot in a digital segment: USB, moved by the RTTY offset of the General window (-1000 Hz).
            MenuDelloSpot(principale, principale.myListViewAllDX, "JA1FT8")
            principale.TuneVFOAToolStrip.PerformClick()
            Assert.True(ProgramHost.Attendi(Function() principale.LabelVFOA.Text = "14.073,000" And principale.LabelModeA.Text.StartsWith("USB"), 10000))

            principale.ButtonCATdisconnect.PerformClick()
            Assert.True(ProgramHost.Attendi(Function() Rigctld() = 0))
        Finally
            Ripristina(principale)
        End Try
    End Sub

    <Fact>
    Public Sub FailedConnect_LeavesTheRadioPanelOff()
        Dim principale = ProgramHost.Principale()
        IO.File.WriteAllText(IO.Path.Combine(ProgramHost.CartellaDati, "listaradio.xml"), "<ArrayOfRadioUtente />")
        Dim spento = Function() Not (principale.ButtonCATdisconnect.Enabled Or principale.PanelRADIO.Enabled)
        Try
            principale.RadiosCATToolStripMenuItem.PerformClick()
            My.Forms.impRADIO.Close()
            ' Nothing listens at the slave's port.
            My.Settings.HamLibSlavePort = "4539"
            principale.ComboBoxRadio.SelectedIndex = 0
            principale.ButtonCATconnect.PerformClick()
            Assert.True(spento())
            ' A user radio whose rigctld listens on another port than the one asked: the rigctld started ends.
            IO.File.WriteAllText(IO.Path.Combine(ProgramHost.CartellaDati, "listaradio.xml"), "<ArrayOfRadioUtente><RadioUtente><Nome>Hamlib Dummy</Nome><HamLib>--model=1 --port=4541 -v</HamLib></RadioUtente></ArrayOfRadioUtente>")
            principale.RadiosCATToolStripMenuItem.PerformClick()
            My.Forms.impRADIO.Close()
            principale.ComboBoxRadio.SelectedIndex = 2
            principale.ButtonCATconnect.PerformClick()
            Assert.True(spento())
            Assert.True(ProgramHost.Attendi(Function() Rigctld() = 0))
            ' Another program's rigctld already runs: the program says so and starts none.
            Process.Start(IO.Path.Combine("hamlib", "bin", "rigctld.exe"), "--port=4533")
            Assert.True(ProgramHost.Attendi(Function() Rigctld() = 1))
            Using messaggi As New ChiudiMessaggi
                principale.ComboBoxRadio.SelectedIndex = 1
                principale.ButtonCATconnect.PerformClick()
                Assert.Equal(1, messaggi.Chiusi)
            End Using
            Assert.True(spento())
        Finally
            Ripristina(principale)
            My.Settings.HamLibSlavePort = "4532"
        End Try
    End Sub

    <Fact>
    Public Sub HrdPresetAndHamlibSlave_ConnectToRigctld()
        Dim principale = ProgramHost.Principale()
        ' A radio list, even an empty one, puts the two presets in the toolbar's list.
        IO.File.WriteAllText(IO.Path.Combine(ProgramHost.CartellaDati, "listaradio.xml"), "<ArrayOfRadioUtente />")
        Try
            principale.RadiosCATToolStripMenuItem.PerformClick()
            Dim radio = My.Forms.impRADIO
            Using messaggi As New ChiudiMessaggi
                radio.ComboBoxHRDvCOM1.SelectedItem = "/dev/ttyS0"
                radio.ButtonHRDsave.PerformClick()
                radio.ButtonDefault.PerformClick()
                radio.TextBoxHamlibPort.Text = "4533"
                radio.ButtonHLslaveSave.PerformClick()
                Assert.Equal(2, messaggi.Chiusi)
            End Using
            radio.Close()
            Assert.Equal("/dev/ttyS0", My.Settings.HRDvCOM1)

            Connetti(principale, 1)
            principale.ButtonCATdisconnect.PerformClick()
            Assert.True(ProgramHost.Attendi(Function() Rigctld() = 0))

            ' The slave reaches a rigctld that another program runs on this machine, and starts none.
            Process.Start(IO.Path.Combine("hamlib", "bin", "rigctld.exe"), "--port=4533")
            Assert.True(ProgramHost.Attendi(Function() Rigctld() = 1))
            Threading.Thread.Sleep(500)
            Connetti(principale, 0)
            Assert.Equal(1, Rigctld())
        Finally
            Ripristina(principale)
            My.Settings.HRDvCOM1 = ""
            My.Settings.HamLibSlavePort = "4532"
        End Try
    End Sub

End Class
