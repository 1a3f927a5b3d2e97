Imports System.IO
Imports System.Text.RegularExpressions


Module ModuloDXCC

    Public conferme As New Generic.List(Of QSL)
    Private record As New Generic.List(Of String)
    ''' <summary>
    ''' Replacing the version part of the per-user data path with "Files" keeps one data folder
    ''' across product versions.
    ''' </summary>
    Private ReadOnly CartellaROAMING As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "Files")
    Public DataReportLOTW, LOTWlastQSL As String

    Public LOTWcountQSL, LOGBOOKcount, deleted, current As Integer

    ''' <summary>
    ''' Rebuilds conferme from scratch, and counts logbook records even when MIXadif is off.
    ''' </summary>
    Sub ElaboraDXCC()

        conferme.Clear()

        ' This case means MIXadif is on and logbook entries follow the report ones.
        Select Case My.Settings.MIXadif
            Case False
                ElaboraLOTWreport()
            Case True
                ElaboraLOTWreport()
                ElaboraLOGBOOK()
        End Select

        ' CONTROLLO CHE NEL FILE DI LOGBOOK CI SIANO I RECORD DEI QSO
        If File.Exists(CartellaROAMING & "\logbook.adi") Then

            Control.CheckForIllegalCrossThreadCalls = False
            Using objReader As New StreamReader(CartellaROAMING & "\logbook.adi")

                Dim fullText As String = objReader.ReadToEnd
                Dim ar As String() = Regex.Split(fullText, "<EOR>", RegexOptions.IgnoreCase)

                ' Text after the last <EOR>, in either case, is one more piece, not a record.
                LOGBOOKcount = ar.Length - 1

            End Using

        End If

    End Sub

    Sub ElaboraLOTWreport()

        ' CONTROLLO CHE ESISTA IL FILE DELLE CONFERME DI LOTW
        If Not File.Exists(CartellaROAMING & "\lotwreport.adi") Then
            MsgBox("File report LOTW mancante")
            Exit Sub
        End If

        Dim ar As String(), lotwRaw As String
        Dim righe As String()

        ' CONTROLLO SE SONO PRESENTI LE INFO NEL HEADER DEL FILE
        Using objReader As New StreamReader(CartellaROAMING & "\lotwreport.adi")
            lotwRaw = objReader.ReadToEnd
            ' Records split only on lower-case <eor>. Lines split on CR alone, so every line but
            ' the first starts with LF.
            ar = Regex.Split(lotwRaw, "<eor>")
            righe = lotwRaw.Split(vbCr)
            For i As Integer = 0 To righe.Length - 1
                Dim riga As String = righe(i)
                ' CONTROLLO CHE NELL'INTESTAZIONE SIA PRESENTE LA DATA DEL REPORT
                If riga.Contains("Generated at ") Then
                    ' Position 14 follows the 13-character "Generated at " prefix. Trim absorbs
                    ' the shift a leading LF causes.
                    DataReportLOTW = Mid(riga, 14).Trim
                End If
                ' CONTROLLO CHE NELL'INTESTAZIONE SIA PRESENTE IL TOTAL RECORD COUNT
                If riga.Contains("<APP_LoTW_NUMREC:") Then
                    ' Takes the text after the first '>', e.g. "<APP_LoTW_NUMREC:3>125" gives 125.
                    ' CInt throws if it is not a number.
                    LOTWcountQSL = CInt(Mid(riga, InStr(riga, ">") + 1).Trim)
                End If
                ' CONTROLLO CHE NELL'INTESTAZIONE SIA PRESENTE LA DATA DELL'ULTIMO QSL INDICATO COME RICEVUTO
                If riga.Contains("<APP_LoTW_LASTQSL:19>") Then
                    ' Position 23 assumes an LF before the 21-character tag.
                    LOTWlastQSL = Mid(riga, 23).Trim
                End If
                ' CONTROLLO LA FINE DELL'INTESTAZIONE
                If riga.ToLower.Contains("<eoh>") Then
                    Exit For
                End If
            Next
        End Using

        For Each singlerecord As String In ar

            Dim confirm As New QSL

            Dim righe_record As String() = singlerecord.Split(vbCr)
            For Each riga As String In righe_record
                Select Case True
                    Case riga.Contains("<DXCC:")            ' ENTITY CODE

                        ' Fixed positions assume a leading LF and a one-digit length, e.g. LF +
                        ' "<DXCC:1>5" gives "5", padded to "005".
                        confirm.DXCCn = Mid(riga, 10).PadLeft(3, "0"c)

                    Case riga.Contains("<BAND:")            ' BAND

                        confirm.banda = Mid(riga, 10)

                    Case riga.Contains("<APP_LoTW_MODEGROUP:")            ' MODE

                        confirm.modo = Mid(riga, 24)

                    Case riga.Contains("<COUNTRY:")            ' NOME COUNTRY

                        confirm.entity = Mid(riga, InStr(riga, ">") + 1)

                End Select
            Next

            ' Nothing compares equal to "" here, so pieces without a DXCC field, such as the
            ' trailing one, are skipped.
            If confirm.DXCCn <> Nothing Then
                If Not conferme.Contains(confirm) Then conferme.Add(confirm)
            End If
        Next

    End Sub

    Sub ElaboraLOGBOOK()

        If Not File.Exists(CartellaROAMING & "\logbook.adi") Then
            MsgBox("File di logbook mancante")
            Exit Sub
        End If

        Control.CheckForIllegalCrossThreadCalls = False

        Dim ar As String(), logRaw As String

        Using objReader As New StreamReader(CartellaROAMING & "\logbook.adi")
            ' ToUpper comes later, so the split takes <EOR> in either case.
            logRaw = objReader.ReadToEnd.Replace(vbNewLine, "")
            ar = Regex.Split(logRaw, "<EOR>", RegexOptions.IgnoreCase)
        End Using

        For Each singlerecord As String In ar

            Dim confirm As New QSL,
                nominativo As String = ""

            Dim righe_record As String() = singlerecord.ToUpper.Split("<"c)
            For Each riga As String In righe_record
                Select Case True
                    Case riga.Contains("CALL:")

                        nominativo = Mid(riga, InStr(riga, ">") + 1).Trim

                    Case riga.StartsWith("DXCC:")            ' ENTITY CODE (not MY_DXCC)

                        ' After splitting on '<', "DXCC:3>291" puts the value at position 8,
                        ' assuming a one-digit length.
                        confirm.DXCCn = Mid(riga, 8).Trim.PadLeft(3, "0"c)

                    Case riga.Contains("BAND:")            ' BAND

                        confirm.banda = Mid(riga, 8).Trim

                    Case riga.StartsWith("COUNTRY:")            ' nome COUNTRY (not MY_COUNTRY)

                        confirm.entity = Mid(riga, InStr(riga, ">") + 1)

                    Case riga.StartsWith("MODE:")            ' not SUBMODE

                        Select Case Mid(riga, 8).Trim
                            Case "SSB", "USB", "LSB", "FM", "AM"
                                confirm.modo = "PHONE"
                            Case "CW"
                                confirm.modo = "CW"
                            Case Else
                                confirm.modo = "DATA"
                        End Select

                End Select
            Next

            ' Runs before the DXCC check, so a piece without CALL passes an empty call.
            If confirm.entity = "" Then
                confirm.entity = ElaboraNominativi(nominativo)(1)
            End If

            If confirm.DXCCn <> Nothing Then
                If Not conferme.Contains(confirm) Then conferme.Add(confirm)
            End If
        Next

    End Sub

End Module


#Region " DRAWITEM "

''' <summary>
''' Double buffering keeps the list from flickering on redraw.
''' </summary>
Public Class myListView
    Inherits ListView

    Public Sub New()
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

End Class

#End Region
