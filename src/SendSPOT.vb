Public Class SendSPOT
    ''' <summary>
    ''' Puts the caret in the callsign box so the operator can type at once.
    ''' </summary>
    Private Sub SendSPOT_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        TextBoxCALL.Focus()
    End Sub

    Private Sub ButtonINVIA_Click(sender As Object, e As EventArgs) Handles ButtonINVIA.Click
        ' La frequenza è in kHz, come la vuole il comando DX del cluster.
        Form1.TextBoxCOMMAND.Text = "DX " & TextBoxFREQ.Text.Trim & " " & TextBoxCALL.Text.Trim & " " & TextBoxCOMMENTO.Text
        Call Form1.InvioComando(sender, e)
        Me.Close()
    End Sub

    Private Sub Campi_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCALL.TextChanged, TextBoxFREQ.TextChanged
        ' Send (and Enter, through AcceptButton) only while callsign and frequency are filled.
        ButtonINVIA.Enabled = TextBoxCALL.Text.Trim <> "" And TextBoxFREQ.Text.Trim <> ""
    End Sub

End Class
