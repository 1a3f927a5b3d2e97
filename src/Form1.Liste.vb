' Rebuilds the spot lists of the main form from ListaSPOT and shows each spot in the views that
' fit its band and mode. The click handler clears every list and resets the band buttons. It then
' colours each spot by comparing its DXCC number, band and mode with the entries in
' ModuloDXCC.conferme, sends callsign and country matches to the ignored list, and hands the rest
' to VisualizzatoreSPOT. That method adds the line to the all-spots view, to one mode view, to the
' custom views when the band and mode settings allow it, and to a new-one list chosen by colour.
' The colour passes through the form field ColoreSPOT, and the whole rebuild sits between
' TogliMettiLV(False) and TogliMettiLV(True).
Imports System.Media
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Data.OleDb
Imports System.Net.Mail

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim SpotElaborato As String
    ''' <summary>
    ''' Written by custom() for each spot in turn and passed on to VisualizzatoreSPOT, whose
    ''' parameter of the same name hides it; after a rebuild it holds the colour of the last spot in
    ''' ListaSPOT, and it keeps its earlier value when ListaSPOT is empty.
    ''' </summary>
    Public ColoreSPOT As Color
    ''' <summary>
    ''' Width that VisualizzatoreSPOT pads SPOT.testo to before adding Appendice; it is 0 until
    ''' assigned, and PadRight never cuts a longer text, so a small value only stops the appendix
    ''' from lining up.
    ''' </summary>
    Dim LunghezzaSPOT As Integer

    ''' <summary>
    ''' The eight spot views are the all-spots view, the three mode views (CW, data, phone), the
    ''' custom view and its three mode views; custom() empties them all and VisualizzatoreSPOT fills
    ''' them.
    ''' </summary>
    Friend WithEvents myListViewAllDX As myListView
    Friend WithEvents MyListViewCustom As myListView
    Friend WithEvents MyListViewCW As myListView
    Friend WithEvents MyListViewRY As myListView
    Friend WithEvents MyListViewPH As myListView
    Friend WithEvents MyListViewCustomCW As myListView
    Friend WithEvents MyListViewCustomRY As myListView
    Friend WithEvents MyListViewCustomPH As myListView


    ''' <summary>
    ''' Rebuilds every list from ListaSPOT under the current filters and custom settings, so it can
    ''' run again after any setting changes; each pass starts from empty lists, so repeated clicks
    ''' do not show spots twice.
    ''' </summary>
    Sub custom() Handles ToolStripSplitButtonShowCUSTOM.ButtonClick
        ' Called with False before the lists change and with True after the rebuild. Keep this pair
        ' around all list changes.
        TogliMettiLV(False)
        ' Every list is emptied first, including the new-one lists that VisualizzatoreSPOT fills,
        ' because the loop below only adds items.
        MyListViewCustom.Items.Clear()
        MyListViewCustomCW.Items.Clear()
        MyListViewCustomPH.Items.Clear()
        MyListViewCustomRY.Items.Clear()
        myListViewAllDX.Items.Clear()
        MyListViewCW.Items.Clear()
        MyListViewPH.Items.Clear()
        MyListViewRY.Items.Clear()
        ListViewNewOne.Items.Clear()
        ListViewNewOneBand.Items.Clear()
        ListViewNewOneMode.Items.Clear()
        ' The filtered spots are placed in the ignored list again below.
        ListViewIgnored.Items.Clear()
        ' One regular font, taken from the split button's font, is shared by every band button, so
        ' after the loop only the bands enabled in the settings are bold.
        Dim FontNORMAL As New System.Drawing.Font(ToolStripSplitButtonShowCUSTOM.Font, System.Drawing.FontStyle.Regular)

        ToolStripButton160.Font = FontNORMAL
        ToolStripButton80.Font = FontNORMAL
        ToolStripButton60.Font = FontNORMAL
        ToolStripButton40.Font = FontNORMAL
        ToolStripButton30.Font = FontNORMAL
        ToolStripButton20.Font = FontNORMAL
        ToolStripButton17.Font = FontNORMAL
        ToolStripButton15.Font = FontNORMAL
        ToolStripButton12.Font = FontNORMAL
        ToolStripButton10.Font = FontNORMAL
        ToolStripButton6.Font = FontNORMAL
        ToolStripButton4.Font = FontNORMAL
        ToolStripButtonVUSHF.Font = FontNORMAL

        ' Colour per spot: Gray with no usable DXCC number, otherwise Red, raised to White for a
        ' confirmation on the same band and mode, Green for the same band only, or Yellow for the
        ' same country only.
        For Each SPOT As SPOT In ListaSPOT
            ' A zero DXCC number is treated like a missing one, so the spot stays gray and skips
            ' the confirmation scan.
            If SPOT.DXCCn = 0 Or IsNothing(SPOT.DXCCn) Or Not IsNumeric(SPOT.DXCCn) Then
                ColoreSPOT = Color.Gray
            Else
                ColoreSPOT = Color.Red
                Dim BandaConfermata As Boolean = False
                ' Example for a spot of DXCC 230 on 20M in CW: with confirmations 230/40M/CW then
                ' 230/20M/PHONE the colour goes Yellow then Green; a 230/20M/CW entry anywhere
                ' ends it at White, since that match leaves the loop at once.
                For Each CONFIRMED As QSL In ModuloDXCC.conferme
                    If CONFIRMED.DXCCn = SPOT.DXCCn And CONFIRMED.banda = SPOT.Banda And CONFIRMED.modo = SPOT.Modo Then
                        ColoreSPOT = Color.White
                        Exit For
                    ElseIf CONFIRMED.DXCCn = SPOT.DXCCn And CONFIRMED.banda = SPOT.Banda Then
                        ColoreSPOT = Color.Green
                        ' BandaConfermata records a band match so that a later confirmation on another band
                        ' cannot turn Green back into Yellow. A later exact match can still raise
                        ' it to White.
                        BandaConfermata = True
                    ElseIf CONFIRMED.DXCCn = SPOT.DXCCn And BandaConfermata = False Then
                        ColoreSPOT = Color.Yellow
                    End If
                Next
            End If
            Dim Ignorato As Boolean = False
            ' A callsign filter matches any part of the callsign, so the entry "AB" ignores both
            ' AB1CD and XAB2; the first matching entry adds the line once and stops the scan.
            For Each [CALL] As String In My.Settings.FilterCALL
                If SPOT.Nominativo.Contains([CALL]) Then
                    Ignorato = True
                    ' The ignored entry keeps the spot's colour but uses the unpadded testo
                    ' without Appendice.
                    ListViewIgnored.Items.Add(SPOT.testo).ForeColor = ColoreSPOT
                    ListViewIgnored.Update()
                    Exit For
                End If
            Next
            ' Ignored countries and, when so set, confirmed spots stay out of the lists too, as
            ' when they arrived.
            For Each paese As String In My.Settings.FilterCountry
                ' The country test compares trimmed strings exactly and is skipped once the spot
                ' is ignored, so a spot is added to ListViewIgnored at most once even when several
                ' filters match; a spot with no entity set never matches.
                If Not Ignorato AndAlso SPOT.Entità <> Nothing AndAlso SPOT.Entità.Trim = paese.Trim Then
                    Ignorato = True
                    ListViewIgnored.Items.Add(SPOT.testo).ForeColor = ColoreSPOT
                End If
            Next
            ' Spots dropped by ignoreCNFD are not added to ListViewIgnored, unlike filtered ones,
            ' so they vanish from every list.
            If My.Settings.ignoreCNFD And ColoreSPOT = Color.White Then Ignorato = True
            If Ignorato = False Then
                ' Only spots that passed every filter reach the views, and each carries the colour
                ' just worked out for it.
                VisualizzatoreSPOT(SPOT, ColoreSPOT)
            End If
        Next

        ' Bold marks the bands whose custom setting is on, the same settings VisualizzatoreSPOT
        ' checks before adding a spot to the custom views.
        If My.Settings.custom160 Then ToolStripButton160.Font = New Font(ToolStripButton160.Font, FontStyle.Bold)
        If My.Settings.custom80 Then ToolStripButton80.Font = New Font(ToolStripButton80.Font, FontStyle.Bold)
        If My.Settings.custom60 Then ToolStripButton60.Font = New Font(ToolStripButton60.Font, FontStyle.Bold)
        If My.Settings.custom40 Then ToolStripButton40.Font = New Font(ToolStripButton40.Font, FontStyle.Bold)
        If My.Settings.custom30 Then ToolStripButton30.Font = New Font(ToolStripButton30.Font, FontStyle.Bold)
        If My.Settings.custom20 Then ToolStripButton20.Font = New Font(ToolStripButton20.Font, FontStyle.Bold)
        If My.Settings.custom17 Then ToolStripButton17.Font = New Font(ToolStripButton17.Font, FontStyle.Bold)
        If My.Settings.custom15 Then ToolStripButton15.Font = New Font(ToolStripButton15.Font, FontStyle.Bold)
        If My.Settings.custom12 Then ToolStripButton12.Font = New Font(ToolStripButton12.Font, FontStyle.Bold)
        If My.Settings.custom10 Then ToolStripButton10.Font = New Font(ToolStripButton10.Font, FontStyle.Bold)
        If My.Settings.custom6 Then ToolStripButton6.Font = New Font(ToolStripButton10.Font, FontStyle.Bold)
        If My.Settings.custom4 Then ToolStripButton4.Font = New Font(ToolStripButton10.Font, FontStyle.Bold)
        If My.Settings.customVU Then ToolStripButtonVUSHF.Font = New Font(ToolStripButton10.Font, FontStyle.Bold)
        ' Called only after every spot is placed, so anything they read from the lists sees the
        ' finished rebuild.
        contatori()
        RidimensionaScorriLV("x")

        ' Puts back what TogliMettiLV(False) took away, after counters and sizing are done.
        TogliMettiLV(True)
    End Sub
    ''' <summary>
    ''' Places one spot that already has its colour: always in myListViewAllDX, in at most one mode
    ''' view, in the custom view plus one custom mode view when both its band and mode are enabled,
    ''' and then in a new-one list by colour. It never filters or clears; custom() does that before
    ''' calling it.
    ''' </summary>
    Sub VisualizzatoreSPOT(SPOT As SPOT, ByVal ColoreSPOT As System.Drawing.Color)

