''' <summary>
''' Stands for the web sites the program downloads from (the program's version file, the DXCC
''' entities list, the server list, ARRL's LOTW user list and LOTW report), on 127.0.0.1 only.
''' It serves the files of its folder by path, and answers the LOTW report request
''' (/lotwuser/lotwreport.adi?login=...&amp;password=...) with the report lotwuser/lotwreport.adi of
''' that folder when login and password are those of the account it was started with, and with
''' LOTW's error page otherwise.
''' Start: WebStandIn.exe &lt;folder&gt; [port] [login] [password] (8380 IK0TST secret when not given).
''' </summary>
Module WebStandIn

    Sub Main(args As String())
        Dim cartella As String = Path.GetFullPath(args(0))
        Dim porta As String = If(args.Length > 1, args(1), "8380")
        Dim login As String = If(args.Length > 2, args(2), "IK0TST")
        Dim password As String = If(args.Length > 3, args(3), "secret")
        Dim ascolto As New HttpListener
        ascolto.Prefixes.Add("http://127.0.0.1:" & porta & "/")
        ascolto.Start()
        Console.WriteLine("Web stand-in on http://127.0.0.1:" & porta & "/ serving " & cartella & ", LOTW account " & login)
        Do
            Dim richiesta As HttpListenerContext = ascolto.GetContext()
            Try
                Rispondi(richiesta, cartella, login, password)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
        Loop
    End Sub

    Private Sub Rispondi(richiesta As HttpListenerContext, cartella As String, login As String, password As String)
        Dim percorso As String = Uri.UnescapeDataString(richiesta.Request.Url.AbsolutePath)
        Dim file As String = Path.GetFullPath(Path.Combine(cartella, percorso.TrimStart("/"c)))
        Dim stato As Integer = 200
        Dim corpo As Byte()
        If percorso = "/lotwuser/lotwreport.adi" AndAlso (richiesta.Request.QueryString("login") <> login OrElse richiesta.Request.QueryString("password") <> password) Then
            corpo = Text.Encoding.UTF8.GetBytes("<html><head><title>Logbook of the World</title></head><body><p>Username/password incorrect</p></body></html>")
        ElseIf file.StartsWith(cartella & Path.DirectorySeparatorChar) AndAlso IO.File.Exists(file) Then
            corpo = IO.File.ReadAllBytes(file)
        Else
            stato = 404
            corpo = Text.Encoding.UTF8.GetBytes("<html><body><p>404 Not Found: " & percorso & "</p></body></html>")
        End If
        richiesta.Response.StatusCode = stato
        richiesta.Response.ContentLength64 = corpo.Length
        richiesta.Response.OutputStream.Write(corpo, 0, corpo.Length)
        richiesta.Response.Close()
        Console.WriteLine(richiesta.Request.HttpMethod & " " & percorso & " " & stato & " (" & corpo.Length & " bytes)")
    End Sub

End Module
