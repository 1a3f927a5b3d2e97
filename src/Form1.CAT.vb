' Handles the main window's menus, tabs and buttons, and runs the CAT link that drives a radio
' through Hamlib's rigctld over TCP. ConnettiCAT passes the chosen radio's arguments to
' ConnessioneCAT, which enables TimerHAMLIB once connected. Each tick hands any rigctld reply to
' VisualizzaCAT and sends the next query. ImpostaFreq and SintonizzaSPOT write tune commands to
' the same NetStreamHL. DisconnettiCAT stops the timer before ending rigctld and closing the
' sockets. Other handlers open forms, place cluster commands in TextBoxCOMMAND for InvioComando,
' build the LoTW and DXCC summary, or switch sniper mode through the modalitàsniper flag.
Imports System.Net.Mail
Imports System.Drawing.Text
Imports System.Threading
Imports System.Net
Imports System.IO
Imports System.Resources
Imports System.Threading.Thread
Imports System.Net.Sockets
Imports System.Text
Imports System.Diagnostics.Process


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Link to rigctld. The polling timer checks ClientHL for pending bytes but reads and writes
    ''' through NetStreamHL, as the tune handlers do.
    ''' </summary>
    Public NetStreamHL As NetworkStream
    Public ListenerHL As TcpListener
    Public ClientHL As TcpClient

    ''' <summary>
    ''' Counters that are reset to zero, with the tab title restored, whenever the ANN - WWV tab is
    ''' entered or left.
    ''' </summary>
    Dim ANNur As Integer
    Dim WWVur As Integer

    ''' <summary>
    ''' Start of the online period, subtracted from Now in the system info box.
    ''' </summary>
    Public onlinetime As DateTime
    ''' <summary>
    ''' True while the window is hidden in sniper mode; SniperModeInOut reads it to choose between
    ''' leaving and entering.
    ''' </summary>
    Public modalitàsniper As Boolean

    Friend WithEvents TextBoxLOTWinfo1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLOTWinfo2 As System.Windows.Forms.TextBox
    Friend WithEvents PanelRADIO As System.Windows.Forms.Panel
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxQRG As System.Windows.Forms.TextBox
    Friend WithEvents CBmode As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVFOB As System.Windows.Forms.Label
    Friend WithEvents LabelVFOA As System.Windows.Forms.Label


    ''' <summary>
    ''' Fills two info lines for the typed callsign. The first joins the CercaLOTW result with
    ''' fields 1 to 5 of ElaboraNominativi. The second lists the modes and bands in which the same
    ''' DXCC entity is already confirmed.
    ''' </summary>
    Private Sub TextBoxLoTWsearch_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLoTWsearch.TextChanged

        ' Comparing Text with Nothing tests for an empty string, so clearing the box takes the
        ' Else branch and blanks both lines.
        If TextBoxLoTWsearch.Text <> Nothing Then

            Dim ris = CercaLOTW(TextBoxLoTWsearch.Text.Trim)
            ' ris is reused: first the CercaLOTW pair (flag, last upload date), then the
            ' ElaboraNominativi array.
            Dim UtenteLoTW As Boolean = ris(0)
            Dim DataLoTW As Date = ris(1)

            ris = ElaboraNominativi(TextBoxLoTWsearch.Text.Trim)
            Dim DXCC_Number As Integer = ris(5)

            ' An Integer compared with Nothing is compared with zero, so entity 0 counts as no
            ' match and the first line keeps its earlier text.
            If DXCC_Number <> Nothing Then

                If UtenteLoTW = True Then
                    TextBoxLOTWinfo1.Text = "LOTW user, last upload " & DataLoTW & " > " & ris(1).trim & " - Continent: " & ris(2).trim & " - ITU zone: " & ris(3).trim & " - CQ zone: " & ris(4).trim & " - DXCC: " & ris(5).trim
                Else
                    TextBoxLOTWinfo1.Text = ris(1).trim & " - Continent: " & ris(2).trim & " - ITU zone: " & ris(3).trim & " - CQ zone: " & ris(4).trim & " - DXCC: " & ris(5).trim
                End If

            End If

            Dim TestoConf As String = Nothing
            Dim TestoBanCon As String = Nothing
            Dim ListaBande As New List(Of String)
            Dim ListaModi As New List(Of String)
            If DXCC_Number <> Nothing Then

                ' Gathers distinct bands and modes from each confirmation whose entity number,
                ' read with Val, equals this one. Val turns non-numeric text into 0.
                For Each SINGLEQSL As QSL In conferme
                    If Val(SINGLEQSL.DXCCn) = DXCC_Number Then

                        If ListaBande.Contains(SINGLEQSL.banda) = False Then
                            ListaBande.Add(SINGLEQSL.banda)
                        End If
                        If ListaModi.Contains(SINGLEQSL.modo) = False Then
                            ListaModi.Add(SINGLEQSL.modo)
                        End If
                    End If
                Next

                ' Sorting is by string, not by band size, so "160M" sorts before "20M".
                ListaBande.Sort()
                ListaModi.Sort()

                ' Count <> Nothing means the count is not zero. Each mode keeps its trailing " - "
                ' so the band list can follow directly.
                If ListaModi.Count <> Nothing Then
                    For Each MODO As String In ListaModi
                        TestoConf = TestoConf & MODO & " - "
                    Next
                    TestoConf = "Confirmed in: " & TestoConf
                End If

                If ListaBande.Count <> Nothing Then
                    For Each BANDA As String In ListaBande
                        TestoBanCon = TestoBanCon & BANDA & " - "
                    Next
                    ' Removes the last two characters: "20M - 40M - " becomes "20M - 40M ". The
                    ' second line then reads like "Confirmed in: CW - FT8 - 20M - 40M ".
                    TestoBanCon = TestoBanCon.Remove(TestoBanCon.Length - 2)
                Else
                    ' No confirmation matched, so no modes were found and TestoConf stays Nothing;
                    ' the line shows only "NEW ONE!".
                    TestoBanCon = "NEW ONE!"
                End If

            Else
                ' Unknown entity: both parts are Nothing, so the second line is emptied.
                TestoConf = Nothing
            End If

            TextBoxLOTWinfo2.Text = TestoConf & TestoBanCon

        Else
            TextBoxLOTWinfo1.Text = Nothing
            TextBoxLOTWinfo2.Text = Nothing
        End If

    End Sub


    Private Sub ButtonSHANN_Click(sender As Object, e As EventArgs) Handles ButtonSHANN.Click
        ' The command reaches InvioComando by being placed in the command box first.
        TextBoxCOMMAND.Text = "show/announce"
        InvioComando(sender, e)
    End Sub


    Private Sub ButtonTALK_Click(sender As Object, e As EventArgs) _
                                                   Handles ButtonTALK.Click, ToolStripTextBox1.Click
        sendTALK.Show()
        sendTALK.BringToFront()
    End Sub

    Private Sub INVIOAUTOMATICOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles INVIOAUTOMATICOToolStripMenuItem.Click
        AutoSEND.Show()
    End Sub

    Private Sub TabPageANN_Enter(sender As Object, e As EventArgs) Handles TabPageANN.Enter, TabPageANN.Leave
        ' Runs on both Enter and Leave, so the counters also restart when the tab is left.
        ANNur = 0
        WWVur = 0
        TabPageANN.Text = "ANN - WWV"
    End Sub


    Private Sub AlarmsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AlarmsToolStripMenuItem.Click, ToolStripButtonAllerts.Click
        impALLARMI.Show()
        impALLARMI.BringToFront()
    End Sub

    Private Sub RadiosCATToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RadiosCATToolStripMenuItem.Click
        impRADIO.Show()

    End Sub

    Private Sub SystemInfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SystemInfoToolStripMenuItem.Click
        Dim adesso = Now
        Dim tempoOnline As TimeSpan = adesso.Subtract(onlinetime)
        Dim ipofpc As String = Nothing
        Dim info As IPHostEntry = Nothing
        info = Dns.GetHostEntry(Dns.GetHostName)
        ipofpc = info.AddressList.GetValue(0).ToString

        ' Online state is judged by whether the send button is enabled. Int truncates minutes, so
        ' 90.8 minutes shows as 90.
        If ButtonINVIA.Enabled = True Then
            If linguaggio = "ita" Then
                MsgBox("ON-LINE" & vbCrLf & "Connesso dalle: " & Format(onlinetime, "HH:mm") & vbCrLf & "Tempo Online: " & Int(tempoOnline.TotalMinutes) & " min." & vbCrLf & "SPOT ricevuti: " & ListaSPOT.Count.ToString, MsgBoxStyle.Information)
            Else
                MsgBox("ON-LINE" & vbCrLf & "Connected at: " & Format(onlinetime, "HH:mm") & vbCrLf & "Online time: " & Int(tempoOnline.TotalMinutes) & " min." & vbCrLf & "Total SPOT: " & ListaSPOT.Count.ToString, MsgBoxStyle.Information)
            End If
        Else
            MsgBox("OFF-LINE", MsgBoxStyle.Information)

        End If


    End Sub

    Private Sub LBIgnoreCall_Click(sender As Object, e As EventArgs) Handles LBIgnoreCall.Click
        ' Adds the selected callsign only when it is absent, so repeated clicks leave one entry.
        If My.Settings.FilterCALL.Contains(LVcallsign) = False Then
            My.Settings.FilterCALL.Add(LVcallsign)
        End If

    End Sub

    Private Sub LBIgnoreCountry_Click(sender As Object, e As EventArgs) Handles LBIgnoreCountry.Click

        ' Same duplicate check as for callsigns, applied to the selected country.
        If My.Settings.FilterCountry.Contains(LVentita) = False Then
            My.Settings.FilterCountry.Add(LVentita)
        End If

    End Sub

    Private Sub CustomBandModeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CustomBandModeToolStripMenuItem.Click, SelectBandsModesToolStripMenuItem.Click
        impCUSTOM.Show()
        impCUSTOM.BringToFront()
    End Sub

    ''' <summary>
    ''' Owner-draws each tab caption centred in its tab rectangle. The selected tab gets a gray fill
    ''' and red text; the others get the default background and their own fore colour.
    ''' </summary>
    Private Sub TabControlCustom_DrawItem(sender As Object, e As DrawItemEventArgs) Handles TabControlCustom.DrawItem
        Dim gr As Graphics = e.Graphics
        Dim tp As TabPage = TabControlCustom.TabPages(e.Index)
        Dim br As Brush
        Dim TheBounds As Rectangle = TabControlCustom.GetTabRect(e.Index)

        ' The equality holds only when State is exactly Selected; a state that combines Selected
        ' with other flags takes the Else branch.
        If e.State = DrawItemState.Selected Then
            br = New SolidBrush(Color.Red)
            gr.FillRectangle(Brushes.Gray, e.Bounds)
        Else
            br = New System.Drawing.SolidBrush(e.ForeColor)
            e.DrawBackground()
        End If

        Dim f As New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Pixel)
        Dim sf As New StringFormat
        With sf
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
        End With

        gr.DrawString(tp.Text, f, br, TheBounds, sf)
        ' Each repaint makes its own brush, font and format, so each is released here.
        br.Dispose()
        f.Dispose()
        sf.Dispose()


    End Sub

    ''' <summary>
    ''' Same drawing as TabControlCustom_DrawItem, applied to TabControlALL.
    ''' </summary>
    Private Sub TabControlALL_DrawItem(sender As Object, e As DrawItemEventArgs) Handles TabControlALL.DrawItem
        Dim gr As Graphics = e.Graphics
        Dim tp As TabPage = TabControlALL.TabPages(e.Index)
        Dim br As Brush
        Dim TheBounds As Rectangle = TabControlALL.GetTabRect(e.Index)

        If e.State = DrawItemState.Selected Then
            br = New SolidBrush(Color.Red)
            gr.FillRectangle(Brushes.Gray, e.Bounds)
        Else
            br = New System.Drawing.SolidBrush(e.ForeColor)
            e.DrawBackground()
        End If

        Dim f As New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Pixel)
        Dim sf As New StringFormat
        With sf
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
        End With

        gr.DrawString(tp.Text, f, br, TheBounds, sf)
        ' Each repaint makes its own brush, font and format, so each is released here.
        br.Dispose()
        f.Dispose()
        sf.Dispose()

    End Sub

    Private Sub CommandToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CommandToolStripMenuItem.Click
        clusterCommmands.Show()
        clusterCommmands.BringToFront()
    End Sub

    Private Sub LBCopy_Click(sender As Object, e As EventArgs) Handles LBCopy.Click

        ' Clipboard.SetText rejects an empty string, hence the check; the LoTW copy button below
        ' uses the same guard.
        If LVcallsign <> Nothing Then
            Clipboard.SetText(LVcallsign)
        End If

    End Sub

    Private Sub ButtonLOTWCopy_Click(sender As Object, e As EventArgs) Handles ButtonLOTWCopy.Click

        If TextBoxLoTWsearch.Text <> Nothing Then
            Clipboard.SetText(TextBoxLoTWsearch.Text)
        End If

    End Sub


    Private Sub PrimoPiano_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxPrimoPiano.CheckedChanged
        Me.TopMost = CheckBoxPrimoPiano.Checked
    End Sub

    ''' <summary>
    ''' One poll cycle: reply first, then request. Each request's answer is therefore read on the
    ''' following tick. It relies on ClientHL and NetStreamHL being live, which holds while
    ''' ConnessioneCAT keeps the timer enabled.
    ''' </summary>
    Private Sub TimerHAMLIB_Tick(sender As Object, e As EventArgs) Handles TimerHAMLIB.Tick

        ' Available is the number of bytes already buffered, so the array is sized to take exactly
        ' what has arrived without waiting.
        If ClientHL.Available > 0 Then
            Dim byts(ClientHL.Available - 1) As Byte
            NetStreamHL.Read(byts, 0, byts.Length)
            Dim TESTOreale As String = Encoding.UTF8.GetString(byts)

            VisualizzaCAT(TESTOreale)
        End If

        ' Sent on every tick, whether or not a reply came, so the radio is queried at the timer's
        ' rate.
        Dim bArray As Byte() = System.Text.Encoding.UTF8.GetBytes("-f-m-v-t" & vbCrLf)
        NetStreamHL.Write(bArray, 0, bArray.Length)

    End Sub

