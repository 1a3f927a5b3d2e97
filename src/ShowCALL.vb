Public Class ShowCALL
    ''' <summary>
    ''' Puts the caret in the callsign box so the operator can type at once.
    ''' </summary>
    Private Sub ShowCALL_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        TextBoxCALL.Focus()
    End Sub

    Private Sub ButtonINVIA_Click(sender As Object, e As EventArgs) Handles ButtonINVIA.Click
        ' Lo stesso comando che il menu delle liste (LBshsta) invia per un nominativo.
        Form1.TextBoxCOMMAND.Text = "show/sta " & TextBoxCALL.Text.Trim
        Call Form1.InvioComando(sender, e)
        Me.Close()
    End Sub

    Private Sub TextBoxCALL_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCALL.TextChanged
        ' Send (and Enter, through AcceptButton) only while a callsign is typed.
        ButtonINVIA.Enabled = TextBoxCALL.Text.Trim <> ""
    End Sub

End Class
