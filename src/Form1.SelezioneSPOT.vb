' Handles part of the main window: a background check for a newer published version, cleanup when
' the window closes, and decoding of the focused spot line in the spot lists. The selection
' handlers parse fixed-column spot text into the shared LV fields, and the list context menu and
' its click handlers then read those fields, so a list selection has to come before any menu
' action for its values to be current. Confirmation summaries come from scanning the conferme
' records for entries whose DXCC number matches the spot's. A separate context menu on the
' terminal text offers web lookups of the selected text.
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Net
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Serialization
Imports System.Net.Sockets
Imports System.Drawing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shared selection state, written by the list SelectedIndexChanged handlers and read later by
    ''' the menu handlers; each value keeps its last content until another selection overwrites it,
    ''' and LVentita is set to Nothing for a spot line without a DXCC tag.
    ''' </summary>
    Private LVcallsign, LVqrg, LVentita, LVmode, LVbanda As String

    ''' <summary>
    ''' Mode label picked from the frequency when the list menu opens; if LVqrg is not numeric, or
    ''' the frequency is exactly 10000, it keeps whatever value it had before.
    ''' </summary>
    Public impostaMODO As String

    Friend WithEvents LabelSPOTstatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LabelSPOTstatusConferme As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem3QRZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemGoogle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LBcercaQRZ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LBcercaGoogle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LBaddCallAlarms As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LBshsta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TuneVFOAToolStrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBoxLoTWsearch As System.Windows.Forms.TextBox

#Region "FORM"

    ''' <summary>
    ''' Returns at once; the download of the version file into the roaming folder finishes in the
    ''' background, and DownloadLastVersionComplete handles the result. The address comes from the
    ''' application settings.
    ''' </summary>
    Public Sub AutoAggiornamento()

        Dim pagina As New WebClient
        AddHandler pagina.DownloadFileCompleted, AddressOf DownloadLastVersionComplete
        Dim link As New Uri(My.Settings.URLversione)
        pagina.DownloadFileAsync(link, CartellaROAMING & "\dxfc-version.txt")

    End Sub

    ''' <summary>
    ''' Leaves the UI untouched when the download was cancelled or failed; otherwise it compares the
    ''' first line of the downloaded file with the installed assembly version.
    ''' </summary>
    Private Sub DownloadLastVersionComplete(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

        If e.Cancelled = False AndAlso e.Error Is Nothing Then

            Dim vers = My.Application.Info.Version.ToString ' Versione installata
            Dim rowVers As String
            Dim versDXFC As String

            If File.Exists(CartellaROAMING & "\dxfc-version.txt") Then
                Dim lettore As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(CartellaROAMING & "\dxfc-version.txt")

                rowVers = lettore.ReadLine
                lettore.Close()

                If rowVers IsNot Nothing AndAlso (rowVers.Contains("DXFC last version is:") = True) Then
                    'E' effettivamente il file corretto, recupero la versione online
                    versDXFC = Mid(rowVers, InStr(rowVers, ":") + 1).Trim

                Else
                    versDXFC = "unknown remote version"
                End If
            Else
                versDXFC = "dxfc-version.txt not found"
            End If


            ' Only a version read from the file and newer than the installed one shows the notice;
            ' the "unknown remote version" and "not found" texts read as no version.
            Dim versioneRemota As Version = Nothing
            If Version.TryParse(versDXFC, versioneRemota) AndAlso versioneRemota > New Version(vers) Then

                ' Italic fonts are built from each box's current font, and colour and font are set
                ' before the append so the notice takes on that style.
                Dim stileNewversion As New Font(RichTextBoxTerminale.Font, FontStyle.Italic)

                Dim stileNewversionScr As New Font(MiniScreen.RichTextBox1.Font, FontStyle.Italic)

                RichTextBoxTerminale.SelectionColor = Color.DeepSkyBlue
                RichTextBoxTerminale.SelectionFont = stileNewversion

                MiniScreen.RichTextBox1.SelectionColor = Color.DeepSkyBlue
                MiniScreen.RichTextBox1.SelectionFont = stileNewversionScr

                If linguaggio = "ita" Then
                    CheckForDXFIGHTERUpdateToolStripMenuItem.Text = "Nuova versione disponibile!"
                    RichTextBoxTerminale.AppendText(vbNewLine & "E' disponibile una nuova versione del programma!" & vbNewLine & "Scaricala e aggiorna: http://dxfighter.galvonia.it" & " vers. " & versDXFC & vbNewLine)

                Else
                    CheckForDXFIGHTERUpdateToolStripMenuItem.Text = "New version is available!"
                    RichTextBoxTerminale.AppendText(vbNewLine & "New version is available!" & vbNewLine & "Download and update: http://dxfighter.galvonia.it" & " ver. " & versDXFC & vbNewLine)

                End If

                ' The red menu captions stay as a lasting marker that an update exists, even after
                ' the terminal text scrolls away.
                SettingsToolStripMenuItem.ForeColor = Color.Red
                UpdateToolStripMenuItem.ForeColor = Color.Red
                CheckForDXFIGHTERUpdateToolStripMenuItem.ForeColor = Color.Red

            End If

        End If

    End Sub


    Private Sub ServerListToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ServerListToolStripMenuItem.Click

        ServerList.Show()
        ServerList.BringToFront()

    End Sub

    ''' <summary>
    ''' An enabled send button is taken to mean the connection is still open; answering No cancels
    ''' the close and exits before any of the saving below runs.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If ButtonINVIA.Enabled = True Then

            Dim messaggio As String
            Dim intestazione As String

            If linguaggio = "ita" Then
                messaggio = "La connessione è ancora attiva, chiudere?"
                intestazione = "Chiudere?"
            Else
                messaggio = "The connection is still active, you want to close?"
                intestazione = "Close?"
            End If

            Dim risposta As DialogResult = MessageBox.Show(messaggio, intestazione, MessageBoxButtons.YesNo)

            If risposta = DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If

        End If

        TimerHAMLIB.Enabled = False

        ' Only for the radio choice at index 1: each rigctld process is first asked to close its
        ' main window and is killed when that request returns False, which is the usual result for
        ' a process with no window.
        If ComboBoxRadio.SelectedIndex = 1 Then
            Dim Processi As Process() = Process.GetProcessesByName("rigctld")
            If Processi.Length > 0 Then
                For Each currentProcess As Process In Process.GetProcessesByName("rigctld")
                    If Not currentProcess.CloseMainWindow() Then currentProcess.Kill()
                Next
            End If
        End If


        ' FileMode.Create replaces any earlier history file; a SerializationException is caught
        ' with no further action, other exceptions propagate, and Finally closes the stream in
        ' either case.
        Dim fileS As New FileStream(CartellaROAMING & "\StoricoDX.bin", FileMode.Create)
        Dim binFormatter As New BinaryFormatter
        Try
            binFormatter.Serialize(fileS, SPOTstorici)
        Catch ex As SerializationException
        Finally
            fileS.Close()
        End Try

        ' The total grows on every close by the number of spots in ListaSPOT for this session;
        ' Save also keeps any alarm callsigns added through the settings collection.
        My.Settings.TotQSO += ListaSPOT.Count
        My.Settings.Save()

    End Sub

#End Region

#Region "LOTW"

    Private Sub LOTWToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles LOTWToolStripMenuItem.Click

        LOTW.Show()
        LOTW.BringToFront()
    End Sub

#End Region

#Region "Liste"

    ''' <summary>
    ''' One handler serves every spot list. It reads the focused item's text by fixed positions: the
    ''' callsign is 14 characters starting three after the first ".", and the frequency lies between
    ''' the first ":" and column 24. For example, with ":" at position 8, Mid starts at 9 and takes
    ''' 16 characters, ending at column 24.
    ''' </summary>
    Private Sub ListViewAllDX_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListViewAllert.SelectedIndexChanged, ListViewNewOne.SelectedIndexChanged, ListViewNewOneBand.SelectedIndexChanged, ListViewNewOneMode.SelectedIndexChanged, ListViewIgnored.SelectedIndexChanged, myListViewAllDX.SelectedIndexChanged, MyListViewCustom.SelectedIndexChanged, MyListViewCustomCW.SelectedIndexChanged, MyListViewCustomPH.SelectedIndexChanged, MyListViewCustomRY.SelectedIndexChanged, MyListViewCW.SelectedIndexChanged, MyListViewPH.SelectedIndexChanged, MyListViewRY.SelectedIndexChanged
        Dim currentListView As ListView
        currentListView = DirectCast(sender, ListView)

        If currentListView.FocusedItem Is Nothing = False Then

            Dim testoDX = currentListView.FocusedItem.Text

            LVcallsign = Mid(testoDX, InStr(testoDX, ".") + 3, 14).Trim

            ' Remove(24) throws ArgumentOutOfRangeException when the line is shorter than 24
            ' characters, so every list line is expected to be at least that long.
            Dim testoDXparziale As String = testoDX.Remove(24)
            Dim ParcialeInizioVal As Integer = InStr(testoDXparziale, ":") + 1

            Dim statusBANDE As String = Nothing
            Dim statusCONFERME As String = Nothing

            ' Takes six characters starting one space after "DXCC:"; a trimmed empty result equals
            ' Nothing in VB string comparison and skips the confirmation scan below.
            Dim DXCC = Mid(testoDX, InStr(testoDX, "DXCC:") + 6, 6).Trim

            ' The dot is swapped for the current culture's decimal separator so that numeric
            ' parsing works, e.g. "14025.0" becomes "14025,0" under a comma culture.
            LVqrg = Mid(testoDX, InStr(testoDX, ":") + 1, 24 - InStr(testoDX, ":")).Trim.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)

            Dim DatiFrequenza
            ' The result is used as an indexed pair: element 0 is the band and element 1 the mode.
            DatiFrequenza = ElaborazioneFrequenza(LVqrg)

            LVbanda = DatiFrequenza(0)
            LVmode = DatiFrequenza(1)

            ' "< LOTW <" marks a LoTW user; the second element returned by CercaLOTW is shown in
            ' brackets next to the entity.
            If testoDX.Contains("< LOTW <") And testoDX.Contains("DXCC:") Then

                Dim dataLOTW As String = CercaLOTW(LVcallsign)(1)

                LVentita = Mid(testoDX, InStr(testoDX, " < LOTW < ") + 9, 35).Trim

                LabelSPOTstatus.Text = LVcallsign & " | " & LVentita & " < LOTW [" & dataLOTW & "]"

            ElseIf testoDX.Contains("DXCC:") Then


                ' The marker is ten characters long, so +9 lands on its last space, which Trim
                ' removes, and the entity is read from the 35 characters that follow.
                LVentita = Mid(testoDX, InStr(testoDX, "        < ") + 9, 35).Trim

                LabelSPOTstatus.Text = LVcallsign & " | " & LVentita

            Else

                LVentita = Nothing
                LabelSPOTstatus.Text = LVcallsign & " | Unknown Entity"

            End If

            'Controllo se c'è qualcosa oltre alle bande

            Dim CheckBanda As New List(Of String)
            Dim CheckModo As New List(Of String)
            Dim ConfermeBande As Integer

            If DXCC <> Nothing Then

                For Each confEntita As QSL In conferme

                    ConfermeBande += 1

                    ' Val on both sides makes a match numeric, so "001" and "1" refer to the same
                    ' entity.
                    If Val(confEntita.DXCCn) = Val(DXCC) Then
                        If Not CheckBanda.Contains(confEntita.banda) Then
                            CheckBanda.Add(confEntita.banda)
                        End If

                        If Not CheckModo.Contains(confEntita.modo) Then
                            CheckModo.Add(confEntita.modo)
                        End If

                    End If

                Next

                ' Default string sorting orders bands and modes alphabetically, not by frequency.
                CheckBanda.Sort()
                CheckModo.Sort()

                If CheckModo.Count <> 0 Then

                    For Each modo As String In CheckModo
                        statusCONFERME = statusCONFERME & modo & " - "
                    Next

                    ' Each mode keeps its trailing " - ", so the band list follows directly, e.g.
                    ' "Confirmed in: CW - SSB - 20M - 40M ".
                    statusCONFERME = "Confirmed in: " & statusCONFERME

                End If

                If CheckBanda.Count <> 0 Then

                    For Each banda As String In CheckBanda
                        statusBANDE = statusBANDE & banda & " - "
                    Next

                    ' Removing the last two characters drops the final "-" and the space after it,
                    ' leaving a single trailing space.
                    statusBANDE = statusBANDE.Remove(statusBANDE.Length - 2)

                Else
                    ' No matching record at all means the entity has never been confirmed; the
                    ' mode text is then Nothing, so the label reads just "NEW ONE!".
                    statusBANDE = "NEW ONE!"
                End If

            Else

                statusCONFERME = "..."

            End If


            ' When the DXCC field is empty but the tag is present, the label shows "..." because
            ' the band text is Nothing.
            If testoDX.Contains("DXCC:") Then
                LabelSPOTstatusConferme.Text = statusCONFERME & statusBANDE

            Else
                LabelSPOTstatusConferme.Text = "..."
            End If

        End If      'Focuseditem_NOTHING

    End Sub

    'Separo il controllo del QSO dalla lista conferme

    Private Sub ListViewQUERY_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListViewQUERY.SelectedIndexChanged
        ' Same decoding for the query list, with its own layout: the text is trimmed first, the
        ' callsign is 13 characters, and the frequency is everything up to two characters past the
        ' first ".", so "14025.0  X" gives "14025.0". Band, mode and entity fields are not updated
        ' here and keep the values from the last spot-list selection.
        Dim currentListView As ListView
        currentListView = DirectCast(sender, ListView)

        If currentListView.FocusedItem Is Nothing = False Then

            Dim testoDX = currentListView.FocusedItem.Text.Trim

            Dim DXCCv = Mid(testoDX, InStr(testoDX, "DXCC:") + 6, 6).Trim

            LVcallsign = Mid(testoDX, InStr(testoDX, ".") + 3, 13).Trim
            LVqrg = testoDX.Remove(InStr(testoDX, ".") + 2).Trim

            Dim statusBANDEv As String = Nothing
            Dim statusCONFERMEv As String = Nothing

            If testoDX.Contains("< LOTW <") And testoDX.Contains("DXCC:") Then

                Dim dataLOTW As String = CercaLOTW(LVcallsign)(1)
                LabelDXstatus.Text = "Call: " & LVcallsign & " < LOTW [" & dataLOTW & "]"

                ' Entity text starts right after the nine-character "< LOTW < " marker.
                LabelDXstatusEntities.Text = Mid(testoDX, InStr(testoDX, "< LOTW < ") + 9, 35).Trim

            Else

                LabelDXstatus.Text = "Call: " & LVcallsign

                If testoDX.Contains("DXCC:") Then
                    LabelDXstatusEntities.Text = Mid(testoDX, InStr(testoDX, " < ") + 3, 35).Trim
                Else
                    LabelDXstatusEntities.Text = "Unknown entity"
                End If

            End If

            'Controllo se c'è qualcosa oltre alle bande

            Dim CheckBandav As New List(Of String)
            Dim CheckModov As New List(Of String)

            If DXCCv <> Nothing Then

                For Each confEntita As QSL In conferme

                    If Val(confEntita.DXCCn) = Val(DXCCv) Then
                        If Not CheckBandav.Contains(confEntita.banda) Then
                            CheckBandav.Add(confEntita.banda)
                        End If

                        If Not CheckModov.Contains(confEntita.modo) Then
                            CheckModov.Add(confEntita.modo)
                        End If

                    End If

                Next

                CheckBandav.Sort()
                CheckModov.Sort()

                If CheckModov.Count <> 0 Then

                    For Each modo As String In CheckModov
                        statusCONFERMEv = statusCONFERMEv & modo & " - "
                    Next

                    statusCONFERMEv = "Confirmed in: " & statusCONFERMEv

                End If

                If CheckBandav.Count <> 0 Then

                    For Each banda As String In CheckBandav
                        statusBANDEv = statusBANDEv & banda & " - "
                    Next

                    statusBANDEv = statusBANDEv.Remove(statusBANDEv.Length - 2)

                Else
                    statusBANDEv = "NEW ONE!"
                End If

            Else

                statusCONFERMEv = "..."
                ' Without a DXCC number, the entity label is overwritten with "..." even when an
                ' entity was just written above.
                LabelDXstatusEntities.Text = "..."

            End If


            If testoDX.Contains("DXCC:") Then
                LabelDXstatusConferme.Text = statusCONFERMEv & statusBANDEv

            Else
                LabelDXstatusConferme.Text = "..."
            End If

        End If
    End Sub

#End Region

#Region "SPOT"

    Private Sub ToolStripMenuItem2Copia_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2Copia.Click

        ' Copies only when something is selected, so an empty click leaves the clipboard
        ' unchanged.
        If RichTextBoxTerminale.SelectionLength > 0 Then
            RichTextBoxTerminale.Copy()
        End If

    End Sub

    Private Sub ToolStripMenuItem3QRZ_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem3QRZ.Click

        ' The trimmed selection is appended to the lookup address as is, without escaping.
        Dim CERCA As String = "http://www.qrz.com/db/" & RichTextBoxTerminale.SelectedText.Trim

        ApriIndirizzo(CERCA)
    End Sub

    Private Sub ToolStripMenuItemGoogle_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItemGoogle.Click

        Dim CERCA As String = "http://www.google.it/search?q=" & RichTextBoxTerminale.SelectedText.Trim

        ApriIndirizzo(CERCA)

    End Sub


#End Region

#Region "MENU_LISTE"

    ''' <summary>
    ''' Cancels the menu when nothing is selected; a trimmed selection longer than 20 characters is
    ''' left out of the captions, which then show only the site name.
    ''' </summary>
    Private Sub ContextMenuStripRTB_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStripRTB.Opening

        If RichTextBoxTerminale.SelectedText <> "" Then

            Dim choice As String = ""

            If RichTextBoxTerminale.SelectedText.Trim.Length <= 20 Then
                choice = "'" & RichTextBoxTerminale.SelectedText.Trim & "'"
            End If

            If linguaggio = "ita" Then
                ToolStripMenuItem3QRZ.Text = "vedi " & choice &
                    " su QRZ.com"
                ToolStripMenuItemGoogle.Text = "cerca " & choice &
                    " su Google"
            Else
                ToolStripMenuItem3QRZ.Text = "look " & choice &
                    " on QRZ.com"
                ToolStripMenuItemGoogle.Text = "search " & choice &
                    " on Google"

            End If

        Else
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Guesses the mode from LVqrg in kHz. In VB, And binds tighter than Or, so each And pair is
    ''' one open range. Below 10000: CW segments, then RTTY segments (USB with ModoRTTY set),
    ''' otherwise LSB; above 10000 the fallback is USB. Examples: 7040 gives USB RTTY, 3700 gives
    ''' LSB, 14080 gives USB RTTY, 14030 gives CW.
    ''' </summary>
    Private Sub ContextMenuStripListBox_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStripListBox.Opening

        'Rilevo la nostra banda e modo

        Dim rtty As String = ""

        ' Reset on each opening so an RTTY flag from an earlier spot does not carry over when this
        ' one is not in an RTTY segment.
        ModoRTTY = False

        If IsNumeric(LVqrg) Then

            Dim myfreq As Decimal = CDec(LVqrg.Trim.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))

            Select Case myfreq

                Case Is < 10000

                    If myfreq < 1838 Or myfreq > 3500 And myfreq < 3580 Or myfreq > 7000 And myfreq < 7035 Then
                        impostaMODO = "CW"

                    ElseIf myfreq >= 1838 And myfreq < 1843 Or myfreq >= 3580 And myfreq < 3600 Or myfreq > 5000 And myfreq < 6000 Or myfreq >= 7035 And myfreq < 7045 Then
                        impostaMODO = "USB"
                        ModoRTTY = True
                        rtty = " (" & My.Settings.RTTYtune.ToString & ")"
                    Else
                        impostaMODO = "LSB"
                    End If

                Case Is > 10000

                    If myfreq > 10000 And myfreq < 10140 Or myfreq > 14000 And myfreq < 14070 Or myfreq > 18000 And myfreq < 18095 Or myfreq > 21000 And myfreq < 21070 Or myfreq > 24900 And myfreq < 24915 Or myfreq > 28000 And myfreq < 28070 Or myfreq > 50000 And myfreq < 50100 Or myfreq > 144000 And myfreq < 144150 Then
                        impostaMODO = "CW"
                    ElseIf myfreq >= 10140 And myfreq < 10200 Or myfreq >= 14070 And myfreq < 14100 Or myfreq >= 18099 And myfreq < 18111 Or myfreq >= 21070 And myfreq < 21100 Or myfreq >= 24915 And myfreq < 24930 Or myfreq >= 28070 And myfreq < 28300 Or myfreq >= 50250 And myfreq < 50300 Then
                        impostaMODO = "USB"
                        ModoRTTY = True
                        rtty = " (" & My.Settings.RTTYtune.ToString & ")"
                    Else
                        impostaMODO = "USB"
                    End If

                Case Else

            End Select


        End If

        ' Captions are refreshed only once a callsign has been decoded; until then they keep their
        ' earlier text. The Italian country-alarm caption adds mode and band, while the English
        ' one shows only the entity.
        If LVcallsign <> Nothing Then

            If linguaggio = "ita" Then
                LBcercaGoogle.Text = "Cerca '" & LVcallsign & "' su Google"
                LBcercaQRZ.Text = "Guarda '" & LVcallsign & "' su QRZ.com"
                LBcercaQRZCQ.Text = "Guarda '" & LVcallsign & "' su QRZCQ.com"
                LBcercaHAMQTH.Text = "Guarda '" & LVcallsign & "' su HAMQTH.com"

                LBshsta.Text = "SHOW/STA " & LVcallsign

                LBaddCallAlarms.Text = "Aggiungi '" & LVcallsign & "' agli allarmi"
                LBaddCountryAlarms.Text = "Aggiungi '" & LVentita & " " & LVmode & " " & LVbanda & "' agli allarmi"

                LBIgnoreCall.Text = "Ignora: " & LVcallsign
                LBIgnoreCountry.Text = "Ignora: " & LVentita

                LBCopy.Text = "Copia: " & LVcallsign
                TuneVFOAToolStrip.Text = "Tune VFO-A: " & LVqrg & " kHz " & impostaMODO & rtty
                TuneVFOBToolStripMenuItem.Text = "Tune VFO-B: " & LVqrg & " kHz " & impostaMODO & rtty

            Else

                LBcercaGoogle.Text = "Search '" & LVcallsign & "' on Google"
                LBcercaQRZ.Text = "Look '" & LVcallsign & "' on QRZ.com"
                LBcercaQRZCQ.Text = "Look '" & LVcallsign & "' on QRZCQ.com"
                LBcercaHAMQTH.Text = "Look '" & LVcallsign & "' on HAMQTH.com"

                LBshsta.Text = "SHOW/STA " & LVcallsign

                LBaddCallAlarms.Text = "Add '" & LVcallsign & "' to alarms"
                LBaddCountryAlarms.Text = "Add '" & LVentita & "' to alarms"

                LBIgnoreCall.Text = "Ignore: " & LVcallsign
                LBIgnoreCountry.Text = "Ignore: " & LVentita

                LBCopy.Text = "Copy: " & LVcallsign
                TuneVFOAToolStrip.Text = "Tune VFO-A: " & LVqrg & " kHz " & impostaMODO & rtty
                TuneVFOBToolStripMenuItem.Text = "Tune VFO-B: " & LVqrg & " kHz " & impostaMODO & rtty

            End If

        End If

        ' Country alarm and ignore actions need an entity, so they are disabled for spots whose
        ' entity was not found.
        If LVentita = Nothing Then
            LBaddCountryAlarms.Enabled = False
            LBIgnoreCountry.Enabled = False
        Else
            LBaddCountryAlarms.Enabled = True
            LBIgnoreCountry.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The clicked item picks the site; the whole address, callsign included, is lowercased before
    ''' it is opened.
    ''' </summary>
    Private Sub RicercaNominativo(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBcercaGoogle.Click, LBcercaQRZ.Click, LBcercaQRZCQ.Click, LBcercaHAMQTH.Click

        Dim indirizzo As String = Nothing


        If sender Is LBcercaGoogle Then
            indirizzo = "http://www.google.it/search?q=" & LVcallsign
        ElseIf sender Is LBcercaQRZ Then
            indirizzo = "http://www.qrz.com/db/" & LVcallsign
        ElseIf sender Is LBcercaQRZCQ Then
            indirizzo = "http://www.qrzcq.com/call/" & LVcallsign
        ElseIf sender Is LBcercaHAMQTH Then
            indirizzo = "http://www.hamqth.com/" & LVcallsign
        End If

        'PER ULTERIORI MOTORI DI RICERCA : ANALOGIA CON GOOGLE COME DA ESEMPIO SOPRA

        If indirizzo <> Nothing Then
            ApriIndirizzo(indirizzo.ToLower)
        End If

    End Sub


    ''' <summary>
    ''' The duplicate check keeps each callsign in the settings list once; the change is saved when
    ''' the form closes.
    ''' </summary>
    Private Sub LBaddAlarms_Click(sender As System.Object, e As System.EventArgs) Handles LBaddCallAlarms.Click

        If Not My.Settings.ListAlarmCALL.Contains(LVcallsign) Then

            My.Settings.ListAlarmCALL.Add(LVcallsign)

        End If

    End Sub

    ''' <summary>
    ''' Allarme is a structure, since its fields are assigned after setting it to Nothing, so
    ''' Contains compares field values and the same entity, mode and band triple is added and
    ''' written out only once.
    ''' </summary>
    Private Sub AggiungiAllarmeEntità(sender As System.Object, e As System.EventArgs) Handles LBaddCountryAlarms.Click

        Dim valoriEntità As Allarme
        valoriEntità = Nothing

        valoriEntità.Entity = LVentita
        valoriEntità.Mode = LVmode
        valoriEntità.Band = LVbanda

        If Not ListaAllarmiEntità.Contains(valoriEntità) Then
            ListaAllarmiEntità.Add(valoriEntità)
            impALLARMI.ScrittoreAllarmiEntita()

        End If

    End Sub

    Private Sub LBshsta_Click(sender As System.Object, e As System.EventArgs) Handles LBshsta.Click

        ' Sends through the same path as a typed command; PerformClick does nothing while the send
        ' button is disabled, so the text simply stays in the box.
        TextBoxCOMMAND.Text = "show/sta " & LVcallsign

        ButtonINVIA.PerformClick()

    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click

        AboutBox1.Show()
        AboutBox1.BringToFront()

    End Sub

    Private Sub StationToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles StationToolStripMenuItem.Click

        impSTAZIONE.Show()
        impSTAZIONE.BringToFront()

    End Sub


    Private Sub GeneralToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GeneralToolStripMenuItem.Click

        impGENERALI.Show()
        impGENERALI.BringToFront()

    End Sub


    Private Sub lotwtoqrz_Click(sender As System.Object, e As System.EventArgs) Handles lotwtoqrz.Click

        Dim CERCA As String = "http://www.qrz.com/db/" & TextBoxLoTWsearch.Text

        ApriIndirizzo(CERCA)

    End Sub

    Private Sub lotwpaste_Click(sender As System.Object, e As System.EventArgs) Handles ButtonLOTWpaste.Click

        ' GetText returns an empty string when the clipboard holds no text, and that equals
        ' Nothing here, so the search box stays as it was.
        If Clipboard.GetText <> Nothing Then

            TextBoxLoTWsearch.Text = Clipboard.GetText

        Else

        End If

    End Sub

#End Region

End Class
