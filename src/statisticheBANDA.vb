''' <summary>
''' Counts the spots in Form1.ListaSPOT by frequency range and by slice within each range, then
''' draws the counts in Chart1 as four series over eleven band labels. Loading the form and clicking
''' the Refresh menu item both run Grafico, which reads the whole list again each time. Its counters
''' are locals, so every run starts from zero and nothing carries over between refreshes. Series 0
''' holds per-band totals, and series 1, 2 and 3 hold the DX, PHONE and DIGITAL counters.
''' </summary>
Public Class statisticheBANDA
    ''' <summary>
    ''' Redraws on demand, so spots added to Form1.ListaSPOT after the form loaded appear only after
    ''' this click.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshToolStripMenuItem.Click
        Grafico()

    End Sub
    ''' <summary>
    ''' Bins each spot by thresholds, and the first matching ElseIf wins, so the band ranges must
    ''' not overlap. Values that fall in the gaps between ranges, such as 2500 or exactly 3000, are
    ''' counted nowhere.
    ''' </summary>
    Private Sub Grafico()
        ' Each counter is a local Integer that starts at 0. The series it is plotted in, not its
        ' name, decides how it is shown.
        Dim LOW160_DX1838, LOW160_PHONE2000, LOW160_DIGITAL1843 As Integer
        Dim LOW80_DX3500, LOW80_PHONE3600, LOW80_DIGITAL3580 As Integer
        Dim LOW60_DX5284 As Integer
        Dim LOW40_DX7040, LOW40_PHONE7050, LOW40_DIGITAL7000 As Integer
        Dim LOW30_DX10136, LOW30_DIGITAL10140 As Integer
        Dim LOW20_DX14070, LOW20_PHONE14100, LOW20_DIGITAL14000 As Integer
        Dim LOW17_DX18095, LOW17_PHONE18100, LOW17_DIGITAL18000 As Integer
        Dim LOW15_DX21070, LOW15_PHONE21200, LOW15_digital21000 As Integer
        Dim LOW12_DX24915, LOW12_PHONE24950, LOW12_digital24900 As Integer
        Dim LOW10_DX28070, LOW10_PHONE28320, LOW10_DIGITAL28200 As Integer
        Dim LOW6_DX50110, LOW6_PHONE50350, LOW6_DIGITAL50250 As Integer
        Dim LOW4_ALL70000, LOW4_DIGITAL10490 As Integer
        Dim LOW2_DX144200, LOW2_DIGITAL144300 As Integer
        For Each voce As SPOT In Form1.ListaSPOT
            ' Takes the text after the first colon up to character 24 of voce.testo. With the
            ' colon at position 6, Mid$ starts at 7 with length 18, giving characters 7 to 24, and
            ' Trim drops the padding. With no colon, InStr returns 0, so the first 24 characters
            ' are used.
            Dim s As String = Mid$(voce.testo, InStr(voce.testo, ":") + 1, 24 - InStr(voce.testo, ":")).Trim
            Dim valore As Decimal
            ' Text that IsNumeric rejects leaves valore at 0, and 0 takes the first branch below,
            ' so such a spot adds to the 160 Meter DX count.
            If IsNumeric(s) Then
                ' CDec parses with the current culture, so the dot is turned into its decimal
                ' separator before conversion. The thresholds below read valore as kHz, so 14074 lands in the 20
                ' Meter band.
                valore = CDec(s.Replace(".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
            Else
                valore = 0
            End If

            '160 METER
            If valore < 2000 Then
                ' Everything below 2000 splits at 1838 and 1843. For example, 1840 counts as
                ' DIGITAL, 1843 and above as PHONE, and anything under 1838, including zero or
                ' negative values, as DX.
                If valore < 1838 Then
                    LOW160_DX1838 = LOW160_DX1838 + 1
                ElseIf valore >= 1838 And valore < 1843 Then
                    LOW160_DIGITAL1843 = LOW160_DIGITAL1843 + 1
                ElseIf valore >= 1843 Then
                    LOW160_PHONE2000 = LOW160_PHONE2000 + 1
                End If

                '80 METER
            ElseIf valore > 3000 And valore < 4000 Then
                ' The range is open at both ends (3000 and 4000 are excluded). Below 3580 is DX,
                ' 3580 up to 3600 is DIGITAL, and 3600 and above is PHONE.
                If valore < 3580 Then
                    LOW80_DX3500 = LOW80_DX3500 + 1
                ElseIf valore >= 3580 And valore < 3600 Then
                    LOW80_DIGITAL3580 = LOW80_DIGITAL3580 + 1
                ElseIf valore >= 3600 Then
                    LOW80_PHONE3600 = LOW80_PHONE3600 + 1
                End If

            ElseIf valore > 5000 And valore < 5900 Then
                ' This range has a single counter, which only the totals series shows. Series 1 to
                ' 3 get a fixed 0 for 60 Meter.
                LOW60_DX5284 = LOW60_DX5284 + 1

                '40 METERS
            ElseIf valore > 6000 And valore < 7500 Then

                ' Splits at 7040 and 7050, so 7045 counts as DIGITAL and 7100 as PHONE.
                If valore < 7040 Then
                    LOW40_DX7040 = LOW40_DX7040 + 1
                ElseIf valore >= 7040 And valore < 7050 Then
                    LOW40_DIGITAL7000 = LOW40_DIGITAL7000 + 1
                ElseIf valore >= 7050 Then
                    LOW40_PHONE7050 = LOW40_PHONE7050 + 1
                End If

                '30 METERS
            ElseIf valore > 9900 And valore < 10500 Then

                ' Everything from 10140 up is counted in LOW30_DIGITAL10140, plotted in the DIGITAL series.
                If valore < 10140 Then LOW30_DX10136 = LOW30_DX10136 + 1 Else LOW30_DIGITAL10140 = LOW30_DIGITAL10140 + 1


                '20 METERS
            ElseIf valore > 13900 And valore < 14500 Then
                ' The upper edge of the digital slice is 14101, so 14100.5 is still DIGITAL while
                ' 14101 is PHONE.
                If valore < 14070 Then
                    LOW20_DX14070 = LOW20_DX14070 + 1
                ElseIf valore >= 14070 And valore < 14101 Then
                    LOW20_DIGITAL14000 = LOW20_DIGITAL14000 + 1
                ElseIf valore >= 14101 Then
                    LOW20_PHONE14100 = LOW20_PHONE14100 + 1
                End If

            ElseIf valore > 17000 And valore < 19000 Then

                ' The same three-way split at 18095 and 18111, so 18100 counts as DIGITAL and
                ' 18111 as PHONE.
                If valore < 18095 Then
                    LOW17_DX18095 = LOW17_DX18095 + 1
                ElseIf valore >= 18095 And valore < 18111 Then
                    LOW17_DIGITAL18000 = LOW17_DIGITAL18000 + 1
                ElseIf valore >= 18111 Then
                    LOW17_PHONE18100 = LOW17_PHONE18100 + 1

                    '15 METER
                End If

            ElseIf valore >= 21000 And valore < 22000 Then

                ' Unlike most ranges, this one includes its lower edge 21000. The span from 21070
                ' to below 21151 is DIGITAL.
                If valore < 21070 Then
                    LOW15_DX21070 = LOW15_DX21070 + 1
                ElseIf valore >= 21070 And valore < 21151 Then
                    LOW15_digital21000 = LOW15_digital21000 + 1
                ElseIf valore >= 21151 Then
                    LOW15_PHONE21200 = LOW15_PHONE21200 + 1
                End If
                '12 METER
            ElseIf valore > 24000 And valore < 25000 Then
                ' Splits at 24915 and 24931, so 24920 counts as DIGITAL and 24940 as PHONE.
                If valore < 24915 Then
                    LOW12_DX24915 = LOW12_DX24915 + 1
                ElseIf valore >= 24915 And valore < 24931 Then
                    LOW12_digital24900 = LOW12_digital24900 + 1
                ElseIf valore >= 24931 Then
                    LOW12_PHONE24950 = LOW12_PHONE24950 + 1
                End If

                '10 METER
            ElseIf valore >= 28000 And valore < 30000 Then
                ' Four slices feed three counters. The span from 28200 up to 28320 goes back into
                ' the DX counter, so 28250 adds to DX, not DIGITAL.
                If valore < 28070 Then
                    LOW10_DX28070 = LOW10_DX28070 + 1
                ElseIf valore >= 28070 And valore < 28200 Then
                    LOW10_DIGITAL28200 = LOW10_DIGITAL28200 + 1

                ElseIf valore >= 28200 And valore < 28320 Then
                    LOW10_DX28070 = LOW10_DX28070 + 1
                ElseIf valore >= 28320 Then
                    LOW10_PHONE28320 = LOW10_PHONE28320 + 1
                End If


            ElseIf valore >= 50000 And valore < 52000 Then


                ' The order here differs from the other bands. The span from 50110 to below 50250
                ' increments the PHONE counter and 50250 upward the DIGITAL one, so 50300 counts
                ' as DIGITAL.
                If valore < 50110 Then
                    LOW6_DX50110 = LOW6_DX50110 + 1
                ElseIf valore >= 50110 And valore < 50250 Then
                    LOW6_PHONE50350 = LOW6_PHONE50350 + 1
                ElseIf valore >= 50250 Then
                    LOW6_DIGITAL50250 = LOW6_DIGITAL50250 + 1
                End If

            ElseIf valore > 70000 And valore < 71000 Then
                LOW4_ALL70000 = LOW4_ALL70000 + 1

            ElseIf valore >= 140000 Then
                LOW2_DIGITAL144300 = LOW2_DIGITAL144300 + 1

            End If


            ' These clears and adds sit inside the For Each, so the chart is rebuilt after every
            ' spot and ends showing the counts from the last pass. With an empty list they never
            ' run, and Chart1 keeps its previous points. Chart1 must have at least four series for
            ' these indexes.
            Chart1.Series(0).Points.Clear()
            Chart1.Series(1).Points.Clear()
            Chart1.Series(2).Points.Clear()
            Chart1.Series(3).Points.Clear()

            ' Each total sums only its band's counters, so a band's series 0 bar equals the sum of
            ' its bars in series 1 to 3, except for 60 Meter, whose count appears only here.
            Chart1.Series(0).Points.AddXY("160 Meter", LOW160_DX1838 + LOW160_DIGITAL1843 + LOW160_PHONE2000)
            Chart1.Series(0).Points.AddXY("80 Meter", LOW80_DX3500 + LOW80_DIGITAL3580 + LOW80_PHONE3600)
            Chart1.Series(0).Points.AddXY("60 Meter", LOW60_DX5284)
            Chart1.Series(0).Points.AddXY("40 Meter", LOW40_DX7040 + LOW40_DIGITAL7000 + LOW40_PHONE7050)
            Chart1.Series(0).Points.AddXY("30 Meter", LOW30_DX10136 + LOW30_DIGITAL10140)
            Chart1.Series(0).Points.AddXY("20 Meter", LOW20_DX14070 + LOW20_DIGITAL14000 + LOW20_PHONE14100)
            Chart1.Series(0).Points.AddXY("17 Meter", LOW17_DX18095 + LOW17_DIGITAL18000 + LOW17_PHONE18100)
            Chart1.Series(0).Points.AddXY("15 Meter", LOW15_DX21070 + LOW15_digital21000 + LOW15_PHONE21200)
            Chart1.Series(0).Points.AddXY("12 Meter", LOW12_DX24915 + LOW12_digital24900 + LOW12_PHONE24950)
            Chart1.Series(0).Points.AddXY("10 Meter", LOW10_DX28070 + LOW10_DIGITAL28200 + LOW10_PHONE28320)
            Chart1.Series(0).Points.AddXY("6 Meter", LOW6_DX50110 + LOW6_DIGITAL50250 + LOW6_PHONE50350)

            ' Series 1 to 3 add points in the same label order as series 0, so the values line up
            ' per band.
            Chart1.Series(1).Points.AddXY("160 Meter", LOW160_DX1838)
            Chart1.Series(1).Points.AddXY("80 Meter", LOW80_DX3500)
            Chart1.Series(1).Points.AddXY("60 Meter", 0)
            Chart1.Series(1).Points.AddXY("40 Meter", LOW40_DX7040)
            Chart1.Series(1).Points.AddXY("30 Meter", LOW30_DX10136)
            Chart1.Series(1).Points.AddXY("20 Meter", LOW20_DX14070)
            Chart1.Series(1).Points.AddXY("17 Meter", LOW17_DX18095)
            Chart1.Series(1).Points.AddXY("15 Meter", LOW15_DX21070)
            Chart1.Series(1).Points.AddXY("12 Meter", LOW12_DX24915)
            Chart1.Series(1).Points.AddXY("10 Meter", LOW10_DX28070)
            Chart1.Series(1).Points.AddXY("6 Meter", LOW6_DX50110)

            Chart1.Series(2).Points.AddXY("160 Meter", LOW160_PHONE2000)
            Chart1.Series(2).Points.AddXY("80 Meter", LOW80_PHONE3600)
            Chart1.Series(2).Points.AddXY("60 Meter", 0)
            Chart1.Series(2).Points.AddXY("40 Meter", LOW40_PHONE7050)
            ' The 30 Meter range splits only into DX and DIGITAL, so its PHONE point is a constant
            ' 0.
            Chart1.Series(2).Points.AddXY("30 Meter", 0)
            Chart1.Series(2).Points.AddXY("20 Meter", LOW20_PHONE14100)
            Chart1.Series(2).Points.AddXY("17 Meter", LOW17_PHONE18100)
            Chart1.Series(2).Points.AddXY("15 Meter", LOW15_PHONE21200)
            Chart1.Series(2).Points.AddXY("12 Meter", LOW12_PHONE24950)
            Chart1.Series(2).Points.AddXY("10 Meter", LOW10_PHONE28320)
            Chart1.Series(2).Points.AddXY("6 Meter", LOW6_PHONE50350)

            Chart1.Series(3).Points.AddXY("160 Meter", LOW160_DIGITAL1843)
            Chart1.Series(3).Points.AddXY("80 Meter", LOW80_DIGITAL3580)
            Chart1.Series(3).Points.AddXY("60 Meter", 0)
            Chart1.Series(3).Points.AddXY("40 Meter", LOW40_DIGITAL7000)
            Chart1.Series(3).Points.AddXY("30 Meter", LOW30_DIGITAL10140)
            Chart1.Series(3).Points.AddXY("20 Meter", LOW20_DIGITAL14000)
            Chart1.Series(3).Points.AddXY("17 Meter", LOW17_DIGITAL18000)
            Chart1.Series(3).Points.AddXY("15 Meter", LOW15_digital21000)
            Chart1.Series(3).Points.AddXY("12 Meter", LOW12_digital24900)
            Chart1.Series(3).Points.AddXY("10 Meter", LOW10_DIGITAL28200)
            Chart1.Series(3).Points.AddXY("6 Meter", LOW6_DIGITAL50250)


        Next

    End Sub

    ''' <summary>
    ''' Draws once as the form loads, so the chart reflects the list at that moment until Refresh is
    ''' clicked.
    ''' </summary>
    Private Sub statisticheBANDA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Grafico()

    End Sub
End Class
