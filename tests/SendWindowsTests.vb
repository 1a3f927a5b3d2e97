''' <summary>
''' The windows that send a spot, an announcement, a SH/STA and a TALK, and the auto-send with its timers, opened from
''' the main window's buttons and menu once the user has logged in.
''' </summary>
Public Class SendWindowsTests

    ''' <summary>Connects and sends the callsign, as a user logs in: that enables the send buttons.</summary>
    Private Shared Function Collegato(cluster As ClusterDiProva) As Form1
        ' Every test gets the same shared main window, now connected to this cluster.
        Dim principale = ProgramHost.Principale()
        cluster.Connetti(principale)
        principale.ButtonINVIA.PerformClick()
        Return principale
    End Function

    <Fact>
    Public Sub SendSPOT_SendsDxLine_OnlyWithCallAndFrequency()
        Using cluster As New ClusterDiProva()
            Dim principale = Collegato(cluster)
            principale.ButtonSPOT.PerformClick()
            Dim finestra = My.Forms.SendSPOT
            finestra.TextBoxCALL.Text = "JA1XYZ"
            ' Send stays disabled until both call and frequency are filled in.
            Assert.False(finestra.ButtonINVIA.Enabled)
            finestra.TextBoxFREQ.Text = "14025"
            Assert.True(finestra.ButtonINVIA.Enabled)
            ' A call made only of a space counts as empty, so the button is disabled again.
            finestra.TextBoxCALL.Text = " "
            Assert.False(finestra.ButtonINVIA.Enabled)
            finestra.TextBoxCALL.Text = "JA1XYZ"
            finestra.TextBoxCOMMENTO.Text = "CW up 2"
            finestra.ButtonINVIA.PerformClick()
            ' The sent line is DX, frequency, call and comment, separated by single spaces.
            Assert.True(cluster.Ricevuta("DX 14025 JA1XYZ CW up 2"))
            Assert.False(finestra.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ShowCALL_SendsShowStation()
        Using cluster As New ClusterDiProva()
            Dim principale = Collegato(cluster)
            principale.ButtonSHSTA.PerformClick()
            My.Forms.ShowCALL.TextBoxCALL.Text = "JA1XYZ"
            My.Forms.ShowCALL.ButtonINVIA.PerformClick()
            Assert.True(cluster.Ricevuta("show/sta JA1XYZ"))
        End Using
    End Sub

    <Fact>
    Public Sub SendANN_SendsAnnounce_FullWhenTicked()
        Using cluster As New ClusterDiProva()
            Dim principale = Collegato(cluster)
            ' One pass with the box unticked and one with it ticked; each pass reopens the window
            ' from the main button.
            For Each tutti In {False, True}
                principale.ButtonAnnounce.PerformClick()
                My.Forms.sendANN.TextBox1.Text = "QRV 20m"
                My.Forms.sendANN.CheckBox1.Checked = tutti
                My.Forms.sendANN.ButtonINVIA.PerformClick()
            Next
            Assert.True(cluster.Ricevuta("ANNOUNCE QRV 20m"))
            ' Unticked sends ANNOUNCE, ticked sends ANNOUNCE/FULL, each followed by the same text.
            Assert.True(cluster.Ricevuta("ANNOUNCE/FULL QRV 20m"))
        End Using
    End Sub

    <Fact>
    Public Sub SendTALK_SendsTalkToTheCall()
        Using cluster As New ClusterDiProva()
            Dim principale = Collegato(cluster)
            principale.ButtonTALK.PerformClick()
            My.Forms.sendTALK.TextBoxCALL.Text = "IK2ABC"
            My.Forms.sendTALK.TextBox1.Text = "hello Marco"
            My.Forms.sendTALK.ButtonINVIA.PerformClick()
            Assert.True(cluster.Ricevuta("TALK IK2ABC hello Marco"))
        End Using
    End Sub

    <Fact>
    Public Sub AutoSEND_RepeatsSpotAndAnnouncement_UntilStoppedOrBye()
        Using cluster As New ClusterDiProva()
            Dim principale = Collegato(cluster)
            principale.INVIOAUTOMATICOToolStripMenuItem.PerformClick()
            Dim finestra = My.Forms.AutoSEND
            finestra.TextBoxCALL.Text = "JA1XYZ"
            finestra.TextBoxFREQ.Text = "14025"
            finestra.NumericUpDownSPOT.Value = 2
            finestra.ButtonSPOT.PerformClick()
            finestra.TextBoxANN.Text = "QRV 20m"
            finestra.ButtonANN.PerformClick()
            ' Worked number: 2 minutes on NumericUpDownSPOT gives 2 × 60000 = 120000 ms for the
            ' spot timer.
            Assert.Equal(120000, principale.TimerAutoSPOT.Interval)
            Assert.Equal("Stop", finestra.ButtonSPOT.Text)
            ' Minutes are long for a test: the running timers are made quick.
            principale.TimerAutoSPOT.Interval = 100
            principale.TimerAutoANN.Interval = 100
            ' Wait until each timer has fired at least twice at the short interval.
            Assert.True(ProgramHost.Attendi(Function() principale.autoSPOTcount >= 2 AndAlso principale.autoANNcount >= 2))
            Assert.True(cluster.Ricevuta("DX 14025 JA1XYZ"))
            Assert.True(cluster.Ricevuta("ANNOUNCE QRV 20m"))
            ' The status label shows the number of spots sent so far.
            Assert.Equal("Auto SPOT: " & principale.autoSPOTcount & " sent", principale.StatusAutoSPOT.Text)
            ' A second click on ButtonSPOT, now "Stop", stops only the spot timer; the
            ' announcement timer keeps running.
            finestra.ButtonSPOT.PerformClick()
            Assert.False(principale.TimerAutoSPOT.Enabled)
            Assert.True(principale.TimerAutoANN.Enabled)
            ' BYE stops the announcement timer and disables its status label.
            principale.ButtonBYE.PerformClick()
            Assert.False(principale.TimerAutoANN.Enabled)
            Assert.False(principale.StatusAutoANN.Enabled)
            ' The window still shows "Stop" for the timer BYE stopped: the click must not start it again.
            finestra.ButtonANN.PerformClick()
            Assert.False(principale.TimerAutoANN.Enabled)
            Assert.Equal("Start", finestra.ButtonANN.Text)
            finestra.Close()
        End Using
    End Sub

End Class
