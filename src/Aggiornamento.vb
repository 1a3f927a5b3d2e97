Public Class Aggiornamento

    ''' <summary>
    ''' Shows the installed version and the last one, read as DownloadLastVersionComplete reads it
    ''' from the version file that AutoAggiornamento downloads into the data folder.
    ''' </summary>
    Private Sub Aggiornamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelVersioneInstallata.Text = My.Application.Info.Version.ToString
        If IO.File.Exists(Form1.CartellaROAMING & "\dxfc-version.txt") Then
            Dim lettore As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(Form1.CartellaROAMING & "\dxfc-version.txt")
            Dim rowVers As String = lettore.ReadLine
            lettore.Close()
            If rowVers IsNot Nothing AndAlso rowVers.Contains("DXFC last version is:") Then
                LabelUltimaVersione.Text = Mid(rowVers, InStr(rowVers, ":") + 1).Trim
            Else
                LabelUltimaVersione.Text = "unknown remote version"
            End If
        Else
            LabelUltimaVersione.Text = "dxfc-version.txt not found"
        End If
    End Sub

    Private Sub LinkLabelPagina_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelPagina.LinkClicked
        ApriIndirizzo(LinkLabelPagina.Text)
    End Sub

End Class
