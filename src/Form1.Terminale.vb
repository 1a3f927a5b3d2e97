' Form1's terminal side reads the server through a chain of asynchronous reads, whose text reaches
' DisplayResult on the UI thread, and sends commands through SendMessage, each ended with CRLF.
' InvioComando is the single send path. The Enter key, the fixed-command buttons and both
' auto-send timers fill TextBoxCOMMAND and call it, and BYE reaches it through the Send button's
' click; it echoes, records history in lastcommand and logs each command. The command box is
' recoloured by regular expressions over its visible lines on each change, and Up walks the
' history through indicecomandi. Form1_Load seeds the roaming data folder, applies settings and
' restores saved lists before starting the Orologio timer.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Callback for each asynchronous read. It handles one read, then starts the next on the same
    ''' stream, so the chain keeps itself running until a read returns no bytes or BeginRead throws.
    ''' </summary>
    Private Sub doRead(ByVal ar As IAsyncResult)
        Dim received As Integer
        Try
            ' If EndRead fails, received stays 0 and nothing is displayed. A read ends on the stream
            ' it was started on, its state, and not on a later connection's.
            received = DirectCast(ar.AsyncState, NetworkStream).EndRead(ar)
        Catch RE As Exception
        End Try
        ' No bytes: the connection is closed (as an earlier one is at a reconnection), so the loop
        ' ends here rather than re-arming at once and forever.
        If received = 0 Then Exit Sub
        If received > 0 Then
            ' Only the bytes received are decoded.
            Dim receivedMessage As String = restoLettura & Encoding.UTF8.GetString(readBuffer, 0, received)
            ' The leftover is already at the front of receivedMessage, so it is cleared here to
            ' keep it from being prepended a second time.
            restoLettura = ""
            ' A full read can end inside a line: the text after its last line break waits for the
            ' next read.
            Dim fineRiga As Integer = receivedMessage.LastIndexOf(vbLf) + 1
            ' Example: a read fills the buffer and decodes to "abc", LF, "de". fineRiga is 4, so
            ' "de" waits in restoLettura and "abc" with its LF is shown. A shorter read is shown
            ' whole, and so is a full one with no line break, where fineRiga is 0.
            If received = BYTES_TO_READ And fineRiga > 0 Then
                restoLettura = receivedMessage.Substring(fineRiga)
                receivedMessage = receivedMessage.Substring(0, fineRiga)
            End If
            Try
                ' Invoke runs DisplayResult on the UI thread and waits for it. The buffer is
                ' therefore cleared only after the text has been shown and before the next read
                ' fills it.
                Me.Invoke(New DisplayResultDelegate(AddressOf DisplayResult), receivedMessage)
                Array.Clear(readBuffer, 0, readBuffer.Length)
            Catch DE As Exception
            End Try
        End If

        Try
            ' The stream goes on as state for the next callback. If BeginRead throws, for example
            ' on a disposed stream, the chain stops without a message.
            DirectCast(ar.AsyncState, NetworkStream).BeginRead(readBuffer, 0, BYTES_TO_READ, New AsyncCallback(AddressOf doRead), ar.AsyncState)
        Catch DE As Exception
        End Try
    End Sub

    Private Sub messageReceived(ByVal message As String)
        MessageBox.Show(message)
    End Sub
    Private Sub SendMessage(ByVal msg As String)
        Try
            ' The writer is flushed but never closed, because closing a StreamWriter also closes
            ' the stream beneath it, which is the client's network stream.
            Dim writer As New System.IO.StreamWriter(client.GetStream())
            writer.Write(msg & vbCrLf)
            writer.Flush()
        Catch SE As Exception
            ' A failed send, or none for want of a connection, reaches InvioComando, which shows
            ' the failure and does not log the command.
            Throw
        End Try
    End Sub

    Public Sub InvioComando(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonINVIA.Click
        ' The echo to both boxes happens even for a blank command; only non-blank text is stored,
        ' sent and logged.
        RichTextBoxTerminale.SelectionColor = Color.DeepSkyBlue
        RichTextBoxTerminale.AppendText(TextBoxCOMMAND.Text & vbCrLf)
        MiniScreen.RichTextBox1.SelectionColor = Color.DeepSkyBlue
        MiniScreen.RichTextBox1.AppendText(TextBoxCOMMAND.Text & vbCrLf)

        If TextBoxCOMMAND.Text.Trim <> Nothing Then
            lastcommand.Add(TextBoxCOMMAND.Text)
            ' Pointing one past the newest entry makes the next Up show the newest command.
            indicecomandi = lastcommand.Count
            Try
                SendMessage(TextBoxCOMMAND.Text)
                ListBoxCOMANDI.Items.Add(Format(Now(), "HH:mm:ss") & "  >> " & TextBoxCOMMAND.Text)
                TextBoxCOMMAND.Text = ""
            Catch SE As Exception
                If linguaggio = "ita" Then
                    MessageBox.Show("Impossibile inviare il comando, controllare la connessione con il server o riconnettersi")
                Else
                    MessageBox.Show("Failed to send the command, check the connection with the server, or reconnect")
                End If
            End Try
        End If

        ' These controls are enabled after every call, whatever the outcome. btnBYE relies on
        ' disabling them again after its own call here.
        ToolStripMenuMode.Enabled = True
        INVIOAUTOMATICOToolStripMenuItem.Enabled = True
        ButtonSPOT.Enabled = True
        ButtonBYE.Enabled = True
        ButtonWWV.Enabled = True
        ButtonHELP.Enabled = True
        ButtonAnnounce.Enabled = True
        ButtonSHSTA.Enabled = True
        ButtonDX.Enabled = True
        ButtonSHANN.Enabled = True
        ButtonTALK.Enabled = True
        CommandToolStripMenuItem.Enabled = True
        TabControlMAIN.SelectedTab = TabPageTERMINALE
    End Sub

    ''' <summary>
    ''' Replaces the terminal's whole text with presponse, rather than appending, and then empties
    ''' presponse so the same text is not set again on the next tick.
    ''' </summary>
    Private Sub timResponse_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        If presponse <> "" Then
            RichTextBoxTerminale.Text = presponse
            presponse = ""
        End If

    End Sub

    Private Sub txtCommand_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxCOMMAND.KeyPress
        If e.KeyChar = vbCr Then
            InvioComando(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The Send button is red while there is text to send. This handler and txtCommand_TextChanged
    ''' both handle the same event, so each change runs ColoraLinee twice.
    ''' </summary>
    Private Sub textCommand_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCOMMAND.TextChanged
        If TextBoxCOMMAND.Text.Length > 0 Then
            ButtonINVIA.ForeColor = Color.Red
        Else
            ButtonINVIA.ForeColor = Color.Black
        End If
        ColoraLinee(TextBoxCOMMAND)
    End Sub

    ''' <summary>
    ''' These helpers call the SendMessage overload taking four integers, not the string one above,
    ''' passing the box's window handle. ColoraLinee uses the first reply as a line's starting
    ''' character index and the second as the first visible line.
    ''' </summary>
    Public Function OttieniCarattereIndx(ByVal LineIndex As Integer, ByRef RTB As RichTextBox) As Integer
        Return SendMessage(RTB.Handle.ToInt32, &HBB, LineIndex, 0)
    End Function
    Public Function PrimaLineaVisibile(ByRef RTB As RichTextBox) As Integer
        Return SendMessage(RTB.Handle.ToInt32, &HCE, 0, 0)
    End Function
    Public Function UltimaLineaVisibile(ByRef RTB As RichTextBox) As Integer
        Dim Ultima As Integer
        ' Example: with the first visible line at 10, a height of 100 and a font height of 15, the
        ' sum is 10 + 6.67. Assigning it to an Integer rounds it, giving 17.
        Ultima = PrimaLineaVisibile(RTB) + RTB.Height / RTB.Font.Height
        ' Past the end, or at 0, the result becomes the line count. For a 5-line box this gives 5,
        ' so 0 comes back only when the box has no lines.
        If Ultima > RTB.Lines.Length Or Ultima = 0 Then
            Ultima = RTB.Lines.Length
        End If
        Return Ultima
    End Function

    Public Sub FormattaConRegEx(ByVal strRegEx As String, ByRef txtRTB As RichTextBox, ByVal colour As Color)
        ' Singleline lets "." cross line breaks. Each match is selected and coloured in turn,
        ' leaving the selection on the last match, which callers must restore.
        Dim objRegEx As New Regex(strRegEx, RegexOptions.IgnoreCase Or RegexOptions.Multiline Or RegexOptions.Singleline Or RegexOptions.IgnorePatternWhitespace)
        Dim objMatchCol As MatchCollection
        objMatchCol = objRegEx.Matches(txtRTB.Text)
        For Each m As Match In objMatchCol
            txtRTB.Select(m.Index, m.Length)
            txtRTB.SelectionColor = colour
        Next
    End Sub
    ''' <summary>
    ''' Each call recolours the whole text, not only the given line. The line only sets the first
    ''' range turned black. LockWindowUpdate holds off redrawing until it is called with 0 at the
    ''' end.
    ''' </summary>
    Public Sub Colorazione(ByVal rtb As RichTextBox, ByVal LineIndex As Integer, ByVal lStart As Integer)
        Dim testoLinea As String = rtb.Lines(LineIndex)
        Dim selPosAttuale As Integer = rtb.SelectionStart
        LockWindowUpdate(rtb.Handle.ToInt32)
        rtb.SelectionStart = lStart
        rtb.SelectionLength = testoLinea.Length
        rtb.SelectionColor = Color.Black
        Dim startPrimaDelColoring As Integer = rtb.SelectionStart
        rtb.SelectAll()
        rtb.SelectionColor = Color.Black
        ' The order matters, since later patterns recolour earlier matches: a keyword inside
        ' quotes ends up Firebrick. Blu and Celeste are placed inside a non-capturing group, so
        ' any "|" in them separates whole-word alternatives.
        FormattaConRegEx("\b(?:" & Blu & ")\b", rtb, Color.Blue)
        FormattaConRegEx("\b(?:" & Celeste & ")\b", rtb, Color.DodgerBlue)
        FormattaConRegEx("'[\w*\t*\S*\[ ]*]*", rtb, Color.Green)
        FormattaConRegEx("""", rtb, Color.Firebrick)
        FormattaConRegEx("""[^""]*""", rtb, Color.Firebrick)
        ' Black is set at the empty selection so that typed text does not take the last colour
        ' applied. The caret then returns to where the user left it.
        rtb.Select(startPrimaDelColoring, 0)
        rtb.SelectionColor = Color.Black
        rtb.SelectionStart = selPosAttuale
        rtb.SelectionLength = 0
        LockWindowUpdate(0)
    End Sub

    Public Sub ColoraLinee(ByVal rtb As RichTextBox)
        Dim lineaVisibile As Integer = PrimaLineaVisibile(rtb)
        Dim lineaUltima As Integer = UltimaLineaVisibile(rtb)
        Dim lStart As Integer
        Dim i As Integer = lineaVisibile
        ' Both values are 0 only for a box with no lines, as UltimaLineaVisibile turns a 0 into
        ' the line count.
        If lineaVisibile = 0 And lineaUltima = 0 Then
            Exit Sub
        End If
        Do While i < lineaUltima
            lStart = OttieniCarattereIndx(lineaVisibile, rtb)
            Colorazione(rtb, lineaVisibile, lStart)
            lineaVisibile += 1
            i += 1
        Loop
    End Sub

    Private Sub txtCommand_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCOMMAND.TextChanged
        If TextBoxCOMMAND.Text.Length > 0 Then
            ButtonINVIA.ForeColor = Color.Red
        Else
            ButtonINVIA.ForeColor = Color.Black
        End If
        ColoraLinee(TextBoxCOMMAND)
    End Sub

    Private Sub txtCommand_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxCOMMAND.KeyDown
        ' History browsing wraps around. With 3 commands and the index at 3, Up gives 2, 1, 0,
        ' then 2 again. Only the high bit (the key is down now) counts, not the low bit that a
        ' press since the last call sets.
        If (GetAsyncKeyState(Keys.Up) And &H8000) <> 0 And (lastcommand.Count > 0) Then
            If indicecomandi > 0 Then
                indicecomandi -= 1
            Else
                indicecomandi = lastcommand.Count - 1
            End If
            TextBoxCOMMAND.Text = lastcommand(indicecomandi)
        End If

        ' Down does not step forward through the history. It clears the box and leaves
        ' indicecomandi as it is, so the next Up continues from the same place.
        If (GetAsyncKeyState(Keys.Down) And &H8000) <> 0 Then
            TextBoxCOMMAND.Text = ""
        End If
    End Sub

    Private Sub sendSpot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSPOT.Click, SendSPOTToolStripMenuItem.Click
        ' Uses the form's default instance; BringToFront raises it if it is already open behind
        ' other windows.
        SendSPOT.Show()
        SendSPOT.BringToFront()
    End Sub

    Private Sub ButtonWWV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWWV.Click
        TextBoxCOMMAND.Text = "sh/wwv"
        InvioComando(sender, e)
    End Sub

    Private Sub sendHELP(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHELP.Click
        TextBoxCOMMAND.Text = "help"
        InvioComando(sender, e)
    End Sub

    Private Sub sendAnnounce(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonAnnounce.Click, SendANNounceToolStripMenuItem.Click
        sendANN.Show()
        sendANN.BringToFront()
    End Sub

    Private Sub sendSHSta(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSHSTA.Click
        ShowCALL.Show()
        ShowCALL.BringToFront()
    End Sub

    ''' <summary>
    ''' The auto-send timers, started and stopped from AutoSEND (BYE stops both): each tick sends
    ''' the spot or the announcement set there and counts it in the status bar.
    ''' </summary>
    Private Sub TimerAutoSPOT_Tick(sender As Object, e As EventArgs) Handles TimerAutoSPOT.Tick
        ' The first three slots of autoSPOTtxt are joined with single spaces after DX; slot 3
        ' holds the announcement text used by TimerAutoANN.
        TextBoxCOMMAND.Text = "DX " & autoSPOTtxt(0) & " " & autoSPOTtxt(1) & " " & autoSPOTtxt(2)
        InvioComando(sender, e)
        ' The count rises on every tick, even when the send fails, because InvioComando handles a
        ' failure itself without throwing.
        autoSPOTcount += 1
        StatusAutoSPOT.Text = "Auto SPOT: " & autoSPOTcount & " sent"
    End Sub

    Private Sub TimerAutoANN_Tick(sender As Object, e As EventArgs) Handles TimerAutoANN.Tick
        TextBoxCOMMAND.Text = "ANNOUNCE " & autoSPOTtxt(3)
        InvioComando(sender, e)
        autoANNcount += 1
        StatusAutoANN.Text = "Auto ANN: " & autoANNcount & " sent"
    End Sub

    Private Sub sendSHDX(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDX.Click
        TextBoxCOMMAND.Text = "sh/dx"
        InvioComando(sender, e)
    End Sub

    Private Sub rtbANN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBoxANN.TextChanged
        ' Keeps the caret at the end and scrolls to it, so the newest announcement is always in
        ' view.
        RichTextBoxANN.SelectionStart = RichTextBoxANN.Text.Length
        RichTextBoxANN.ScrollToCaret()
    End Sub

    Private Sub txtResponse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBoxTerminale.TextChanged
        ' With Scroll Lock on, new text does not pull the view down, so the user can read back
        ' through earlier output.
        If Not (My.Computer.Keyboard.ScrollLock) Then
            RichTextBoxTerminale.SelectionStart = RichTextBoxTerminale.Text.Length
            RichTextBoxTerminale.ScrollToCaret()
        End If
    End Sub

    Private Sub AvviaURLdaTerminale(ByVal sender As Object, ByVal e As LinkClickedEventArgs) Handles RichTextBoxTerminale.LinkClicked
        Dim targetURL As String = e.LinkText
        Dim linkUri As Uri = Nothing
        If Not Uri.TryCreate(targetURL, UriKind.Absolute, linkUri) Then
            If Not Uri.TryCreate("http://" & targetURL, UriKind.Absolute, linkUri) Then
                Exit Sub
            End If
        End If
        ' Only http and https links are opened; any other scheme is dropped here.
        If linkUri.Scheme <> Uri.UriSchemeHttp AndAlso linkUri.Scheme <> Uri.UriSchemeHttps Then
            Exit Sub
        End If
        ApriIndirizzo(linkUri.AbsoluteUri)
    End Sub

    Private Sub btnBYE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBYE.Click
        TextBoxCOMMAND.Text = "bye"
        ' PerformClick sends through InvioComando, which enables the command controls. They are
        ' disabled only afterwards, so this order leaves them off.
        ButtonINVIA.PerformClick()
        ButtonINVIA.Enabled = False
        TextBoxCOMMAND.Enabled = False
        ButtonSPOT.Enabled = False
        ButtonBYE.Enabled = False
        ButtonWWV.Enabled = False
        ButtonHELP.Enabled = False
        ButtonAnnounce.Enabled = False
        ButtonSHSTA.Enabled = False
        ButtonDX.Enabled = False
        ButtonSHANN.Enabled = False
        ButtonTALK.Enabled = False
        CommandToolStripMenuItem.Enabled = False
        INVIOAUTOMATICOToolStripMenuItem.Enabled = False
        ToolStripMenuMode.Enabled = False
        ' Both auto-send timers stop, so no further spot or announcement goes out after bye.
        TimerAutoANN.Enabled = False
        TimerAutoSPOT.Enabled = False
        StatusAutoANN.Enabled = False
        StatusAutoSPOT.Enabled = False
        ButtonSTAT.Enabled = False
        Dim fontTerminale = New Font(RichTextBoxTerminale.Font, FontStyle.Italic)
        Dim fontMiniScreen = New Font(MiniScreen.RichTextBox1.Font, FontStyle.Italic)
        ' Colour and font are set on the empty selection at the end, so the appended summary below
        ' shows italic and blue.
        RichTextBoxTerminale.SelectionColor = Color.DeepSkyBlue
        RichTextBoxTerminale.SelectionFont = fontTerminale
        MiniScreen.RichTextBox1.SelectionColor = Color.DeepSkyBlue
        MiniScreen.RichTextBox1.SelectionFont = fontMiniScreen
        Dim durataConnessione As System.TimeSpan
        durataConnessione = Now.Subtract(onlinetime)
        If linguaggio = "ita" Then
            If NominativiSconosciuti.Count = 0 Then
                ' Int rounds down, so 90.7 minutes online is reported as 90. Only the Italian text
                ' adds the count of unknown callsigns, and only when there are any.
                RichTextBoxTerminale.AppendText(vbCrLf & "Disconnesso, SPOT ricevuti: " & ListaSPOT.Count & " in " & Int(durataConnessione.TotalMinutes) & " minuti.")
            Else
                RichTextBoxTerminale.AppendText(vbCrLf & "Disconnesso, SPOT ricevuti: " & ListaSPOT.Count & " in " & Int(durataConnessione.TotalMinutes) & " minuti, nominativi sconosciuti: " & NominativiSconosciuti.Count)
            End If
        Else
            RichTextBoxTerminale.AppendText(vbCrLf & "Disconected, total SPOT: " & ListaSPOT.Count & " in " & Int(durataConnessione.TotalMinutes) & " minutes.")
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Data files are copied from the working folder into the roaming folder only when missing
        ' there. Overwrite is False, so the user's own copies stay.
        If Not (My.Computer.FileSystem.DirectoryExists(CartellaROAMING)) Then
            My.Computer.FileSystem.CreateDirectory(CartellaROAMING)
        End If
        If Not (System.IO.File.Exists(CartellaROAMING & "\lotw-user-activity.csv")) Then
            If (IO.File.Exists("lotw-user-activity.csv")) Then
                IO.File.Copy("lotw-user-activity.csv", CartellaROAMING & "\lotw-user-activity.csv", False)
            End If
        End If
        If Not (System.IO.File.Exists(CartellaROAMING & "\dxserver.dat")) Then
            If (IO.File.Exists("dxserver.dat")) Then
                IO.File.Copy("dxserver.dat", CartellaROAMING & "\dxserver.dat", False)
            End If
        End If
        If Not (System.IO.File.Exists(CartellaROAMING & "\entities.ini")) Then
            If (IO.File.Exists("entities.ini")) Then
                IO.File.Copy("entities.ini", CartellaROAMING & "\entities.ini", False)
            End If
        End If
        ' While MustUpgrade is set, entities.ini and the LOTW activity list are overwritten, but
        ' dxserver.dat is not. This must run before UpgradeMySetings, which clears the flag.
        If My.Settings.MustUpgrade Then
            If (IO.File.Exists("entities.ini")) Then
                IO.File.Copy("entities.ini", CartellaROAMING & "\entities.ini", True)
            End If
            If (IO.File.Exists("lotw-user-activity.csv")) Then
                IO.File.Copy("lotw-user-activity.csv", CartellaROAMING & "\lotw-user-activity.csv", True)
            End If
        End If
        UpgradeMySetings()
        ' Turns off WinForms' check for controls touched from other threads; it is set again
        ' further down.
        Control.CheckForIllegalCrossThreadCalls = False
        CaricaNominativiLOTW()
        CaricaEntitaDXCC()
        Call ElaboraDXCC()
        impGENERALI.CambioDimensioniTesto()
        Dim reportLOTW As String = Nothing
        If (File.Exists(CartellaROAMING & "\lotwreport.adi")) Then
            If (linguaggio = "ita") Then
                reportLOTW = vbCrLf & "Report LOTW del " & DataReportLOTW & "z - QSL totali:  " & LOTWcountQSL.ToString
            Else
                reportLOTW = vbCrLf & "LOTW Report generated at " & DataReportLOTW & "z - Total QSL: " & LOTWcountQSL.ToString
            End If
        End If

        If (File.Exists(CartellaROAMING & "\logbook.adi")) Then
            If (linguaggio = "ita") Then
                reportLOTW = reportLOTW & vbCrLf & "QSO nel LogBook totali: " & LOGBOOKcount.ToString
            Else
                reportLOTW = reportLOTW & vbCrLf & "Total QSO in the LogBook: " & LOGBOOKcount.ToString
            End If
        End If
        ' The DXCC menu turns red when neither the LOTW report nor the logbook gave any entries.
        If (LOTWcountQSL + LOGBOOKcount) = 0 Then
            DXCCToolStripMenuItem.ForeColor = Color.Red
        End If

        Dim utente As String = ""
        ' With no callsign saved, the settings menus turn red and the station settings form opens;
        ' otherwise the callsign is added to the startup text.
        If My.Settings.MyCall = "" Then
            SettingsToolStripMenuItem.ForeColor = Color.Red
            StationToolStripMenuItem.ForeColor = Color.Red
            impSTAZIONE.Show()
            impSTAZIONE.BringToFront()
        Else
            utente = " per " & My.Settings.MyCall
        End If
        Dim testoiniziale As String
        If linguaggio = "ita" Then
            testoiniziale = "...per iniziare connettiti ad un server" & vbCrLf & vbCrLf & My.Settings.Avvii & "° esecuzione, SPOT totali " & My.Settings.TotQSO.ToString & " dal " & Format(My.Settings.DataInstallazione, "yyyy-MM-dd") & vbCrLf & "Versione: " & My.Application.Info.Version.ToString & utente & reportLOTW & vbCrLf & vbCrLf & "///////////////////////////////////////////////////////" & vbCrLf
        Else
            testoiniziale = "...to begin, connect to a server" & vbCrLf & vbCrLf & "Runned " & My.Settings.Avvii & " times, total SPOT " & My.Settings.TotQSO.ToString & " since " & Format(My.Settings.DataInstallazione, "yyyy-MM-dd") & vbCrLf & "Version: " & My.Application.Info.Version.ToString & utente & reportLOTW & vbCrLf & vbCrLf & "///////////////////////////////////////////////////////" & vbCrLf
        End If

        RichTextBoxTerminale.AppendText(testoiniziale)
        MiniScreen.RichTextBox1.AppendText(testoiniziale)
        TextBoxHOST.Text = My.Settings.LastHOST
        TextBoxPORT.Text = My.Settings.LastPORT
        ' Only positive offsets get a "+", since a negative number carries its own sign: +1 gives
        ' "GMT+1", -5 gives "GMT-5" and 0 gives "GMT0". Hours drops the minutes, so +5:30 gives
        ' "GMT+5".
        If System.TimeZone.CurrentTimeZone.GetUtcOffset(DateTime.Now).Hours > 0 Then
            fusoorario = "GMT" & "+" & System.TimeZone.CurrentTimeZone.GetUtcOffset(DateTime.Now).Hours
        Else
            fusoorario = "GMT" & System.TimeZone.CurrentTimeZone.GetUtcOffset(DateTime.Now).Hours
        End If

        ' The startup text above used the value from before this increment.
        My.Settings.Avvii += 1

        ' A Date compared with Nothing is compared with the default date, so this stamps the first
        ' run. It comes after the startup text has already been built.
        If My.Settings.DataInstallazione = Nothing Then
            My.Settings.DataInstallazione = Now()
        End If

        Control.CheckForIllegalCrossThreadCalls = False
        If My.Settings.custom160 Then
            ToolStripButton160.Font = New Font(ToolStripButton160.Font, FontStyle.Bold)
        End If
        If My.Settings.custom80 Then
            ToolStripButton80.Font = New Font(ToolStripButton80.Font, FontStyle.Bold)
        End If
        If My.Settings.custom60 Then
            ToolStripButton60.Font = New Font(ToolStripButton60.Font, FontStyle.Bold)
        End If
        If My.Settings.custom40 Then
            ToolStripButton40.Font = New Font(ToolStripButton40.Font, FontStyle.Bold)
        End If
        If My.Settings.custom30 Then
            ToolStripButton30.Font = New Font(ToolStripButton30.Font, FontStyle.Bold)
        End If
        If My.Settings.custom20 Then
            ToolStripButton20.Font = New Font(ToolStripButton20.Font, FontStyle.Bold)
        End If
        If My.Settings.custom17 Then
            ToolStripButton17.Font = New Font(ToolStripButton17.Font, FontStyle.Bold)
        End If
        If My.Settings.custom15 Then
            ToolStripButton15.Font = New Font(ToolStripButton15.Font, FontStyle.Bold)
        End If
        If My.Settings.custom12 Then
            ToolStripButton12.Font = New Font(ToolStripButton12.Font, FontStyle.Bold)
        End If
        If My.Settings.custom10 Then
            ToolStripButton10.Font = New Font(ToolStripButton10.Font, FontStyle.Bold)
        End If
        If My.Settings.custom6 Then
            ToolStripButton6.Font = New Font(ToolStripButton10.Font, FontStyle.Bold)
        End If
        If My.Settings.custom4 Then
            ToolStripButton4.Font = New Font(ToolStripButton10.Font, FontStyle.Bold)
        End If
        If My.Settings.customVU Then
            ToolStripButtonVUSHF.Font = New Font(ToolStripButton10.Font, FontStyle.Bold)
        End If
        ' A saved radio list replaces ListaRadioUtente and is then shown through
        ' impRADIO.Visualizzazione; a missing file leaves the list as it was.
        If System.IO.File.Exists(CartellaROAMING & "\listaradio.xml") Then
            Dim streamListaRadio As New System.IO.FileStream(CartellaROAMING & "\listaradio.xml", System.IO.FileMode.Open)
            Dim treaderListaRadio As New StreamReader(streamListaRadio)
            Dim serListaRadio As New System.Xml.Serialization.XmlSerializer(GetType(System.Collections.Generic.List(Of RadioUtente)))
            ListaRadioUtente = DirectCast(serListaRadio.Deserialize(treaderListaRadio), System.Collections.Generic.List(Of RadioUtente))
            treaderListaRadio.Close()
            impRADIO.Visualizzazione()
        End If
        If System.IO.File.Exists(CartellaROAMING & "\allarmi-entita.xml") Then
            Dim streamAllarmiEntità As New System.IO.FileStream(CartellaROAMING & "\allarmi-entita.xml", System.IO.FileMode.Open)
            Dim treaderAllarmiEntita As New StreamReader(streamAllarmiEntità)
            Dim serAllarmiEntita As New System.Xml.Serialization.XmlSerializer(GetType(System.Collections.Generic.List(Of Allarme)))
            ListaAllarmiEntità = DirectCast(serAllarmiEntita.Deserialize(treaderAllarmiEntita), System.Collections.Generic.List(Of Allarme))
            treaderAllarmiEntita.Close()
        End If
        ' Saved spots are appended to SPOTstorici. A SerializationException is swallowed, so a
        ' file that cannot be read leaves the list as it was.
        If System.IO.File.Exists(CartellaROAMING & "\StoricoDX.bin") Then
            Dim fs As New IO.FileStream(CartellaROAMING & "\StoricoDX.bin", FileMode.Open)
            Try
                Dim bf = New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
                Dim tempFullList As List(Of SPOTstorico) = Nothing
                Using fs
                    tempFullList = DirectCast(bf.Deserialize(fs), List(Of SPOTstorico))
                End Using

                For Each p In tempFullList
                    SPOTstorici.Add(p)
                Next
            Catch ex As System.Runtime.Serialization.SerializationException
            Finally
                fs.Close()
            End Try

        End If

        AddHandler Orologio.Elapsed, AddressOf OnTimedEvent
        ' AutoReset makes Elapsed fire repeatedly, not once.
        Orologio.AutoReset = True
        Orologio.Enabled = True
        AutoAggiornamento()
        SplashScreen1.Close()

    End Sub
    ''' <summary>
    ''' Calls Upgrade only while MustUpgrade is set, then clears and saves the flag so that later
    ''' starts skip this step.
    ''' </summary>
    Public Sub UpgradeMySetings()
        If My.Settings.MustUpgrade Then
            My.Settings.Upgrade()
            My.Settings.MustUpgrade = False
            My.Settings.Save()
        End If
    End Sub
End Class
