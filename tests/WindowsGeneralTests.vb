''' <summary>
''' The MiniScreen, the General settings, the About box and the update window, opened from the main
''' window's menus.
''' </summary>
Public Class WindowsGeneralTests

    <Fact>
    Public Sub MiniScreen_ShowsClusterAndClockRemembersPlace()
        Dim principale = ProgramHost.Principale()
        Dim posto = My.Settings.MiniScreenLOC
        My.Settings.MiniScreenLOC = New Drawing.Point(40, 50)
        principale.MiniScreenToolStripMenuItem.PerformClick()
        Dim mini = My.Forms.MiniScreen
        Try
            Assert.False(principale.Visible)
            Assert.Equal(New Drawing.Point(40, 50), mini.Location)
            Using cluster As New ClusterDiProva
                cluster.Connetti(principale)
                cluster.Invia("Welcome to the mini node")
                Assert.True(ProgramHost.Attendi(Function() mini.RichTextBox1.Text.Contains("Welcome to the mini node")))
            End Using
            Assert.True(ProgramHost.Attendi(Function() mini.Text.StartsWith("DX FIGHTER miniscreen - ")))
            mini.Location = New Drawing.Point(70, 80)
        Finally
            mini.Close()
        End Try
        Assert.True(principale.Visible)
        Assert.Equal(New Drawing.Point(70, 80), My.Settings.MiniScreenLOC)
        My.Settings.MiniScreenLOC = posto
        My.Settings.Save()
    End Sub

End Class
