' Menu and toolbar handlers of the main form: updating the DXCC entity list and the LOTW user list
' from the URLs in My.Settings, clearing every spot view, removing spots by spotter continent or
' by DX continent, and labelling the "only this band" context item. The two downloads run
' asynchronously, each into a file in CartellaROAMING. A completion handler reloads the file
' through CaricaEntitaDXCC or CaricaNominativiLOTW and reports in RichTextBoxTerminale in Italian
' or English according to linguaggio. The DXCC update keeps the previous file as entities-old.ini
' so that it can be put back if the download fails. The continent filters bracket their removals
' between TogliMettiLV(False) and TogliMettiLV(True), then call contatori() so the counters match
' what remains.
Imports System.ComponentModel
Imports System.IO
Imports System.Drawing.Text
Imports System.Net
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Timers

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by PassaggioSulleBande to the Text of the last band button the mouse entered, and read
    ''' by ContextMenuStripTAB_Opening. It stays Nothing until the first hover and is never reset.
    ''' </summary>
    Dim ShowOnlyBand As String

    ''' <summary>
    ''' WithEvents lets the Handles clauses of CancellaSPOTperContinente and
    ''' CancellaSPOTperContinenteSpotter bind to these items; the "...an" items filter by spotter
    ''' continent, the others by DX continent.
    ''' </summary>
    Friend WithEvents EuropeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NorthAmericaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SouthAmericaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EuropeanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutsideEuropeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AfricaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsiaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OceaniaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NorthAmericanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SouthAmericanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsianToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AfricanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OceanianToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutsideNorthAmericaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutsideSouthAmericaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutsideAsiaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutsideAfricaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutsideOceaniaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlyThisBandToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem


    ''' <summary>
    ''' Each click builds its own WebClient, so this update does not compete with the shared
    ''' DownLoader used for the LOTW list. Its result is handled only in DownloadDXCCcompleto.
    ''' </summary>
    Private Sub AggiornamentoEntitaDXCC(sender As Object, e As EventArgs) Handles DXCCEntitiesListToolStripMenuItem.Click

        Dim WC As New Net.WebClient
        AddHandler WC.DownloadFileCompleted, AddressOf DownloadDXCCcompleto

        ' The backup is made before the Try, so an exception from this delete or rename is not
        ' caught here. RenameFile takes only the new name, in the same folder, and fails if that
        ' name already exists; that is why any older backup is deleted first.
        If File.Exists(CartellaROAMING & "\entities.ini") Then
            If File.Exists(CartellaROAMING & "\entities-old.ini") Then My.Computer.FileSystem.DeleteFile(CartellaROAMING & "\entities-old.ini")
            My.Computer.FileSystem.RenameFile(CartellaROAMING & "\entities.ini", "entities-old.ini")
        End If

        ' Only exceptions raised before the transfer starts land in this Catch, for example
        ' building the Uri from the setting; errors during the transfer reach DownloadDXCCcompleto
        ' through e.Error instead.
        Try
            'Aggiunta 0.08.1
            Dim fnt2 = New Font(RichTextBoxTerminale.Font, FontStyle.Italic)
            RichTextBoxTerminale.SelectionFont = fnt2
            'Fine aggiunta 0.08.1

            RichTextBoxTerminale.SelectionColor = Color.DeepSkyBlue
            RichTextBoxTerminale.AppendText(vbCrLf & "Downloading DXCC entities list..." & vbCrLf)

            ' The file is written straight to entities.ini, the name just freed by the rename, and
            ' the call returns at once.
            WC.DownloadFileAsync(New Uri(My.Settings.URLentita), CartellaROAMING & "\entities.ini")

        Catch ex As Exception
            'Aggiunta 0.08.1
            Dim fnt2 = New Font(RichTextBoxTerminale.Font, FontStyle.Italic)
            RichTextBoxTerminale.SelectionFont = fnt2
            'Fine aggiunta 0.08.1

            Dim messaggio = "DXCC list file not found (404)"
            RichTextBoxTerminale.SelectionColor = Color.DeepSkyBlue
            RichTextBoxTerminale.AppendText(messaggio & vbCrLf)
            MsgBox(messaggio)
            ' Putting the backup back leaves the folder as it was before the click, with the same
            ' entities.ini as before.
            If File.Exists(CartellaROAMING & "\entities-old.ini") Then My.Computer.FileSystem.RenameFile(CartellaROAMING & "\entities-old.ini", "entities.ini")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the transfer ends and is raised on the UI thread, because the download was started
    ''' from a UI event handler; that makes the direct use of the RichTextBox safe from threading
    ''' errors. The new list counts only if the transfer was neither cancelled nor failed and the
    ''' file exists; CaricaEntitaDXCC then reloads it. On success entities-old.ini is left in place,
    ''' and the next click deletes it first.
    ''' </summary>
    Private Sub DownloadDXCCcompleto(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs)

        If Not e.Cancelled AndAlso e.Error Is Nothing Then

            If File.Exists(CartellaROAMING & "\entities.ini") Then

                ' The reload must come before the message, so the "updated" text is shown only
                ' after the new entities are in memory.
                CaricaEntitaDXCC()

                'Aggiunta 0.07.18
                Dim fnt2 = New Font(RichTextBoxTerminale.Font, FontStyle.Italic)
                RichTextBoxTerminale.SelectionFont = fnt2

                If linguaggio = "ita" Then
                    Dim messaggio = "Lista entità DXCC aggiornate!"
                    RichTextBoxTerminale.SelectionColor = Color.DeepSkyBlue
                    RichTextBoxTerminale.AppendText(vbCrLf & messaggio & vbCrLf)
                    MsgBox(messaggio, MsgBoxStyle.Information, "DX FIGHTER Cluster")
                Else
                    Dim messaggio = "DXCC entities list updated!"
                    RichTextBoxTerminale.SelectionColor = Color.DeepSkyBlue
                    RichTextBoxTerminale.AppendText(vbCrLf & messaggio & vbCrLf)
                    MsgBox(messaggio, MsgBoxStyle.Information, "DX FIGHTER Cluster")
                End If
                'Fine Aggiunta 0.07.18

            End If

        Else
            ' As in the Catch, the backup exists only if entities.ini existed before the click, so
            ' on a first download there is nothing to put back.
            If File.Exists(CartellaROAMING & "\entities.ini") Then My.Computer.FileSystem.DeleteFile(CartellaROAMING & "\entities.ini")
            If File.Exists(CartellaROAMING & "\entities-old.ini") Then My.Computer.FileSystem.RenameFile(CartellaROAMING & "\entities-old.ini", "entities.ini")

        End If

        ' Runs in both branches, so the form comes back in front after the message box or after a
        ' failed transfer.
        Me.BringToFront()

    End Sub

    ''' <summary>
    ''' Unlike the DXCC update, this one overwrites lotw-user-activity.csv directly and keeps no
    ''' backup, so a failed transfer leaves no earlier copy to restore.
    ''' </summary>
    Private Sub AggiornamentoLOTWuser(sender As Object, e As EventArgs) Handles LOTWUserListToolStripMenuItem.Click

        ' This process-wide setting replaces the allowed protocols with TLS 1.2 alone. It also
        ' applies to every later request the process makes, including the DXCC WebClient.
        Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

        ' DownLoader must be assigned before this runs. WebClient allows one operation at a time,
        ' so a second click while this download is running does nothing. The completion handler
        ' cannot run until this handler returns, so the "Downloading" line is always written
        ' before the result.
        If DownLoader.IsBusy Then Exit Sub
        DownLoader.DownloadFileAsync(New Uri(My.Settings.URLutentiLOTW), CartellaROAMING & "\lotw-user-activity.csv")
        Dim fnt2 = New Font(RichTextBoxTerminale.Font, FontStyle.Italic)
        RichTextBoxTerminale.SelectionFont = fnt2
        RichTextBoxTerminale.SelectionColor = Color.DeepSkyBlue
        RichTextBoxTerminale.AppendText(vbCrLf & "Downloading LOTW user list..." & vbCrLf)
    End Sub

    ''' <summary>
    ''' Bound by Handles to DownLoader, so it fires for every download that object finishes. Only
    ''' e.Error is tested: with no error, the CSV is reloaded through CaricaNominativiLOTW, a
    ''' message is written in the chosen language, and TextBoxLoTWsearch is enabled.
    ''' </summary>
    Private Sub LOTWuser_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles DownLoader.DownloadFileCompleted

        If e.Error IsNot Nothing Then
            ' The error text is always in Italian, whatever the value of linguaggio.
            MessageBox.Show("Si è verificato un errore: " & e.Error.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else

            CaricaNominativiLOTW()

            'Aggiunta 0.07.18
            Dim fnt2 = New Font(RichTextBoxTerminale.Font, FontStyle.Italic)
            RichTextBoxTerminale.SelectionFont = fnt2

            If linguaggio = "ita" Then
                Dim messaggio = "Lista utenti LOTW aggiornata!"
                RichTextBoxTerminale.SelectionColor = Color.DeepSkyBlue
                RichTextBoxTerminale.AppendText(vbCrLf & messaggio & vbCrLf)
                MsgBox(messaggio, MsgBoxStyle.Information, "DX FIGHTER Cluster")
            Else
                Dim messaggio = "LOTW user list updated!"
                RichTextBoxTerminale.SelectionColor = Color.DeepSkyBlue
                RichTextBoxTerminale.AppendText(vbCrLf & messaggio & vbCrLf)
                MsgBox(messaggio, MsgBoxStyle.Information, "DX FIGHTER Cluster")
            End If

            'Fine Aggiunta 0.07.18
            TextBoxLoTWsearch.Enabled = True
            ' Runs after the list has reloaded, so this box is emptied only on a successful
            ' update.
            TextBoxLOTWinfo1.Text = Nothing


        End If

        Me.BringToFront()

    End Sub

    ''' <summary>
    ''' Hiding the tray icon removes it from the notification area at once; without this it can stay
    ''' there until the mouse passes over it. Turning off both AutoReset and Enabled on Orologio
    ''' stops further Elapsed events after the form closes.
    ''' </summary>
    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        NotifyIcon1.Visible = False

        'Aggiunta 0.06.08
        Orologio.AutoReset = False
        Orologio.Enabled = False
        'Fine aggiunta 0.06.08
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Uses the form's default instance: Show has no effect on a form that is already visible, so
    ''' BringToFront is what moves an open log book forward.
    ''' </summary>
    Private Sub LogBookToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogBookToolStripMenuItem.Click
        LogBook.Show()
        LogBook.BringToFront()
    End Sub

    ''' <summary>
    ''' Empties every spot view, the WWV, announcement, alert, ignored and new-one lists, and the
    ''' ListaSPOT collection together, so no list keeps entries the others have lost.
    ''' </summary>
    Private Sub Pulizia(sender As Object, e As EventArgs) Handles ClearAllToolStripMenuItem.Click

        myListViewAllDX.Items.Clear()

        MyListViewCW.Items.Clear()
        MyListViewRY.Items.Clear()
        MyListViewPH.Items.Clear()

        MyListViewCustom.Items.Clear()

        MyListViewCustomCW.Items.Clear()
        MyListViewCustomRY.Items.Clear()
        MyListViewCustomPH.Items.Clear()

        'Aggiunta 0.04.21
        ListViewQUERY.Items.Clear()
        ListBoxWWV.Items.Clear()
        'Fine 0.04.21

        'Aggiunta 0.05.08
        RichTextBoxANN.Clear()
        ListViewAllert.Items.Clear()
        'Fine Aggiunta 0.05.08

        'Aggiunta 0.06.22
        ListViewIgnored.Items.Clear()
        'Fine Aggiunta 0.06.22

        'Aggiunta 0.06.27
        ListViewNewOne.Items.Clear()
        ListViewNewOneBand.Items.Clear()
        ListViewNewOneMode.Items.Clear()
        'Fine aggiunta 0.06.27

        ListaSPOT.Clear()

        ' Must come after all the clears, so the counters read the emptied lists and show zero.
        contatori()

    End Sub

    ''' <summary>
    ''' Filters by the continent of the spotter, not of the DX station. The six plain items remove
    ''' spots sent from the chosen continent; the six "Outside" items keep only those spots. Both
    ''' cases use the same eight loops, one for each custom list and each general list.
    ''' </summary>
    Private Sub CancellaSPOTperContinenteSpotter(sender As Object, e As EventArgs) Handles EuropeanToolStripMenuItem.Click, NorthAmericanToolStripMenuItem.Click, SouthAmericanToolStripMenuItem.Click, AsianToolStripMenuItem.Click, AfricanToolStripMenuItem.Click, OceanianToolStripMenuItem.Click, OutsideEuropeToolStripMenuItem.Click, OutsideNorthAmericaToolStripMenuItem.Click, OutsideSouthAmericaToolStripMenuItem.Click, OutsideAsiaToolStripMenuItem.Click, OutsideAfricaToolStripMenuItem.Click, OutsideOceaniaToolStripMenuItem.Click

        ' Paired with TogliMettiLV(True) at the end of the method; any new exit path must also
        ' make the True call.
        TogliMettiLV(False)

        ' "X" is only the starting value; every handled sender sets both continenteScelto and
        ' cancella below.
        Dim continenteScelto As String = "X"
        Dim continenteSpotter As String = "X"

        Dim cancella As Boolean = False

        If sender Is EuropeanToolStripMenuItem Then

            continenteScelto = "EU"
            cancella = True

        ElseIf sender Is NorthAmericanToolStripMenuItem Then

            continenteScelto = "NA"
            cancella = True

        ElseIf sender Is SouthAmericanToolStripMenuItem Then

            continenteScelto = "SA"
            cancella = True

        ElseIf sender Is AfricanToolStripMenuItem Then

            continenteScelto = "AF"
            cancella = True

        ElseIf sender Is AsianToolStripMenuItem Then

            continenteScelto = "AS"
            cancella = True

        ElseIf sender Is OceanianToolStripMenuItem Then

            continenteScelto = "OC"
            cancella = True

        ElseIf sender Is OutsideEuropeToolStripMenuItem Then

            continenteScelto = "EU"
            cancella = False

        ElseIf sender Is OutsideNorthAmericaToolStripMenuItem Then

            continenteScelto = "NA"
            cancella = False

        ElseIf sender Is OutsideSouthAmericaToolStripMenuItem Then

            continenteScelto = "SA"
            cancella = False

        ElseIf sender Is OutsideAfricaToolStripMenuItem Then

            continenteScelto = "AF"
            cancella = False

        ElseIf sender Is OutsideAsiaToolStripMenuItem Then

            continenteScelto = "AS"
            cancella = False

        ElseIf sender Is OutsideOceaniaToolStripMenuItem Then

            continenteScelto = "OC"
            cancella = False

        End If

        ' The items are copied into an ArrayList so that removing them from the ListView does not
        ' break the For Each that runs over the copy.
        For Each item As ListViewItem In New ArrayList(MyListViewCustom.Items)

            ' The spotter's call starts at character 7 and ends before the first colon. For
            ' example, in "DX de IK0ABC: 14025.0 ..." the colon is at 13, so Mid takes 13 − 7 = 6
            ' characters, "IK0ABC". A text with no colon at or after position 7 gives a negative
            ' length, and Mid then raises an ArgumentException.
            Dim spottername As String = Mid(item.Text, 7, InStr(item.Text, ":") - 7)
            ' Element 2 of the ElaboraNominativi result is compared as the spotter's continent
            ' code, trimmed below before the test.
            continenteSpotter = (ElaboraNominativi(spottername.Trim())(2))
            ' In VB, "<> Nothing" on a String is also False for an empty string, so spots whose
            ' spotter continent cannot be found are kept in both modes.
            If continenteSpotter <> Nothing Then
                ' The "Outside" items remove every spot whose spotter continent differs, keeping only
                ' that continent. The others remove the spots from that continent.
                If Not cancella Then

                    If continenteSpotter.Trim <> continenteScelto Then
                        MyListViewCustom.Items.Remove(item)
                    End If

                ElseIf cancella = True Then

                    If continenteSpotter.Trim = continenteScelto Then
                        MyListViewCustom.Items.Remove(item)
                    End If

                End If

            End If

        Next

        ' The next seven loops repeat this test on the other lists; a change in the rule or in the
        ' item text format must be made in all eight.
        For Each item As ListViewItem In New ArrayList(MyListViewCustomCW.Items)

            Dim spottername As String = Mid(item.Text, 7, InStr(item.Text, ":") - 7)

            continenteSpotter = (ElaboraNominativi(spottername.Trim())(2))

            If continenteSpotter <> Nothing Then
                If Not cancella Then
                    If continenteSpotter.Trim <> continenteScelto Then
                        MyListViewCustomCW.Items.Remove(item)
                    End If
                ElseIf cancella = True Then
                    If continenteSpotter.Trim = continenteScelto Then
                        MyListViewCustomCW.Items.Remove(item)
                    End If
                End If
            End If

        Next

        For Each item As ListViewItem In New ArrayList(MyListViewCustomRY.Items)

            Dim spottername As String = Mid(item.Text, 7, InStr(item.Text, ":") - 7)

            continenteSpotter = (ElaboraNominativi(spottername.Trim())(2))

            If continenteSpotter <> Nothing Then
                If Not cancella Then
                    If continenteSpotter.Trim <> continenteScelto Then
                        MyListViewCustomRY.Items.Remove(item)
                    End If
                ElseIf cancella = True Then
                    If continenteSpotter.Trim = continenteScelto Then
                        MyListViewCustomRY.Items.Remove(item)
                    End If
                End If
            End If

        Next

        For Each item As ListViewItem In New ArrayList(MyListViewCustomPH.Items)

            Dim spottername As String = Mid(item.Text, 7, InStr(item.Text, ":") - 7)

            continenteSpotter = (ElaboraNominativi(spottername.Trim())(2))

            If continenteSpotter <> Nothing Then
                If Not cancella Then
                    If continenteSpotter.Trim <> continenteScelto Then
                        MyListViewCustomPH.Items.Remove(item)
                    End If
                ElseIf cancella = True Then
                    If continenteSpotter.Trim = continenteScelto Then
                        MyListViewCustomPH.Items.Remove(item)
                    End If
                End If
            End If

        Next

        ' The general lists follow the four custom ones; the order does not matter because each
        ' list is filtered on its own.
        For Each item As ListViewItem In New ArrayList(myListViewAllDX.Items)

            Dim spottername As String = Mid(item.Text, 7, InStr(item.Text, ":") - 7)

            continenteSpotter = (ElaboraNominativi(spottername.Trim())(2))

            If continenteSpotter <> Nothing Then
                If Not cancella Then
                    If continenteSpotter.Trim <> continenteScelto Then
                        myListViewAllDX.Items.Remove(item)
                    End If
                ElseIf cancella = True Then
                    If continenteSpotter.Trim = continenteScelto Then
                        myListViewAllDX.Items.Remove(item)
                    End If
                End If
            End If

        Next


        For Each item As ListViewItem In New ArrayList(MyListViewCW.Items)

            Dim spottername As String = Mid(item.Text, 7, InStr(item.Text, ":") - 7)

            continenteSpotter = (ElaboraNominativi(spottername.Trim())(2))

            If continenteSpotter <> Nothing Then
                If Not cancella Then
                    If continenteSpotter.Trim <> continenteScelto Then
                        MyListViewCW.Items.Remove(item)
                    End If
                ElseIf cancella = True Then
                    If continenteSpotter.Trim = continenteScelto Then
                        MyListViewCW.Items.Remove(item)
                    End If
                End If
            End If

        Next

        For Each item As ListViewItem In New ArrayList(MyListViewRY.Items)

            Dim spottername As String = Mid(item.Text, 7, InStr(item.Text, ":") - 7)

            continenteSpotter = (ElaboraNominativi(spottername.Trim())(2))

            If continenteSpotter <> Nothing Then
                If Not cancella Then
                    If continenteSpotter.Trim <> continenteScelto Then
                        MyListViewRY.Items.Remove(item)
                    End If
                ElseIf cancella = True Then
                    If continenteSpotter.Trim = continenteScelto Then
                        MyListViewRY.Items.Remove(item)
                    End If
                End If
            End If

        Next

        For Each item As ListViewItem In New ArrayList(MyListViewPH.Items)

            Dim spottername As String = Mid(item.Text, 7, InStr(item.Text, ":") - 7)

            continenteSpotter = (ElaboraNominativi(spottername.Trim())(2))

            If continenteSpotter <> Nothing Then
                If Not cancella Then
                    If continenteSpotter.Trim <> continenteScelto Then
                        MyListViewPH.Items.Remove(item)
                    End If
                ElseIf cancella = True Then
                    If continenteSpotter.Trim = continenteScelto Then
                        MyListViewPH.Items.Remove(item)
                    End If
                End If
            End If

        Next

        ' The counters are refreshed once, after all eight lists have been filtered.
        contatori()

        TogliMettiLV(True)

    End Sub

    ''' <summary>
    ''' Filters by the DX station's continent, read from a tag inside the item text. Matching items
    ''' are removed from the four custom lists and the four general lists.
    ''' </summary>
    Private Sub CancellaSPOTperContinente(sender As Object, e As EventArgs) Handles EuropeToolStripMenuItem.Click, NorthAmericaToolStripMenuItem.Click, SouthAmericaToolStripMenuItem.Click, AsiaToolStripMenuItem.Click, AfricaToolStripMenuItem.Click, OceaniaToolStripMenuItem.Click

        TogliMettiLV(False)

        ' The leading space and the "Continent:" label keep the match to the tag, so a call or
        ' comment that merely contains "EU" is not removed. The item text must keep exactly this
        ' spelling.
        Dim cancella As String = Nothing

        If sender Is EuropeToolStripMenuItem Then

            cancella = " Continent: EU"

        ElseIf sender Is NorthAmericaToolStripMenuItem Then

            cancella = " Continent: NA"

        ElseIf sender Is SouthAmericaToolStripMenuItem Then

            cancella = " Continent: SA"

        ElseIf sender Is AsiaToolStripMenuItem Then

            cancella = " Continent: AS"

        ElseIf sender Is AfricaToolStripMenuItem Then

            cancella = " Continent: AF"

        ElseIf sender Is OceaniaToolStripMenuItem Then

            cancella = " Continent: OC"

        End If


        ' As in the spotter filter, each pass runs over an ArrayList copy so that removing from
        ' the ListView during the loop is allowed.
        For Each item As ListViewItem In New ArrayList(MyListViewCustom.Items)

            If item.Text.Contains(cancella) Then

                MyListViewCustom.Items.Remove(item)

            End If

        Next

        For Each item As ListViewItem In New ArrayList(MyListViewCustomCW.Items)

            If item.Text.Contains(cancella) Then

                MyListViewCustomCW.Items.Remove(item)

            End If

        Next

        For Each item As ListViewItem In New ArrayList(MyListViewCustomRY.Items)

            If item.Text.Contains(cancella) Then

                MyListViewCustomRY.Items.Remove(item)

            End If

        Next

        For Each item As ListViewItem In New ArrayList(MyListViewCustomPH.Items)

            If item.Text.Contains(cancella) Then

                MyListViewCustomPH.Items.Remove(item)

            End If

        Next

        For Each item As ListViewItem In New ArrayList(myListViewAllDX.Items)

            If item.Text.Contains(cancella) Then

                myListViewAllDX.Items.Remove(item)

            End If

        Next

        For Each item As ListViewItem In New ArrayList(MyListViewCW.Items)

            If item.Text.Contains(cancella) Then

                MyListViewCW.Items.Remove(item)

            End If

        Next

        For Each item As ListViewItem In New ArrayList(MyListViewRY.Items)

            If item.Text.Contains(cancella) Then

                MyListViewRY.Items.Remove(item)

            End If

        Next

        For Each item As ListViewItem In New ArrayList(MyListViewPH.Items)

            If item.Text.Contains(cancella) Then

                MyListViewPH.Items.Remove(item)

            End If

        Next

        ' Same closing order as CancellaSPOTperContinenteSpotter: counters first, then
        ' TogliMettiLV(True).
        contatori()

        TogliMettiLV(True)

    End Sub

    ''' <summary>
    ''' A ToolStripItem's ToString returns its Text, so ShowOnlyBand gets the hovered button's
    ''' caption. Only MouseEnter is handled, so the value stays set after the mouse leaves.
    ''' </summary>
    Private Sub PassaggioSulleBande(sender As Object, e As EventArgs) Handles ToolStripButton160.MouseEnter, ToolStripButton80.MouseEnter, ToolStripButton60.MouseEnter, ToolStripButton40.MouseEnter, ToolStripButton30.MouseEnter, ToolStripButton20.MouseEnter, ToolStripButton17.MouseEnter, ToolStripButton15.MouseEnter, ToolStripButton12.MouseEnter, ToolStripButton10.MouseEnter, ToolStripButton6.MouseEnter, ToolStripButtonVUSHF.MouseEnter, ToolStripButton4.MouseEnter
        'Passaggio del mouse sopra un pulsante di banda
        ShowOnlyBand = sender.ToString()
    End Sub

    ''' <summary>
    ''' Relabels the item each time the menu opens, using the band last hovered. Before any hover,
    ''' ShowOnlyBand is Nothing, and VB's &amp; treats it as empty; the English text then reads
    ''' "Show only  band SPOT", with two spaces.
    ''' </summary>
    Private Sub ContextMenuStripTAB_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStripTAB.Opening
        If linguaggio = "ita" Then
            OnlyThisBandToolStripMenuItem.Text = "Mostra solo gli SPOT ricevuti in " & ShowOnlyBand
        Else
            OnlyThisBandToolStripMenuItem.Text = "Show only " & ShowOnlyBand & " band SPOT"
        End If
    End Sub


End Class
