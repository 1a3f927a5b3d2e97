''' <summary>
''' The MiniScreen, the General settings and the update window, opened from the main
''' window's menus.
''' </summary>
Public Class WindowsGeneralTests

    <Fact>
    Public Sub MiniScreen_ShowsClusterAndClockRemembersPlace()
        Dim principale = ProgramHost.Principale()
        ' The saved location is kept here and written back and saved at the end.
        Dim posto = My.Settings.MiniScreenLOC
        My.Settings.MiniScreenLOC = New Drawing.Point(40, 50)
        ' Opening the MiniScreen hides the main window and places the MiniScreen at the saved
        ' location.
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
            ' The title starts with this prefix once the clock has written it.
            Assert.True(ProgramHost.Attendi(Function() mini.Text.StartsWith("DX FIGHTER miniscreen - ")))
            ' Closing must store the moved location in MiniScreenLOC and show the main window
            ' again.
            mini.Location = New Drawing.Point(70, 80)
        Finally
            mini.Close()
        End Try
        Assert.True(principale.Visible)
        Assert.Equal(New Drawing.Point(70, 80), My.Settings.MiniScreenLOC)
        My.Settings.MiniScreenLOC = posto
        My.Settings.Save()
    End Sub

    ''' <summary>Sets the General window's fields as given and saves them.</summary>
    Private Sub SalvaGenerali(principale As Form1, utc As Boolean, dimensione As Integer, rtty As Integer)
        ' The General window is opened from the main menu on each call, and its save button
        ' applies the values.
        principale.GeneralToolStripMenuItem.PerformClick()
        My.Forms.impGENERALI.CheckBoxUTC.Checked = utc
        My.Forms.impGENERALI.NumericUpDownFontSize.Value = dimensione
        My.Forms.impGENERALI.NumericUpDownRTTY.Value = rtty
        My.Forms.impGENERALI.ButtonSalva.PerformClick()
    End Sub

    <Fact>
    Public Sub General_SavesFontSizeUtcAndRttyOffset()
        Dim principale = ProgramHost.Principale()
        ' The three values are kept as a tuple and restored in the Finally through the same
        ' window.
        Dim prima = (My.Settings.UTC, My.Settings.FontSize, My.Settings.RTTYtune)
        Try
            Using cluster As New ClusterDiProva
                cluster.Connetti(principale)
                ' The WWV line is sent before the font changes, so the check below shows that it
                ' keeps its colour.
                cluster.Invia("WWV de W1AW <18>:   SFI=150, A=5, K=1")
                Assert.True(ProgramHost.Attendi(Function() principale.RichTextBoxTerminale.Text.Contains("SFI=150")))
            End Using
            SalvaGenerali(principale, True, 15, -500)
            ' One font size applies to the terminal, the MiniScreen box and the CW list alike.
            Assert.Equal({15.0F, 15.0F, 15.0F}, {principale.RichTextBoxTerminale.Font.Size, My.Forms.MiniScreen.RichTextBox1.Font.Size, principale.MyListViewCW.Font.Size})
            ' The WWV line keeps its colour in the terminal and the MiniScreen (read by selecting it).
            Dim colore = Function(riquadro As RichTextBox)
                             ' Selecting the seven characters of the latest "SFI=150" exposes
                             ' their colour; moving the caret to the end afterwards leaves no
                             ' selection in the box.
                             riquadro.Select(riquadro.Text.LastIndexOf("SFI=150"), 7)
                             Dim argb = riquadro.SelectionColor.ToArgb()
                             riquadro.Select(riquadro.TextLength, 0)
                             Return argb
                         End Function
            Assert.Equal({Drawing.Color.HotPink.ToArgb(), Drawing.Color.HotPink.ToArgb()}, {colore(principale.RichTextBoxTerminale), colore(My.Forms.MiniScreen.RichTextBox1)})
            ' With UTC on, the main title must contain " UTC : " and the MiniScreen title must end
            ' in " UTC".
            Assert.True(ProgramHost.Attendi(Function() principale.Text.Contains(" UTC : ") And My.Forms.MiniScreen.Text.EndsWith(" UTC")))
            ' What was saved is what the next start reads.
            My.Settings.Reload()
            Assert.Equal((True, 15, -500), (My.Settings.UTC, My.Settings.FontSize, My.Settings.RTTYtune))
        Finally
            SalvaGenerali(principale, prima.Item1, prima.Item2, prima.Item3)
        End Try
        ' After restoring, the title must hold no " UTC" and the terminal must have its earlier
        ' font size.
        Assert.True(ProgramHost.Attendi(Function() Not principale.Text.Contains(" UTC")))
        Assert.Equal(CSng(prima.Item2), principale.RichTextBoxTerminale.Font.Size)
    End Sub

    <Fact>
    Public Sub Update_ShowsInstalledAndLastVersion()
        Dim principale = ProgramHost.Principale()
        ' The version file the update window reads; its earlier content is restored in the
        ' Finally, or the file is deleted if there was none.
        Dim fileVersione = IO.Path.Combine(ProgramHost.CartellaDati, "dxfc-version.txt")
        Dim prima = If(IO.File.Exists(fileVersione), IO.File.ReadAllText(fileVersione), Nothing)
        Try
            ' A download that failed leaves an empty file.
            For Each caso In {("DXFC last version is: 9.9.9.9" & vbCrLf, "9.9.9.9"), ("", "unknown remote version")}
                IO.File.WriteAllText(fileVersione, caso.Item1)
                principale.CheckForDXFIGHTERUpdateToolStripMenuItem.PerformClick()
                Dim aggiornamento = My.Forms.Aggiornamento
                ' The installed-version label must show the entry assembly's version.
                Assert.Equal({Reflection.Assembly.GetEntryAssembly().GetName().Version.ToString, caso.Item2},
                             {aggiornamento.LabelVersioneInstallata.Text, aggiornamento.LabelUltimaVersione.Text})
                aggiornamento.Close()
            Next
        Finally
            If prima Is Nothing Then IO.File.Delete(fileVersione) Else IO.File.WriteAllText(fileVersione, prima)
        End Try
    End Sub

End Class
