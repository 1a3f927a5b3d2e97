''' <summary>
''' Composes an announcement, writes it as an ANNOUNCE command into Form1's command box, sends it
''' through Form1.InvioComando and closes. Each edit enables the send button only while the text is
''' non-empty.
''' </summary>
Public Class sendANN
    Private Sub sendANN_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        TextBox1.Focus()
    End Sub



    Private Sub ButtonAnn_Click(sender As Object, e As EventArgs) Handles ButtonINVIA.Click
        If CheckBox1.Checked Then
            Form1.TextBoxCOMMAND.Text = "ANNOUNCE/FULL " & TextBox1.Text
        Else
            Form1.TextBoxCOMMAND.Text = "ANNOUNCE " & TextBox1.Text
        End If
        ' The command text must already be in Form1.TextBoxCOMMAND, since InvioComando is given
        ' nothing else.
        Call Form1.InvioComando(sender, e)
        Me.Close()

    End Sub

    Private Sub textbox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Enter sends the same way as the Send button, and only while it is enabled.
        If e.KeyChar = vbCr And ButtonINVIA.Enabled Then
            ButtonAnn_Click(sender, e)
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Dim LunghezzaTesto As Integer

        LunghezzaTesto = TextBox1.Text.Length
        Label2.Text = (130 - LunghezzaTesto).ToString & " " & "character left"
        Label2.TextAlign = ContentAlignment.TopRight

        Select Case TextBox1.Text
            ' A String compared with Nothing matches the empty string, so clearing the box
            ' disables sending.
            Case Is = Nothing
                ButtonINVIA.Enabled = False
            Case Else
                ButtonINVIA.Enabled = True
        End Select
    End Sub

End Class