#Region "CAT"

    ''' <summary>
    ''' Index 0 connects to the rigctld already running at the HAMLIB slave address, without starting one.
    ''' Index 1 is a fixed preset: model 214 on the serial port from the HRDvCOM1 setting, at 9600
    ''' baud, with the daemon on port 4532. Index 2 and above maps to ListaRadioUtente(index - 2),
    ''' so user radios follow two fixed entries.
    ''' </summary>
    Private Sub ConnettiCAT(sender As Object, e As EventArgs) Handles ButtonCATconnect.Click

        Dim choose As Integer = ComboBoxRadio.SelectedIndex


        ' SelectedIndex is -1 when nothing is chosen; no connection is tried.
        If choose = -1 Then
            MsgBox("Please select a radio!")
        Else
            If choose = 0 Then
                ' Only this choice passes Nothing as arguments plus the slave address and port, so
                ' nothing is launched.
                ConnessioneCAT(Nothing, My.Settings.HamLibSlaveIP, My.Settings.HamLibSlavePort)
            ElseIf choose = 1 Then
                Dim argomento As String = "--model=214 --rig-file=" & My.Settings.HRDvCOM1 & " --serial-speed=9600 --port=4532 --set-conf=stop_bits=1,dtr_state=ON,rts_state=ON -v"
                ConnessioneCAT(argomento)
            ElseIf choose >= 2 Then
                Dim argomento As String = ListaRadioUtente.Item(ComboBoxRadio.SelectedIndex - 2).HamLib
                ConnessioneCAT(argomento)
            End If

            ' ConnessioneCAT starts the polling timer only once it has connected.
            If TimerHAMLIB.Enabled Then
                ButtonCATconnect.Enabled = False
                ButtonCATdisconnect.Enabled = True
                PanelRADIO.Enabled = True
                TuneVFOAToolStrip.Enabled = True
                TuneVFOBToolStripMenuItem.Enabled = True
                GroupBox12.Enabled = True
            End If
        End If

    End Sub

    Private Sub DisconnettiCAT(sender As Object, e As EventArgs) Handles ButtonCATdisconnect.Click
        ' The timer is stopped first so no tick writes to the stream while the sockets are
        ' closing.
        TimerHAMLIB.Enabled = False

        ' Every process named rigctld is ended, whichever program started it.
        Dim ListaProcessi As Process() = Process.GetProcessesByName("rigctld")

        For Each pr As Process In ListaProcessi

            ' Under Mono CloseMainWindow already ends a process with no window, and Kill would then throw.
            If Not pr.CloseMainWindow() Then pr.Kill()
        Next


        ' ClientHL is Nothing when no connection was made; the exception is ignored so the
        ' listener and UI reset below still run.
        Try
            ClientHL.Client.Close()
            ClientHL.Close()
            ClientHL = Nothing

        Catch ex As Exception

        End Try

        If ListenerHL IsNot Nothing Then
            ListenerHL.Server.Close()
            ListenerHL = Nothing
        End If


        ' Returns the controls and the VFO labels to their offline state, matching the set that
        ' ConnettiCAT enables.
        ButtonCATconnect.Enabled = True
        ButtonCATdisconnect.Enabled = False
        TuneVFOAToolStrip.Enabled = False
        TuneVFOBToolStripMenuItem.Enabled = False
        StatusLabelRadio.Text = "..."
        LabelVFOA.Text = "000.000,000"
        LabelVFOB.Text = "000.000,000"
        StatusLabelRadio.Enabled = False
        PanelRADIO.Enabled = False
        GroupBox12.Enabled = False


    End Sub
