''' <summary>
''' Links the program to a radio through rigctld. ConnessioneCAT can start a hidden rigctld with the
''' given arguments, then opens a TCP client to host:porta. On success it stores the client and its
''' stream on Form1 and enables TimerHAMLIB, whose interval depends on the selected radio's baud
''' rate. VisualizzaCAT parses replies to get_freq, get_mode, get_vfo and get_ptt, and writes
''' frequency, mode and transmit colour to the VFO A or B controls and the status label.
''' </summary>
Module ModuloCAT
    Sub VisualizzaCAT(ByVal dati As String)
        Dim frequenza As String = ""
        Dim modo As String = ""
        Dim VFO As String = ""
        Dim ptt As Boolean
        Dim colore As Color = Color.Black
        Try
            ' Each reply line is matched by its prefix. Lines with other prefixes are ignored, and
            ' fields with no matching line keep their empty defaults.
            Dim datiSplit As String() = dati.Trim(vbLf).Split(vbLf)
            For Each datoSplit In datiSplit
                Select Case True
                    Case datoSplit.StartsWith("get_freq:-Frequency: ")
                        frequenza = datoSplit.Replace("get_freq:-Frequency: ", "").Replace("-RPRT 0", "") 'freq
                    Case datoSplit.StartsWith("get_mode:-Mode: ")
                        modo = datoSplit.Replace("get_mode:-Mode: ", "").Replace("-RPRT 0", "") 'modo
                    Case datoSplit.StartsWith("get_vfo:-VFO: ")
                        ' The leading "VFO" of the value is stripped as well, so "VFOA" becomes
                        ' "A" to match the checks below.
                        VFO = datoSplit.Replace("get_vfo:-VFO: VFO", "").Replace("-RPRT 0", "") 'VFO
                    Case datoSplit.StartsWith("get_ptt:-PTT: ")
                        ' VB converts the string to Boolean, so "1" gives True and "0" gives
                        ' False. A non-numeric value throws, and the Catch block then shows "...".
                        ptt = datoSplit.Replace("get_ptt:-PTT: ", "").Replace("-RPRT 0", "").Trim() 'ptt
                End Select
            Next
            If ptt = True Then colore = Color.Red
            ' With "14074000" (8 characters), the dot goes at index 2, giving "14.074000". The
            ' next line inserts a comma at index 6, giving "14.074,000". An empty frequency makes
            ' that Insert throw and goes to the Catch block.
            If frequenza.Length >= 7 = True Then frequenza = frequenza.Insert(frequenza.Length - 6, ".")
            frequenza = frequenza.Insert(frequenza.Length - 3, ",")
            ' Only the active VFO's group is enabled. Any other value leaves both groups
            ' untouched, but the status label is still updated.
            If VFO = "A" Then
                Form1.GroupBoxA.Enabled = True
                Form1.GroupBoxB.Enabled = False
                Form1.LabelVFOA.Text = frequenza
                Form1.LabelVFOA.ForeColor = colore
                Form1.LabelModeA.Text = modo
            ElseIf VFO = "B" Then
                Form1.GroupBoxA.Enabled = False
                Form1.GroupBoxB.Enabled = True
                Form1.LabelVFOB.Text = frequenza
                Form1.LabelVFOB.ForeColor = colore
                Form1.LabelModeB.Text = modo
            End If
            ' Drops the last digit for the status text, so the example above shows "14.074,00kHz".
            frequenza = frequenza.Remove(frequenza.Length - 1)
            Form1.StatusLabelRadio.Text = "VFO " & VFO & ": " & frequenza & "kHz " & modo
            Form1.StatusLabelRadio.ForeColor = colore
        Catch ex As Exception
            Form1.StatusLabelRadio.Text = "..."
            Form1.StatusLabelRadio.ForeColor = colore
        End Try
    End Sub
    ''' <summary>
    ''' Without settings (HAMLIB slave) rigctld already runs at host:porta and is not started here.
    ''' </summary>
    Sub ConnessioneCAT(ByVal impostazioni As String, Optional ByVal host As String = "localhost", Optional ByVal porta As String = "4532")
        ' User radios sit at combo index 2 and up (list index + 2), the two presets below them;
        ' 4800-baud rigs are polled more slowly.
        If Form1.ComboBoxRadio.SelectedIndex >= 2 AndAlso Form1.ListaRadioUtente(Form1.ComboBoxRadio.SelectedIndex - 2).Velocità = 4800 Then
            Form1.TimerHAMLIB.Interval = 1999
        Else
            Form1.TimerHAMLIB.Interval = 1111
        End If
        'Avvio rigctld.exe
        Dim rigctldAperti As Process() = Process.GetProcessesByName("rigctld")
        ' The warning appears only when this call would launch its own rigctld.
        If rigctldAperti.Length > 0 And impostazioni <> Nothing Then
            MsgBox("Un istanza di HAMLIB è gia aperta da un altro software")
        Else
            Dim rigctldStartInfo As New System.Diagnostics.ProcessStartInfo("hamlib\bin\rigctld.exe", impostazioni)
            rigctldStartInfo.WindowStyle = ProcessWindowStyle.Hidden
            If impostazioni <> Nothing Then
                Process.Start(rigctldStartInfo)
                ' Gives the new process about a second to open its port before connecting. This
                ' blocks the UI thread.
                System.Threading.Thread.Sleep(999)
            End If
            Form1.ClientHL = New System.Net.Sockets.TcpClient
            Form1.StatusLabelRadio.Text = "Connecting to radio..."
            Try
                ' Lets the "Connecting" text repaint before the blocking Connect call.
                Application.DoEvents()
                Form1.ClientHL.Connect(host, porta)
            Catch ex As Exception
                Form1.RichTextBoxTerminale.AppendText("Connessione alla radio fallita..." & vbCrLf)
                Form1.StatusLabelRadio.Text = "..."
            End Try
            ' Connected stays False after a thrown connect error, so both failure paths reach the
            ' Else branch.
            If Form1.ClientHL.Connected = True Then
                Form1.NetStreamHL = Form1.ClientHL.GetStream
                Form1.TimerHAMLIB.Enabled = True
                Form1.StatusLabelRadio.Enabled = True
            Else
                Form1.RichTextBoxTerminale.AppendText("Connessione alla radio fallita..." & vbCrLf)
                ' The client and the rigctld started above are released, so a later attempt can
                ' start it again; none ran before it, or the message above would have stopped it.
                Form1.ClientHL.Close()
                If impostazioni <> Nothing Then
                    For Each pr As Process In Process.GetProcessesByName("rigctld")
                        ' Every process named rigctld is ended. A close request is tried first,
                        ' and the process is killed if that request cannot be sent.
                        If Not pr.CloseMainWindow() Then pr.Kill()
                    Next
                End If
            End If
        End If
    End Sub
End Module
