''' <summary>
''' Counts the spots in Form1.ListaSPOT by operating mode and by DXCC entity, and shows the result
''' in two charts and a status line. Both the form's load and the Refresh menu item run grafico,
''' which walks every spot once. For each spot it reads a frequency from the text, takes an entity
''' name from the appendix, and files that name under LOTW or non-LOTW. The three entity lists are
''' fields that grafico adds to but never clears, so a refresh keeps names from earlier passes. The
''' mode counters are locals that start again at zero.
''' </summary>
Public Class statisticheEntità
    ''' <summary>
    ''' Union of the two lists below, filled after the spot loop; it is the base for both
    ''' percentages.
    ''' </summary>
    Private entita As New List(Of String)
    Private entitaNON As New List(Of String)
    Private entitaLOTW As New List(Of String)
    Private Sub StatisticheEntità_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grafico()
    End Sub
    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        grafico()
    End Sub
    Sub grafico()
        ' Both series are emptied first, so each call redraws from scratch instead of adding a
        ' second set of points.
        Me.Chart1.Series(0).Points.Clear()
        Me.Chart2.Series(0).Points.Clear()
        Dim OC As Integer
        Dim DG As Integer
        Dim PH As Integer

        For Each splt As SPOT In Form1.ListaSPOT
            ' Takes the text after the first colon up to character 24 of testo; with the colon at
            ' position 10 that is 14 characters, and with no colon at all it is the first 24.
            Dim freq As String = Mid(splt.testo, InStr(splt.testo, ":") + 1, 24 - InStr(splt.testo, ":")).Trim
            Dim khz As Decimal
            If IsNumeric(freq) = True Then
                ' CDec parses with the current culture's decimal separator, so the dot is swapped
                ' for it first. The value is taken as kHz.
                khz = CDec(freq.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
            Else
                ' A non-numeric frequency becomes 0, which the first band test below counts as CW.
                khz = 0
            End If
            'Calcolo entità
            Dim entity As String = ""
            Dim entityLOTW As Boolean = False
            If splt.Appendice.Contains("< LOTW <") Then
                entityLOTW = True
                ' The 9 skips "< LOTW < ". With no "DXCC:" the entity stays empty, and no list
                ' takes an empty name.
                If splt.Appendice.Contains("DXCC:") Then entity = Mid(splt.Appendice, InStr(splt.Appendice, "< LOTW < ") + 9, 35).Trim
            Else
                entityLOTW = False
                ' Without the LOTW marker, the name starts after the first " < " and runs for up
                ' to 35 characters.
                If splt.Appendice.Contains("DXCC:") Then entity = Mid(splt.Appendice, InStr(splt.Appendice, " < ") + 3, 35).Trim
            End If
            ' A name seen both with and without LOTW goes into both lists.
            If entityLOTW = True And entity <> "" Then
                If entitaLOTW.Contains(entity) = False Then entitaLOTW.Add(entity)
            End If
            If entityLOTW = False And entity <> "" Then
                If entitaNON.Contains(entity) = False Then entitaNON.Add(entity)
            End If
            ' Each band is split at fixed kHz edges into CW, digital and phone counts; 14074 falls
            ' in 14070 to 14100 and counts as digital. Frequencies in the gaps between bands, such
            ' as 2500, and those in the empty branches below add nothing.
            If (khz < 2000) Then
                If (khz < 1838) Then
                    OC += 1
                ElseIf ((khz >= 1838) And (khz < 1843)) Then
                    DG += 1
                ElseIf (khz >= 1843) Then
                    PH += 1
                End If
            ElseIf ((khz > 3000) And (khz < 4000)) Then
                If (khz < 3580) Then
                    OC += 1
                ElseIf ((khz >= 3580) And (khz < 3600)) Then
                    DG += 1
                ElseIf (khz >= 3600) Then
                    PH += 1
                End If
            ElseIf ((khz > 5000) And (khz < 5900)) Then

            ElseIf ((khz > 6000) And (khz < 7500)) Then
                If (khz < 7040) Then
                    OC += 1
                ElseIf ((khz >= 7040) And (khz < 7050)) Then
                    DG += 1
                ElseIf (khz >= 7050) Then
                    PH += 1
                End If
            ElseIf ((khz > 9900) And (khz < 10500)) Then
                ' This band has no phone slice: everything from 10140 up counts as digital.
                If (khz < 10140) Then
                    OC += 1
                ElseIf (khz >= 10140) Then
                    DG += 1
                End If
            ElseIf ((khz > 13900) And (khz < 14500)) Then
                If (khz < 14070) Then
                    OC += 1
                ElseIf ((khz >= 14070) And (khz < 14101)) Then
                    DG += 1
                ElseIf (khz >= 14101) Then
                    PH += 1
                End If
            ElseIf ((khz > 17000) And (khz < 19000)) Then
                If (khz < 18095) Then
                    OC += 1
                ElseIf ((khz >= 18095) And (khz < 18111)) Then
                    DG += 1
                ElseIf (khz >= 18111) Then
                    PH += 1
                End If
            ElseIf ((khz >= 21000) And (khz < 22000)) Then
                If (khz < 21070) Then
                    OC += 1
                ElseIf ((khz >= 21070) And (khz < 21151)) Then
                    DG += 1
                ElseIf (khz >= 21151) Then
                    PH += 1
                End If
            ElseIf ((khz > 24000) And (khz < 25000)) Then
                If (khz < 24915) Then
                    OC += 1
                ElseIf ((khz >= 24915) And (khz < 24931)) Then
                    DG += 1
                ElseIf (khz >= 24931) Then
                    PH += 1
                End If
            ElseIf ((khz >= 28000) And (khz < 30000)) Then
                If (khz < 28070) Then
                    OC += 1
                ElseIf ((khz >= 28070) And (khz < 28200)) Then
                    DG += 1
                ElseIf ((khz >= 28200) And (khz < 28320)) Then
                    OC += 1
                ElseIf (khz >= 28320) Then
                    PH += 1
                End If
            ElseIf ((khz >= 50000) And (khz < 52000)) Then
                ' Here phone sits below digital: 50150 is phone and 50300 is digital.
                If (khz < 50110) Then
                    OC += 1
                ElseIf ((khz >= 50110) And (khz < 50250)) Then
                    PH += 1
                ElseIf (khz >= 50250) Then
                    DG += 1
                End If
            ElseIf ((khz > 70000) And (khz < 71000)) Then

            ElseIf ((khz >= 140000)) Then

            End If

        Next

        ' Merging with Contains keeps each name once; with three LOTW names and two non-LOTW names
        ' that share one, entita holds four.
        For Each ent As String In entitaLOTW
            If entita.Contains(ent) = False Then entita.Add(ent)
        Next

        For Each ent As String In entitaNON
            If entita.Contains(ent) = False Then entita.Add(ent)
        Next

        Dim percentuale_LOTW As Integer = 0
        Dim percentuale_NON_LOTW As Integer = 0
        ' The sum is non-zero exactly when entita is, because every LOTW name was copied into it,
        ' so no division by zero reaches the Integer conversion. In the example, 3/4*100 gives 75
        ' and 2/4*100 gives 50, so the two shares can add up to more than 100. The Double result
        ' is rounded on assignment.
        If (entita.Count + entitaLOTW.Count) > 0 Then
            percentuale_LOTW = entitaLOTW.Count / entita.Count * 100
            percentuale_NON_LOTW = entitaNON.Count / entita.Count * 100
        End If

        ' The spot total counts every spot, including those with no entity or no recognised band.
        Me.StatusLabelTOT.Text = "Total SPOT: " + Form1.ListaSPOT.Count.ToString + " - Total entities: " + entita.Count.ToString + ". LOTW entities: " + entitaLOTW.Count.ToString + " (" + percentuale_LOTW.ToString + "%); non LOTW entities: " + entitaNON.Count.ToString + " (" + percentuale_NON_LOTW.ToString + "%)."

        Me.Chart1.Series(0).Points.AddXY("CW", {OC})
        Me.Chart1.Series(0).Points.AddXY("Phone", {PH})
        Me.Chart1.Series(0).Points.AddXY("Digital", {DG})
        ' Chart2 gets only the modes with a non-zero count, while Chart1 always shows all three.
        If OC > 0 Then Me.Chart2.Series(0).Points.AddXY("CW", {OC})
        If PH > 0 Then Me.Chart2.Series(0).Points.AddXY("Phone", {PH})
        If DG > 0 Then Me.Chart2.Series(0).Points.AddXY("Digital", {DG})
    End Sub
End Class
