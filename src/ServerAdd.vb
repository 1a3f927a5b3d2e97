' Collects a server's name, host, port, type and skimmer value, checks them, and appends them as
' one space-separated line to dxserver.dat unless an identical line is already there. Closing the
' form by any route shows ServerList again.
Imports System.IO

Public Class ServerAdd

    ''' <summary>
    ''' Replaces the product version text in the per-user application data path with "Files", giving
    ''' the folder that holds dxserver.dat.
    ''' </summary>
    Dim Destinazione As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "Files")
    Dim riga As String

    Private Sub serverAdd_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ServerList.Show()
    End Sub

    Private Sub ButtonAnnulla_Click(sender As Object, e As EventArgs) Handles ButtonAnnulla.Click
        ServerList.Show()
        Close()
    End Sub

    Private Sub ButtonSalva_Click(sender As Object, e As EventArgs) Handles ButtonSalva.Click
        Dim error1 As Boolean = False
        If TextBoxServerName.Text = Nothing Then
            ErrorProvider1.SetError(TextBoxServerName, "Insert name")
            error1 = True
        End If
        If TextBoxHOST.Text = Nothing Then
            ErrorProvider1.SetError(TextBoxHOST, "Insert IP or Host Name")
            error1 = True
        End If
        If IsNumeric(TextBoxPORT.Text) = False Then
            ErrorProvider1.SetError(TextBoxPORT, "Invalid port")
            error1 = True
        End If
        If error1 = True Then
            Exit Sub
        End If
        Dim tipo As String
        ' Index 0 or no selection stores "S"; any other choice stores the item's text.
        If ComboBox1.SelectedIndex = 0 Or ComboBox1.SelectedIndex = -1 Then
            tipo = "S"
        Else
            tipo = ComboBox1.SelectedItem
        End If
        Dim skimmer As String
        If ComboBox2.SelectedIndex = 0 Or ComboBox2.SelectedIndex = -1 Then
            skimmer = "-"
        Else
            skimmer = ComboBox2.SelectedItem
        End If
        riga = TextBoxServerName.Text.Trim & " " & TextBoxHOST.Text.Trim & " " & TextBoxPORT.Text.Trim & " " & tipo.Trim & " " & skimmer.Trim & " "
        Dim RigaEsistente As Boolean

        ' The line is appended only when dxserver.dat already exists; otherwise saving writes
        ' nothing.
        If File.Exists(Destinazione & "\dxserver.dat") Then
            RigaEsistente = False
            For Each line As String In File.ReadLines(Destinazione & "\dxserver.dat")
                If riga = line Then
                    RigaEsistente = True 'riga identica già presente
                    MsgBox("Server already exist")
                    Exit For
                Else
                    RigaEsistente = False
                End If
            Next

            ' The leading CRLF puts the new entry on its own line after the last one.
            If RigaEsistente = False Then File.AppendAllText(Destinazione & "\dxserver.dat", vbCrLf & riga)
        End If
    End Sub

    Private Sub Campi_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPORT.TextChanged, TextBoxServerName.TextChanged, TextBoxHOST.TextChanged
        ' Editing any one field clears the errors on all three fields.
        ErrorProvider1.Clear()
    End Sub
End Class
