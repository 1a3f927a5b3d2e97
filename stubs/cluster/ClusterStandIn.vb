''' <summary>
''' Stands for a DX cluster node (a DX Spider node reached over telnet), on 127.0.0.1 only.
''' Plain lines over TCP, ended by CR LF: it asks for a callsign at login, then takes the commands
''' the program sends. DX spots go to every connected user in the columns ElaboraSPOT reads,
''' SH/DX lists the stored spots in the columns ElaboraDX reads, ANNOUNCE, TALK and WWV reach the
''' users, SH/ANN, SH/WWV and SH/STA answer from what the node holds, BYE closes.
''' Start: ClusterStandIn.exe [port] (7300 when not given).
''' </summary>
Module ClusterStandIn

    ''' <summary>
    ''' Spots, announcements and WWV lines are held only in memory for as long as the process runs,
    ''' unlike DX Spider, which keeps them on disk across restarts.
    ''' </summary>
    Private Const Nodo As String = "STANDIN-1"
    Private ReadOnly Inglese As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
    Private ReadOnly Utenti As New List(Of Utente)
    Private ReadOnly Spots As New List(Of Spot)
    Private ReadOnly RigheWWV As New List(Of String)
    Private ReadOnly Annunci As New List(Of String)

    ''' <summary>Bands for SH/DX &lt;band&gt;: name, lowest and highest frequency in kHz.</summary>
    Private ReadOnly Bande As New Dictionary(Of String, Decimal()) From {
        {"160", {1800, 2000}}, {"80", {3500, 4000}}, {"60", {5250, 5450}}, {"40", {7000, 7300}},
        {"30", {10100, 10150}}, {"20", {14000, 14350}}, {"17", {18068, 18168}}, {"15", {21000, 21450}},
        {"12", {24890, 24990}}, {"10", {28000, 29700}}, {"6", {50000, 54000}}, {"4", {70000, 70500}},
        {"2", {144000, 148000}}, {"70C", {430000, 440000}}}

    Private Class Utente
        Public Nominativo As String
        Public Connesso As Date
        Public Scrittore As StreamWriter

        Public Sub Invia(testo As String)
            SyncLock Me
                Try
                    Scrittore.Write(testo)
                    Scrittore.Flush()
                Catch ex As IOException
                End Try
            End SyncLock
        End Sub
    End Class

    Private Class Spot
        Public Frequenza As Decimal
        Public Nominativo As String
        Public Commento As String
        Public Spotter As String
        Public Ora As Date
    End Class

    Sub Main(args As String())
        Dim porta As Integer = If(args.Length > 0, CInt(args(0)), 7300)
        Dim ascolto As New TcpListener(IPAddress.Loopback, porta)
        ascolto.Start()
        Console.WriteLine("DX cluster stand-in " & Nodo & " on 127.0.0.1:" & porta)
        Do
            Dim client As TcpClient = ascolto.AcceptTcpClient()
            Dim sessione As New Threading.Thread(Sub() Collegamento(client)) With {.IsBackground = True}
            sessione.Start()
        Loop
    End Sub

    ''' <summary>One connected user: login, then one command a line until BYE or the line drops.</summary>
    Private Sub Collegamento(client As TcpClient)
        Dim flusso As NetworkStream = client.GetStream()
        Dim lettore As New StreamReader(flusso, Text.Encoding.UTF8)
        Dim utente As New Utente With {.Scrittore = New StreamWriter(flusso, New Text.UTF8Encoding(False))}
        Try
            Do While utente.Nominativo = ""
                utente.Invia("login: ")
                Dim riga As String = lettore.ReadLine()
                If riga Is Nothing Then Exit Sub
                ' The first word typed is taken as the callsign, upper-cased, with no check at
                ' all, unlike DX Spider, which refuses a login that is not a valid callsign.
                utente.Nominativo = riga.Trim.Split(" "c)(0).ToUpper
            Loop
            utente.Connesso = Date.UtcNow
            SyncLock Utenti
                Utenti.Add(utente)
            End SyncLock
            Console.WriteLine(utente.Nominativo & " logged in")
            Rispondi(utente, "Hello " & utente.Nominativo & ", this is " & Nodo & ", a DX cluster stand-in on 127.0.0.1. Type HELP for the commands.")
            Do
                Dim riga As String = lettore.ReadLine()
                If riga Is Nothing Then Exit Do
                Console.WriteLine(utente.Nominativo & ": " & riga)
                If Not Comando(utente, riga.Trim) Then Exit Do
            Loop
        Catch ex As IOException
        Finally
            SyncLock Utenti
                Utenti.Remove(utente)
            End SyncLock
            client.Close()
        End Try
    End Sub

    Private Sub Rispondi(utente As Utente, riga As String)
        utente.Invia(riga & vbCrLf)
    End Sub

    Private Sub ATutti(riga As String)
        SyncLock Utenti
            For Each u As Utente In Utenti
                Rispondi(u, riga)
            Next
        End SyncLock
    End Sub

    ''' <summary>Runs one command line; False when the user leaves.</summary>
    Private Function Comando(utente As Utente, riga As String) As Boolean
        If riga = "" Then Return True
        Dim parti As String() = riga.Split(New Char() {" "c}, 2, StringSplitOptions.RemoveEmptyEntries)
        Dim verbo As String = parti(0).ToUpper
        Dim resto As String = If(parti.Length > 1, parti(1).Trim, "")
        If verbo.StartsWith("SHOW/") Then verbo = "SH/" & verbo.Substring(5)
        Dim ora As String = Date.UtcNow.ToString("HHmm", Inglese) & "Z"

        Select Case True
            Case verbo = "DX"
                Dim campi As String() = resto.Split(New Char() {" "c}, 3, StringSplitOptions.RemoveEmptyEntries)
                Dim frequenza As Decimal
                If campi.Length < 2 OrElse Not Decimal.TryParse(campi(0), Globalization.NumberStyles.Number, Inglese, frequenza) Then
                    Rispondi(utente, "Error: usage is DX <freq> <call> <comment>")
                Else
                    Dim nuovo As New Spot With {.Frequenza = frequenza, .Nominativo = campi(1).ToUpper, .Commento = If(campi.Length > 2, campi(2), ""), .Spotter = utente.Nominativo, .Ora = Date.UtcNow}
                    SyncLock Spots
                        Spots.Add(nuovo)
                    End SyncLock
                    ATutti(RigaSpot(nuovo))
                End If

            Case verbo = "SH/DX"
                Dim banda As String = resto.ToUpper
                If banda.StartsWith("ON ") Then banda = banda.Substring(3).Trim
                banda = banda.TrimEnd("M"c)
                If banda <> "" And Not Bande.ContainsKey(banda) Then
                    Rispondi(utente, "Sorry, " & resto & " is not a band")
                Else
                    Dim elenco As List(Of Spot)
                    SyncLock Spots
                        elenco = Spots.Where(Function(s) banda = "" OrElse (s.Frequenza >= Bande(banda)(0) And s.Frequenza <= Bande(banda)(1))).Reverse().Take(10).ToList()
                    End SyncLock
                    If elenco.Count = 0 Then Rispondi(utente, "No spots")
                    For Each s As Spot In elenco
                        Rispondi(utente, RigaShDx(s))
                    Next
                End If

            ' Any verb beginning with ANNOUNCE reaches only the users of this one node,
            ' ANNOUNCE/FULL included, unlike DX Spider, where /FULL sends the announcement on to
            ' every linked node.
            Case verbo.StartsWith("ANNOUNCE")
                If resto = "" Then
                    Rispondi(utente, "Error: usage is ANNOUNCE <text>")
                Else
                    Dim annuncio As String = "To ALL de " & utente.Nominativo & " <" & ora & ">: " & resto
                    SyncLock Annunci
                        Annunci.Add(annuncio)
                    End SyncLock
                    ATutti(annuncio)
                End If

            Case verbo.StartsWith("SH/ANN")
                Ultime(utente, Annunci, "No announcements")

            Case verbo = "TALK"
                Dim campi As String() = resto.Split(New Char() {" "c}, 2, StringSplitOptions.RemoveEmptyEntries)
                Dim destinatario As Utente = Trova(If(campi.Length > 0, campi(0), ""))
                If campi.Length < 2 Then
                    Rispondi(utente, "Error: usage is TALK <call> <text>")
                ElseIf destinatario Is Nothing Then
                    Rispondi(utente, campi(0).ToUpper & " is not connected")
                Else
                    Rispondi(destinatario, "To " & destinatario.Nominativo & " de " & utente.Nominativo & " <" & ora & ">: " & campi(1))
                End If

            Case verbo = "WWV"
                If resto = "" Then
                    Rispondi(utente, "Error: usage is WWV SFI=<n>,A=<n>,K=<n>,<forecast>")
                Else
                    Dim wwv As String = "WWV de " & utente.Nominativo & " <" & Date.UtcNow.ToString("HH", Inglese) & ">:   " & resto
                    SyncLock RigheWWV
                        RigheWWV.Add(wwv)
                    End SyncLock
                    ATutti(wwv)
                End If

            Case verbo = "SH/WWV"
                Ultime(utente, RigheWWV, "No WWV")

            Case verbo.StartsWith("SH/STA")
                Dim cercato As Utente = Trova(resto)
                If resto = "" Then
                    Rispondi(utente, "Error: usage is SH/STA <call>")
                ElseIf cercato Is Nothing Then
                    Rispondi(utente, resto.ToUpper & " is not connected to " & Nodo)
                Else
                    Rispondi(utente, cercato.Nominativo & " is connected to " & Nodo & " since " & cercato.Connesso.ToString("d-MMM-yyyy HHmm", Inglese) & "Z")
                End If

            Case verbo = "BYE"
                Rispondi(utente, "73 de " & Nodo & ", bye " & utente.Nominativo)
                Return False

            Case verbo = "HELP"
                Rispondi(utente, "Commands: DX <freq> <call> <comment>, SH/DX [band], ANNOUNCE[/FULL] <text>, SH/ANN, TALK <call> <text>, WWV <text>, SH/WWV, SH/STA <call>, BYE")

            Case Else
                Rispondi(utente, "Sorry, " & parti(0) & " is not known to this node, type HELP")
        End Select
        Return True
    End Function

    ''' <summary>Sends the last ten lines of those the node keeps, newest first.</summary>
    Private Sub Ultime(utente As Utente, righe As List(Of String), nessuna As String)
        Dim elenco As List(Of String)
        SyncLock righe
            elenco = Enumerable.Reverse(righe).Take(10).ToList()
        End SyncLock
        If elenco.Count = 0 Then Rispondi(utente, nessuna)
        For Each r As String In elenco
            Rispondi(utente, r)
        Next
    End Sub

    Private Function Trova(nominativo As String) As Utente
        SyncLock Utenti
            Return Utenti.FirstOrDefault(Function(u) u.Nominativo = nominativo.ToUpper)
        End SyncLock
    End Function

    ''' <summary>
    ''' "DX de SPOTTER:  14025.0  CALL         comment                        1234Z": the frequency
    ''' ends at column 24, the call starts at column 27, the comment fills columns 40 to 70, the
    ''' time columns 71 to 75.
    ''' </summary>
    Private Function RigaSpot(s As Spot) As String
        Dim inizio As String = "DX de " & Left(s.Spotter, 9) & ":"
        Return inizio & s.Frequenza.ToString("0.0", Inglese).PadLeft(24 - inizio.Length) & "  " & Colonna(s.Nominativo, 12) & " " & Colonna(s.Commento, 30) & " " & s.Ora.ToString("HHmm", Inglese) & "Z"
    End Function

    ''' <summary>
    ''' "  14025.0  CALL          15-Dec-2026 1234Z comment                       &lt;SPOTTER&gt;": the
    ''' line starts with the frequency, so the program tells it by its first nine characters.
    ''' </summary>
    Private Function RigaShDx(s As Spot) As String
        Return s.Frequenza.ToString("0.0", Inglese).PadLeft(9) & "  " & Colonna(s.Nominativo, 12) & " " & s.Ora.ToString("d-MMM-yyyy", Inglese).PadLeft(11) & " " & s.Ora.ToString("HHmm", Inglese) & "Z " & Colonna(s.Commento, 30) & "<" & s.Spotter & ">"
    End Function

    Private Function Colonna(testo As String, larghezza As Integer) As String
        Return testo.PadRight(larghezza).Substring(0, larghezza)
    End Function

End Module
