''' <summary>
''' Edits and stores the station's callsign and locator as application settings. On load and on
''' every edit, controllo checks both boxes. It marks a wrong box with the error provider and writes
''' an Italian or English prompt, chosen by Form1.linguaggio, in the status label. It also turns
''' Form1's Settings and Station menu items red or black, and enables the save button only when both
''' values pass, so saving stores values that passed the last check.
''' </summary>
Public Class impSTAZIONE
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click


        My.Settings.MyCall = Me.TextBoxMyCall.Text
        My.Settings.MyLocator = Me.TextBoxMyLoc.Text
        ' Both values are assigned before the single Save call, which persists them together.
        My.Settings.Save()


        ' Restores the Form1 menu colours that controllo turns red once the station has been
        ' saved.
        If My.Settings.MyCall IsNot Nothing Then
            Form1.SettingsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
            Form1.StationToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        End If
        MsgBox("OK")
    End Sub

    Private Sub impSTAZIONE_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The stored values are checked as the form opens, also when they leave the boxes as they
        ' were (empty) and so raise no TextChanged.
        Me.TextBoxMyCall.Text = My.Settings.MyCall
        Me.TextBoxMyLoc.Text = My.Settings.MyLocator
        controllo()
    End Sub

    'CONTROLLA I DATI ALL'AVVIO
    Private Sub ControllaImmissioni(sender As System.Object, e As System.EventArgs) Handles TextBoxMyLoc.TextChanged, TextBoxMyCall.TextChanged
        controllo()
    End Sub

    'CONTROLLA I DATI NELLE TEXTBOX
    Private Sub controllo()
        Dim CALLErrato As Boolean
        Dim LOCErrato As Boolean
        Dim EstesoToolStrip As String = "..."
        '--controlla il contenuto delle textbox prima di effettuare la connessione
        'controllo CALL
        Dim NumeroPres As Boolean
        ' A callsign fails if it is wholly numeric or holds anything but uppercase letters, digits
        ' or slash: "ik2abc" fails on lowercase and "12345" as a number. An empty box passes both
        ' tests and is caught by the digit check below.
        If IsNothing(Me.TextBoxMyCall.Text) Or (IsNumeric(Me.TextBoxMyCall.Text) Or Not System.Text.RegularExpressions.Regex.IsMatch(Me.TextBoxMyCall.Text, "^[A-Z0-9/]*$")) Then
            CALLErrato = True
        Else
            'controlla se ci sono numeri nel callsign
            For Each c As Char In (Me.TextBoxMyCall.Text)
                Dim y As String = c
                If IsNumeric(y) Then
                    NumeroPres = True
                End If
            Next
            'se non ci sono numeri
            If Not NumeroPres Then
                CALLErrato = True
            End If
        End If
        'controllo LOC
        If IsNothing(Me.TextBoxMyLoc.Text) Or (IsNumeric(Me.TextBoxMyLoc.Text) Or Not System.Text.RegularExpressions.Regex.IsMatch(Me.TextBoxMyLoc.Text, "^[A-Z0-9]*$")) Then
            LOCErrato = True
        Else
            'conta i numeri nel locator
            Dim c As Char
            Dim count As Integer
            For Each c In (Me.TextBoxMyLoc.Text)
                Dim y As String = c
                If IsNumeric(y) Then
                    count = count + 1
                End If
            Next
            'se i numeri non sono due
            If Not count = 2 Then
                LOCErrato = True
            End If
        End If


        ' Select Case True runs the first case that evaluates to True, so the double-error case
        ' must come before the single ones. Otherwise two errors would show only the callsign
        ' message.
        Select Case True
            Case Is = CALLErrato And LOCErrato
                If Form1.linguaggio = "ita" Then
                    EstesoToolStrip = "Inserirsi il tuo Callsign e Locator"
                Else
                    EstesoToolStrip = "Please enter your Callsign and Locator"
                End If
                ToolStripStatusLabel1.Text = EstesoToolStrip
                Me.ErrorProvider1.SetError(TextBoxMyCall, EstesoToolStrip)
                Me.ErrorProvider1.SetError(TextBoxMyLoc, EstesoToolStrip)
                Form1.SettingsToolStripMenuItem.ForeColor = System.Drawing.Color.Red
                Form1.StationToolStripMenuItem.ForeColor = System.Drawing.Color.Red
                Button1.Enabled = False
            Case Is = CALLErrato
                If Form1.linguaggio = "ita" Then
                    EstesoToolStrip = "Inserirsi il tuo Callsign"
                Else
                    EstesoToolStrip = "Please enter your Callsign"
                End If
                ToolStripStatusLabel1.Text = EstesoToolStrip
                Me.ErrorProvider1.SetError(TextBoxMyCall, EstesoToolStrip)
                Form1.SettingsToolStripMenuItem.ForeColor = System.Drawing.Color.Red
                Form1.StationToolStripMenuItem.ForeColor = System.Drawing.Color.Red
                Button1.Enabled = False
            Case Is = LOCErrato
                If Form1.linguaggio = "ita" Then
                    EstesoToolStrip = "Inserirsi il tuo Locator"
                Else
                    EstesoToolStrip = "Please enter your Locator"
                End If
                ToolStripStatusLabel1.Text = EstesoToolStrip
                Me.ErrorProvider1.SetError(TextBoxMyLoc, EstesoToolStrip)
                Form1.SettingsToolStripMenuItem.ForeColor = System.Drawing.Color.Red
                Form1.StationToolStripMenuItem.ForeColor = System.Drawing.Color.Red
                Button1.Enabled = False
            Case Else
                Me.ErrorProvider1.Clear()
                ' EstesoToolStrip still holds its initial "...", which replaces any earlier prompt
                ' in the label.
                ToolStripStatusLabel1.Text = EstesoToolStrip
                Form1.SettingsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
                Form1.StationToolStripMenuItem.ForeColor = System.Drawing.Color.Black
                Button1.Enabled = True
        End Select
    End Sub

End Class
