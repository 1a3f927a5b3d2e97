''' <summary>
''' The LOTW window with a report downloaded from a site on the loopback (SitoDiProva), and the LogBook window with
''' the log of the data folder.
''' </summary>
Public Class LotwLogBookTests

    ''' <summary>
    ''' Downloads the LOTW report through the LOTW window, the site answering as given, and checks the
    ''' outcome; returns the address asked. The report of the tests is put back afterwards.
    ''' </summary>
    Private Function ScaricaReport(risposta As String, verifica As Action, Optional stato As Integer = 200, Optional messaggiAttesi As Integer = 1) As String
        Dim principale = ProgramHost.Principale()
        Try
            Using sito As New SitoDiProva(risposta, stato), messaggi As New ChiudiMessaggi
                My.Settings.URLreportLOTW = sito.Indirizzo & "lotwuser/lotwreport.adi?"
                My.Forms.LOTW = Nothing
                principale.LOTWToolStripMenuItem.PerformClick()
                My.Forms.LOTW.TextBoxUser.Text = "IK0TST"
                My.Forms.LOTW.MaskedTextBox1.Text = "pa&ss"
                My.Forms.LOTW.ButtonDownloadReport.PerformClick()
                Assert.True(ProgramHost.Attendi(Function() messaggi.Chiusi = messaggiAttesi))
                verifica()
                Return sito.Richieste(0)
            End Using
        Finally
            My.Forms.LOTW.Close()
            IO.File.Copy(IO.Path.Combine(ProgramHost.CartellaTest, "data", "lotwreport.adi"), IO.Path.Combine(ProgramHost.CartellaDati, "lotwreport.adi"), True)
            ModuloDXCC.ElaboraDXCC()
        End Try
    End Function

    ''' <summary>
    ''' The report downloaded replaces the test report's Japan; its US, Alaska and Hawaii QSOs carry their
    ''' states, and Italy has a DATA QSO on 40 m and an IMAGE one on 20 m.
    ''' </summary>
    <Fact>
    Public Sub LotwReport_RightAccountReplacesReport_FillsAwardsAndPairsEachStateWithItsMode()
        Dim report = IO.File.ReadAllText(IO.Path.Combine(ProgramHost.CartellaTest, "data", "lotwwas.adi"))
        Dim indirizzo = ScaricaReport(report, Sub()
                                                  Dim finestra = My.Forms.LOTW
                                                  Assert.Equal(report, IO.File.ReadAllText(IO.Path.Combine(ProgramHost.CartellaDati, "lotwreport.adi")))
                                                  Assert.Equal("7", finestra.ListView2.Items(5).SubItems(1).Text)
                                                  ' A redraw through a mode box.
                                                  finestra.CheckBoxCW.Checked = False
                                                  finestra.CheckBoxCW.Checked = True
                                                  Assert.Equal({"AK - PHONE", "CA - CW", "CT - DATA", "CT - PHONE", "HI - CW"}, finestra.ListBox3play.Items.Cast(Of String))
                                                  Assert.Equal({"4", "4/50"}, {finestra.ListViewAwards.Items(0).SubItems(1).Text, finestra.ListViewAwards.Items(16).SubItems(1).Text})
                                                  finestra.ListBoxDIGI.SelectedItem = "ITALY"
                                                  Assert.Equal("Digital, confirmed in: 20M 40M", finestra.StatusLabelDXCC.Text)
                                              End Sub)
        Assert.Equal("/lotwuser/lotwreport.adi?login=IK0TST&password=pa%26ss&qso_query=1&qso_qslsince=1900-01-01&qso_qsldetail=yes", indirizzo)
    End Sub

    <Fact>
    Public Sub LotwReport_NoQslYet_IsKept()
        Dim vuoto = "ARRL Logbook of the World Status Report" & vbCrLf & "Generated at 2026-12-12 10:00:00" & vbCrLf & "<APP_LoTW_NUMREC:1>0" & vbCrLf & "<eoh>" & vbCrLf & "<APP_LoTW_EOF>" & vbCrLf
        ' Kept also when the window opens again and reads it first, with the earlier report's backup beside it.
        ScaricaReport(vuoto, Sub()
                                 My.Forms.LOTW.Close()
                                 My.Forms.LOTW = Nothing
                                 ProgramHost.Principale().LOTWToolStripMenuItem.PerformClick()
                                 Assert.Equal(vuoto, IO.File.ReadAllText(IO.Path.Combine(ProgramHost.CartellaDati, "lotwreport.adi")))
                             End Sub)
    End Sub

    <Fact>
    Public Sub LotwReport_WrongAccountKeepsReport()
        Dim prima = IO.File.ReadAllText(IO.Path.Combine(ProgramHost.CartellaTest, "data", "lotwreport.adi"))
        ScaricaReport("<html><body><p>Username/password incorrect</p></body></html>",
                      Sub()
                          Assert.Equal(prima, IO.File.ReadAllText(IO.Path.Combine(ProgramHost.CartellaDati, "lotwreport.adi")))
                          ' Its confirmations are read again.
                          Assert.Contains(ModuloDXCC.conferme, Function(q) q.entity = "JAPAN")
                      End Sub, messaggiAttesi:=2)
    End Sub

    <Fact>
    Public Sub LotwReport_FailedDownloadKeepsReportAndFreesTheWindow()
        Dim prima = IO.File.ReadAllText(IO.Path.Combine(ProgramHost.CartellaTest, "data", "lotwreport.adi"))
        ScaricaReport("Not found", Sub()
                                       Assert.Equal(prima, IO.File.ReadAllText(IO.Path.Combine(ProgramHost.CartellaDati, "lotwreport.adi")))
                                       Assert.True(My.Forms.LOTW.ToolStrip1.Enabled AndAlso My.Forms.LOTW.GroupBoxDXCC.Enabled)
                                   End Sub, 404)
    End Sub

    <Fact>
    Public Sub LogBook_ListsTheLogAtOpenAndAfterImport()
        Dim principale = ProgramHost.Principale()
        Dim registro = IO.Path.Combine(ProgramHost.CartellaDati, "logbook.adi")
        Dim importato = IO.Path.Combine(IO.Path.GetTempPath(), "importato.adi")
        IO.File.WriteAllText(registro, "<PROGRAMID:4>TEST <EOH>" & vbLf & "<CALL:5>K1ABC <BAND:3>20M <MODE:2>CW <DXCC:3>291 <COUNTRY:24>UNITED STATES OF AMERICA <EOR>" & vbLf)
        ' The last record in lower case, with a submode and the station's own entity behind its fields.
        IO.File.WriteAllText(importato, IO.File.ReadAllText(registro) & "<CALL:6>JA1XYZ <BAND:3>40M <MODE:3>SSB <DXCC:3>339 <COUNTRY:5>JAPAN <EOR>" & vbLf &
                             "<call:5>VK2AB <band:3>15M <mode:3>SSB <submode:3>USB <dxcc:3>150 <country:9>AUSTRALIA <my_dxcc:3>248 <my_country:5>ITALY <eor>" & vbLf)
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
            Assert.Equal({"AUSTRALIA", "JAPAN", "UNITED STATES OF AMERICA"}, finestra.ListBoxMIXED.Items.Cast(Of String))
            Assert.Equal({"AUSTRALIA", "JAPAN"}, finestra.ListBoxPH.Items.Cast(Of String))
            Assert.Equal("3", finestra.ListView2.Items(4).SubItems(1).Text)
            ' Reprocessed with the log as a data source: the count the welcome text gives.
            finestra.RadioButtonMIX.Checked = True
            finestra.Button1.PerformClick()
            Assert.Equal(3, ModuloDXCC.LOGBOOKcount)
            Assert.Contains(ModuloDXCC.conferme, Function(q) q.DXCCn = "150" And q.banda = "15M" And q.modo = "PHONE" And q.entity.StartsWith("AUSTRALIA"))
        Finally
            My.Forms.LogBook.Close()
            IO.File.Delete(registro)
            IO.File.Delete(importato)
            My.Settings.MIXadif = False
            My.Settings.Save()
            ModuloDXCC.ElaboraDXCC()
        End Try
    End Sub

End Class