#Region "AGGIUNGO SPOT A MyListViewAllDX"

        ' Example: testo "ABC" with LunghezzaSPOT 5 and Appendice "X" gives "ABC  X"; the same
        ' padded line goes into every list, so entries match across views.
        Dim testoSPOT As String = SPOT.testo.PadRight(LunghezzaSPOT) & SPOT.Appendice

        ' Set by any custom branch below and read at the end to decide whether the spot counts for
        ' the new-one lists.
        Dim custom As Boolean = False
        ' Added before any other check, so a spot left out of every other view still shows here.
        myListViewAllDX.Items.Add(testoSPOT).ForeColor = ColoreSPOT

#End Region

#Region "AGGIUNGO SPOT A MyListViewXX o MyListViewXXX"

        ' Modes other than CW, DATA and PHONE appear only in the all-spots view.
        If SPOT.Modo = "CW" Then
            MyListViewCW.Items.Add(testoSPOT).ForeColor = ColoreSPOT
        ElseIf SPOT.Modo = "DATA" Then
            MyListViewRY.Items.Add(testoSPOT).ForeColor = ColoreSPOT
        ElseIf SPOT.Modo = "PHONE" Then
            MyListViewPH.Items.Add(testoSPOT).ForeColor = ColoreSPOT
        End If

