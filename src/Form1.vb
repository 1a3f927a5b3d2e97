' Runs the main window of a DX cluster client. Text from the cluster reaches DisplayResult, which
' may be called from any thread and re-enters itself on the UI thread. It splits the text at
' carriage returns and sorts each piece by its leading words into spots, frequency-led listings,
' announcements, WWV/WCY bulletins or plain text. Spot lines go to ElaboraSPOT, which parses their
' fixed columns, colors them against the confirmations in conferme, applies filters and alarms,
' and records them in ListaSPOT and SPOTstorici. Every piece is written in its color to both the
' terminal box and the MiniScreen box, then contatori refreshes captions and tooltips. A 100 ms
' timer keeps the title showing clock, call sign and Scroll Lock state.
Imports System.Net
Imports System.ComponentModel
Imports System.IO.Directory
Imports System.IO.Path
Imports System.IO.File
Imports System.Runtime.CompilerServices
Imports System.Timers


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The upper bound 1235 gives 1236 bytes, the same as BYTES_TO_READ, so a full read fills the
    ''' buffer exactly.
    ''' </summary>
    ReadOnly readBuffer(1235) As Byte
    ''' <summary>
    ''' The start of a line cut at the end of a full read, kept for the next read (doRead).
    ''' </summary>
    Private restoLettura As String = ""
    ''' <summary>
    ''' The 512 only presizes the list; it can still grow past that.
    ''' </summary>
    Public lastcommand As List(Of String) = New List(Of String)(512)
    Public indicecomandi As Integer = 0
    Public NominativiSconosciuti As New List(Of String)
    ''' <summary>
    ''' Upper bound 3 gives four slots, indexes 0 to 3.
    ''' </summary>
    Public autoSPOTtxt(3) As String
    Public autoANNcount As Integer = 0
    Public autoSPOTcount As Integer = 0
    Public LOTWuser As Dictionary(Of String, String)
    ''' <summary>
    ''' Three-letter ISO code of the current culture; the code compares it with "ita" to pick
    ''' Italian texts, and every other value gets English.
    ''' </summary>
    Public linguaggio As String = Globalization.CultureInfo.CurrentCulture.ThreeLetterISOLanguageName
    ''' <summary>
    ''' Conterrà tutti gli spot ricevuti anche quelli scartati dopo averli salvati
    ''' </summary>
    Public ListaSPOT As New List(Of SPOT)
    Private client As System.Net.Sockets.TcpClient
    Private Const BYTES_TO_READ As Integer = 1236
    Private presponse As String
    Private fusoorario As String
    ''' <summary>
    ''' Read right after ElaboraDX has run for a frequency-led line, to color that line.
    ''' </summary>
    Private ColoreDX As Color
    Private DxElaborato As String
    ''' <summary>
    ''' SPOTur, ANNrx and WWVrx count pieces as they are displayed; ANNrx and WWVrx are the running
    ''' totals shown on ButtonSTAT and the tray icon by contatori.
    ''' </summary>
    Private SPOTur As Integer
    Private ANNrx As Integer
    Private WWVrx As Integer
    Private Delegate Sub DisplayResultDelegate(result As String)
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Function LockWindowUpdate Lib "user32" (ByVal hWndLock As Integer) As Integer
    Private Declare Function GetAsyncKeyState Lib "user32" (ByVal vKey As Integer) As Short
    ''' <summary>
    ''' The version segment of the per-user application data path is replaced by "Files", so the
    ''' folder stays the same when the product version changes.
    ''' </summary>
    Public CartellaROAMING As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "Files")
    ''' <summary>
    ''' Double buffering with all painting done in WM_PAINT is switched on after the designer builds
    ''' the controls, to reduce flicker on redraws.
    ''' </summary>
    Public Sub New()

        ' InitializeComponent viene chiamato dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent().

        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)

    End Sub

    ''' <summary>
    ''' A 100 ms interval matches the tenths of a second ("ss.f") shown in the title.
    ''' Ticks run on the UI thread (SynchronizingObject), where MiniScreen is the shown instance.
    ''' </summary>
    Private Orologio As New Timers.Timer With {.Interval = 100, .SynchronizingObject = Me}

    ''' <summary>
    ''' Both titles are rebuilt from scratch on each tick, so the Scroll Lock suffix appended below
    ''' never piles up and follows the key within about 100 ms.
    ''' </summary>
    Private Sub OnTimedEvent(source As Object, e As ElapsedEventArgs)

        ' The local branch adds fusoorario after the time, the UTC branch a fixed " UTC"; "tt"
        ' adds the culture's AM/PM designator, which may be empty.
        If My.Settings.UTC = False Then
            Me.Text = "DX FIGHTER Cluster : " & Format(DateTime.Now, "dddd dd/MM/yyyy - HH:mm:ss.f tt") & fusoorario & " : " & My.Settings.MyCall.ToString
            MiniScreen.Text = "DX FIGHTER miniscreen - " & Format(DateTime.Now, " dd/MM/yy ore HH:mm:ss.f tt") & fusoorario
        ElseIf My.Settings.UTC = True Then
            Me.Text = "DX FIGHTER Cluster : " & Format(DateTime.UtcNow, "dddd dd/MM/yyyy - HH:mm:ss.f tt") & " UTC" & " : " & My.Settings.MyCall.ToString
            MiniScreen.Text = "DX FIGHTER miniscreen - " & Format(DateTime.UtcNow, " dd/MM/yy ore HH:mm:ss.f tt") & " UTC"
        End If
        ' The same key makes contatori stop scrolling its lists, so the suffix tells the user why
        ' they no longer follow new items.
        If My.Computer.Keyboard.ScrollLock Then
            Select Case linguaggio
                Case "ita"
                    Me.Text &= " | Bloc scorr"
                Case Else
                    Me.Text &= " | Scroll lock"
            End Select

        End If



    End Sub

    Private Sub DisplayResult(result As String)
        ' Invoke blocks the calling thread until the UI thread has run this same method with the
        ' same text, which then takes the Else branch.
        If Me.InvokeRequired Then
            ' If called from a different thread, we must use the Invoke method to marshal the call to the proper thread.   
            Me.Invoke(New DisplayResultDelegate(AddressOf DisplayResult), result)
        Else

            ' This runs on the UI thread.
            RichTextBoxTerminale.AppendText(vbCrLf)
            MiniScreen.RichTextBox1.AppendText(vbCrLf)
            TogliMettiLV(False)
            Dim SingoliSPOT As String()
            ' Bell characters are removed before splitting so they neither print nor shift the
            ' fixed columns read later.
            result = result.Replace(Chr(7), "")

            ' Splitting on CR alone leaves each CRLF's LF at the start of the next piece: "A" &
            ' vbCrLf & "B" gives "A" and vbLf & "B". AppendText(s) writes that LF, which starts
            ' each piece on a new line, while parsing uses copies with it trimmed.
            SingoliSPOT = result.Split(vbCr)

            For Each s As String In SingoliSPOT

                ' Read without the piece's leading LF, so a 12-character prefix such as "To LOCAL de "
                ' keeps its last character.
                Dim prefissoRiga As String = Mid(s.Trim(vbLf), 1, 12)

                ' The caret goes to the end with no selection: a search's selection would run past
                ' the end, and Mono then throws reading SelectionColor.
                RichTextBoxTerminale.Select(RichTextBoxTerminale.Text.Length, 0)
                ' The colors in force before this piece are saved and restored after it, so a
                ' piece's color does not carry over to text appended later.
                Dim RichTextBoxTerminaleSelectionColor As Color = RichTextBoxTerminale.SelectionColor
                Dim MiniScreenSelectionColor As Color = MiniScreen.RichTextBox1.SelectionColor
                ' The order of tests matters: spots first, then frequency-led lines, announcements
                ' to all, local announcements, WWV/WCY, and anything else falls through to gold.
                If prefissoRiga.ToUpper.Trim(vbLf).StartsWith("DX DE ") Then

                    ' ElaboraSPOT runs before the append because it sets ColoreSPOT; if it fails
                    ' before that assignment, the previous spot's color is used.
                    ElaboraSPOT(s.Trim())
                    RichTextBoxTerminale.SelectionColor = ColoreSPOT
                    MiniScreen.RichTextBox1.SelectionColor = ColoreSPOT
                    RichTextBoxTerminale.AppendText(s)
                    MiniScreen.RichTextBox1.AppendText(s)
                    SPOTur += 1
                ElseIf IsNumeric(Mid(prefissoRiga, 1, 9)) Then
                    ElaboraDX(s.Trim(vbLf))
                    RichTextBoxTerminale.SelectionColor = ColoreDX
                    MiniScreen.RichTextBox1.SelectionColor = ColoreDX
                    RichTextBoxTerminale.AppendText(s)
                    MiniScreen.RichTextBox1.AppendText(s)

                ElseIf prefissoRiga.ToLower.Contains("to all de ") Then ' inizio elaborazione ANN

                    RichTextBoxTerminale.SelectionColor = Color.Cyan
                    MiniScreen.RichTextBox1.SelectionColor = Color.Cyan
                    RichTextBoxTerminale.AppendText(s)
                    MiniScreen.RichTextBox1.AppendText(s)
                    ' The piece's leading LF is dropped for the ANN list and the fixed columns below.
                    s = s.Trim(vbLf)
                    RichTextBoxANN.AppendText(s.Trim(vbCr) & vbCrLf)
                    ANNrx += 1
                    ' ANNrx is the running total; ANNur is the count on the ANN/WWV tab caption,
                    ' where a zero count is shown without brackets.
                    ANNur += 1
                    If ANNur = 0 Then
                        TabPageANN.Text = "ANN - WWV(" & WWVur.ToString & ")"
                    ElseIf WWVur = 0 Then
                        TabPageANN.Text = "ANN(" & ANNur.ToString & ") - WWV"
                    Else
                        TabPageANN.Text = "ANN(" & ANNur.ToString & ") - WWV(" & WWVur.ToString & ")"
                    End If

                    ' Only text after the first ":" is searched, so the sender's call in the
                    ' header is not a mention; the text is upper-cased while MyCall is compared as
                    ' stored.
                    Dim testonorm As String = Mid(s, InStr(s, ":") + 1)
                    If My.Settings.MyCall <> Nothing And testonorm.ToUpper.Contains(My.Settings.MyCall) Then
                        Dim inst As Integer = InStr(s, "<")
                        ' The announcer's name is taken from a fixed start column up to the first
                        ' "<", or up to the ":" in a line without one.
                        If inst = 0 Then inst = InStr(s, ":")
                        ' For "To ALL de IK0ABC: hello" the ":" is at 17, so Mid(s, 10, 7) gives "
                        ' IK0ABC" and Trim leaves "IK0ABC".
                        Dim nomin As String = Mid(s, 10, inst - 10).Trim
                        MsgBox(nomin & " ti ha citato in un annuncio" & vbCrLf & nomin & " had tag you in an announce", MsgBoxStyle.Exclamation)
                    End If

                ElseIf prefissoRiga.ToLower.Contains("to local de ") Then 'rintraccio annunci locali annunci
                    RichTextBoxTerminale.SelectionColor = Color.Cyan
                    MiniScreen.RichTextBox1.SelectionColor = Color.Cyan
                    RichTextBoxTerminale.AppendText(s)
                    MiniScreen.RichTextBox1.AppendText(s)
                    s = s.Trim(vbLf)
                    RichTextBoxANN.AppendText(s.Trim(vbCr) & vbCrLf)
                    ANNrx += 1
                    ANNur += 1
                    If ANNur = 0 Then
                        TabPageANN.Text = "ANN - WWV(" & WWVur.ToString & ")"
                    ElseIf WWVur = 0 Then
                        TabPageANN.Text = "ANN(" & ANNur.ToString & ") - WWV"
                    Else
                        TabPageANN.Text = "ANN(" & ANNur.ToString & ") - WWV(" & WWVur.ToString & ")"
                    End If

                    Dim testonorm As String = Mid(s, InStr(s, ":") + 1)
                    If My.Settings.MyCall <> Nothing And testonorm.ToUpper.Contains(My.Settings.MyCall) Then
                        Dim inst As Integer = InStr(s, "<")
                        If inst = 0 Then inst = InStr(s, ":")
                        ' The name starts two columns later because "To LOCAL de " is 12
                        ' characters: in "To LOCAL de IK0ABC: hi" the ":" is at 19, so Mid(s, 12,
                        ' 7) trims to "IK0ABC".
                        Dim nomin As String = Mid(s, 12, inst - 12).Trim
                        MsgBox(nomin & " ti ha citato in un annuncio" & vbCrLf & nomin & " had tag you in an announce", MsgBoxStyle.Exclamation)
                    End If


                ElseIf prefissoRiga.ToLower.Contains("wwv de ") Or prefissoRiga.ToLower.Contains("wcy de ") Then
                    RichTextBoxTerminale.SelectionColor = Color.HotPink
                    MiniScreen.RichTextBox1.SelectionColor = Color.HotPink
                    RichTextBoxTerminale.AppendText(s)
                    MiniScreen.RichTextBox1.AppendText(s)
                    s = s.Trim(vbLf)
                    ' WWV and WCY bulletins go to ListBoxWWV rather than the announcement box, and
                    ' count in WWVrx and WWVur.
                    ListBoxWWV.Items.Add(s.Trim(vbCr) & vbCrLf)
                    WWVrx += 1
                    WWVur += 1
                    If ANNur = 0 Then
                        TabPageANN.Text = "ANN - WWV(" & WWVur.ToString & ")"
                    ElseIf WWVur = 0 Then
                        TabPageANN.Text = "ANN(" & ANNur.ToString & ") - WWV"
                    Else
                        TabPageANN.Text = "ANN(" & ANNur.ToString & ") - WWV(" & WWVur.ToString & ")"
                    End If
                Else
                    RichTextBoxTerminale.SelectionColor = Color.Gold
                    MiniScreen.RichTextBox1.SelectionColor = Color.Gold
                    RichTextBoxTerminale.AppendText(s)
                    MiniScreen.RichTextBox1.AppendText(s)
                End If
                RichTextBoxTerminale.SelectionColor = RichTextBoxTerminaleSelectionColor
                MiniScreen.RichTextBox1.SelectionColor = MiniScreenSelectionColor
            Next

            ' Counters and captions are refreshed once per received batch, after every piece has
            ' been written.
            contatori()

            TogliMettiLV(True)
        End If


    End Sub


#Region "contatori"
    ''' <summary>
    ''' Rewrites tab captions, button tooltips and the tray text from the current list counts and
    ''' counters; it reads state only and changes no list.
    ''' </summary>
    Public Sub contatori()


        ButtonSTAT.Text = "ANN(" & ANNrx.ToString & ") - WWV(" & WWVrx.ToString & ") - SPOT(" & ListaSPOT.Count & ")"
        NotifyIcon1.Text = "DX FIGHTER Cluster: ANN(" & ANNrx.ToString & ") - WWV(" & WWVrx.ToString & ") - SPOT(" & ListaSPOT.Count & ")"
        TabPageALL.Text = "All Bands (" & myListViewAllDX.Items.Count & ")"
        TabPageCUSTOM.Text = "Custom Bands and Modes (" & MyListViewCustom.Items.Count & ")"
        TabPageCustomAll.Text = "Custom bands and modes" & vbCrLf & "(" & MyListViewCustom.Items.Count.ToString & ")"
        TabPageCustomCW.Text = "CW" & vbCrLf & "(" & MyListViewCustomCW.Items.Count.ToString & ")"
        TabPageCustomPH.Text = "Phone" & vbCrLf & "(" & MyListViewCustomPH.Items.Count.ToString & ")"
        TabPageCustomRY.Text = "Digital" & vbCrLf & "(" & MyListViewCustomRY.Items.Count.ToString & ")"


        TabPageAllbm.Text = "All bands and modes (" & myListViewAllDX.Items.Count.ToString & ")"
        TabPageAllCW.Text = "CW" & vbCrLf & "(" & MyListViewCW.Items.Count.ToString & ")"
        TabPageAllPH.Text = "Phone" & vbCrLf & "(" & MyListViewPH.Items.Count.ToString & ")"
        TabPageAllRY.Text = "Digital" & vbCrLf & "(" & MyListViewRY.Items.Count.ToString & ")"

        TabPageNewOneMode.Text = "New One of MODE (" & ListViewNewOneMode.Items.Count.ToString & ")"
        TabPageNewOneBand.Text = "New One of BAND (" & ListViewNewOneBand.Items.Count.ToString & ")"
        TabPageNewOne.Text = "NEW ONE (" & ListViewNewOne.Items.Count.ToString & ")"
        TabPageIgnored.Text = "Ignored SPOT (" & ListViewIgnored.Items.Count & ")"

        ToolStripButton160.ToolTipText = cs160 & " spots"
        ToolStripButton80.ToolTipText = cs80 & " spots"
        ToolStripButton60.ToolTipText = cs60 & " spots"
        ToolStripButton40.ToolTipText = cs40 & " spots"
        ToolStripButton30.ToolTipText = cs30 & " spots"
        ToolStripButton20.ToolTipText = cs20 & " spots"
        ToolStripButton17.ToolTipText = cs17 & " spots"
        ToolStripButton15.ToolTipText = cs15 & " spots"
        ToolStripButton12.ToolTipText = cs12 & " spots"
        ToolStripButton10.ToolTipText = cs10 & " spots"
        ToolStripButton6.ToolTipText = cs6 & " spots"
        ToolStripButton4.ToolTipText = cs4 & " spots"
        ToolStripButtonVUSHF.ToolTipText = csVU & " spots"

        TabControlSPOT.ShowToolTips = True
        ' ShowToolTips is turned on here so the priority tab's summary of new-one counts and
        ' unknown calls appears on hover.
        TabPageDXCCpriority.ToolTipText = "NEW ONE: " & ListViewNewOne.Items.Count & " - Band new one:" & ListViewNewOneBand.Items.Count & " - Mode in this band new one: " & ListViewNewOneMode.Items.Count & " - Unknown: " & NominativiSconosciuti.Count

        ' With Scroll Lock on, the lists stay where the user left them; otherwise each non-empty
        ' list scrolls to its last item. The Count > 0 checks avoid EnsureVisible(-1).
        If My.Computer.Keyboard.ScrollLock = False Then
            If ListViewIgnored.Items.Count > 0 Then ListViewIgnored.EnsureVisible(ListViewIgnored.Items.Count - 1)
            If ListViewQUERY.Items.Count > 0 Then ListViewQUERY.EnsureVisible(ListViewQUERY.Items.Count - 1)
            If ListViewAllert.Items.Count > 0 Then ListViewAllert.EnsureVisible(ListViewAllert.Items.Count - 1)
        End If

    End Sub
#End Region


#Region "DownLoader"


    Private WithEvents DownLoader As New Net.WebClient

#End Region


#Region "Spot"

    Public ModoRTTY As Boolean = False

    ''' <summary>
    ''' Parses a "DX de" line by fixed columns into a SPOT, colors it, applies filters and alarms,
    ''' and stores it. Any exception ends the method through the empty Catch, so a malformed line
    ''' never reaches ListaSPOT, and ColoreSPOT and SpotElaborato keep whatever they held when it
    ''' failed.
    ''' </summary>
    Private Sub ElaboraSPOT(SPOTricevuto As String)
        Dim nuovoSPOT As New SPOT
        Try
            ' Lines up to 82 characters widen LunghezzaSPOT, the width every spot is padded to so
            ' the appended info starts in one column. Longer lines are cut to 82 for the stored
            ' text only and leave the width unchanged.
            If SPOTricevuto.Length <= 82 Then
                If LunghezzaSPOT < SPOTricevuto.Length Then LunghezzaSPOT = SPOTricevuto.Length
                nuovoSPOT.testo = SPOTricevuto.Trim(Chr(7))
            Else
                nuovoSPOT.testo = SPOTricevuto.Trim(Chr(7)).Remove(82)
            End If
            ' Example: in "DX de IK0ABC:    14025.0  JA1XYZ" the ":" is at 13, so the spotter is
            ' Mid(s, 7, 6) = "IK0ABC" and the frequency comes from columns 14 to 24. The first "."
            ' is at 23, so the call is read from column 26 for 14 characters and trimmed.
            nuovoSPOT.Nominativo = Mid(SPOTricevuto, InStr(SPOTricevuto, ".") + 3, 14).Trim
            ' The "." becomes the culture's decimal separator so CDec parses under comma locales:
            ' "14025.0" becomes "14025,0" in Italian.
            nuovoSPOT.Frequenza = CDec(Mid(SPOTricevuto, InStr(SPOTricevuto, ":") + 1, 24 - InStr(SPOTricevuto, ":")).Trim.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
            nuovoSPOT.Spotter = Mid(SPOTricevuto, 7, InStr(SPOTricevuto, ":") - 7)
            ' The comment is columns 40 to 70, and the time is the five characters from column 71.
            nuovoSPOT.Commento = Mid(SPOTricevuto, 40, 31).Trim
            nuovoSPOT.Orario = Mid(SPOTricevuto, 71, 5)
            ' The helper results are read by position, so their element order must match these
            ' indexes: LOTW flag at 0; band 0 and mode 1; entity 1, continent 2, ITU zone 3, CQ
            ' zone 4, DXCC number 5.
            nuovoSPOT.LOTW = CBool(CercaLOTW(nuovoSPOT.Nominativo)(0))
            Dim DatiFrequenza As Object = ElaborazioneFrequenza(nuovoSPOT.Frequenza)
            Dim DatiNominativo As Object = ElaboraNominativi(nuovoSPOT.Nominativo)
            nuovoSPOT.Banda = CStr(DatiFrequenza(0))
            nuovoSPOT.Modo = CStr(DatiFrequenza(1))
            nuovoSPOT.Entità = CStr(DatiNominativo(1))
            nuovoSPOT.Continente = CStr(DatiNominativo(2))
            nuovoSPOT.ITUzone = CStr(DatiNominativo(3))
            nuovoSPOT.CQzone = CStr(DatiNominativo(4))
            nuovoSPOT.DXCCn = CInt(DatiNominativo(5))

            ' Only an exact match with MyCall raises the tray balloon.
            If nuovoSPOT.Nominativo = My.Settings.MyCall Then
                Dim messaggio As String
                If linguaggio = "ita" Then
                    messaggio = nuovoSPOT.Spotter & " ti ha spottato!" & vbCrLf & nuovoSPOT.testo
                Else
                    messaggio = "You are spotted by " & nuovoSPOT.Spotter & " !" & vbCrLf & nuovoSPOT.testo
                End If
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                NotifyIcon1.BalloonTipText = messaggio
                NotifyIcon1.ShowBalloonTip(30)
            End If

            Dim informazioni As String
            ' DXCC 0 means no entity was matched; informazioni is then Nothing, which & treats as
            ' an empty string, so only the marker or padding is appended.
            If nuovoSPOT.DXCCn = 0 Then
                informazioni = Nothing
            Else
                informazioni = nuovoSPOT.Entità & "Continent: " & nuovoSPOT.Continente & "ITU zone: " & nuovoSPOT.ITUzone & "CQ zone: " & nuovoSPOT.CQzone & "DXCC: " & nuovoSPOT.DXCCn
            End If

            ' Both appendices are ten characters (" < LOTW < " and eight spaces plus "< "), so the
            ' entity info lines up whether or not the call uses LOTW.
            If nuovoSPOT.LOTW Then
                SpotElaborato = SPOTricevuto.PadRight(LunghezzaSPOT) & " < LOTW < " & informazioni
                nuovoSPOT.Appendice = " < LOTW < " & informazioni
            Else
                SpotElaborato = SPOTricevuto.PadRight(LunghezzaSPOT) & "        < " & informazioni
                nuovoSPOT.Appendice = "        < " & informazioni
            End If

            Dim BandaConfermata As Boolean
            Dim ModoConfermato As Boolean
            ' Unmatched calls are gray and their raw line goes to NominativiSconosciuti. With no
            ' confirmations loaded, every known entity is yellow.
            If nuovoSPOT.DXCCn = 0 Or IsNothing(nuovoSPOT.DXCCn) Then
                ColoreSPOT = Color.Gray
                NominativiSconosciuti.Add(SPOTricevuto)
            Else
                If conferme.Count = 0 Then
                    ColoreSPOT = Color.Yellow
                Else
                    ColoreSPOT = Color.Red
                    ' Start is red, meaning no confirmation for this entity. A record with the
                    ' same entity, band and mode gives white and stops the scan. Entity and band
                    ' gives green and marks the band; entity alone gives yellow only while no band
                    ' match was seen, so a later record never downgrades green. ModoConfermato
                    ' records the mode confirmed on any band.
                    For Each conferma As QSL In conferme
                        If conferma.DXCCn = nuovoSPOT.DXCCn And conferma.modo = nuovoSPOT.Modo Then ModoConfermato = True
                        If conferma.DXCCn = nuovoSPOT.DXCCn And conferma.banda = nuovoSPOT.Banda And conferma.modo = nuovoSPOT.Modo Then
                            ColoreSPOT = Color.White
                            Exit For
                        End If
                        If conferma.DXCCn = nuovoSPOT.DXCCn And conferma.banda = nuovoSPOT.Banda Then
                            ColoreSPOT = Color.Green
                            BandaConfermata = True
                        ElseIf conferma.DXCCn = nuovoSPOT.DXCCn And Not BandaConfermata Then
                            ColoreSPOT = Color.Yellow
                        End If
                    Next
                    ' Example: a record for entity 1, band A, mode X against a spot for entity 1,
                    ' band A, mode Y: green, but no mode match, so it ends yellow-green. Yellow
                    ' without a mode match becomes orange; red and white stay.
                    If ColoreSPOT = Color.Green And Not ModoConfermato Then
                        ColoreSPOT = Color.YellowGreen
                    ElseIf ColoreSPOT = Color.Yellow And Not ModoConfermato Then
                        ColoreSPOT = Color.Orange
                    End If
                End If
            End If

            Dim Ignorato As Boolean = False
            ' Call filters match as substrings, so a filter "IK0" catches every call containing
            ' it; country filters need an exact match after trimming. Matches are listed in
            ' ListViewIgnored in the spot's color.
            For Each filtroNominativo As String In My.Settings.FilterCALL
                If nuovoSPOT.Nominativo.Contains(filtroNominativo) Then
                    Ignorato = True
                    ListViewIgnored.Items.Add(SpotElaborato).ForeColor = ColoreSPOT
                    ListViewIgnored.Update()
                    Exit For
                End If
            Next
            For Each filtroPaese As String In My.Settings.FilterCountry
                If nuovoSPOT.Entità <> Nothing Then
                    If nuovoSPOT.Entità.Trim = filtroPaese.Trim Then
                        Ignorato = True
                        ListViewIgnored.Items.Add(SpotElaborato).ForeColor = ColoreSPOT
                        ListViewIgnored.Update()
                        Exit For
                    End If
                End If
            Next
            ' Confirmed (white) spots are hidden when ignoreCNFD is set, without being listed as
            ' ignored.
            If My.Settings.ignoreCNFD And ColoreSPOT = Color.White Then Ignorato = True
            If Not Ignorato Then VisualizzatoreSPOT(nuovoSPOT, ColoreSPOT)
            ' This runs for every parsed spot, shown or ignored.
            RidimensionaScorriLV(nuovoSPOT.Modo)

            ' An entity alarm needs entity, band and mode to match, and only the first matching
            ' entry raises one.
            For Each voceAllarme As Allarme In ListaAllarmiEntità
                If nuovoSPOT.Entità <> Nothing Then
                    If voceAllarme.Entity = nuovoSPOT.Entità.Trim And voceAllarme.Band = nuovoSPOT.Banda And voceAllarme.Mode = nuovoSPOT.Modo Then
                        InserisciSPOTallarmi(voceAllarme.Entity)
                        Exit For
                    End If
                End If
            Next

            ' Whole words of the upper-cased comment are compared exactly with each stored word;
            ' with no Exit For, a word repeated in the comment raises an alarm each time.
            For Each parolaAllarme As String In My.Settings.ListAlarmComment
                For Each parola As String In nuovoSPOT.Commento.ToUpper.Split(" "c)
                    If parola = parolaAllarme Then InserisciSPOTallarmi(parolaAllarme)
                Next
            Next

            ' Call alarms need an exact match and raise at most one alarm per spot.
            For Each nominativoAllarme As String In My.Settings.ListAlarmCALL
                If nuovoSPOT.Nominativo = nominativoAllarme Then
                    InserisciSPOTallarmi(nominativoAllarme)
                    Exit For
                End If
            Next

            ' SPOTstorici keeps one record per entity, band and mode: a match is overwritten with
            ' the newest UTC time and LOTW flag, otherwise a record is added. Data is that time
            ' converted to text in the current culture.
            If Not IsNothing(nuovoSPOT.Entità) Then
                Dim storico As New SPOTstorico
                storico.Entità = nuovoSPOT.Entità.Trim
                storico.Banda = nuovoSPOT.Banda
                storico.Modo = nuovoSPOT.Modo
                storico.Data = CStr(DateTime.UtcNow)
                storico.LOTW = nuovoSPOT.LOTW
                Dim Trovato As Boolean
                For i As Integer = 0 To SPOTstorici.Count - 1
                    If SPOTstorici(i).Entità = nuovoSPOT.Entità.Trim And SPOTstorici(i).Banda = nuovoSPOT.Banda And SPOTstorici(i).Modo = nuovoSPOT.Modo Then
                        SPOTstorici(i) = storico
                        Trovato = True
                        Exit For
                    End If
                Next
                If Not Trovato Then SPOTstorici.Add(storico)
            End If
            ' Ignored spots are added too; only spots that failed parsing are missing, so the SPOT
            ' count in contatori counts parsed spots.
            ListaSPOT.Add(nuovoSPOT)
        Catch ex As Exception
        End Try
    End Sub

#End Region



    Public ListaRadioUtente As New List(Of RadioUtente)


    ''' <summary>
    ''' ElaboraSPOT checks each entry against a spot's trimmed entity, band and mode.
    ''' </summary>
    Public ListaAllarmiEntità As New List(Of Allarme)

    Public SPOTstorici As New List(Of SPOTstorico)

    Public LOTWuserDict As New Dictionary(Of String, String)
    Public EntitaDXCC As New Dictionary(Of String, String)
    Private Blu As String = "sh|list|dir|show|dx|help|set|bye"
    Private Celeste As String = "wwv|sta|log|ann|sun|wcy|user"
End Class
