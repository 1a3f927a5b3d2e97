' A form for setting up radios. On load it fills the serial-port combos and reads the fixed-column
' hamlib model list into HLradio and ComboBoxNOME. It also loads the saved radio list from
' listaradio.xml into Form1.ListaRadioUtente. Adding a radio builds a hamlib argument string from
' the chosen model and port options, appends the radio to that shared list, rewrites the whole XML
' file and calls Visualizzazione. Removing a radio uses the row index kept from the last grid
' click. Visualizzazione rebinds the grid and rebuilds Form1.ComboBoxRadio.
Imports System.Xml.Serialization

Public Class impRADIO
    Dim objseria As XmlSerializer
    ''' <summary>
    ''' Row index from the last grid cell click; it is 0 until a click sets it, and RimuoviRadio
    ''' bounds-checks it before use.
    ''' </summary>
    Dim RigaSelezionata As Integer
    ''' <summary>
    ''' Models parsed from the hamlib list file; ButtonHL_Click looks a radio's Model up here by its
    ''' display name.
    ''' </summary>
    Dim HLradio As New List(Of RadioUtente)


    Private Sub APERTURA(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each porta As String In My.Computer.Ports.SerialPortNames
            ComboBoxPortaSeriale.Items.Add(porta)
            ComboBoxHRDvCOM1.Items.Add(porta)
            ComboBoxHRDvCOM2.Items.Add(porta)
        Next
        If IO.File.Exists("hamlib\bin\lista.txt") Then
            Dim strfromfile As String = My.Computer.FileSystem.ReadAllText("hamlib\bin\lista.txt")
            Dim lines() As String = strfromfile.Split(vbCrLf)
            For Each line As String In lines
                ' Columns are fixed: model number in characters 0-7, then maker and model name, so
                ' the sample row gives Model "1012011" and Nome "Kenwood TS-2000".
                If line.Length > 50 Then '1012011     Kenwood             TS-2000
                    Dim rigo As New RadioUtente
                    rigo.Nome = line.Substring(8, 24).Trim & " " & line.Substring(31, 25).Trim
                    rigo.Model = line.Substring(0, 8).Trim
                    ' Header and other text rows are dropped because their first column is not
                    ' numeric.
                    If IsNumeric(rigo.Model) Then
                        HLradio.Add(rigo)
                        ComboBoxNOME.Items.Add(rigo.Nome)
                    End If
                End If
            Next
        End If

        If IO.File.Exists(Form1.CartellaROAMING & "\listaradio.xml") Then
            Dim fileStream As New System.IO.FileStream(Form1.CartellaROAMING & "\listaradio.xml", IO.FileMode.Open)
            Dim reader As New System.IO.StreamReader(fileStream)

            objseria = New XmlSerializer(GetType(List(Of RadioUtente)))
            ' The saved list replaces Form1's list outright rather than merging with it.
            Form1.ListaRadioUtente = DirectCast(objseria.Deserialize(reader), List(Of RadioUtente))
            reader.Close()
            Visualizzazione()
        End If
        ' Saved settings are applied after the port combos are filled, so the stored port names
        ' can match listed items.
        TextBoxHamlibPort.Text = My.Settings.HamLibSlavePort
        TextBoxHmlibIP.Text = My.Settings.HamLibSlaveIP
        ComboBoxHRDvCOM1.Text = My.Settings.HRDvCOM1
        ComboBoxHRDvCOM2.Text = My.Settings.HRDvCOM2
    End Sub

    Public Sub Visualizzazione()
        ToolStripStatusLabel1.Text = Form1.ListaRadioUtente.Count & " radio"
        DataGridView1.DataSource = Nothing
        ' A new binding context, as the old one's position may lie past the end after a removal.
        DataGridView1.BindingContext = New BindingContext()
        DataGridView1.AllowUserToAddRows = True
        DataGridView1.DataSource = Form1.ListaRadioUtente
        DataGridView1.Refresh()

        Form1.ComboBoxRadio.Items.Clear()
        ' The two fixed entries come first, so user radio i ends up at combo index i + 2.
        Form1.ComboBoxRadio.Items.Add("HAMLIB (slave)")
        Form1.ComboBoxRadio.Items.Add("HRD / SDR")


        For Each riga As RadioUtente In Form1.ListaRadioUtente

            Form1.ComboBoxRadio.Items.Add(riga.Nome)
        Next

    End Sub

    Private Sub ButtonDefault_Click(sender As Object, e As EventArgs) Handles ButtonDefault.Click
        TextBoxHmlibIP.Text = "localhost"
        TextBoxHamlibPort.Text = "4532"
    End Sub

    Private Sub RimuoviRadio(sender As Object, e As EventArgs) Handles RemoveToolStripMenuItem.Click
        ' The index can be -1 after a header click, or equal to Count on the grid's new-row
        ' placeholder, which exists because AllowUserToAddRows is on.
        If RigaSelezionata < 0 OrElse RigaSelezionata >= Form1.ListaRadioUtente.Count Then
            Exit Sub
        End If

        Form1.ListaRadioUtente.RemoveAt(RigaSelezionata)

        ' FileMode.Create truncates the file, so the remaining list is written out in full.
        Dim fileStream As New System.IO.FileStream(Form1.CartellaROAMING & "\listaradio.xml", IO.FileMode.Create)
        Dim writer As New System.IO.StreamWriter(fileStream)


        objseria = New XmlSerializer(GetType(List(Of RadioUtente)))
        objseria.Serialize(writer, Form1.ListaRadioUtente)
        writer.Close()

        Visualizzazione()
    End Sub
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        RemoveToolStripMenuItem.Enabled = True
        RigaSelezionata = e.RowIndex
    End Sub

    Private Sub SalvaHLslave(sender As Object, e As EventArgs) Handles ButtonHLslaveSave.Click
        My.Settings.HamLibSlavePort = TextBoxHamlibPort.Text
        My.Settings.HamLibSlaveIP = TextBoxHmlibIP.Text
        MsgBox("OK")
    End Sub

    Private Sub SalvaHRD(sender As Object, e As EventArgs) Handles ButtonHRDsave.Click
        My.Settings.HRDvCOM1 = ComboBoxHRDvCOM1.Text
        My.Settings.HRDvCOM2 = ComboBoxHRDvCOM2.Text
        MsgBox("OK")
    End Sub

    Private Function HLonoffstate(booleano As Boolean)
        ' Turns a flag into the ON/OFF text used in the --set-conf values.
        Select Case booleano
            Case False
                Return "OFF"
            Case True
                Return "ON"
        End Select
        Return "OFF"
    End Function

    Private Sub ButtonHL_Click(sender As Object, e As EventArgs) Handles ButtonHL.Click
        If ComboBoxNOME.SelectedIndex < 0 Then
            MsgBox("Please select a radio")
            Exit Sub
        End If
        If ComboBoxPortaSeriale.SelectedIndex < 0 Then
            MsgBox("Please select a serial port")
            Exit Sub
        End If
        If ComboBoxVelocitàHL.SelectedIndex < 0 Then
            MsgBox("Please select a baudrate")
            Exit Sub
        End If

        ' This stays "0" when no name matches.
        Dim HLModel As String = "0"
        ' Names are compared after trimming the selected item, and the last matching entry wins.
        For Each radio As RadioUtente In HLradio
            If radio.Nome = ComboBoxNOME.SelectedItem.trim Then
                HLModel = radio.Model
            End If
        Next


        Dim argomentiHL As New System.Text.StringBuilder("")

        Dim Newradio As New RadioUtente
        Newradio.Nome = ComboBoxNOME.SelectedItem.trim
        Newradio.Model = HLModel
        Newradio.Porta = ComboBoxPortaSeriale.SelectedItem
        Newradio.Velocità = ComboBoxVelocitàHL.SelectedItem
        Newradio.StopBits = CInt(NumericUpDownHLSTOPBIT.Value)
        Newradio.DTR = CheckBoxHLDTR.Checked
        Newradio.RTS = CheckBoxHLRTS.Checked
        Newradio.CVI = TextBoxHLCIV.Text

        ' With model 1012011, COM3, 9600 baud, 1 stop bit, DTR on, RTS off and CI-V "94", this
        ' builds "--model=1012011 --rig-file=COM3 --serial-speed=9600 --port=4532
        ' --set-conf=stop_bits=1,dtr_state=ON,rts_state=OFF --civaddr=id94 -v".
        argomentiHL.Append("--model=" & Newradio.Model)
        argomentiHL.Append(" --rig-file=" & Newradio.Porta)
        argomentiHL.Append(" --serial-speed=" & Newradio.Velocità)
        ' The listen port is always 4532 here, regardless of the slave port saved in settings.
        argomentiHL.Append(" --port=4532")
        argomentiHL.Append(" --set-conf=stop_bits=" & Newradio.StopBits & ",dtr_state=" & HLonoffstate(Newradio.DTR) & ",rts_state=" & HLonoffstate(Newradio.RTS))
        ' The CI-V address is added only when it is exactly two characters; any other length
        ' leaves the option out.
        If Newradio.CVI.Length = 2 Then
            argomentiHL.Append(" --civaddr=id" & Newradio.CVI)
        End If
        argomentiHL.Append(" -v")
        Newradio.HamLib = argomentiHL.ToString
        Form1.ListaRadioUtente.Add(Newradio)
        Dim fileStream As New System.IO.FileStream(Form1.CartellaROAMING & "\listaradio.xml", IO.FileMode.Create)
        Dim writer As New System.IO.StreamWriter(fileStream)

        Dim serializzatore As New XmlSerializer(GetType(List(Of RadioUtente)))
        serializzatore.Serialize(writer, Form1.ListaRadioUtente)
        writer.Close()
        Visualizzazione()
    End Sub

    Private Sub ComboBoxNOME_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxNOME.SelectedIndexChanged
        Dim selezione As String = ComboBoxNOME.SelectedItem
        ' The match is case-sensitive, so only names containing "Icom" enable the CI-V box.
        If selezione.Contains("Icom") Then
            TextBoxHLCIV.Enabled = True
        Else
            TextBoxHLCIV.Enabled = False
        End If

    End Sub

End Class
