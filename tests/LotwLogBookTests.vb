''' <summary>
''' The LOTW and LogBook windows, opened from the main menu, with the report and the log of the data folder.
''' </summary>
Public Class LotwLogBookTests

    <Fact>
    Public Sub LogBook_ListsTheLogAtOpenAndAfterImport()
        Dim principale = ProgramHost.Principale()
        Dim registro = IO.Path.Combine(ProgramHost.CartellaDati, "logbook.adi")
        Dim importato = IO.Path.Combine(IO.Path.GetTempPath(), "importato.adi")
        IO.File.WriteAllText(registro, "<PROGRAMID:4>TEST <EOH>" & vbLf & "<CALL:5>K1ABC <BAND:3>20M <MODE:2>CW <DXCC:3>291 <COUNTRY:24>UNITED STATES OF AMERICA <EOR>" & vbLf)
        IO.File.WriteAllText(importato, IO.File.ReadAllText(registro) & "<CALL:6>JA1XYZ <BAND:3>40M <MODE:3>SSB <DXCC:3>339 <COUNTRY:5>JAPAN <EOR>" & vbLf)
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
            Assert.Equal({"JAPAN", "UNITED STATES OF AMERICA"}, finestra.ListBoxMIXED.Items.Cast(Of String))
            Assert.Equal({"JAPAN"}, finestra.ListBoxPH.Items.Cast(Of String))
            Assert.Equal("2", finestra.ListView2.Items(4).SubItems(1).Text)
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
