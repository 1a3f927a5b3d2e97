' Shows Logbook of the World (LOTW) confirmation statistics from an ADIF report kept in a "Files"
' folder under the user's roaming application data. There are three ways to get a report: an
' asynchronous download built from the saved login, a copy of an imported file, or the file
' already left from before. After a download, import or restore, the code calls
' ModuloDXCC.ElaboraDXCC and then Visualizza. Visualizza reads the report record by record into
' lists of entities per mode, per band and per US state, with no duplicates, and totals them into
' two list views. Before a download the current report is renamed lotwreport-old.adi, and
' RipristinaReport puts it back when the download or the parsing fails.
Imports System.ComponentModel
Imports System.Net
Imports System.IO
Public Class LOTW

    Dim roaming As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
    ''' <summary>
    ''' The product-version segment of the per-user application-data path is replaced with "Files",
    ''' so the folder name doesn't depend on the running version. Every report path in this form is
    ''' built from this folder.
    ''' </summary>
    Dim CartellaROAMING As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "Files")

    ''' <summary>
    ''' WithEvents lets W_DownloadProgressChanged and W_DownloadFileCompleted bind to this client's
    ''' events through Handles.
    ''' </summary>
    Private WithEvents W As New WebClient

    ''' <summary>
    ''' The login parameters are appended straight after this text, so the setting must end where a
    ''' query string can go on, such as with "?" or "&amp;".
    ''' </summary>
    Private ReadOnly LOTWreport As String = My.Settings.URLreportLOTW

    ''' <summary>
    ''' These count the report lines of each mode group. They are reset at each read of the report
    ''' and shown in ListView2.
    ''' </summary>
    Dim CONTphone As Integer
    Dim CONTdata As Integer
    Dim CONTcw As Integer

    Dim b160 As Integer
    Dim b80 As Integer
    Dim b40 As Integer
    Dim b30 As Integer
    Dim b20 As Integer
    Dim b17 As Integer
    Dim b15 As Integer
    Dim b12 As Integer
    Dim b10 As Integer
    Dim b6 As Integer

    ''' <summary>
    ''' These hold the values of the record being parsed. Visualizza sets them, and Visualizzazione
    ''' and elaboraWAS read them instead of taking parameters.
    ''' </summary>
    Dim country As String
    Dim band As String
    Dim mode As String
    Dim state As String

    ' Empty, not Nothing, until a record gives one: the header record has no DXCC tag.
    Dim dxccnumber As String = ""
    Dim QSLcount As Integer

    Dim ShowCW As Boolean
    Dim ShowRY As Boolean
    Dim ShowPH As Boolean

    ''' <summary>
    ''' The login goes only into My.Settings here. It is written to disk by the My.Settings.Save
    ''' calls in Visualizza and Rielabora.
    ''' </summary>
    Private Sub SalvaCredenziali(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        My.Settings.LOTWuser = TextBoxUser.Text
        My.Settings.LOTWpwd = MaskedTextBox1.Text
        MsgBox("OK")

    End Sub
    
    Private Sub LOTW_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Control.CheckForIllegalCrossThreadCalls = False
        ' Checking a radio button raises RadioButtonLOTW_CheckedChanged, which enables
        ' ButtonProcess; that is why Load disables it again further down.
        Select Case My.Settings.MIXadif
            Case False : RadioButtonLOTW.Checked = True
            Case True : RadioButtonMIX.Checked = True
        End Select


        TextBoxUser.Text = My.Settings.LOTWuser

        MaskedTextBox1.Text = My.Settings.LOTWpwd

        ' The mode boxes' Checked in InitializeComponent has already run Visualizza, so the first
        ' row has its value column; without a report it reads "NO DATA".
        If System.IO.File.Exists(CartellaROAMING & "\lotwreport.adi") Then
            Visualizza()
        Else : ListView2.Items.Item(0).SubItems(1).Text = "NO DATA"
        End If

        Form1.DXCCToolStripMenuItem.ForeColor = Color.Black
        ' This must come after the radio buttons are set, otherwise the CheckedChanged they raised
        ' would leave the process button enabled with nothing changed.
        ButtonProcess.Enabled = False
        TextBoxCallsing.Focus()

    End Sub

    ''' <summary>
    ''' The download runs only when both login fields have text. The controls are disabled here and
    ''' stay disabled until W_DownloadFileCompleted enables them again.
    ''' </summary>
    Private Sub ScaricaLOTW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDownloadReport.Click

        If TextBoxUser.Text <> "" And MaskedTextBox1.Text <> "" Then

            If Form1.linguaggio = "ita" Then
                Form1.RichTextBoxTerminale.AppendText("Downaload report LOTW... attendere..." + vbNewLine)
                ToolStripStatusLabel1.Text = "Download report... attendere..."
            Else
                Form1.RichTextBoxTerminale.AppendText("Downaloading LOTW report... please wait..." + vbNewLine)
                ToolStripStatusLabel1.Text = "Downloading... please wait..."
            End If

            ToolStrip1.Enabled = False
            GroupBox2.Enabled = False
            GroupBox4.Enabled = False
            GroupBoxDXCC.Enabled = False
            ProgressBar1.Style = ProgressBarStyle.Marquee


            My.Settings.LOTWuser = TextBoxUser.Text
            My.Settings.LOTWpwd = MaskedTextBox1.Text

            ' The current report is moved aside first because the download writes to the same
            ' name. The moved copy is what RipristinaReport restores.
            If System.IO.File.Exists(CartellaROAMING & "\lotwreport.adi") Then
                ' RenameFile throws when the target already exists, so an older backup is deleted
                ' first; only one backup is ever kept.
                If System.IO.File.Exists(CartellaROAMING & "\lotwreport-old.adi") Then
                    My.Computer.FileSystem.DeleteFile(CartellaROAMING & "\lotwreport-old.adi")
                End If

                My.Computer.FileSystem.RenameFile(CartellaROAMING & "\lotwreport.adi", "lotwreport-old.adi")

            End If

            Dim params As String

            ' EscapeDataString keeps characters such as "&" or "=" in the login from splitting the
            ' query. Trim drops spaces at the ends before they are sent.
            params = "login=" + Uri.EscapeDataString(My.Settings.LOTWuser.Trim) + "&" + "password=" + Uri.EscapeDataString(My.Settings.LOTWpwd.Trim)

            ' The query asks for confirmations since a date far back, so the whole history of
            ' confirmations is requested every time, with QSL details.
            Dim lotw As String = LOTWreport & params & "&qso_query=1&qso_qslsince=1900-01-01&qso_qsldetail=yes"

            ' Italic DeepSkyBlue is set as the selection style of the terminal, so it applies to
            ' the text appended after it.
            Dim fontbody As Font = New Font(Form1.RichTextBoxTerminale.Font, FontStyle.Italic)
            Form1.RichTextBoxTerminale.SelectionFont = fontbody
            Form1.RichTextBoxTerminale.SelectionColor = Color.DeepSkyBlue

            ' This assignment replaces the protocol set for the whole process, not just this
            ' request.
            System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            ' DownloadFileAsync returns at once; the result arrives in W_DownloadFileCompleted.
            W.DownloadFileAsync(New Uri(lotw), CartellaROAMING & "\lotwreport.adi")

        Else

            If Form1.linguaggio = "ita" Then
                MsgBox("Credenziali di accesso non impostate", MsgBoxStyle.Critical)
            Else
                MsgBox("LOTW credentials are not set", MsgBoxStyle.Critical)
            End If

        End If

    End Sub

    Private Sub W_DownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs) Handles W.DownloadProgressChanged
        Dim stringa As String = ""
        If Form1.linguaggio = "ita" Then
            stringa = "Download report... attendere... "

        Else
            stringa = "Downloading... please wait... "
        End If

        ' Only the received bytes are shown, since no total is used. For example, 52340 bytes
        ' gives "Downloading... please wait... 52340Bytes".
        ToolStripStatusLabel1.Text = String.Format(stringa & "{0}Bytes", e.BytesReceived)

    End Sub

    Private Sub W_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs) Handles W.DownloadFileCompleted

        ' The download state ends whether or not the download succeeded.
        ToolStripStatusLabel1.Text = "..."

        ToolStrip1.Enabled = True
        GroupBox2.Enabled = True
        GroupBox4.Enabled = True
        GroupBoxDXCC.Enabled = True
        ProgressBar1.Style = ProgressBarStyle.Blocks
        If e.Error IsNot Nothing Then
            ' A failed download can leave an empty report: the earlier one is put back.
            RipristinaReport()
            MessageBox.Show("Si è verificato un errore: " & e.Error.Message, _
                            Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' Every change of the report file in this form is followed by the same pair of calls:
            ' ElaboraDXCC first, then Visualizza.
            ModuloDXCC.ElaboraDXCC()
            Visualizza()

            Dim fontbody As Font = New Font(Form1.RichTextBoxTerminale.Font, FontStyle.Italic)
            Form1.RichTextBoxTerminale.SelectionFont = fontbody

            If Form1.linguaggio = "ita" Then
                Dim stringa As String = "Report LOTW scaricati!"
                Form1.RichTextBoxTerminale.SelectionColor = Color.DeepSkyBlue
                Form1.RichTextBoxTerminale.AppendText(vbNewLine + stringa + vbNewLine)

                MsgBox(stringa, MsgBoxStyle.Information, "DX FIGHTER Cluster")
            Else
                Dim stringa As String = "LOTW reports was downloaded!"
                Form1.RichTextBoxTerminale.SelectionColor = Color.DeepSkyBlue
                Form1.RichTextBoxTerminale.AppendText(vbNewLine + stringa + vbNewLine)

                MsgBox(stringa, MsgBoxStyle.Information, "DX FIGHTER Cluster")
            End If
        End If
    End Sub


    ''' <summary>
    ''' A restore needs both files. On a first download there is no backup, so a failed file stays
    ''' in place. After one restore the backup no longer exists, so when Visualizza fails again and
    ''' calls back here, nothing happens and the mutual calls stop.
    ''' </summary>
    Sub RipristinaReport()

        If System.IO.File.Exists(CartellaROAMING & "\lotwreport-old.adi") And System.IO.File.Exists(CartellaROAMING & "\lotwreport.adi") Then

            ' The new file is deleted before the rename, because RenameFile won't overwrite an
            ' existing file.
            My.Computer.FileSystem.DeleteFile(CartellaROAMING & "\lotwreport.adi")

            My.Computer.FileSystem.RenameFile(CartellaROAMING & "\lotwreport-old.adi", "lotwreport.adi")
            ModuloDXCC.ElaboraDXCC()
            Visualizza()
        End If
    End Sub

    ''' <summary>
    ''' The chosen file overwrites the current report, and no copy is made in lotwreport-old.adi.
    ''' Cancelling the dialog leaves everything unchanged.
    ''' </summary>
    Private Sub ImportaLOTW(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonImportaReport.Click
        Dim fileImporta As String

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            fileImporta = OpenFileDialog1.FileName

        Else : Exit Sub

        End If

        System.IO.File.Copy(fileImporta, CartellaROAMING & "\lotwreport.adi", True)

        ModuloDXCC.ElaboraDXCC()
        Visualizza()
    End Sub

    ''' <summary>
    ''' Rebuilds every list and both summary views from the report file. When the report can't be
    ''' parsed, the Catch hands over to RipristinaReport, which calls this method again on the
    ''' restored file.
    ''' </summary>
    Private Sub Visualizza()
        ' The lists are filled by adding, so the ones of an earlier report or redraw are emptied.
        ListBoxMIXED.Items.Clear()
        ListBoxCW.Items.Clear()
        ListBoxPHONE.Items.Clear()
        ListBoxDIGI.Items.Clear()
        ListBoxWAS.Items.Clear()
        ListBox3play.Items.Clear()
        ListBox160.Items.Clear()
        ListBox80.Items.Clear()
        ListBox60.Items.Clear()
        ListBox40.Items.Clear()
        ListBox30.Items.Clear()
        ListBox20.Items.Clear()
        ListBox17.Items.Clear()
        ListBox15.Items.Clear()
        ListBox12.Items.Clear()
        ListBox10.Items.Clear()
        ListBox6.Items.Clear()
        ListBox4.Items.Clear()
        Try

            If System.IO.File.Exists(CartellaROAMING & "\lotwreport.adi") Then

                CONTcw = 0
                CONTdata = 0
                CONTphone = 0

                ' Using closes the reader before the Catch runs, so RipristinaReport can delete
                ' and rename the file without it being held open.
                Using reader As New IO.StreamReader(CartellaROAMING & "\lotwreport.adi")
                    Dim line As String = reader.ReadLine
                    ' Each pass of this loop gathers one record and tallies it. If a file has no
                    ' end marker, ReadLine returns Nothing at the end, Contains then throws, and
                    ' control goes to the Catch.
                    Do Until line.Contains("<APP_LoTW_EOF>")

                        ' Starting from Nothing works because VB treats Nothing as an empty string
                        ' in &=.
                        Dim record As String = Nothing
                        ' Lines are gathered up to the line holding "<eor>", and that line itself
                        ' is not added. So anything before the first "<eor>", the header included,
                        ' forms the first record. The checks are case-sensitive and need the
                        ' lowercase tag.
                        Do Until line.Contains("<eor>") Or line.Contains("<APP_LoTW_EOF>")
                            record &= line & vbCrLf
                            line = reader.ReadLine
                        Loop

                        ' Splitting the CRLF-joined text on vbCr leaves a line feed at the start
                        ' of every piece after the first. The Contains tests ignore it, and Mid
                        ' offsets and Trim take it into account.
                        Dim righe() As String = record.Split(vbCr)
                        For Each riga As String In righe

                            ' For a line beginning with the line feed and "Generated at ",
                            ' position 15 is the first character after that prefix.
                            If riga.Contains("Generated at") Then ModuloDXCC.DataReportLOTW = Mid(riga, 15)

                            If riga.Contains("<APP_LoTW_LASTQSL:19>") Then
                                ' "<APP_LoTW_LASTQSL:19>" has 21 characters, so with the leading
                                ' line feed, position 23 is the first character of the value.
                                ModuloDXCC.LOTWlastQSL = Mid(riga, 23)
                            End If

                            ' The length prefixes match the words: PHONE and IMAGE have 5
                            ' characters, DATA has 4, CW has 2. IMAGE lines count as data.
                            If riga.Contains("<APP_LoTW_MODEGROUP:5>PHONE") Then CONTphone += 1
                            If riga.Contains("<APP_LoTW_MODEGROUP:4>DATA") Or riga.Contains("<APP_LoTW_MODEGROUP:5>IMAGE") Then CONTdata += 1
                            If riga.Contains("<APP_LoTW_MODEGROUP:2>CW") Then CONTcw += 1

                            ' Each value is the text after the first ">" of the line, trimmed, so
                            ' "<BAND:3>20M" gives "20M". This assumes one tag per line.
                            If riga.Contains("<COUNTRY:") Then country = Mid(riga, InStr(riga, ">") + 1).Trim
                            If riga.Contains("<BAND:") Then band = Mid(riga, InStr(riga, ">") + 1).Trim
                            If riga.Contains("<APP_LoTW_MODEGROUP:") Then mode = Mid(riga, InStr(riga, ">") + 1).Trim
                            If riga.Contains("<DXCC:") Then dxccnumber = Mid(riga, InStr(riga, ">") + 1).Trim

                            ' These add to totals kept in ModuloDXCC for each line carrying an
                            ' entity status.
                            If riga.Contains("<APP_LoTW_DXCC_ENTITY_STATUS:7>Deleted") Then ModuloDXCC.deleted += 1
                            If riga.Contains("<APP_LoTW_DXCC_ENTITY_STATUS:7>Current") Then ModuloDXCC.current += 1

                        Next

                        ' Pads to three digits: "1" becomes "001", "291" stays, and an empty value
                        ' becomes "000".
                        While dxccnumber.Length < 3
                            dxccnumber = "0" & dxccnumber
                        End While

                        ' Comparing a string with Nothing in VB treats Nothing as "", so this
                        ' skips both a missing and an empty country.
                        If country <> Nothing Then

                            If Not ListBoxMIXED.Items.Contains(country) Then ListBoxMIXED.Items.Add(country)

                            ' Because of ElseIf, a record goes into one mode list at most, with
                            ' PHONE first. These lists ignore the mode check boxes, which only
                            ' filter the band lists below.
                            If record.Contains("<APP_LoTW_MODEGROUP:5>PHONE") Then
                                If Not ListBoxPHONE.Items.Contains(country) Then ListBoxPHONE.Items.Add(country)
                            ElseIf record.Contains("<APP_LoTW_MODEGROUP:4>DATA") Then
                                If Not ListBoxDIGI.Items.Contains(country) Then ListBoxDIGI.Items.Add(country)
                            ElseIf record.Contains("<APP_LoTW_MODEGROUP:2>CW") Then
                                If Not ListBoxCW.Items.Contains(country) Then ListBoxCW.Items.Add(country)
                            End If

                        End If


                        ' The mode is the last mode group read. Only records whose mode has its
                        ' box ticked reach the band lists; other values match no Case.
                        Select Case mode

                            Case "CW" : If CheckBoxCW.Checked = True Then Visualizzazione(record)
                            Case "PHONE" : If CheckBoxPH.Checked = True Then Visualizzazione(record)
                            Case "DATA" : If CheckBoxRY.Checked = True Then Visualizzazione(record)

                        End Select


                        ' Clearing the state for each record keeps a non-US record from passing on
                        ' the previous record's state to elaboraWAS.
                        state = Nothing
                        ' The length prefixes must match the text exactly: "UNITED STATES OF
                        ' AMERICA" has 24 characters, "ALASKA" and "HAWAII" have 6.
                        If record.Contains("<COUNTRY:24>UNITED STATES OF AMERICA") Or record.Contains("<COUNTRY:6>ALASKA") Or record.Contains("<COUNTRY:6>HAWAII") Then

                            Dim linee() As String = record.Split(vbCr)
                            For Each line2 As String In linee
                                ' Only two-letter state codes with the "<STATE:2>" prefix are
                                ' picked up.
                                If line2.Contains("<STATE:2>") Then state = Mid(line2, InStr(line2, ">") + 1).Trim
                            Next
                        End If
                        elaboraWAS()


                        ' Reading one more line skips the "<eor>" line and starts the next record.
                        ' At an exact end-marker line the loop is left instead.
                        If line <> "<APP_LoTW_EOF>" Then line = reader.ReadLine Else Exit Do

                    Loop
                End Using

                My.Settings.Save()

            End If

        Catch ex As Exception
            ' A report that can't be read (LOTW's error page) gives way to the earlier one, read again,
            ' and the user is told.
            MessageBox.Show("Si è verificato un errore: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            RipristinaReport()

        End Try

        ' The summary rows are rebuilt in a fixed order. Integer values become text through VB's
        ' implicit conversion.
        ListView2.Items.Clear()
        ListView2.Items.Add("Report generated at:").SubItems.Add(ModuloDXCC.DataReportLOTW)
        ListView2.Items.Add("Last QSL date").SubItems.Add(ModuloDXCC.LOTWlastQSL)
        ListView2.Items.Add("Phone total QSL").SubItems.Add(CONTphone)
        ListView2.Items.Add("CW total QSL").SubItems.Add(CONTcw)
        ListView2.Items.Add("Digital total QSL").SubItems.Add(CONTdata)
        ' The total is taken from ModuloDXCC and not summed from the three counters above.
        ListView2.Items.Add("TOTAL:").SubItems.Add(ModuloDXCC.LOTWcountQSL)

        ListViewAwards.Items.Clear()

        ListViewAwards.Items.Add("Mixed").SubItems.Add(ListBoxMIXED.Items.Count.ToString)

        ListViewAwards.Items.Add("CW").SubItems.Add(ListBoxCW.Items.Count.ToString)
        ListViewAwards.Items.Add("Phone").SubItems.Add(ListBoxPHONE.Items.Count.ToString)
        ListViewAwards.Items.Add("Data").SubItems.Add(ListBoxDIGI.Items.Count.ToString)

        ListViewAwards.Items.Add("160 Meter").SubItems.Add(ListBox160.Items.Count.ToString)
        ListViewAwards.Items.Add("80 Meter").SubItems.Add(ListBox80.Items.Count.ToString)
        ListViewAwards.Items.Add("60 Meter").SubItems.Add(ListBox60.Items.Count.ToString)
        ListViewAwards.Items.Add("40 Meter").SubItems.Add(ListBox40.Items.Count.ToString)
        ListViewAwards.Items.Add("30 Meter").SubItems.Add(ListBox30.Items.Count.ToString)
        ListViewAwards.Items.Add("20 Meter").SubItems.Add(ListBox20.Items.Count.ToString)
        ListViewAwards.Items.Add("17 Meter").SubItems.Add(ListBox17.Items.Count.ToString)
        ListViewAwards.Items.Add("15 Meter").SubItems.Add(ListBox15.Items.Count.ToString)
        ListViewAwards.Items.Add("12 Meter").SubItems.Add(ListBox12.Items.Count.ToString)
        ListViewAwards.Items.Add("10 Meter").SubItems.Add(ListBox10.Items.Count.ToString)
        ListViewAwards.Items.Add("6 Meter").SubItems.Add(ListBox6.Items.Count.ToString)

        ' Adds the eleven band counts listed above. For example, 100 entities on 20 m, 80 on 40 m
        ' and none elsewhere give 180. An entity counts once for each band it is on.
        ListViewAwards.Items.Add("Challenge").SubItems.Add(ListBox160.Items.Count + ListBox80.Items.Count + _
                                                           ListBox40.Items.Count + ListBox30.Items.Count + _
                                                           ListBox20.Items.Count + ListBox17.Items.Count + _
                                                           ListBox15.Items.Count + ListBox12.Items.Count + _
                                                           ListBox10.Items.Count + ListBox6.Items.Count + _
                                                           ListBox60.Items.Count)


        ' WAS counts distinct states out of 50. Triple Play counts distinct state and mode pairs
        ' out of 150, that is 50 states times three modes.
        ListViewAwards.Items.Add("WAS").SubItems.Add(ListBoxWAS.Items.Count.ToString + "/50")
        ListViewAwards.Items.Add("WAS Triple Play").SubItems.Add(ListBox3play.Items.Count.ToString + "/150")

    End Sub

    ''' <summary>
    ''' Uses the state and mode fields left by Visualizza. For example, state "TX" and mode "CW" add
    ''' "TX" to the WAS list and "TX - CW" to the Triple Play list, each only once.
    ''' </summary>
    Private Sub elaboraWAS()


        If state <> Nothing Then
            If Not ListBox3play.Items.Contains(state + " - " + mode) Then ListBox3play.Items.Add(state + " - " + mode)
        End If


        If state <> Nothing Then
            If Not ListBoxWAS.Items.Contains(state) Then ListBoxWAS.Items.Add(state)

        End If


    End Sub

    ''' <summary>
    ''' The first band tag found in the whole record text decides the list. The prefix length must
    ''' match the band text: "160M" has 4 characters, "80M" has 3, "6M" has 2. The matching is
    ''' case-sensitive.
    ''' </summary>
    Private Sub Visualizzazione(record As String)

        If record.Contains("<BAND:4>160M") Then


            If Not ListBox160.Items.Contains(country) Then ListBox160.Items.Add(country)

        ElseIf record.Contains("<BAND:3>80M") Then


            If Not ListBox80.Items.Contains(country) Then ListBox80.Items.Add(country)

        ElseIf record.Contains("<BAND:3>60M") Then

            If Not ListBox60.Items.Contains(country) Then ListBox60.Items.Add(country)


        ElseIf record.Contains("<BAND:3>40M") Then

            If Not ListBox40.Items.Contains(country) Then ListBox40.Items.Add(country)


        ElseIf record.Contains("<BAND:3>30M") Then

            If Not ListBox30.Items.Contains(country) Then ListBox30.Items.Add(country)


        ElseIf record.Contains("<BAND:3>20M") Then

            If Not ListBox20.Items.Contains(country) Then ListBox20.Items.Add(country)


        ElseIf record.Contains("<BAND:3>17M") Then

            If Not ListBox17.Items.Contains(country) Then ListBox17.Items.Add(country)


        ElseIf record.Contains("<BAND:3>15M") Then

            If Not ListBox15.Items.Contains(country) Then ListBox15.Items.Add(country)

        ElseIf record.Contains("<BAND:3>12M") Then
            If Not ListBox12.Items.Contains(country) Then ListBox12.Items.Add(country)

        ElseIf record.Contains("<BAND:3>10M") Then

            If Not ListBox10.Items.Contains(country) Then ListBox10.Items.Add(country)


        ElseIf record.Contains("<BAND:2>6M") Then

            If Not ListBox6.Items.Contains(country) Then ListBox6.Items.Add(country)


        ElseIf record.Contains("<BAND:2>4M") Then

            If Not ListBox4.Items.Contains(country) Then ListBox4.Items.Add(country)


        End If

    End Sub

    ''' <summary>
    ''' Handles both login fields. The download button is enabled only while both have text, since
    ''' comparing with Nothing also matches "".
    ''' </summary>
    Private Sub TextBoxUser_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxUser.TextChanged, MaskedTextBox1.TextChanged

        If MaskedTextBox1.Text <> Nothing And TextBoxUser.Text <> Nothing Then
            ButtonDownloadReport.Enabled = True
        Else
            ButtonDownloadReport.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Repeats the processing and redraw done after a download, then enables and raises the form.
    ''' </summary>
    Private Sub BackgroundWorkerImporta_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerImporta.DoWork

        ModuloDXCC.ElaboraDXCC()
        Visualizza()

        ListViewAwards.Refresh()
        Me.Enabled = True

        Me.BringToFront()

    End Sub

    ''' <summary>
    ''' The export overwrites the chosen file. Cancelling the dialog exits without copying.
    ''' </summary>
    Private Sub EsportaReport_Click(sender As System.Object, e As System.EventArgs) Handles ButtonExportReport.Click

        If System.IO.File.Exists(CartellaROAMING & "\lotwreport.adi") Then

            Dim fileExporta As String

            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                fileExporta = SaveFileDialog1.FileName

            Else : Exit Sub

            End If

            System.IO.File.Copy(CartellaROAMING & "\lotwreport.adi", fileExporta, True)
        Else
            MessageBox.Show("No LOTW report")
        End If

    End Sub

    Private Sub ListBoxWAS_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ListBoxWAS.SelectedIndexChanged
        StatusLabelDXCC.Text = "WAS: " & ListBoxWAS.Items.Count

    End Sub

    ''' <summary>
    ''' A change of any mode box redraws everything. The status label then shows the count of the
    ''' band tab that is open.
    ''' </summary>
    Private Sub CheckBoxCW_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxCW.CheckedChanged, CheckBoxRY.CheckedChanged, CheckBoxPH.CheckedChanged

        Visualizza()

        Select Case TabControl1.SelectedIndex

            ' The tab indexes are tied to the tab order: 6 to 15 run from 160 m to 6 m without 60
            ' m, 16 is 60 m and 17 is 4 m. Moving a tab changes which count is shown.
            Case 6 : StatusLabelDXCC.Text = ListBox160.Items.Count
            Case 7 : StatusLabelDXCC.Text = ListBox80.Items.Count
            Case 8 : StatusLabelDXCC.Text = ListBox40.Items.Count
            Case 9 : StatusLabelDXCC.Text = ListBox30.Items.Count
            Case 10 : StatusLabelDXCC.Text = ListBox20.Items.Count
            Case 11 : StatusLabelDXCC.Text = ListBox17.Items.Count
            Case 12 : StatusLabelDXCC.Text = ListBox15.Items.Count
            Case 13 : StatusLabelDXCC.Text = ListBox12.Items.Count
            Case 14 : StatusLabelDXCC.Text = ListBox10.Items.Count
            Case 15 : StatusLabelDXCC.Text = ListBox6.Items.Count
            Case 16 : StatusLabelDXCC.Text = ListBox60.Items.Count
            Case 17 : StatusLabelDXCC.Text = ListBox4.Items.Count
        End Select

    End Sub

    ''' <summary>
    ''' Entering a tab shows the size of its list in the status label. Tabs without a list, such as
    ''' Awards, show "...".
    ''' </summary>
    Private Sub AperturaScheda(sender As Object, e As System.EventArgs) Handles TabPageCW.Enter, TabPagePHONE.Enter,
                                                                                TabPageDigital.Enter, TabPage160.Enter,
                                                                                TabPage80.Enter, TabPage60.Enter,
                                                                                TabPage40.Enter, TabPage30.Enter,
                                                                                TabPage20.Enter, TabPage17.Enter,
                                                                                TabPage15.Enter, TabPage12.Enter,
                                                                                TabPage10.Enter, TabPage6.Enter,
                                                                                TabPage4.Enter, TabPageMIXED.Enter,
                                                                                TabPageAwards.Enter, TabPageWAS.Enter

        If sender Is TabPageCW Then
            StatusLabelDXCC.Text = ListBoxCW.Items.Count
        ElseIf sender Is TabPagePHONE Then
            StatusLabelDXCC.Text = ListBoxPHONE.Items.Count
        ElseIf sender Is TabPageDigital Then
            StatusLabelDXCC.Text = ListBoxDIGI.Items.Count
        ElseIf sender Is TabPageMIXED Then
            StatusLabelDXCC.Text = ListBoxMIXED.Items.Count
        ElseIf sender Is TabPageWAS Then
            StatusLabelDXCC.Text = ListBoxWAS.Items.Count
        ElseIf sender Is TabPage160 Then
            StatusLabelDXCC.Text = ListBox160.Items.Count
        ElseIf sender Is TabPage80 Then
            StatusLabelDXCC.Text = ListBox80.Items.Count
        ElseIf sender Is TabPage60 Then
            StatusLabelDXCC.Text = ListBox60.Items.Count
        ElseIf sender Is TabPage40 Then
            StatusLabelDXCC.Text = ListBox40.Items.Count
        ElseIf sender Is TabPage30 Then
            StatusLabelDXCC.Text = ListBox30.Items.Count
        ElseIf sender Is TabPage20 Then
            StatusLabelDXCC.Text = ListBox20.Items.Count
        ElseIf sender Is TabPage17 Then
            StatusLabelDXCC.Text = ListBox17.Items.Count
        ElseIf sender Is TabPage15 Then
            StatusLabelDXCC.Text = ListBox15.Items.Count
        ElseIf sender Is TabPage12 Then
            StatusLabelDXCC.Text = ListBox12.Items.Count
        ElseIf sender Is TabPage10 Then
            StatusLabelDXCC.Text = ListBox10.Items.Count
        ElseIf sender Is TabPage6 Then
            StatusLabelDXCC.Text = ListBox6.Items.Count
        ElseIf sender Is TabPage4 Then
            StatusLabelDXCC.Text = ListBox4.Items.Count
        Else : StatusLabelDXCC.Text = "..."
        End If
    End Sub


    Private Sub ButtonQRZ_Click(sender As System.Object, e As System.EventArgs) Handles ButtonQRZ.Click
        ' The callsign is lowercased and appended to the lookup address, then passed to
        ' ApriIndirizzo.
        Dim qrzstring As String = "http://www.qrz.com/db/" + TextBoxCallsing.Text.ToLower
        ApriIndirizzo(qrzstring)

    End Sub


    Private Sub ButtonPASTE_Click(sender As Object, e As System.EventArgs) Handles ButtonPASTE.Click

        ' Setting the text raises TextBoxCallsing_TextChanged, so a paste also runs the lookup.
        If Clipboard.GetText <> Nothing Then
            TextBoxCallsing.Text = Clipboard.GetText
        End If


    End Sub


    ''' <summary>
    ''' Returns False for a blank search value. Otherwise each element is trimmed before the
    ''' comparison: l = {"AB ", "CD"} with s = "AB" gives True.
    ''' </summary>
    Function ListContainsElement(l() As String, s As String) As Boolean
        If s.Trim = "" Then
            Return False

        Else

            For Each el As String In l
                If el.Trim = s Then Return True

            Next

            Return False

        End If
    End Function

    Function TextContainsLine(t As String, l As String) As Boolean

        ' Splitting on vbLf leaves a vbCr at the end of CRLF lines, and ListContainsElement trims
        ' it away.
        Return ListContainsElement(t.Split(vbLf), l)

    End Function

    ''' <summary>
    ''' Runs both lookups at every keystroke. Element 0 of the first result is read as the LOTW-user
    ''' flag and element 1 as the last upload date.
    ''' </summary>
    Private Sub TextBoxCallsing_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxCallsing.TextChanged

        Dim datiLOTW = ModuloElaborazioni.CercaLOTW(TextBoxCallsing.Text.Trim)
        Dim UtenteLoTW As Boolean = datiLOTW(0)

        Dim dataupload As Date = datiLOTW(1)

        Dim arraynominativi = ModuloElaborazioni.ElaboraNominativi(TextBoxCallsing.Text.Trim)

        ' A zero in element 5 of the second result clears the info box. Otherwise elements 1 to 5
        ' are joined with the labels shown.
        If arraynominativi(5) <> 0 Then
            Dim stringa1 As String = arraynominativi(1).trim & " - Continent: " & arraynominativi(2).trim & " - ITU zone: " & arraynominativi(3).trim & " - CQ zone: " & arraynominativi(4).trim & " - DXCC: " & arraynominativi(5).trim

            If UtenteLoTW = True Then
                TextBoxLOTWinfo.Text = "LOTW user, last upload " & dataupload & " > " + stringa1
            Else
                TextBoxLOTWinfo.Text = stringa1
            End If
        Else
            TextBoxLOTWinfo.Text = Nothing
        End If


    End Sub


    ''' <summary>
    ''' Saves the chosen source and reprocesses with ElaboraDXCC. The button stays disabled until a
    ''' radio button changes again.
    ''' </summary>
    Private Sub Rielabora(sender As Object, e As EventArgs) Handles ButtonProcess.Click
        ButtonProcess.Enabled = False
        If RadioButtonLOTW.Checked = True Then
            My.Settings.MIXadif = False
        ElseIf RadioButtonMIX.Checked = True Then
            My.Settings.MIXadif = True

        End If

        My.Settings.Save()
        ModuloDXCC.ElaboraDXCC()

    End Sub

    ''' <summary>
    ''' Selecting the other radio button, when both share a container, unchecks this one and raises
    ''' this event as well.
    ''' </summary>
    Private Sub RadioButtonLOTW_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonLOTW.CheckedChanged
        ButtonProcess.Enabled = True
    End Sub


    ''' <summary>
    ''' Collects each band confirmed in PHONE for the selected entity, without duplicates. The sort
    ''' is alphabetical, so 20M, 160M and 10M are shown as "10M 160M 20M".
    ''' </summary>
    Private Sub ListBoxPHONE_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxPHONE.SelectedIndexChanged
        Dim bande As New List(Of String)
        For Each conferma As QSL In conferme
            If conferma.entity = ListBoxPHONE.SelectedItem And conferma.modo = "PHONE" Then
                If Not bande.Contains(conferma.banda) Then bande.Add(conferma.banda)
            End If
        Next

        Dim stringa = "Phone, confirmed in:"

        bande.Sort()
        For Each band As String In bande
            stringa = stringa + " " + band
        Next

        StatusLabelDXCC.Text = stringa
    End Sub

    Private Sub ListBoxCW_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxCW.SelectedIndexChanged
        Dim bande As New List(Of String)
        For Each conferma As QSL In conferme
            If conferma.entity = ListBoxCW.SelectedItem And conferma.modo = "CW" Then
                If Not bande.Contains(conferma.banda) Then bande.Add(conferma.banda)
            End If
        Next

        Dim stringa = "CW, confirmed in:"

        bande.Sort()

        For Each band As String In bande
            stringa = stringa + " " + band
        Next

        StatusLabelDXCC.Text = stringa
    End Sub

    Private Sub ListBoxDIGI_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxDIGI.SelectedIndexChanged
        Dim bande As New List(Of String)
        For Each conferma As QSL In conferme
            ' Digital confirmations include both the DATA and IMAGE modes.
            If conferma.entity = ListBoxDIGI.SelectedItem And (conferma.modo = "DATA" Or conferma.modo = "IMAGE") Then
                If Not bande.Contains(conferma.banda) Then bande.Add(conferma.banda)
            End If
        Next

        Dim stringa = "Digital, confirmed in:"

        bande.Sort()
        For Each band As String In bande
            stringa = stringa + " " + band
        Next


        StatusLabelDXCC.Text = stringa
    End Sub

    Private Sub ListBoxMIXED_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxMIXED.SelectedIndexChanged
        Dim bande As New List(Of String)
        For Each conferma As QSL In conferme
            ' Any mode counts here, so the bands are those confirmed for the entity in any mode.
            If conferma.entity = ListBoxMIXED.SelectedItem Then
                If Not bande.Contains(conferma.banda) Then bande.Add(conferma.banda)
            End If
        Next

        Dim stringa = "MIXED, confirmed in:"
        bande.Sort()

        For Each band As String In bande
            stringa = stringa + " " + band
        Next

        StatusLabelDXCC.Text = stringa
    End Sub
End Class
