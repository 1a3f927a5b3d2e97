''' <summary>
''' A panel of shortcut buttons for a command console that owns none of the sending logic: every
''' button except ButtonDX hands a fixed command string to InviaComando, which routes it through
''' Form1's command box and send button. TextBox1 drives the SET button, whose caption previews the
''' command it will send. ButtonDX closes the panel and leaves a partial command in Form1 for the
''' user to finish.
''' </summary>
Public Class clusterCommmands


    Private Sub InviaComando(comando As String)
        ' The text must be placed before the click, because the send button's handler reads the
        ' command from TextBoxCOMMAND rather than taking a parameter.
        Form1.TextBoxCOMMAND.Text = comando
        Form1.ButtonINVIA.PerformClick()
    End Sub
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' An empty box disables SET, so through the UI a bare "SET/" can't be sent.
        If TextBox1.Text.Count > 0 Then
            ButtonSET.Enabled = True
        Else
            ButtonSET.Enabled = False
        End If
        ' The caption always mirrors the command, e.g. typing "NAME" gives "SET/NAME".
        ButtonSET.Text = "SET/" & TextBox1.Text
    End Sub
    Private Sub ButtonSET_Click(sender As Object, e As EventArgs) Handles ButtonSET.Click
        If TextBox1.Text IsNot Nothing Then InviaComando("SET/" & TextBox1.Text)
    End Sub
    Private Sub ButtonDIR_Click(sender As Object, e As EventArgs) Handles ButtonDIR.Click
        InviaComando("dir")
    End Sub
    Private Sub ButtonLIST_Click(sender As Object, e As EventArgs) Handles ButtonLIST.Click
        InviaComando("list")
    End Sub
    Private Sub ButtonDXonMW_Click(sender As Object, e As EventArgs) Handles ButtonDXonMW.Click
        InviaComando("show/dx on mw")
    End Sub
    Private Sub ButtonDXonDC_Click(sender As Object, e As EventArgs) Handles ButtonDXonDC.Click
        InviaComando("show/dx on bc")
    End Sub
    Private Sub ButtonSHfilter_Click(sender As Object, e As EventArgs) Handles ButtonSHfilter.Click
        InviaComando("show/filter")
    End Sub
    Private Sub ButtonSHwcy_Click(sender As Object, e As EventArgs) Handles ButtonSHwcy.Click
        InviaComando("show/wcy")
    End Sub
    Private Sub ButtonSHlog_Click(sender As Object, e As EventArgs) Handles ButtonSHlog.Click
        InviaComando("show/log")
    End Sub
    Private Sub ButtonUSER_Click(sender As Object, e As EventArgs) Handles ButtonUSER.Click
        InviaComando("show/user")
    End Sub
    Private Sub ButtonSUN_Click(sender As Object, e As EventArgs) Handles ButtonSUN.Click
        InviaComando("show/sun")
    End Sub
    Private Sub ButtonMOON_Click(sender As Object, e As EventArgs) Handles ButtonMOON.Click
        InviaComando("show/moon")
    End Sub
    Private Sub ButtonHELP_Click(sender As Object, e As EventArgs) Handles ButtonHELP.Click
        InviaComando("HELP")
    End Sub
    Private Sub ButtonConf_Click(sender As Object, e As EventArgs) Handles ButtonConf.Click
        InviaComando("show/conf")
    End Sub
    Private Sub ButtonDXstat_Click(sender As Object, e As EventArgs) Handles ButtonDXstat.Click
        InviaComando("show/dxstat")
    End Sub
    Private Sub ButtonHFstat_Click(sender As Object, e As EventArgs) Handles ButtonHFstat.Click
        InviaComando("show/hfstat")
    End Sub
    Private Sub ButtonFiles_Click(sender As Object, e As EventArgs) Handles ButtonFiles.Click
        InviaComando("show/files")
    End Sub
    Private Sub ButtonDX_Click(sender As Object, e As EventArgs) Handles ButtonDX.Click
        ' Statements after Close still run in this handler, so Form1 is filled after the panel
        ' closes.
        Me.Close()
        ' The trailing space and caret at the end let the user type the rest, and nothing is sent.
        Form1.TextBoxCOMMAND.Text = "show/dx "
        Form1.TextBoxCOMMAND.Select(Form1.TextBoxCOMMAND.Text.Length, 0)
        Form1.TextBoxCOMMAND.Focus()
    End Sub
End Class
