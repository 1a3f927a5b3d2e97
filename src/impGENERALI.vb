Public Class impGENERALI

    Private Sub impGENERALI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CheckBoxUTC.Checked = My.Settings.UTC
        NumericUpDownFontSize.Value = My.Settings.FontSize
        NumericUpDownRTTY.Value = My.Settings.RTTYtune
    End Sub

    ''' <summary>
    ''' Saves the settings; the clock reads UTC at its next tick, the spot menu reads RTTYtune when
    ''' it opens, and the new font size is applied at once.
    ''' </summary>
    Private Sub ButtonSalva_Click(sender As Object, e As EventArgs) Handles ButtonSalva.Click
        My.Settings.UTC = CheckBoxUTC.Checked
        My.Settings.FontSize = CInt(NumericUpDownFontSize.Value)
        My.Settings.RTTYtune = CInt(NumericUpDownRTTY.Value)
        My.Settings.Save()
        CambioDimensioniTesto()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Gives the terminal, the MiniScreen and the spot lists the font size of the settings (FontSize),
    ''' keeping the terminal's font family. Form1_Load calls it at every start.
    ''' </summary>
    Public Sub CambioDimensioniTesto()
        Dim carattere As New Font(Form1.RichTextBoxTerminale.Font.FontFamily, My.Settings.FontSize)
        ' Under Mono, setting Font gives every line the box's own colour (and, with text selected,
        ' breaks SelectionColor): the text takes the font by selection and is kept as RTF across it,
        ' with the caret at the end (an empty box has nothing to keep).
        For Each riquadro As RichTextBox In {Form1.RichTextBoxTerminale, MiniScreen.RichTextBox1}
            riquadro.Select(0, riquadro.TextLength)
            riquadro.SelectionFont = carattere
            Dim testo As String = riquadro.Rtf
            riquadro.Select(riquadro.TextLength, 0)
            riquadro.Font = carattere
            If riquadro.TextLength > 0 Then riquadro.Rtf = testo
            riquadro.ScrollToCaret()
        Next
        For Each lista As ListView In {Form1.myListViewAllDX, Form1.MyListViewCW, Form1.MyListViewPH, Form1.MyListViewRY,
                                       Form1.MyListViewCustom, Form1.MyListViewCustomCW, Form1.MyListViewCustomPH, Form1.MyListViewCustomRY,
                                       Form1.ListViewNewOne, Form1.ListViewNewOneBand, Form1.ListViewNewOneMode,
                                       Form1.ListViewAllert, Form1.ListViewIgnored, Form1.ListViewQUERY}
            lista.Font = carattere
        Next
    End Sub

End Class
