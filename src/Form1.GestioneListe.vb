' Maintains the form's spot lists and its cluster connection. RidimensionaScorriLV keeps the lists
' scrolled to their newest row and sizes their columns. The band buttons flip per-band settings,
' then call custom() and contatori(). The two prune handlers remove rows by colour or by the LOTW
' marker, between TogliMettiLV(False) and TogliMettiLV(True). ElaboraDX turns a query reply line
' into a coloured row whose marker layout InserisciSPOTallarmi and CancellaNonLOTW rely on, and
' TELNETConnect opens the TCP session whose reads continue in doRead.
Imports System
Imports System.Drawing.Graphics
Imports System.Math
Imports System.Object
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With Scroll Lock off, the all-DX list is always scrolled to its last row, and modo picks
    ''' which other lists follow. Any other modo value scrolls only the all-DX list. The column
    ''' resize below runs whether Scroll Lock is on or not.
    ''' </summary>
    Public Sub RidimensionaScorriLV(modo As String)

        If My.Computer.Keyboard.ScrollLock = False Then
            ' The count guard keeps an empty list from being asked to show index -1.
            If myListViewAllDX.Items.Count > 0 Then myListViewAllDX.EnsureVisible(myListViewAllDX.Items.Count - 1)

            Select Case modo

                Case "CW"

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewCW.Items.Count > 0 Then MyListViewCW.EnsureVisible(MyListViewCW.Items.Count - 1)
                    End If

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewCustomCW.Items.Count > 0 Then MyListViewCustomCW.EnsureVisible(MyListViewCustomCW.Items.Count - 1)
                    End If

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewCustom.Items.Count > 0 Then MyListViewCustom.EnsureVisible(MyListViewCustom.Items.Count - 1)
                    End If

                Case "DATA"

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewRY.Items.Count > 0 Then MyListViewRY.EnsureVisible(MyListViewRY.Items.Count - 1)
                    End If

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewCustomRY.Items.Count > 0 Then MyListViewCustomRY.EnsureVisible(MyListViewCustomRY.Items.Count - 1)
                    End If

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewCustom.Items.Count > 0 Then MyListViewCustom.EnsureVisible(MyListViewCustom.Items.Count - 1)
                    End If

                Case "PHONE"

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewPH.Items.Count > 0 Then MyListViewPH.EnsureVisible(MyListViewPH.Items.Count - 1)
                    End If

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewCustomPH.Items.Count > 0 Then MyListViewCustomPH.EnsureVisible(MyListViewCustomPH.Items.Count - 1)
                    End If

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewCustom.Items.Count > 0 Then MyListViewCustom.EnsureVisible(MyListViewCustom.Items.Count - 1)
                    End If

                ' "x" scrolls every mode and custom list, not just the group for one mode.
                Case "x"

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewCustom.Items.Count > 0 Then MyListViewCustom.EnsureVisible(MyListViewCustom.Items.Count - 1)
                    End If

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewCW.Items.Count > 0 Then MyListViewCW.EnsureVisible(MyListViewCW.Items.Count - 1)
                    End If

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewCustomCW.Items.Count > 0 Then MyListViewCustomCW.EnsureVisible(MyListViewCustomCW.Items.Count - 1)
                    End If

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewRY.Items.Count > 0 Then MyListViewRY.EnsureVisible(MyListViewRY.Items.Count - 1)
                    End If

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewCustomPH.Items.Count > 0 Then MyListViewCustomPH.EnsureVisible(MyListViewCustomPH.Items.Count - 1)
                    End If

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewPH.Items.Count > 0 Then MyListViewPH.EnsureVisible(MyListViewPH.Items.Count - 1)
                    End If

                    If My.Computer.Keyboard.ScrollLock = False Then
                        If MyListViewCustomRY.Items.Count > 0 Then MyListViewCustomRY.EnsureVisible(MyListViewCustomRY.Items.Count - 1)
                    End If

            End Select

        End If

        ' Resize errors are swallowed so they cannot interrupt the caller.
        ' The lists show their header (Nonclickable): without one, Mono's ListView scrolls no wider
        ' than the list itself.
        Try
            myListViewAllDX.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)

            MyListViewCW.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            MyListViewRY.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            MyListViewPH.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)

            MyListViewCustom.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            MyListViewCustomCW.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            MyListViewCustomRY.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            MyListViewCustomPH.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)

            ' The alert, ignored and new-one lists are resized here but are never scrolled by this
            ' method.
            ListViewAllert.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            ListViewIgnored.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            ListViewNewOne.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            ListViewNewOneBand.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            ListViewNewOneMode.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Each of the thirteen buttons flips only its own band setting, and the VUSHF button maps to
    ''' customVU. A sender not listed changes nothing, but the save, refresh and tab switch still
    ''' run.
    ''' </summary>
    Private Sub ShowOnly(sender As Object, e As EventArgs) Handles ToolStripButton160.Click, ToolStripButton80.Click, ToolStripButton60.Click, ToolStripButton40.Click, ToolStripButton30.Click, ToolStripButton20.Click, ToolStripButton17.Click, ToolStripButton15.Click, ToolStripButton12.Click, ToolStripButton10.Click, ToolStripButton6.Click, ToolStripButtonVUSHF.Click, ToolStripButton4.Click


        If sender Is ToolStripButton160 Then
            My.Settings.custom160 = Not My.Settings.custom160
        ElseIf sender Is ToolStripButton80 Then
            My.Settings.custom80 = Not My.Settings.custom80
        ElseIf sender Is ToolStripButton60 Then
            My.Settings.custom60 = Not My.Settings.custom60
        ElseIf sender Is ToolStripButton40 Then
            My.Settings.custom40 = Not My.Settings.custom40
        ElseIf sender Is ToolStripButton30 Then
            My.Settings.custom30 = Not My.Settings.custom30
        ElseIf sender Is ToolStripButton20 Then
            My.Settings.custom20 = Not My.Settings.custom20
        ElseIf sender Is ToolStripButton17 Then
            My.Settings.custom17 = Not My.Settings.custom17
        ElseIf sender Is ToolStripButton15 Then
            My.Settings.custom15 = Not My.Settings.custom15
        ElseIf sender Is ToolStripButton12 Then
            My.Settings.custom12 = Not My.Settings.custom12
        ElseIf sender Is ToolStripButton10 Then
            My.Settings.custom10 = Not My.Settings.custom10
        ElseIf sender Is ToolStripButton6 Then
            My.Settings.custom6 = Not My.Settings.custom6
        ElseIf sender Is ToolStripButton4 Then
            My.Settings.custom4 = Not My.Settings.custom4
        ElseIf sender Is ToolStripButtonVUSHF Then
            My.Settings.customVU = Not My.Settings.customVU
        End If

        ' Saved before the refresh, so the new choice is persisted even if the refresh fails.
        My.Settings.Save()
        custom()

        contatori()

        ' Both tab controls are switched, so the user lands on the custom spot list right after
        ' the filter changes.
        TabControlMAIN.SelectedTab = TabPageSPOT
        TabControlSPOT.SelectedTab = TabPageCUSTOM


    End Sub

    ''' <summary>
    ''' Removes from all eight spot lists every row drawn in white, the colour ElaboraDX gives an
    ''' entity already confirmed in the same band and mode.
    ''' </summary>
    Private Sub CancellaCNFD(sender As Object, e As EventArgs) Handles SPOTConfirmedInBandAndModeToolStripMenuItem.Click, ToolStripMenuItemCNFD.Click

        ' Suspends painting so each removal does not redraw the lists; it must be matched by
        ' TogliMettiLV(True) below.
        TogliMettiLV(False)
        ' Iterating an ArrayList copy lets rows be removed from the live collection without
        ' breaking the enumeration.
        For Each lvi As ListViewItem In New ArrayList(MyListViewCustom.Items)
            ' Color equality also compares the known-colour identity, so only rows coloured with
            ' Color.White itself match, not a white built from ARGB values.
            If lvi.ForeColor = Color.White Then
                MyListViewCustom.Items.Remove(lvi)
            End If
        Next

        For Each lvi As ListViewItem In New ArrayList(MyListViewCustomCW.Items)
            If lvi.ForeColor = Color.White Then
                MyListViewCustomCW.Items.Remove(lvi)
            End If
        Next

        For Each lvi As ListViewItem In New ArrayList(MyListViewCustomRY.Items)
            If lvi.ForeColor = Color.White Then
                MyListViewCustomRY.Items.Remove(lvi)
            End If
        Next

        For Each lvi As ListViewItem In New ArrayList(MyListViewCustomPH.Items)
            If lvi.ForeColor = Color.White Then
                MyListViewCustomPH.Items.Remove(lvi)
            End If
        Next

        For Each lvi As ListViewItem In New ArrayList(myListViewAllDX.Items)
            If lvi.ForeColor = Color.White Then
                myListViewAllDX.Items.Remove(lvi)
            End If
        Next

        For Each lvi As ListViewItem In New ArrayList(MyListViewCW.Items)
            If lvi.ForeColor = Color.White Then
                MyListViewCW.Items.Remove(lvi)
            End If
        Next

        For Each lvi As ListViewItem In New ArrayList(MyListViewRY.Items)
            If lvi.ForeColor = Color.White Then
                MyListViewRY.Items.Remove(lvi)
            End If
        Next

        For Each lvi As ListViewItem In New ArrayList(MyListViewPH.Items)
            If lvi.ForeColor = Color.White Then
                MyListViewPH.Items.Remove(lvi)
            End If
        Next

        ' The counters are refreshed after the removals so they reflect the shortened lists.
        contatori()
        TogliMettiLV(True)
    End Sub

    ''' <summary>
    ''' Keeps only rows whose text contains " &lt; LOTW &lt; ", the marker ElaboraDX puts on rows of
    ''' LOTW users; every other row in the eight spot lists is dropped.
    ''' </summary>
    Private Sub CancellaNonLOTW(sender As Object, e As EventArgs) Handles SPOTNotLOTWUserToolStripMenuItem.Click, ToolStripMenuItemNoLOTW.Click

        TogliMettiLV(False)

        For Each lvi As ListViewItem In New ArrayList(MyListViewCustom.Items)
            ' Contains is an ordinal, case-sensitive match, so the marker must appear with exactly
            ' these spaces.
            If (lvi.Text.Contains(" < LOTW < ") = False) Then
                MyListViewCustom.Items.Remove(lvi)
            End If
        Next

        For Each lvi As ListViewItem In New ArrayList(MyListViewCustomCW.Items)
            If (lvi.Text.Contains(" < LOTW < ") = False) Then
                MyListViewCustomCW.Items.Remove(lvi)
            End If
        Next

        For Each lvi As ListViewItem In New ArrayList(MyListViewCustomRY.Items)
            If (lvi.Text.Contains(" < LOTW < ") = False) Then
                MyListViewCustomRY.Items.Remove(lvi)
            End If
        Next

        For Each lvi As ListViewItem In New ArrayList(MyListViewCustomPH.Items)
            If (lvi.Text.Contains(" < LOTW < ") = False) Then
                MyListViewCustomPH.Items.Remove(lvi)
            End If
        Next

        For Each lvi As ListViewItem In New ArrayList(myListViewAllDX.Items)
            If (lvi.Text.Contains(" < LOTW < ") = False) Then
                myListViewAllDX.Items.Remove(lvi)
            End If
        Next

        For Each lvi As ListViewItem In New ArrayList(MyListViewCW.Items)
            If (lvi.Text.Contains(" < LOTW < ") = False) Then
                MyListViewCW.Items.Remove(lvi)
            End If
        Next

        For Each lvi As ListViewItem In New ArrayList(MyListViewRY.Items)
            If (lvi.Text.Contains(" < LOTW < ") = False) Then
                MyListViewRY.Items.Remove(lvi)
            End If
        Next

        For Each lvi As ListViewItem In New ArrayList(MyListViewPH.Items)
            If (lvi.Text.Contains(" < LOTW < ") = False) Then
                MyListViewPH.Items.Remove(lvi)
            End If
        Next

        TogliMettiLV(True)
        contatori()
    End Sub

    ''' <summary>
    ''' False calls BeginUpdate and True calls EndUpdate on the same eight spot lists. Calls must
    ''' come in pairs, False before a batch and True after, or those lists stay frozen. The alert,
    ''' ignored and new-one lists are not touched.
    ''' </summary>
    Private Sub TogliMettiLV(comando As Boolean)

        Select Case comando
            Case False
                myListViewAllDX.BeginUpdate()
                MyListViewCW.BeginUpdate()
                MyListViewPH.BeginUpdate()
                MyListViewRY.BeginUpdate()
                MyListViewCustom.BeginUpdate()
                MyListViewCustomCW.BeginUpdate()
                MyListViewCustomPH.BeginUpdate()
                MyListViewCustomRY.BeginUpdate()

            Case True
                myListViewAllDX.EndUpdate()
                MyListViewCW.EndUpdate()
                MyListViewPH.EndUpdate()
                MyListViewRY.EndUpdate()
                MyListViewCustom.EndUpdate()
                MyListViewCustomCW.EndUpdate()
                MyListViewCustomPH.EndUpdate()
                MyListViewCustomRY.EndUpdate()
        End Select


    End Sub

    ''' <summary>
    ''' Shows the current SpotElaborato row in ColoreSPOT, so the caller must set both fields first;
    ''' SPOTallarme is only the reason text in the balloon.
    ''' </summary>
    Private Sub InserisciSPOTallarmi(SPOTallarme As String)

        ListViewAllert.Items.Add(SpotElaborato).ForeColor = ColoreSPOT
        ' The tab title is rebuilt after the add, so the count includes this row.
        TabPageAllert.Text = "Allerts (" & ListViewAllert.Items.Count & ")"

        Dim testoallert As String

        ' The balloon text is the row cut at its marker. For "ABC < LOTW < x", InStr returns the
        ' 1-based position 4 and Remove(4) keeps "ABC ". The one extra character is the space,
        ' which Trim drops, leaving "ABC".
        If SpotElaborato.Contains(" < LOTW < ") Then
            testoallert = "Allert: " & SPOTallarme & "! (LOTW user)" & vbCrLf & SpotElaborato.Remove(InStr(SpotElaborato, " < LOTW < ")).Trim
        Else
            ' If the row has no " < " at all, InStr returns 0 and Remove(0) leaves an empty
            ' string, so the balloon shows only the alert line.
            testoallert = "Allert: " & SPOTallarme & "!" & vbCrLf & SpotElaborato.Remove(InStr(SpotElaborato, " < ")).Trim
        End If

        NotifyIcon1.BalloonTipIcon = ToolTipIcon.Warning
        NotifyIcon1.BalloonTipText = testoallert
        NotifyIcon1.ShowBalloonTip(30)

    End Sub

    ''' <summary>
    ''' Parses one line of a query reply into a coloured row of ListViewQUERY. Lines that do not
    ''' start with a dotted number are ignored. Any exception inside is swallowed, so a malformed
    ''' line is silently dropped.
    ''' </summary>
    Private Sub ElaboraDX(Riga As String)
        Try
            ' The frequency must sit within the first ten characters; leading spaces are trimmed
            ' away.
            Dim FrequenzaIn As String = Mid(Riga, 1, 10).Trim
            Dim banda As String = Nothing
            Dim modo As String = Nothing

            If IsNumeric(FrequenzaIn) = True And FrequenzaIn.Contains(".") = True Then

                ' InStr gives the 1-based dot position p, and Remove(p + 2) keeps characters up to
                ' two past the dot. For "14025.0 K1ABC", p is 6, so "14025.0 " is kept and trimmed
                ' to "14025.0". The call then starts at 1-based position p + 3 = 9, giving
                ' "K1ABC", with at most 13 characters.
                Dim dxFreq As String = Riga.Remove(InStr(Riga, ".") + 2).Trim
                Dim CallLotw As String = Mid(Riga, InStr(Riga, ".") + 3, 13).Trim
                Dim DxFreqD As Decimal
                Dim utenteLOTW As Boolean
                Dim DatiNominativo

                If IsNumeric(dxFreq) Then
                    ' CDec parses with the current culture, so the dot is swapped for the
                    ' culture's decimal separator.
                    DxFreqD = CDec(dxFreq.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
                Else
                    Exit Sub
                End If


                ' Pads shorter lines to 82 characters so the markers appended below start in the
                ' same column; longer lines are not cut.
                Riga = Riga.PadRight(82)
                ' The first element of CercaLOTW's result is taken as the LOTW flag for the call.
                utenteLOTW = CercaLOTW(CallLotw)(0)
                ' The result is late-bound. Index 1 is a leading text, and indexes 2 to 5 fill the
                ' Continent, ITU zone, CQ zone and DXCC labels below.
                DatiNominativo = ElaboraNominativi(CallLotw)

                Dim informazioni As String = Nothing
                ' When index 5 is 0, informazioni stays Nothing, which VB's & concatenates as an
                ' empty string, so the row ends at its marker.
                If DatiNominativo(5) <> 0 Then informazioni = DatiNominativo(1) & "Continent: " & DatiNominativo(2) & "ITU zone: " & DatiNominativo(3) & "CQ zone: " & DatiNominativo(4) & "DXCC: " & DatiNominativo(5)

                If utenteLOTW = True Then
                    ' Both markers are ten characters long, so the entity data lines up whether or
                    ' not the call uses LOTW. The non-LOTW marker still contains " < ", which
                    ' InserisciSPOTallarmi cuts at.
                    DxElaborato = Riga & " < LOTW < " & informazioni
                Else
                    DxElaborato = Riga & "        < " & informazioni
                End If

                ' The entity's number that the row shows after "DXCC: ", and 0 for an unknown call,
                ' whose row has none.
                Dim DXCCvalue As Integer = DatiNominativo(5)


                Dim vettorefrequenza

                ' Element 0 of the result is the band and element 1 is the mode, and both are
                ' compared with the records in conferme below.
                vettorefrequenza = ElaborazioneFrequenza(DxFreqD)

                banda = vettorefrequenza(0)
                modo = vettorefrequenza(1)
                ' Gray marks a call whose entity could not be resolved, so no confirmation lookup
                ' is done.
                If DXCCvalue = 0 Or IsNothing(DXCCvalue) Then
                    ColoreDX = Color.Gray
                Else
                    ' Red stays if no record in conferme has this entity. White means band and
                    ' mode both match, and it ends the loop. Green means only the band matches.
                    ' Yellow means the entity is confirmed only in other bands.
                    ColoreDX = Color.Red


                    ' Once a band match is seen, this flag stops a later record from another band
                    ' from lowering Green to Yellow. Example: records for entity E in (band A,
                    ' mode X) and (band B, mode Y), and a spot on band A in mode Y. The first
                    ' record sets Green, the second fails both tests for Yellow, so the row stays
                    ' Green.
                    Dim conferma_in_banda As Boolean = False
                    For Each item In conferme


                        ' DXCCn is compared as a number, so its zero padding does not matter.
                        If item.DXCCn = DXCCvalue And item.banda = banda And item.modo = modo Then
                            ColoreDX = Color.White
                            Exit For
                        Else

                            If item.DXCCn = DXCCvalue And item.banda = banda Then
                                ColoreDX = Color.Green
                                conferma_in_banda = True
                            ElseIf item.DXCCn = DXCCvalue And conferma_in_banda = False Then
                                ColoreDX = Color.Yellow
                            End If

                        End If

                    Next
                End If

                ' Each row is sized and counted as it arrives; the tab title shows the running
                ' total.
                ListViewQUERY.Items.Add(DxElaborato).ForeColor = ColoreDX
                ListViewQUERY.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
                TabPageQUERY.Text = "QUERY(" + ListViewQUERY.Items.Count.ToString + ")"

            End If

        Catch ex As Exception


        End Try


    End Sub

    ''' <summary>
    ''' Runs only on the main part of the split button. Host must be non-empty, since a VB string
    ''' compared with Nothing treats it as "", and the port must be numeric.
    ''' </summary>
    Public Sub TELNETConnect(sender As Object, e As EventArgs) Handles ButtonCONNECT.ButtonClick

        Dim host As String = TextBoxHOST.Text.Trim
        Dim port As String = TextBoxPORT.Text.Trim

        TabControlMAIN.SelectedTab = TabPageTERMINALE


        Dim cstatus As FontStyle = FontStyle.Italic
        Dim orafont As Font = New Font(RichTextBoxTerminale.Font, cstatus)
        ' Italic copies of both boxes' current fonts are used for the status lines of the terminal
        ' and the mini screen.
        Dim orafontW As Font = New Font(My.Forms.MiniScreen.RichTextBox1.Font, cstatus)


        If host <> Nothing And IsNumeric(port) = True Then

            Try

                ' Colour and font are set before AppendText, so the appended status line takes
                ' them.
                RichTextBoxTerminale.SelectionColor = DeepSkyBlue
                RichTextBoxTerminale.SelectionFont = orafont

                'MINIBOX
                My.Forms.MiniScreen.RichTextBox1.SelectionColor = DeepSkyBlue
                My.Forms.MiniScreen.RichTextBox1.SelectionFont = orafontW


                ' linguaggio "ita" selects the Italian messages; any other value gives English.
                If linguaggio = "ita" Then
                    RichTextBoxTerminale.AppendText(vbCrLf & "Connessione a: " & host & ":" & port & " ... attendere prego ... " & vbCrLf)
                    'MINIBOX
                    My.Forms.MiniScreen.RichTextBox1.AppendText(vbCrLf & "Connessione a: " & host & ":" & port & " ... attendere prego ... " & vbCrLf)
                Else
                    RichTextBoxTerminale.AppendText(vbCrLf & "Connecting to: " & host & ":" & port & " ... please wait ... " & vbCrLf)
                    'MINIBOX
                    My.Forms.MiniScreen.RichTextBox1.AppendText(vbCrLf & "Connecting to: " & host & ":" & port & " ... please wait ... " & vbCrLf)
                End If


                ' A connection still open is closed first, with its pending read.
                If client IsNot Nothing Then client.Close()
                ' The constructor connects before returning, so the form waits here. A bad host, a
                ' refused connection, or a port CInt cannot convert or TcpClient rejects as out of
                ' range all end in the Catch below.
                client = New TcpClient(host, CInt(port))
                ' Three-second limits for sends and synchronous reads on this client.
                client.SendTimeout = 3000
                client.ReceiveTimeout = 3000
                ' Starts the receive loop, reading up to BYTES_TO_READ bytes into readBuffer, and
                ' doRead gets the stream as its async state.
                client.GetStream.BeginRead(readBuffer, 0, BYTES_TO_READ, AddressOf doRead, client.GetStream)

                ' The command controls are enabled only after a successful connect.
                ButtonINVIA.Enabled = True
                TextBoxCOMMAND.Enabled = True
                RichTextBoxTerminale.Enabled = True
                ButtonSTAT.Enabled = True

                ' Adds the MyCall setting to the command history and points the history index one
                ' past its last entry.
                lastcommand.Add(My.Settings.MyCall)
                indicecomandi = lastcommand.Count

                ' onlinetime marks when this session started.
                onlinetime = Now
                TabControlMAIN.SelectedTab = TabPageTERMINALE

                ' The command box is pre-filled with MyCall and focused, ready to send.
                TextBoxCOMMAND.Text = My.Settings.MyCall
                TextBoxCOMMAND.Focus()

            Catch ex As Exception
                ' On failure the same italic blue style is used, with an unreachable-host message
                ' in the chosen language.
                RichTextBoxTerminale.SelectionColor = DeepSkyBlue
                RichTextBoxTerminale.SelectionFont = orafont

                'MINIBOX
                My.Forms.MiniScreen.RichTextBox1.SelectionColor = DeepSkyBlue
                My.Forms.MiniScreen.RichTextBox1.SelectionFont = orafontW


                If linguaggio = "ita" Then
                    RichTextBoxTerminale.AppendText(vbCrLf & "Impossibile connettersi a: " & host & ":" & port & ", Host non ragiungibile" & vbCrLf)
                    'MINIBOX
                    My.Forms.MiniScreen.RichTextBox1.AppendText(vbCrLf & "Impossibile connettersi a: " & host & ":" & port & ", Host non ragiungibile" & vbCrLf)
                Else
                    RichTextBoxTerminale.AppendText(vbCrLf & "Unable to connect: " & host & ":" & port & ", Host not available" & vbCrLf)
                    'MINIBOX
                    My.Forms.MiniScreen.RichTextBox1.AppendText(vbCrLf & "Unable to connect: " & host & ":" & port & ", Host not available" & vbCrLf)
                End If


            End Try

            ' Host and port are stored as the last used values even when the connect attempt
            ' failed.
            My.Settings.LastHOST = host
            My.Settings.LastPORT = port

        Else

            ' Reached when the host is blank or the port is not numeric; no connection is
            ' attempted.
            MsgBox("Invalid IP address or Host name or Port")

        End If

    End Sub


End Class
