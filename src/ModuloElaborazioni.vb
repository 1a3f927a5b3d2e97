' Classifies spot frequencies into a band and a mode, and resolves callsigns to DXCC entity data
' and Logbook of The World (LoTW) upload dates. It also keeps settings lists and opens web
' addresses. The public counters are module-wide state: ElaborazioneFrequenza adds to them on
' every call, and nothing here resets them. The callsign lookups only read Form1.EntitaDXCC and
' Form1.LOTWuserDict. CaricaEntitaDXCC and CaricaNominativiLOTW must fill those first from files
' in Form1.CartellaROAMING, or every lookup misses.
Imports System.IO

Module ModuloElaborazioni
    'From here the calculation of the frequncies 
    Public cs160, cs80,
        cs60, cs40,
        cs30, cs20,
        cs17, cs15,
        cs12, cs10,
        cs6, cs4,
        csVU, csCW,
        csRY, csPH As Integer
    ''' <summary>
    ''' The parameter has no type, so the comparisons are late-bound on whatever is passed. Each
    ''' call that matches a Case adds one to a band counter and to at most one of csCW, csRY or
    ''' csPH, so classifying the same spot twice counts it twice. A value in no Case, such as 2500,
    ''' returns {"X","X"} and counts nothing.
    ''' </summary>
    Public Function ElaborazioneFrequenza(Frequenza)

        Dim banda As String = "X"
        Dim modo As String = "X"

        ' Only the first matching Case runs, and ranges written with To include both ends. Case <
        ' 2000 also takes zero and negative values. Example: 1840 gives 160M, then DATA, because
        ' 1838 <= 1840 < 1843.
        Select Case Frequenza
            Case < 2000
                banda = "160M"
                cs160 += 1
                If Frequenza < 1838 Then
                    modo = "CW"
                    csCW += 1
                ElseIf Frequenza >= 1838 And Frequenza < 1843 Then
                    modo = "DATA"
                    csRY += 1
                ElseIf Frequenza >= 1843 Then
                    modo = "PHONE"
                    csPH += 1
                End If

            Case 3000 To 4000
                banda = "80M"
                cs80 += 1
                If Frequenza < 3580 Then
                    modo = "CW"
                    csCW += 1
                ElseIf Frequenza >= 3580 And Frequenza < 3600 Then
                    modo = "DATA"
                    csRY += 1
                ElseIf Frequenza >= 3600 Then
                    modo = "PHONE"
                    csPH += 1
                End If

            Case 5000 To 5900
                banda = "60M"
                cs60 += 1
                ' In 60M the order differs from the other bands: PHONE is the middle slice and
                ' DATA is the top. For example, 5360 gives PHONE and 5370 gives DATA.
                If Frequenza < 5354 Then
                    modo = "CW"
                    csCW += 1
                ElseIf Frequenza >= 5354 And Frequenza < 5366 Then
                    modo = "PHONE"
                    csPH += 1
                ElseIf Frequenza >= 5366 Then
                    modo = "DATA"
                    csRY += 1
                End If

            Case 6000 To 7500
                banda = "40M"
                cs40 += 1
                If Frequenza < 7040 Then
                    modo = "CW"
                    csCW += 1
                ElseIf (Frequenza >= 7040 And Frequenza < 7050 Or Frequenza >= 7074 And Frequenza <= 7077) Then
                    modo = "DATA"
                    csRY += 1
                ElseIf Frequenza >= 7050 Then
                    modo = "PHONE"
                    csPH += 1
                End If

            Case 9900 To 10500
                banda = "30M"
                cs30 += 1
                If Frequenza < 10130 Then
                    modo = "CW"
                    csCW += 1
                ElseIf Frequenza >= 10130 Then
                    modo = "DATA"
                    csRY += 1
                End If

            Case 14000 To 14500
                banda = "20M"
                cs20 += 1
                ' 14099 and 14100 fall between the two DATA ranges and count as CW. For example,
                ' 14100 gives CW and 14101 gives PHONE.
                If (Frequenza >= 14000 And Frequenza < 14070) Or (Frequenza >= 14099 And Frequenza < 14101) Then
                    modo = "CW" 'CW </14070 14101>
                    csCW += 1
                ElseIf Frequenza >= 14070 And Frequenza < 14099 Then
                    modo = "DATA"
                    csRY += 1
                ElseIf Frequenza >= 14101 Then
                    modo = "PHONE"
                    csPH += 1
                End If

            Case 17000 To 19000
                banda = "17M"
                cs17 += 1
                If Frequenza < 18095 Then
                    modo = "CW"
                    csCW += 1
                ElseIf Frequenza >= 18095 And Frequenza < 18111 Then
                    modo = "DATA"
                    csRY += 1
                ElseIf Frequenza >= 18111 Then
                    modo = "PHONE"
                    csPH += 1
                End If

            Case 21000 To 22000
                banda = "15M"
                cs15 += 1
                If Frequenza < 21070 Then
                    modo = "CW"
                    csCW += 1
                ElseIf Frequenza >= 21070 And Frequenza < 21151 Then
                    modo = "DATA"
                    csRY += 1
                ElseIf Frequenza >= 21151 Then
                    modo = "PHONE"
                    csPH += 1
                End If

            Case 24000 To 25000
                banda = "12M"
                cs12 += 1
                ' This test is strict > 24800, so 24000 through 24800 match no branch. Those
                ' values still add to cs12 but leave the mode as "X" and add to no mode counter.
                If Frequenza > 24800 And Frequenza < 24915 Then
                    modo = "CW"
                    csCW += 1
                ElseIf Frequenza >= 24915 And Frequenza < 24931 Then
                    modo = "DATA"
                    csRY += 1
                ElseIf Frequenza >= 24931 Then
                    modo = "PHONE"
                    csPH += 1
                End If

            Case 26000 To 30000
                banda = "10M"
                cs10 += 1
                ' CW appears twice in 10M: below 28070 and again from 28200 to 28319. For example,
                ' 28250 gives CW and 28320 gives PHONE.
                If (Frequenza >= 26000 And Frequenza < 28070) Then
                    modo = "CW"
                    csCW += 1
                ElseIf (Frequenza >= 28070 And Frequenza < 28200) Then
                    modo = "DATA"
                    csRY += 1
                ElseIf (Frequenza >= 28200 And Frequenza < 28320) Then
                    modo = "CW"
                    csCW += 1
                ElseIf (Frequenza >= 28320) Then
                    modo = "PHONE"
                    csPH += 1
                End If

            Case 50000 To 54000
                banda = "6M"
                cs6 += 1
                ' Exactly 50400 fails this strict > test and lands in the DATA branch, which uses
                ' <= 50400. For example, 50450 gives CW, 50400 gives DATA and 50200 gives PHONE.
                If (Frequenza >= 50000 And Frequenza < 50100) Or
                    (Frequenza > 50400 And Frequenza < 50500) Then
                    modo = "CW" '50.000~50.100
                    csCW += 1
                ElseIf (Frequenza >= 50100 And Frequenza < 50300) Or Frequenza >= 50500 Then
                    modo = "PHONE"
                    csPH += 1
                ElseIf Frequenza >= 50300 And Frequenza <= 50400 Then
                    modo = "DATA"
                    csRY += 1
                End If

            ' 4M, 2M and UHF set mode to lowercase "x" and add to no mode counter, only to a band
            ' counter.
            Case 70000 To 71000
                banda = "4M"
                cs4 += 1
                modo = "x"

            ' 2M and UHF share csVU, so their spots cannot be told apart from the counters alone.
            Case 140000 To 149000
                banda = "2M"
                modo = "x"
                csVU += 1

            ' Any value from 430000 up counts as UHF; nothing sets an upper limit.
            Case >= 430000
                banda = "UHF"
                modo = "x"
                csVU += 1

        End Select
        ' The array is inferred as String(): callers read element 0 for the band and element 1 for
        ' the mode.
        Dim bandaModo() = {banda, modo}      'This sub entry returns band and mode in an array
        Return bandaModo
    End Function

    ''' <summary>
    ''' Returns {found, date}. When the callsign is absent, the date is the default Date value, so
    ''' callers must check the Boolean before using it.
    ''' </summary>
    Public Function CercaLOTW(Nominativo As String)
        Dim data As Date
        Dim trovato As Boolean = False
        If Form1.LOTWuserDict.ContainsKey(Nominativo) Then
            trovato = True
            data = Form1.LOTWuserDict.Item(Nominativo)
        End If
        Return New Object() {trovato, data}    'Return a trovato before logical data
    End Function

    ''' <summary>
    ''' Finds the longest matching prefix by trying the first 4, then 3, 2 and 1 characters. For
    ''' "IK2ABC" it tries "IK2A", "IK2", "IK" and "I". Mid returns fewer characters on a short
    ''' callsign, so "K1" is tried as "K1" at the first three steps. The stored value must hold at
    ''' least five ";" fields, or indexing strarr throws.
    ''' </summary>
    Public Function ElaboraNominativi(nominativo As String)
        Dim prefisso, nomeDXCC, continente, zonaITU, zonaCQ, numeroDXCC As String

        If Form1.EntitaDXCC.ContainsKey(Mid(nominativo, 1, 4)) Then
            prefisso = Mid(nominativo, 1, 4)
            ' The field order follows the entities.ini layout documented in CaricaEntitaDXCC, and
            ' it becomes the order of the returned six-element array.
            Dim strarr() As String = Form1.EntitaDXCC.Item(prefisso).Split(";")
            nomeDXCC = strarr(0)
            continente = strarr(1)
            zonaITU = strarr(2)
            zonaCQ = strarr(3)
            numeroDXCC = strarr(4)

        ElseIf Form1.EntitaDXCC.ContainsKey(Mid(nominativo, 1, 3)) Then
            prefisso = Mid(nominativo, 1, 3)
            Dim strarr() As String = Form1.EntitaDXCC.Item(prefisso).Split(";")
            nomeDXCC = strarr(0)
            continente = strarr(1)
            zonaITU = strarr(2)
            zonaCQ = strarr(3)
            numeroDXCC = strarr(4)

        ElseIf Form1.EntitaDXCC.ContainsKey(Mid(nominativo, 1, 2)) Then
            prefisso = Mid(nominativo, 1, 2)
            Dim strarr() As String = Form1.EntitaDXCC.Item(prefisso).Split(";")
            nomeDXCC = strarr(0)
            continente = strarr(1)
            zonaITU = strarr(2)
            zonaCQ = strarr(3)
            numeroDXCC = strarr(4)

        ElseIf Form1.EntitaDXCC.ContainsKey(Mid(nominativo, 1, 1)) Then
            prefisso = Mid(nominativo, 1, 1)
            Dim strarr() As String = Form1.EntitaDXCC.Item(prefisso).Split(";")
            nomeDXCC = strarr(0)
            continente = strarr(1)
            zonaITU = strarr(2)
            zonaCQ = strarr(3)
            numeroDXCC = strarr(4)

        Else
            prefisso = Nothing
            nomeDXCC = Nothing
            continente = Nothing
            zonaITU = Nothing
            zonaCQ = Nothing
            ' With no match, the DXCC number is "0" while every other field is Nothing.
            numeroDXCC = "0"

        End If
        Return New String() {prefisso, nomeDXCC, continente, zonaITU, zonaCQ, numeroDXCC}     ' Add datas in the return 2.2a
    End Function

    ''' <summary>
    ''' Clears the dictionary before reloading, so a call always replaces the earlier contents. When
    ''' the file is missing, the dictionary stays empty and the menu colours are left as they were.
    ''' </summary>
    Public Sub CaricaNominativiLOTW()

        Form1.LOTWuserDict.Clear()

        Dim lastupdate As DateTime

        If IO.File.Exists(Form1.CartellaROAMING & "\lotw-user-activity.csv") Then
            ' Lines are split on LF only, so a CR from CRLF line endings stays at the end of each
            ' row.
            Dim LOTWArray() As String = IO.File.ReadAllText(Form1.CartellaROAMING & "\lotw-user-activity.csv").Split(vbLf.ToCharArray)
            For Each row In LOTWArray
                ' Rows with no comma are skipped, such as blank lines and the empty piece after a
                ' final LF. Only the first two comma fields are kept. Add throws on a callsign
                ' already present, which ends the load.
                If Not row.Contains(",") Then
                    Continue For
                Else
                    Dim rowarr() As String = row.Split(",")
                    Form1.LOTWuserDict.Add(rowarr(0), rowarr(1))
                End If
            Next
            'Check for update
            lastupdate = IO.File.GetLastWriteTime(Form1.CartellaROAMING & "\lotw-user-activity.csv")
            ' DateDiff by month counts calendar-month boundaries crossed, not elapsed days. A file
            ' written on 31 January and checked on 1 February gives 1, so the three menu items
            ' turn red.
            If DateDiff(DateInterval.Month, lastupdate, Now) > 0 Then
                Form1.SettingsToolStripMenuItem.ForeColor = Color.Red
                Form1.UpdateToolStripMenuItem.ForeColor = Color.Red
                Form1.LOTWUserListToolStripMenuItem.ForeColor = Color.Red
            Else
                Form1.SettingsToolStripMenuItem.ForeColor = Color.Black
                Form1.UpdateToolStripMenuItem.ForeColor = Color.Black
                Form1.LOTWUserListToolStripMenuItem.ForeColor = Color.Black
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same clear-then-reload pattern. The key is the text before the first "=", and the
    ''' value only runs up to a second "=" if one exists. A CR left by LF-only splitting stays at
    ''' the end of the value, so it trails the DXCC number field. A repeated prefix makes Add throw.
    ''' </summary>
    Public Sub CaricaEntitaDXCC()
        Form1.EntitaDXCC.Clear()
        'Datas in database are stored this way 
        ' CALLSIGN=ENTITY NAME;continent;ITU zone;CQ zone;DXCC number

        If IO.File.Exists(Form1.CartellaROAMING & "\entities.ini") Then
            Dim EntitaDXCCArray() As String = IO.File.ReadAllText(Form1.CartellaROAMING & "\entities.ini").Split(vbLf.ToCharArray)
            For Each row In EntitaDXCCArray
                If Not row.Contains("=") Then
                    Continue For
                Else
                    Dim rowarr() As String = row.Split("=")
                    Form1.EntitaDXCC.Add(rowarr(0), rowarr(1))
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The entity names of entities.ini, once each, as ElaboraNominativi gives them: the text before
    ''' the first ";" (for the entity boxes of the filters and alarms windows).
    ''' </summary>
    Public Function NomiEntita() As Object()
        ' Duplicates are dropped with a linear List.Contains, so the result keeps first-seen order
        ' in the dictionary's enumeration. Trim makes names that differ only by surrounding spaces
        ' count as one.
        Dim nomi As New List(Of Object)
        For Each valore As String In Form1.EntitaDXCC.Values
            Dim nome As String = valore.Split(";")(0).Trim
            If Not nomi.Contains(nome) Then nomi.Add(nome)
        Next
        Return nomi.ToArray
    End Function

    ''' <summary>
    ''' Shows a list of the settings (filters, alarms) in a list box.
    ''' </summary>
    Public Sub MostraElenco(lista As ListBox, elenco As System.Collections.Specialized.StringCollection)
        ' Clearing first lets this be called again after any change without duplicating rows.
        lista.Items.Clear()
        For Each voce As String In elenco
            lista.Items.Add(voce)
        Next
    End Sub

    ''' <summary>
    ''' Adds an entry to a list of the settings and saves them. An empty entry is not added (every
    ''' callsign contains the empty text, so as a call filter it would hide every spot), nor a duplicate.
    ''' </summary>
    Public Sub AggiungiVoce(elenco As System.Collections.Specialized.StringCollection, voce As String)
        ' StringCollection.Contains compares exactly, so entries differing only in letter case are
        ' both kept.
        If voce <> "" AndAlso Not elenco.Contains(voce) Then
            elenco.Add(voce)
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected entry (Nothing when none is selected) from a list of the settings and saves them.
    ''' </summary>
    Public Sub RimuoviVoce(elenco As System.Collections.Specialized.StringCollection, voce As Object)
        If voce IsNot Nothing Then
            ' Remove deletes only the first equal entry and does nothing when the text is absent.
            ' The settings are still saved.
            elenco.Remove(CStr(voce))
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Opens an address in the browser: through the shell on Windows; on Linux/Unix through xdg-open (Mono's
    ''' Process.Start hands it no address), quoted as Mono splits the arguments, and with http:// before an
    ''' address that starts with "www." (which Windows' shell opens by itself).
    ''' </summary>
    Public Sub ApriIndirizzo(indirizzo As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            If indirizzo.StartsWith("www.", StringComparison.OrdinalIgnoreCase) Then indirizzo = "http://" & indirizzo
            ' On Unix the address is passed as an argument to xdg-open rather than started
            ' directly.
            Process.Start("xdg-open", """" & indirizzo & """")
        Else
            Process.Start(indirizzo)
        End If
    End Sub

End Module