#End Region

#Region "AGGIUNGO SPOT A MyListViewCustom"
        ' Each band case needs both its band setting and the setting for the spot's mode; the
        ' ElseIf chain puts a spot into one custom mode view at most, always together with
        ' MyListViewCustom.
        Select Case SPOT.Banda
            Case "160M"
                If My.Settings.custom160 Then
                    If My.Settings.customCW And SPOT.Modo = "CW" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomCW.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customPH And SPOT.Modo = "PHONE" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomPH.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customRY And SPOT.Modo = "DATA" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomRY.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    End If
                End If
            Case "80M"
                If My.Settings.custom80 Then
                    If My.Settings.customCW And SPOT.Modo = "CW" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomCW.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customPH And SPOT.Modo = "PHONE" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomPH.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customRY And SPOT.Modo = "DATA" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomRY.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    End If
                End If
            Case "60M"
                If My.Settings.custom60 Then
                    If My.Settings.customCW And SPOT.Modo = "CW" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomCW.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customPH And SPOT.Modo = "PHONE" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomPH.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customRY And SPOT.Modo = "DATA" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomRY.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    End If
                End If
            Case "40M"
                If My.Settings.custom40 Then
                    If My.Settings.customCW And SPOT.Modo = "CW" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomCW.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customPH And SPOT.Modo = "PHONE" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomPH.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customRY And SPOT.Modo = "DATA" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomRY.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    End If
                End If
            ' 30M has no phone branch, so phone spots on 30M never reach the custom views whatever
            ' customPH says.
            Case "30M"
                If My.Settings.custom30 Then
                    If My.Settings.customCW And SPOT.Modo = "CW" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomCW.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customRY And SPOT.Modo = "DATA" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomRY.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    End If
                End If
            Case "20M"
                If My.Settings.custom20 Then
                    If My.Settings.customCW And SPOT.Modo = "CW" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomCW.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customPH And SPOT.Modo = "PHONE" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomPH.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customRY And SPOT.Modo = "DATA" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomRY.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    End If
                End If
            Case "17M"
                If My.Settings.custom17 Then
                    If My.Settings.customCW And SPOT.Modo = "CW" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomCW.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customPH And SPOT.Modo = "PHONE" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomPH.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customRY And SPOT.Modo = "DATA" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomRY.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    End If
                End If
            Case "15M"
                If My.Settings.custom15 Then
                    If My.Settings.customCW And SPOT.Modo = "CW" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomCW.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customPH And SPOT.Modo = "PHONE" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomPH.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customRY And SPOT.Modo = "DATA" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomRY.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    End If
                End If
            Case "12M"
                If My.Settings.custom12 Then
                    If My.Settings.customCW And SPOT.Modo = "CW" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomCW.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customPH And SPOT.Modo = "PHONE" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomPH.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customRY And SPOT.Modo = "DATA" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomRY.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    End If
                End If
            Case "10M"
                If My.Settings.custom10 Then
                    If My.Settings.customCW And SPOT.Modo = "CW" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomCW.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customPH And SPOT.Modo = "PHONE" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomPH.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customRY And SPOT.Modo = "DATA" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomRY.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    End If
                End If
            Case "6M"
                If My.Settings.custom6 Then
                    If My.Settings.customCW And SPOT.Modo = "CW" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomCW.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customPH And SPOT.Modo = "PHONE" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomPH.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customRY And SPOT.Modo = "DATA" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomRY.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    End If
                End If
            ' Every band string not named above lands here, so customVU alone decides it: a "4M"
            ' spot follows customVU, not custom4, and any unrecognised band string also counts
            ' when customVU is on.
            Case Else
                If My.Settings.customVU Then    '4M 2M 70CM
                    If My.Settings.customCW And SPOT.Modo = "CW" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomCW.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customPH And SPOT.Modo = "PHONE" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomPH.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    ElseIf My.Settings.customRY And SPOT.Modo = "DATA" Then
                        MyListViewCustom.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        MyListViewCustomRY.Items.Add(testoSPOT).ForeColor = ColoreSPOT
                        custom = True
                    End If
                End If
        End Select
#End Region

        ' Only spots that reached a custom view feed the new-one lists: Green or Orange go to
        ' ListViewNewOneMode, Yellow to ListViewNewOneBand, Red to ListViewNewOne, and White or
        ' Gray to none; these items get no ForeColor.
        If custom Then
            If ColoreSPOT = Color.Green Or ColoreSPOT = Color.Orange Then
                ListViewNewOneMode.Items.Add(testoSPOT)
            ElseIf ColoreSPOT = Color.Yellow Then
                ListViewNewOneBand.Items.Add(testoSPOT)
            ElseIf ColoreSPOT = Color.Red Then
                ListViewNewOne.Items.Add(testoSPOT)
            End If
        End If
    End Sub

End Class
