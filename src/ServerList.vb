Imports System.IO
Imports Microsoft.VisualBasic.FileIO.FileSystem

Public Class ServerList
    ''' <summary>
    ''' Replaces the product version segment of the per-user application data path with "Files", so
    ''' the server list is kept in one folder whatever the version.
    ''' </summary>
    Dim Destinazione As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "Files")
    ''' <summary>
    ''' Host and port of the selected row; both stay Nothing until a row is picked, and
    ''' ButtonConnect_Click reads them.
    ''' </summary>
    Dim indirizzo As String
    Dim porta As String
    Private Sub ServerList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ElaboraSERVER()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        ' Count is treated as a Boolean: any nonzero count means a row is selected.
        If ListView1.SelectedIndices.Count Then
            indirizzo = ListView1.SelectedItems(0).SubItems(1).Text
            porta = ListView1.SelectedItems(0).SubItems(2).Text
        End If
    End Sub

    Private Sub ButtonConnect_Click(sender As Object, e As EventArgs) Handles ButtonConnect.Click
        ' The settings are passed on and a connection started only when both values are set; the
        ' window closes either way.
        If indirizzo <> Nothing And porta <> Nothing Then
            Form1.TextBoxHOST.Text = indirizzo
            Form1.TextBoxPORT.Text = porta
            Form1.TELNETConnect(sender, e)
        End If
        Me.Close()
    End Sub

    Private Sub ButtonAdd_Click(sender As Object, e As EventArgs) Handles ButtonAdd.Click
        Me.Close()
        ServerAdd.Show()
    End Sub

    Private Sub ButtonUpdate_Click(sender As Object, e As EventArgs) Handles ButtonUpdate.Click
        ' The list is moved aside, not deleted, so a failed download can put it back.
        If File.Exists(Destinazione & "\dxserver.dat") Then
            ' Overwrite is True, so an older backup is replaced.
            My.Computer.FileSystem.MoveFile(Destinazione & "\dxserver.dat", Destinazione & "\dxserver-old.dat", True)
        End If
        Try
            ToolStripStatusLabel1.Text = "Updating server list... please wait..."
            My.Computer.Network.DownloadFile(My.Settings.URLserver, Destinazione & "\dxserver.dat") 'download server list
            MsgBox("Aggiornamento DX Server eseguito!" + vbCrLf + "DX Server list updated!", MsgBoxStyle.Information, "DX FIGHTER Cluster")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "DX FIGHTER Cluster")
            ' On failure the backup is restored, then a list in the working directory seeds the
            ' roaming folder if that folder has none.
            If File.Exists(Destinazione & "\dxserver-old.dat") Then My.Computer.FileSystem.MoveFile(Destinazione & "\dxserver-old.dat", Destinazione & "\dxserver.dat", True)
            If Not File.Exists(Form1.CartellaROAMING & "\dxserver.dat") Then
                If File.Exists("dxserver.dat") Then
                    File.Copy("dxserver.dat", Form1.CartellaROAMING & "\dxserver.dat")
                End If
            End If
        Finally
            ' Runs after success or failure, so the view always reflects whatever list file is now
            ' on disk.
            ElaboraSERVER()
            ToolStripStatusLabel1.Text = "..."
        End Try
    End Sub

    Private Sub ElaboraSERVER()
        ' If the file is missing, the current rows are left untouched.
        If File.Exists(Destinazione & "\dxserver.dat") Then
            ListView1.Items.Clear()
            Dim campi(4) As String
            For Each linea As String In File.ReadLines(Destinazione & "\dxserver.dat")
                ' Fields are split on single spaces, so two adjacent spaces make an empty field;
                ' lines with fewer than five fields are skipped and fields past the fifth are
                ' ignored.
                campi = linea.Split(" ")
                If campi.Length >= 5 Then
                    Dim riga As New ListViewItem(campi(0).Trim)
                    riga.SubItems.Add(campi(1).Trim)
                    riga.SubItems.Add(campi(2).Trim)
                    riga.SubItems.Add(campi(3).Trim)
                    riga.SubItems.Add(campi(4).Trim)
                    ListView1.Items.Add(riga)
                End If
            Next
        End If
    End Sub

End Class
