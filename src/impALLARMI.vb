''' <summary>
''' Alarms of ElaboraSPOT, which put the matching spots in the Allerts tab: callsigns
''' (ListAlarmCALL, matched whole), comment words (ListAlarmComment) and entity, band and mode
''' (Form1.ListaAllarmiEntità, kept in allarmi-entita.xml). Every change is saved at once.
''' </summary>
Public Class impALLARMI

    Private Sub impALLARMI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBoxEntity.Items.AddRange(NomiEntita())
        Visualizzazione()
    End Sub

    ' The entity rows follow the order of ListaAllarmiEntità, so a row's index is the alarm's index.
    Private Sub Visualizzazione()
        MostraElenco(ListBoxCALL, My.Settings.ListAlarmCALL)
        MostraElenco(ListBoxCommento, My.Settings.ListAlarmComment)
        ListViewEntity.Items.Clear()
        For Each voceAllarme As Allarme In Form1.ListaAllarmiEntità
            Dim riga As New ListViewItem(voceAllarme.Entity)
            riga.SubItems.Add(voceAllarme.Band)
            riga.SubItems.Add(voceAllarme.Mode)
            ListViewEntity.Items.Add(riga)
        Next
    End Sub

    Private Sub ButtonAddCALL_Click(sender As Object, e As EventArgs) Handles ButtonAddCALL.Click
        AggiungiVoce(My.Settings.ListAlarmCALL, TextBoxCALL.Text.Trim.ToUpper)
        Visualizzazione()
        TextBoxCALL.Clear()
    End Sub

    Private Sub ButtonRemoveCALL_Click(sender As Object, e As EventArgs) Handles ButtonRemoveCALL.Click
        RimuoviVoce(My.Settings.ListAlarmCALL, ListBoxCALL.SelectedItem)
        Visualizzazione()
    End Sub

    ''' <summary>
    ''' ElaboraSPOT compares the words of the upper-cased comment, so the word is stored upper-case.
    ''' </summary>
    Private Sub ButtonAddCommento_Click(sender As Object, e As EventArgs) Handles ButtonAddCommento.Click
        AggiungiVoce(My.Settings.ListAlarmComment, TextBoxCommento.Text.Trim.ToUpper)
        Visualizzazione()
        TextBoxCommento.Clear()
    End Sub

    Private Sub ButtonRemoveCommento_Click(sender As Object, e As EventArgs) Handles ButtonRemoveCommento.Click
        RimuoviVoce(My.Settings.ListAlarmComment, ListBoxCommento.SelectedItem)
        Visualizzazione()
    End Sub

    ''' <summary>
    ''' An entity alarm fires only when entity, band and mode all match, so all three are needed.
    ''' </summary>
    Private Sub ButtonAddEntity_Click(sender As Object, e As EventArgs) Handles ButtonAddEntity.Click
        Dim valoriEntità As Allarme
        valoriEntità.Entity = ComboBoxEntity.Text.Trim
        valoriEntità.Band = ComboBoxBand.Text
        valoriEntità.Mode = ComboBoxMode.Text
        If valoriEntità.Entity <> "" And valoriEntità.Band <> "" And valoriEntità.Mode <> "" Then
            If Not Form1.ListaAllarmiEntità.Contains(valoriEntità) Then
                Form1.ListaAllarmiEntità.Add(valoriEntità)
                ScrittoreAllarmiEntita()
            End If
        End If
        Visualizzazione()
    End Sub

    Private Sub ButtonRemoveEntity_Click(sender As Object, e As EventArgs) Handles ButtonRemoveEntity.Click
        If ListViewEntity.SelectedIndices.Count Then
            Form1.ListaAllarmiEntità.RemoveAt(ListViewEntity.SelectedIndices(0))
            ScrittoreAllarmiEntita()
        End If
        Visualizzazione()
    End Sub

    ''' <summary>
    ''' Writes the whole of ListaAllarmiEntità to allarmi-entita.xml in the data folder, in the
    ''' layout that Form1_Load reads back at the next start.
    ''' </summary>
    Public Sub ScrittoreAllarmiEntita()
        ' FileMode.Create empties the file first, so no part of a longer old list is left.
        Dim streamAllarmiEntità As New System.IO.FileStream(Form1.CartellaROAMING & "\allarmi-entita.xml", IO.FileMode.Create)
        Dim twriterAllarmiEntita As New System.IO.StreamWriter(streamAllarmiEntità)
        Dim serAllarmiEntita As New System.Xml.Serialization.XmlSerializer(GetType(List(Of Allarme)))
        serAllarmiEntita.Serialize(twriterAllarmiEntita, Form1.ListaAllarmiEntità)
        twriterAllarmiEntita.Close()
    End Sub

End Class
