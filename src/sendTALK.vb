Public Class sendTALK
    ''' <summary>
    ''' Puts the caret in the callsign box so the operator can type at once.
    ''' </summary>
    Private Sub sendTALK_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        TextBoxCALL.Focus()
    End Sub

    Private Sub ButtonINVIA_Click(sender As Object, e As EventArgs) Handles ButtonINVIA.Click
        Form1.TextBoxCOMMAND.Text = "TALK " & TextBoxCALL.Text.Trim & " " & TextBox1.Text
        Call Form1.InvioComando(sender, e)
        Me.Close()
    End Sub

    Private Sub Campi_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCALL.TextChanged, TextBox1.TextChanged
        ' Send (and Enter, through AcceptButton) only while callsign and text are filled: a TALK
        ' with no text would open the cluster's talk mode.
        ButtonINVIA.Enabled = TextBoxCALL.Text.Trim <> "" And TextBox1.Text.Trim <> ""
    End Sub

End Class
