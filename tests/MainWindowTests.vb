''' <summary>
''' The main window as its controls join it: the toolbar's Connect, the terminal and the spot lists.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub Connect_ShowsWhatTheServerSends()
        Dim principale = ProgramHost.Principale()
        Using cluster As New ClusterDiProva()
            cluster.Connetti(principale)
            cluster.Invia("Welcome to the test node")
            Assert.True(ProgramHost.Attendi(Function() principale.RichTextBoxTerminale.Text.Contains("Welcome to the test node")))
            Assert.Same(principale.TabPageTERMINALE, principale.TabControlMAIN.SelectedTab)
            Assert.True(principale.ButtonINVIA.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DxSpot_LandsInAllBandsAndCWLists()
        Dim principale = ProgramHost.Principale()
        Using cluster As New ClusterDiProva()
            cluster.Connetti(principale)
            cluster.Invia("DX de IK2ABC:    14025.0  JA1XYZ       CW 599 TNX                     1234Z")
            Assert.True(ProgramHost.Attendi(Function() principale.MyListViewCW.Items.Cast(Of ListViewItem).Any(Function(i) i.Text.Contains("JA1XYZ"))))
            Assert.Contains(principale.myListViewAllDX.Items.Cast(Of ListViewItem), Function(i) i.Text.StartsWith("DX de IK2ABC:    14025.0  JA1XYZ"))
            Assert.DoesNotContain(principale.MyListViewPH.Items.Cast(Of ListViewItem), Function(i) i.Text.Contains("JA1XYZ"))
            Assert.StartsWith("All bands and modes (", principale.TabPageAllbm.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OnlyThisBand_KeepsTheHoveredBandButton()
        Dim principale = ProgramHost.Principale()
        ' The mouse passing over a band button names the band that the tab menu then keeps alone.
        GetType(ToolStripItem).GetMethod("OnMouseEnter", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(principale.ToolStripButton17, {EventArgs.Empty})
        principale.OnlyThisBandToolStripMenuItem.PerformClick()
        Assert.True(My.Settings.custom17)
        Assert.False(My.Settings.custom20)
        Assert.Same(principale.TabPageCUSTOM, principale.TabControlSPOT.SelectedTab)
    End Sub

End Class
