' Keeps a copy of an imported ADIF logbook in a per-user folder and lists the worked entities by
' mode. Importing copies the chosen file over logbook.adi and then runs ElaboraDXCC and
' Visualizza, while loading the form only runs Visualizza when that copy already exists.
' Visualizza splits the text into records, parses each one into the shared fields DXCCN, BANDA,
' MODO and ENTITA, and fills the CW, phone, data and mixed lists and the totals in ListView2.
' Selecting an entity reads conferme to show the bands where it is confirmed. The LoTW or mixed
' choice is stored in My.Settings.MIXadif, saved, and followed by a call to ElaboraDXCC.
Imports System.Text.RegularExpressions
Imports System.IO
Public Class LogBook
    ''' <summary>
    ''' Values of the record being parsed, overwritten by Visualizza for every element, so after a
    ''' run they hold the last element's values.
    ''' </summary>
    Dim DXCCN As String
    Dim BANDA As String
    Dim MODO As String
    Dim ENTITA As String
    ''' <summary>
    ''' The product version segment of the application data path is replaced by "Files", so the
    ''' copied logbook stays in the same folder whatever the version.
    ''' </summary>
    Private ReadOnly CartellaROAMING As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "Files")

    Private Sub ImportaLOGBOOK(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' The status text is set before the dialog opens, so it stays shown even when the dialog
        ' is cancelled.
        If Form1.linguaggio = "ita" Then
            ToolStripStatusLabel1.Text = "Caricamento, attendere ..."
        Else
            ToolStripStatusLabel1.Text = "Loading, please wait ..."
        End If
        Dim arquivo As String
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) Then
            arquivo = OpenFileDialog1.FileName
        Else
            Exit Sub
        End If

        ' Any earlier copy is overwritten. Visualizza reads logbook.adi, so the copy has to come
        ' before it.
        File.Copy(arquivo, CartellaROAMING + "\logbook.adi", True)
        ElaboraDXCC()
        Visualizza()
        ' An import always switches to the mixed view, and the setting is saved so the next Load
        ' restores that choice.
        RadioButtonMIX.Checked = True
        My.Settings.MIXadif = True
        My.Settings.Save()
    End Sub

    Private Sub LogBook_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CheckForIllegalCrossThreadCalls = False

        ' Restores the radio choice saved by Rielabora or by an import.
        Select Case My.Settings.MIXadif
            Case False
                RadioButtonLOTW.Checked = True
            Case True
                RadioButtonMIX.Checked = True
        End Select

        If IO.File.Exists(CartellaROAMING + "\logbook.adi") Then
            Visualizza()
        Else
            ' Without a logbook, the first summary row shows "NO DATA" as its value.
            ListView2.Items(0).SubItems.Add("NO DATA")
        End If
        Form1.DXCCToolStripMenuItem.ForeColor = Color.Black
        ' Setting a radio above can raise RadioButton_CheckedChanged, which enables Button1, so
        ' this line must come last to keep the button off until the user changes the choice.
        Button1.Enabled = False
    End Sub

    Private Sub Visualizza()
        ListBoxCW.Items.Clear()
        ListBoxRY.Items.Clear()
        ListBoxPH.Items.Clear()
        ListBoxMIXED.Items.Clear()

        If File.Exists(CartellaROAMING + "\logbook.adi") Then
            Using r As New StreamReader(CartellaROAMING + "\logbook.adi")
                Dim adif = (r.ReadToEnd()) ' legge il file adif
                ' <EOR> ends a record in either case, as the tags inside are matched in any case
                ' through ToLower. The header before the first record becomes an element too and
                ' is parsed like a record.
                Dim item() As String = Regex.Split(adif, "<EOR>", RegexOptions.IgnoreCase) 'crea un elemento di array dopo ogni EOR

                ' numscritta holds the field length read from each ADIF tag. phone, cw and data
                ' count records per mode, so an entity worked twice counts twice.
                Dim numscritta As Integer
                Dim nomeProgramma As String = "?"
                Dim phone As Integer
                Dim cw As Integer
                Dim data As Integer
                For Each v In item    'elemento di array

                    If v.ToLower.Contains("<programid:") Then ' se c'è la riga col nome log 
                        ' mystr starts at the tag, so first is always 12, the position just after
                        ' the colon, and last is the first ">", which makes last - first the
                        ' number of length digits. For "<PROGRAMID:5>ABCDE" this gives Mid(mystr,
                        ' 12, 1) = "5".
                        Dim mystr As String = Mid$(v, InStr(v.ToLower, "<programid:")) ' cerca la posizione del simbolo 
                        Dim first As Integer = InStr(mystr.ToLower, "<programid:") + 11
                        Dim last As Integer = InStr(mystr.ToLower, ">") ' cerca l'ultima posizione con la chiusura
                        numscritta = CInt(Mid$(mystr, first, (last - first)))
                        ' A length of 10 or more has two digits, which moves ">" one place and the
                        ' value from tag+13 to tag+14. nomeProgramma is kept across records, so a
                        ' name found in the header stays for all of them.
                        If Not numscritta < 10 Then
                            nomeProgramma = Mid(v, InStr(v.ToLower(), "<programid:") + 14, numscritta).Trim
                        Else
                            nomeProgramma = Mid(v, InStr(v.ToLower(), "<programid:") + 13, numscritta).Trim
                        End If
                    End If

                    If v.ToLower.Contains("<dxcc:") Then
                        ' Only a one-digit length is read: the digit is at tag+6, ">" at tag+7 and
                        ' the value at tag+8. For "<DXCC:3>248" this gives "248".
                        numscritta = CInt(Mid(v, InStr(v.ToLower(), "<dxcc:") + 6, 1).Trim)
                        DXCCN = Mid(v, InStr(v.ToLower(), "<dxcc:") + 8, numscritta).Trim
                    Else
                        ' A record with no DXCC field gets "0", which the padding below turns into
                        ' "000".
                        DXCCN = "0"
                    End If

                    If v.ToLower.Contains("<band:") Then
                        numscritta = CInt(Mid(v, InStr(v.ToLower(), "<band:") + 6, 1).Trim)
                        BANDA = Mid(v, InStr(v.ToLower(), "<band:") + 8, numscritta).Trim
                    Else
                        BANDA = "X"
                    End If

                    If v.ToLower.Contains("<country:") Then
                        ' A two-digit length is tested first. For "<COUNTRY:5>ITALY" the two
                        ' characters are "5>", which are not numeric, so the one-digit branch
                        ' reads the value from tag+11.
                        If IsNumeric(Mid(v, InStr(v.ToLower(), "<country:") + 9, 2).Trim) Then ' extract lenght
                            numscritta = CInt(Mid(v, InStr(v.ToLower(), "<country:") + 9, 2).Trim) ' extract lenght
                            ENTITA = Mid(v, InStr(v.ToLower(), "<country:") + 12, numscritta).Trim
                        ElseIf IsNumeric(Mid(v, InStr(v.ToLower(), "<country:") + 9, 1).Trim) Then ' extract lenght
                            numscritta = CInt(Mid(v, InStr(v.ToLower(), "<country:") + 9, 1).Trim) ' extract lenght
                            ENTITA = Mid(v, InStr(v.ToLower(), "<country:") + 11, numscritta).Trim
                        Else
                            ENTITA = "X"
                        End If
                    Else ' cerca il call e se lo trova calcola ENTITA
                        Dim call_ As String = "X"
                        If v.ToLower.Contains("<call:") Then
                            ' Two digits first, as for the country: the one-digit test would take
                            ' the "1" of "<CALL:10>".
                            If IsNumeric(Mid(v, InStr(v.ToLower(), "<call:") + 6, 2).Trim) Then ' extract lenght
                                numscritta = CInt(Mid(v, InStr(v.ToLower(), "<call:") + 6, 2).Trim) ' extract lenght
                                call_ = Mid(v, InStr(v.ToLower(), "<call:") + 9, numscritta).Trim
                            ElseIf IsNumeric(Mid(v, InStr(v.ToLower(), "<call:") + 6, 1).Trim) Then ' extract lenght
                                numscritta = CInt(Mid(v, InStr(v.ToLower(), "<call:") + 6, 1).Trim) ' extract lenght
                                call_ = Mid(v, InStr(v.ToLower(), "<call:") + 8, numscritta).Trim
                            End If
                        End If

                        ' Without a COUNTRY field the entity comes from the call sign. call_ stays
                        ' "X" when the record has no CALL field, and an unknown call (as the text after
                        ' the last <EOR>) gives "X" too, which is never listed.
                        Dim entit = ElaboraNominativi(call_)
                        ENTITA = entit(1)
                        If ENTITA Is Nothing Then ENTITA = "X"
                    End If

                    '++++++++++++++++++++++++++++++++++++++++++

                    If v.ToLower.Contains("<mode:") Then
                        numscritta = CInt(Mid(v, InStr(v.ToLower(), "<mode:") + 6, 1).Trim)
                        MODO = Mid(v, InStr(v.ToLower(), "<mode:") + 8, numscritta).Trim

                        ' The mode is matched without regard to case. The five voice modes count
                        ' as phone, CW stays CW, and every other mode counts as data.
                        Select Case MODO.ToUpper
                            Case "SSB", "USB", "LSB", "FM", "AM"
                                MODO = "PHONE"
                                phone += 1
                                ' Each list holds an entity at most once, and "X" marks a record
                                ' whose entity could not be found.
                                If Not ListBoxPH.Items.Contains(ENTITA) And ENTITA <> "X" And ENTITA <> Nothing Then
                                    ListBoxPH.Items.Add(ENTITA)
                                End If
                            Case "CW"
                                cw += 1
                                If Not ListBoxCW.Items.Contains(ENTITA) And ENTITA <> "X" Then
                                    ListBoxCW.Items.Add(ENTITA)
                                End If
                            Case Else
                                MODO = "DATA"
                                data += 1
                                If Not ListBoxRY.Items.Contains(ENTITA) And ENTITA <> "X" Then
                                    ListBoxRY.Items.Add(ENTITA)
                                End If
                        End Select
                    Else
                        ' A record without MODE is not counted in any total, but its entity can
                        ' still reach the mixed list below.
                        MODO = "X"
                    End If

                    ' Short DXCC numbers get leading zeros, so "7" becomes "007". Values of three
                    ' or more characters are left as they are.
                    If DXCCN.Length < 3 Then
                        DXCCN = DXCCN.PadLeft(3, "0")
                    End If

                    If Not ListBoxMIXED.Items.Contains(ENTITA) And ENTITA <> "X" Then
                        ListBoxMIXED.Items.Add(ENTITA)
                    End If

                    ' The summary is cleared and rebuilt on every element, so what remains on
                    ' screen are the totals after the last one. TOTAL is the sum of the three
                    ' counters.
                    ListView2.Items.Clear()
                    ListView2.Items.Add("LOG from:").SubItems.Add(nomeProgramma)
                    ListView2.Items.Add("Phone total QSL").SubItems.Add(phone)
                    ListView2.Items.Add("CW total QSL").SubItems.Add(cw)
                    ListView2.Items.Add("Digital total QSL").SubItems.Add(data)
                    ListView2.Items.Add("TOTAL:").SubItems.Add(cw + data + phone)
                Next v
            End Using

        End If
        ' Shows the mixed count even when the file is missing, in which case the cleared list
        ' gives 0.
        ToolStripStatusLabel1.Text = "Tot entities Mixed: " + CStr(ListBoxMIXED.Items.Count)
    End Sub

    ''' <summary>
    ''' Handles only RadioButtonLOTW. It fires whenever that button gains or loses the check, so the
    ''' choice can be applied through Button1.
    ''' </summary>
    Private Sub RadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonLOTW.CheckedChanged
        Button1.Enabled = True
    End Sub

    Private Sub Rielabora(sender As Object, e As EventArgs) Handles Button1.Click
        Button1.Enabled = False
        ' If neither radio is checked, the saved setting stays as it was. ElaboraDXCC still runs.
        If RadioButtonLOTW.Checked Then
            My.Settings.MIXadif = False
        ElseIf RadioButtonMIX.Checked Then
            My.Settings.MIXadif = True
        End If
        My.Settings.Save()

        ElaboraDXCC()
    End Sub

    ''' <summary>
    ''' Each tab shows the entity count of its own list when it is entered.
    ''' </summary>
    Private Sub AperturcaScheda(sender As Object, e As EventArgs) Handles TabPageCW.Enter, TabPagePH.Enter, TabPageDATA.Enter, TabPageMIXED.Enter
        If sender Is TabPageCW Then
            ToolStripStatusLabel1.Text = "Tot entities CW: " + CStr(ListBoxCW.Items.Count)
        ElseIf sender Is TabPagePH Then
            ToolStripStatusLabel1.Text = "Tot entities Phone: " + CStr(ListBoxPH.Items.Count)
        ElseIf sender Is TabPageDATA Then
            ToolStripStatusLabel1.Text = "Tot entities Data: " + CStr(ListBoxRY.Items.Count)
        ElseIf sender Is TabPageMIXED Then
            ToolStripStatusLabel1.Text = "Tot entities Mixed: " + CStr(ListBoxMIXED.Items.Count)
        Else
            ToolStripStatusLabel1.Text = "..."
        End If
    End Sub


    Private Sub ListBoxMIXED_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxMIXED.SelectedIndexChanged
        ' Collects the distinct banda values of every conferme item whose entity matches the
        ' selected one, ignoring case and surrounding spaces. They are then sorted as text, so
        ' "20M", "160M" and "40M" come out as "160M 20M 40M".
        Dim Lista As New List(Of String)
        For Each k As QSL In conferme
            Dim entitaScelta As String = CStr(ListBoxMIXED.SelectedItem)
            If k.entity.ToUpper().Trim = entitaScelta.ToUpper().Trim Then
                If Not Lista.Contains(k.banda) Then Lista.Add(k.banda)
            End If
        Next
        Dim str As String = "MIXED, confirmed in:"
        Lista.Sort()
        For Each j As String In Lista
            str += " " + j
        Next

        ToolStripStatusLabel1.Text = str
    End Sub

    Private Sub ListBoxPH_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxPH.SelectedIndexChanged
        Dim Lista As New List(Of String)
        For Each k As QSL In conferme
            Dim entitaScelta As String = CStr(ListBoxPH.SelectedItem)
            ' Same as the mixed list, but limited to items whose modo is "PHONE".
            If k.entity.ToUpper().Trim = entitaScelta.ToUpper().Trim And k.modo = "PHONE" Then
                If Not Lista.Contains(k.banda) Then Lista.Add(k.banda)
            End If
        Next
        Dim str As String = "Phone, confirmed in:"
        Lista.Sort()
        For Each j As String In Lista
            str += " " + j
        Next

        ToolStripStatusLabel1.Text = str
    End Sub

    Private Sub ListBoxCW_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxCW.SelectedIndexChanged
        Dim Lista As New List(Of String)
        For Each k As QSL In conferme
            Dim entitaScelta As String = CStr(ListBoxCW.SelectedItem)
            ' Only items whose modo is "CW" are kept.
            If k.entity.ToUpper().Trim = entitaScelta.ToUpper().Trim And k.modo = "CW" Then
                If Not Lista.Contains(k.banda) Then Lista.Add(k.banda)
            End If
        Next
        Dim str As String = "CW, confirmed in:"
        Lista.Sort()
        For Each j As String In Lista
            str += " " + j
        Next

        ToolStripStatusLabel1.Text = str
    End Sub

    Private Sub ListBoxRY_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxRY.SelectedIndexChanged
        Dim Lista As New List(Of String)
        For Each k As QSL In conferme
            Dim entitaScelta As String = CStr(ListBoxRY.SelectedItem)
            ' The digital list accepts items whose modo is either "DATA" or "IMMAGE".
            If k.entity.ToUpper().Trim = entitaScelta.ToUpper().Trim And (k.modo = "DATA" Or k.modo = "IMMAGE") Then
                If Not Lista.Contains(k.banda) Then Lista.Add(k.banda)
            End If
        Next
        Dim str As String = "Digital, confirmed in:"
        Lista.Sort()
        For Each j As String In Lista
            str += " " + j
        Next

        ToolStripStatusLabel1.Text = str
    End Sub

End Class
