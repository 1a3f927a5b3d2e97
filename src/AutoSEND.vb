Public Class AutoSEND
    ''' <summary>
    ''' Shows what the main window repeats and whether it runs, also when the window is opened again.
    ''' </summary>
    Private Sub AutoSEND_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' autoSPOTtxt: 0 frequenza, 1 nominativo, 2 commento dello spot, 3 testo dell'annuncio.
        TextBoxFREQ.Text = Form1.autoSPOTtxt(0)
        TextBoxCALL.Text = Form1.autoSPOTtxt(1)
        TextBoxCOMMENTO.Text = Form1.autoSPOTtxt(2)
        TextBoxANN.Text = Form1.autoSPOTtxt(3)
        If Form1.TimerAutoSPOT.Enabled Then NumericUpDownSPOT.Value = Form1.TimerAutoSPOT.Interval \ 60000
        If Form1.TimerAutoANN.Enabled Then NumericUpDownANN.Value = Form1.TimerAutoANN.Interval \ 60000
        AggiornaPulsanti()
    End Sub

    ''' <summary>
    ''' A running timer keeps its fields as they are sent and its button stops it; a stopped one
    ''' starts only with callsign and frequency (spot) or a text (announcement). Activated catches
    ''' the timers stopped by BYE while the window was open; where it does not come (Mono with no
    ''' window manager), a click on the stale "Stop" only brings the window up to date.
    ''' </summary>
    Private Sub AggiornaPulsanti() Handles TextBoxCALL.TextChanged, TextBoxFREQ.TextChanged, TextBoxANN.TextChanged, MyBase.Activated
        Dim spot As Boolean = Form1.TimerAutoSPOT.Enabled
        Dim ann As Boolean = Form1.TimerAutoANN.Enabled
        TextBoxCALL.Enabled = Not spot
        TextBoxFREQ.Enabled = Not spot
        TextBoxCOMMENTO.Enabled = Not spot
        NumericUpDownSPOT.Enabled = Not spot
        If spot Then
            ButtonSPOT.Text = "Stop"
        Else
            ButtonSPOT.Text = "Start"
        End If
        ButtonSPOT.Enabled = spot Or (TextBoxCALL.Text.Trim <> "" And TextBoxFREQ.Text.Trim <> "")
        TextBoxANN.Enabled = Not ann
        NumericUpDownANN.Enabled = Not ann
        If ann Then
            ButtonANN.Text = "Stop"
        Else
            ButtonANN.Text = "Start"
        End If
        ButtonANN.Enabled = ann Or TextBoxANN.Text.Trim <> ""
    End Sub

    Private Sub ButtonSPOT_Click(sender As Object, e As EventArgs) Handles ButtonSPOT.Click
        If Form1.TimerAutoSPOT.Enabled Then
            Form1.TimerAutoSPOT.Enabled = False
            Form1.StatusAutoSPOT.Enabled = False
        ElseIf ButtonSPOT.Text = "Start" Then
            Form1.autoSPOTtxt(0) = TextBoxFREQ.Text.Trim
            Form1.autoSPOTtxt(1) = TextBoxCALL.Text.Trim
            Form1.autoSPOTtxt(2) = TextBoxCOMMENTO.Text
            Form1.autoSPOTcount = 0
            Form1.StatusAutoSPOT.Text = "Auto SPOT: 0 sent"
            Form1.StatusAutoSPOT.Enabled = True
            ' Ogni tick di TimerAutoSPOT invia lo spot e lo conta.
            Form1.TimerAutoSPOT.Interval = NumericUpDownSPOT.Value * 60000
            Form1.TimerAutoSPOT.Enabled = True
        End If
        AggiornaPulsanti()
    End Sub

    Private Sub ButtonANN_Click(sender As Object, e As EventArgs) Handles ButtonANN.Click
        If Form1.TimerAutoANN.Enabled Then
            Form1.TimerAutoANN.Enabled = False
            Form1.StatusAutoANN.Enabled = False
        ElseIf ButtonANN.Text = "Start" Then
            Form1.autoSPOTtxt(3) = TextBoxANN.Text
            Form1.autoANNcount = 0
            Form1.StatusAutoANN.Text = "Auto ANN: 0 sent"
            Form1.StatusAutoANN.Enabled = True
            Form1.TimerAutoANN.Interval = NumericUpDownANN.Value * 60000
            Form1.TimerAutoANN.Enabled = True
        End If
        AggiornaPulsanti()
    End Sub

End Class