#End Region

    Private Sub FiltersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectCallToIgnoreToolStripMenuItem.Click, FiltersToolStripMenuItem.Click
        impFILTRI.Show()
        impFILTRI.BringToFront()
    End Sub

    Private Sub CONTROLLO_AGGIORNAMENTI(sender As Object, e As EventArgs) Handles CheckForDXFIGHTERUpdateToolStripMenuItem.Click

        ' Restores the menu caption in the chosen language, and the colours below go back to black
        ' before the update form opens.
        If linguaggio = "ita" Then
            CheckForDXFIGHTERUpdateToolStripMenuItem.Text = "Controlla aggiornamenti"
        Else
            CheckForDXFIGHTERUpdateToolStripMenuItem.Text = "Check for DX FIGHTER update"
        End If

        SettingsToolStripMenuItem.ForeColor = Color.Black
        UpdateToolStripMenuItem.ForeColor = Color.Black
        CheckForDXFIGHTERUpdateToolStripMenuItem.ForeColor = Color.Black

        Aggiornamento.Show()
        Aggiornamento.BringToFront()
    End Sub

    Private Sub TextBoxHOSTPORT_TextChanged(sender As Object, e As EventArgs) Handles TextBoxHOST.TextChanged, TextBoxPORT.TextChanged
        ' Empty fields turn light yellow; a port that is not numeric turns red.
        If TextBoxHOST.Text = Nothing Then
            TextBoxHOST.BackColor = Color.LightYellow
        Else
            TextBoxHOST.BackColor = Color.White
        End If

        If TextBoxPORT.Text = Nothing Then
            TextBoxPORT.BackColor = Color.LightYellow
        Else
            If IsNumeric(TextBoxPORT.Text) = True Then
                TextBoxPORT.BackColor = Color.White
            Else
                TextBoxPORT.BackColor = Color.Red

            End If
        End If
    End Sub

    Private Sub StatisticForEntitiesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StatisticForEntitiesToolStripMenuItem.Click
        statisticheEntità.Show()
        statisticheEntità.BringToFront()
    End Sub

    Private Sub StatisticForBandToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StatisticForBandToolStripMenuItem.Click
        statisticheBANDA.Show()
        statisticheBANDA.BringToFront()
    End Sub

    ''' <summary>
    ''' Sends one set command for the VFO named by the button's Tag. The QRG box holds kHz with
    ''' either separator and is turned into Hz keeping one decimal: "14074.5" gives "14074,5", then
    ''' "14074,50", then "14074,5" + "00", and finally 14074500.
    ''' </summary>
    Private Sub ImpostaFreq(sender As Object, e As EventArgs) Handles ButtonSETa.Click, ButtonSETb.Click
        If IsNumeric(TextBoxQRG.Text) Then
            ' With no mode chosen, the first press only opens the list; the user picks a mode and
            ' presses again.
            If CBmode.SelectedIndex = -1 Then
                If CBmode.DroppedDown = False Then
                    CBmode.DroppedDown = True
                    Exit Sub
                End If

            End If

            Dim mode As String = " -M " & CBmode.SelectedItem & " 0"
            ' The clicked button's Tag, read late-bound, supplies the VFO letter, so one handler
            ' serves both SET buttons.
            Dim vfo As String = "-V VFO" & sender.tag
            Dim qrg1 As String = TextBoxQRG.Text.Replace(".", ",")
            If qrg1.Contains(",") Then
                ' The added "0" guarantees a digit after the separator: "14074," becomes
                ' "14074,0", and so 14074000. "14074,56" loses its second decimal.
                qrg1 = qrg1 & "0"
                qrg1 = qrg1.Remove(qrg1.IndexOf(",") + 2) & "00"
            Else
                ' A whole kHz value needs three zeros: "7050" becomes 7050000.
                qrg1 = qrg1 & "000"
            End If

            Dim qrg As String = " -F " & qrg1.Replace(",", "")
            Dim bArray As Byte() = System.Text.Encoding.UTF8.GetBytes(vfo & qrg & mode & vbCrLf)
            NetStreamHL.Write(bArray, 0, bArray.Length)

        End If

    End Sub

    Private Sub MiniScreenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MiniScreenToolStripMenuItem.Click
        ' The mini screen replaces the main window, and the tray icon stays visible so the main
        ' window can be restored.
        MiniScreen.Show()
        Me.Hide()
        NotifyIcon1.Visible = True
        MiniScreen.BringToFront()
    End Sub


    Private Sub SniperModeEnter(sender As Object, e As EventArgs) Handles SniperModeToolStripMenuItem.Click
        ' The flag is set before hiding so that SniperModeInOut later knows to restore the window.
        modalitàsniper = True
        Me.Hide()

        Dim message As String

        If linguaggio = "ita" Then
            message = "Continua ad usare il tuo computer, quando arriverà uno SPOT che hai impostato come allerta, comparirà una notifica." & vbCrLf & "Fai doppio click per torare in modalità normale."
            ModeToolStripMenuItem.Text = "Torna in modalità normale"
        Else
            message = "Continue to use your computer, when it will arrive a SPOT that you set as alert, you will be notified." & vbCrLf & "Double-click to return to normal mode."
            ModeToolStripMenuItem.Text = "Resume"
        End If

        NotifyIcon1.BalloonTipText = message
        NotifyIcon1.ShowBalloonTip(25)
    End Sub

    Private Sub StatisticForDXCCPriorityToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StatisticForDXCCPriorityToolStripMenuItem.Click
        statisticheDXCC.Show()
        statisticheDXCC.BringToFront()
    End Sub

    Private Sub SniperModeInOut(sender As Object, e As EventArgs) Handles ModeToolStripMenuItem.Click, NotifyIcon1.DoubleClick

        ' Both the menu item and a tray double-click toggle. Entering goes through PerformClick,
        ' so SniperModeEnter is the only entry path.
        Select Case modalitàsniper
            Case True
                modalitàsniper = False
                Me.Show()
                Me.BringToFront()

            Case False
                SniperModeToolStripMenuItem.PerformClick()
        End Select

    End Sub

    Private Sub DonationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DonationToolStripMenuItem.Click
        ' The UI language picks which page opens.
        If linguaggio = "ita" Then
            ApriIndirizzo("http://www.author-site.example/donazioni.html")
        Else
            ApriIndirizzo("http://www.author-site.example/eng/donations.html")
        End If
    End Sub

    Private Sub CercaNelTerminale(sender As Object, e As EventArgs) Handles SearchInTerminalToolStripMenuItem.Click
        ' Cancel returns an empty string.
        Dim leStringhedacercare As String = InputBox("Text to search", "Enter text to be found")

        Dim inizio_parola = InStr(RichTextBoxTerminale.Text, leStringhedacercare) 'ricaviamo inizio posizione nel testo della parola da evidenziare
        ' InStr is 1-based and returns 0 when the text is absent, and 0 equals Nothing here.
        ' SelectionStart subtracts one because it is 0-based.
        If inizio_parola <> Nothing Then
            RichTextBoxTerminale.Focus() 'diamo il focus
            RichTextBoxTerminale.SelectionStart = inizio_parola - 1 'posizioniamo il puntatore nella posizione corretta
            RichTextBoxTerminale.SelectionLength = Len(leStringhedacercare) 'evidenziamo la parola del lunghezza corretta
        Else
            MsgBox("Text not found.")
        End If
        ' Switches to the terminal tab whether or not the text was found.
        TabControlMAIN.SelectedTab = TabPageTERMINALE

    End Sub

    Private Sub ToolStripButtonClearQuery_Click(sender As Object, e As EventArgs) Handles ToolStripButtonClearQuery.Click
        ListViewQUERY.Items.Clear()
        ' Clearing the list also drops any suffix from the tab title.
        TabPageQUERY.Text = "QUERY"
    End Sub

    Private Sub ToolStripButtonShowDXin_Click(sender As Object, e As EventArgs) Handles ToolStripButtonShowDXin.Click

        ' Nothing is sent until a value is chosen in the combo box.
        If ToolStripComboBoxSHDX.SelectedItem <> Nothing Then
            TextBoxCOMMAND.Text = "SH/DX " & ToolStripComboBoxSHDX.SelectedItem
            InvioComando(sender, e)
        End If
    End Sub

    Private Sub ShowHistoricalOfSpottedEntitiesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowHistoricalOfSpottedEntitiesToolStripMenuItem.Click
        storico.Show()
        storico.BringToFront()
    End Sub

    Private Sub AvviaURLdaANNunci(sender As Object, e As LinkClickedEventArgs) Handles RichTextBoxANN.LinkClicked
        Dim sURL As String = e.LinkText
        If sURL.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse sURL.StartsWith("https://", StringComparison.OrdinalIgnoreCase) OrElse sURL.StartsWith("www.", StringComparison.OrdinalIgnoreCase) Then
            ApriIndirizzo(sURL)
        End If

    End Sub

    ''' <summary>
    ''' The sender's text is parsed, so the menu item must read like "Tune VFO-A: 14074,5 kHz FT8",
    ''' with the culture's decimal separator and "kHz " in it. The part up to one digit after it becomes Hz:
    ''' "14074,5" gives 14074500. Further decimals are dropped. The mode is the word after "kHz "; a
    ''' spot in a digital segment (ModoRTTY) is tuned moved by the RTTY offset (RTTYtune, in Hz).
    ''' </summary>
    Private Sub SintonizzaSPOT(sender As Object, e As EventArgs) Handles TuneVFOAToolStrip.Click, TuneVFOBToolStripMenuItem.Click

        ' Starts as a bare line break, which is what gets written if the Tag is neither "A" nor
        ' "B".
        Dim bArray As Byte() = System.Text.Encoding.UTF8.GetBytes(vbCrLf)
        Dim caratteri_frequenza As String = sender.ToString
        Dim caratteri_modo As String = sender.ToString


        ' InStr gives the separator's 1-based position, so Remove(pos + 1) keeps the separator and
        ' one digit. For "Tune VFO-A: 14074,5 kHz FT8" the comma is at 18, leaving "Tune VFO-A:
        ' 14074,5". That becomes "Tune VFO-A: 14074500", and the prefix is dropped per VFO below.
        Dim pos = InStr(caratteri_frequenza, Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        caratteri_frequenza = caratteri_frequenza.Remove(pos + 1)
        caratteri_frequenza = caratteri_frequenza.Replace(Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, "") & "00"

        pos = InStr(caratteri_modo, "kHz ")
        ' The 1-based InStr plus 3, used as a 0-based index, lands just after "kHz ". The first
        ' word there becomes the mode, then " 0" is appended, as in "FT8 0".
        caratteri_modo = caratteri_modo.Substring(pos + 3).Split(" "c)(0) & " 0"

        Select Case sender.tag

            Case "A"
                caratteri_frequenza = caratteri_frequenza.Replace("Tune VFO-A: ", "")
                ' The offset is added in Hz after conversion: 14080000 with an RTTYtune of 170
                ' gives 14080170.
                If ModoRTTY Then caratteri_frequenza = CStr(CLng(caratteri_frequenza) + My.Settings.RTTYtune)
                bArray = System.Text.Encoding.UTF8.GetBytes("-V VFOA -F " & caratteri_frequenza & " -M " & caratteri_modo & vbCrLf)
            Case "B"
                caratteri_frequenza = caratteri_frequenza.Replace("Tune VFO-B: ", "")
                If ModoRTTY Then caratteri_frequenza = CStr(CLng(caratteri_frequenza) + My.Settings.RTTYtune)
                bArray = System.Text.Encoding.UTF8.GetBytes("-V VFOB" & " -F " & caratteri_frequenza & " -M " & caratteri_modo & vbCrLf)
        End Select

        NetStreamHL.Write(bArray, 0, bArray.Length)

    End Sub

End Class
