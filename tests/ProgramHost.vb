''' <summary>
''' Starts the main window once for all tests, as the program's start does: the LOTW report is placed
''' in the data folder first, and a callsign is set, so that no message box stops the load.
''' </summary>
Public Module ProgramHost

    Public ReadOnly CartellaDati As String = FileIO.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "Files")

    ''' <summary>The folder of the built tests, beside the program and its seed files.</summary>
    Public ReadOnly CartellaTest As String = IO.Path.GetDirectoryName(GetType(ProgramHost).Assembly.Location)

    Public Function Principale() As Form1
        If Not My.Forms.Form1.Visible Then
            Environment.CurrentDirectory = CartellaTest
            ' The loopback cluster and site below each keep a pool thread waiting: enough threads for all.
            Threading.ThreadPool.SetMinThreads(32, 32)
            IO.Directory.CreateDirectory(CartellaDati)
            IO.File.Copy(IO.Path.Combine(CartellaTest, "data", "lotwreport.adi"), IO.Path.Combine(CartellaDati, "lotwreport.adi"), True)
            If My.Settings.MyCall = "" Then My.Settings.MyCall = "IK0TST"
            ' Saved, as the Station window saves it: the settings upgrade at load would otherwise drop it.
            My.Settings.Save()
            My.Forms.Form1.Show()
            Attendi(Function() My.Forms.Form1.Visible)
        End If
        ' The program's UI thread has the Windows Forms context, so downloads end on it and not on a
        ' thread whose default Form1 is another one; xunit puts its own context on each test.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Return My.Forms.Form1
    End Function

    ''' <summary>A spot line as a cluster sends it: frequency up to column 24, comment from 40, time at 71.</summary>
    Public Function RigaSpot(frequenza As String, nominativo As String, commento As String) As String
        Return ("DX de IK2ABC:" & frequenza.PadLeft(11) & "  " & nominativo).PadRight(39) & commento.PadRight(31) & "1234Z"
    End Function

    ''' <summary>The last row of a spot list that holds the call, or Nothing.</summary>
    Public Function Voce(lista As ListView, nominativo As String) As ListViewItem
        Return lista.Items.Cast(Of ListViewItem).LastOrDefault(Function(v) v.Text.Contains(nominativo))
    End Function

    ''' <summary>Selects the last row of the list that holds the call and opens the list menu on it, as a right-click does.</summary>
    Public Sub MenuDelloSpot(principale As Form1, lista As ListView, nominativo As String)
        Dim spot = Voce(lista, nominativo)
        spot.Focused = True
        spot.Selected = True
        principale.ContextMenuStripListBox.Show(lista, Drawing.Point.Empty)
        principale.ContextMenuStripListBox.Close()
    End Sub

    ''' <summary>Runs the test body under the English culture (a "." decimal separator), as a user with English settings runs the program.</summary>
    Public Sub InInglese(corpo As Action)
        Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            corpo()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

    ''' <summary>Pumps the UI thread until the condition holds or the time runs out.</summary>
    Public Function Attendi(condizione As Func(Of Boolean), Optional millisecondi As Integer = 5000) As Boolean
        Dim limite = Date.Now.AddMilliseconds(millisecondi)
        Do
            Application.DoEvents()
            If condizione() Then Return True
            Threading.Thread.Sleep(10)
        Loop While Date.Now < limite
        Return condizione()
    End Function

End Module

''' <summary>
''' A cluster on the loopback for the tests: it takes the main window's connection, made through the
''' toolbar as a user makes it, keeps the lines the program sends and sends it lines of its own.
''' </summary>
Public Class ClusterDiProva
    Implements IDisposable

    Private ReadOnly ascolto As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
    Private connessione As Net.Sockets.TcpClient
    Private ReadOnly righe As New List(Of String)

    Public Sub New()
        ascolto.Start()
    End Sub

    Public Sub Connetti(principale As Form1)
        principale.TextBoxHOST.Text = "127.0.0.1"
        principale.TextBoxPORT.Text = CType(ascolto.LocalEndpoint, Net.IPEndPoint).Port.ToString
        Dim accettata = ascolto.AcceptTcpClientAsync()
        principale.ButtonCONNECT.PerformButtonClick()
        connessione = accettata.Result
        Dim lettore As New IO.StreamReader(connessione.GetStream())
        Threading.Tasks.Task.Run(Sub()
                                     Try
                                         Dim riga = lettore.ReadLine()
                                         Do While riga IsNot Nothing
                                             SyncLock righe
                                                 righe.Add(riga)
                                             End SyncLock
                                             riga = lettore.ReadLine()
                                         Loop
                                     Catch ex As Exception
                                     End Try
                                 End Sub)
    End Sub

    ''' <summary>Sends a line to the program, ended by CR LF as a cluster does.</summary>
    Public Sub Invia(riga As String)
        Dim dati = Text.Encoding.UTF8.GetBytes(riga & vbCrLf)
        connessione.GetStream().Write(dati, 0, dati.Length)
    End Sub

    ''' <summary>Pumps the UI until the program has sent a line that starts with the text given.</summary>
    Public Function Ricevuta(inizio As String) As Boolean
        Return ProgramHost.Attendi(Function()
                                       SyncLock righe
                                           Return righe.Exists(Function(r) r.StartsWith(inizio, StringComparison.OrdinalIgnoreCase))
                                       End SyncLock
                                   End Function)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        connessione?.Close()
        ascolto.Stop()
    End Sub

End Class
