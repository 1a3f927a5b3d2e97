''' <summary>
''' A settings form that holds sixteen checkboxes, three for CW, Phone and Digital and thirteen for
''' bands from 160 metres to V-U-SHF, each tied one-to-one to a My.Settings boolean with the same
''' suffix. On load each box takes its stored value and its caption gets the matching
''' ModuloElaborazioni value in brackets. The save button writes every box back, persists the
''' settings, then has the default Form1 instance run custom() so it works from the new choices.
''' Adding a box means editing all three methods.
''' </summary>
Public Class impCUSTOM
    ''' <summary>
    ''' Only the Checked state comes from settings; the captions come from status() afterwards, so a
    ''' caption set in the designer is replaced.
    ''' </summary>
    Private Sub impCUSTOM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CheckBoxCW.Checked = My.Settings.customCW
        CheckBoxPH.Checked = My.Settings.customPH
        CheckBoxRY.Checked = My.Settings.customRY
        CheckBox160.Checked = My.Settings.custom160
        CheckBox80.Checked = My.Settings.custom80
        CheckBox60.Checked = My.Settings.custom60
        CheckBox40.Checked = My.Settings.custom40
        CheckBox30.Checked = My.Settings.custom30
        CheckBox20.Checked = My.Settings.custom20
        CheckBox17.Checked = My.Settings.custom17
        CheckBox15.Checked = My.Settings.custom15
        CheckBox12.Checked = My.Settings.custom12
        CheckBox10.Checked = My.Settings.custom10
        CheckBox6.Checked = My.Settings.custom6
        CheckBox4.Checked = My.Settings.custom4
        CheckBoxVU.Checked = My.Settings.customVU
        ' The bracketed values are read only here, once per load, so they don't change while the
        ' form stays open.
        status()
    End Sub


    ''' <summary>
    ''' Writes all sixteen flags before the single Save call, so the stored file never holds a
    ''' half-updated set.
    ''' </summary>
    Private Sub ButtonSAVE_Click(sender As Object, e As EventArgs) Handles ButtonSAVE.Click
        My.Settings.customCW = CheckBoxCW.Checked
        My.Settings.customRY = CheckBoxRY.Checked
        My.Settings.customPH = CheckBoxPH.Checked

        My.Settings.custom160 = CheckBox160.Checked
        My.Settings.custom80 = CheckBox80.Checked
        My.Settings.custom60 = CheckBox60.Checked
        My.Settings.custom40 = CheckBox40.Checked
        My.Settings.custom30 = CheckBox30.Checked
        My.Settings.custom20 = CheckBox20.Checked
        My.Settings.custom17 = CheckBox17.Checked
        My.Settings.custom15 = CheckBox15.Checked
        My.Settings.custom12 = CheckBox12.Checked
        My.Settings.custom10 = CheckBox10.Checked
        My.Settings.custom6 = CheckBox6.Checked
        My.Settings.custom4 = CheckBox4.Checked
        My.Settings.customVU = CheckBoxVU.Checked

        ' This persists the user-scoped values; without it the choices last only until the
        ' application exits.
        My.Settings.Save()
        MsgBox("OK")

        ' MsgBox is modal, so custom() runs only after the user closes the confirmation, and by
        ' then the settings already hold the new values.
        Form1.custom()

    End Sub
    ''' <summary>
    ''' Rebuilds each caption as a label plus the matching ModuloElaborazioni field via ToString,
    ''' for example "40 Metri [" followed by cs40 and "]".
    ''' </summary>
    Sub status()
        CheckBoxCW.Text = "CW [" & ModuloElaborazioni.csCW.ToString & "]"
        CheckBoxPH.Text = "Phone [" & ModuloElaborazioni.csPH.ToString & "]"
        CheckBoxRY.Text = "Digital [" & ModuloElaborazioni.csRY.ToString & "]"

        CheckBox160.Text = "160 Metri [" & ModuloElaborazioni.cs160.ToString & "]"
        CheckBox80.Text = "80 Metri [" & ModuloElaborazioni.cs80.ToString & "]"
        CheckBox60.Text = "60 Metri [" & ModuloElaborazioni.cs60.ToString & "]"
        CheckBox40.Text = "40 Metri [" & ModuloElaborazioni.cs40.ToString & "]"
        CheckBox30.Text = "30 Metri [" & ModuloElaborazioni.cs30.ToString & "]"
        CheckBox20.Text = "20 Metri [" & ModuloElaborazioni.cs20.ToString & "]"
        CheckBox17.Text = "17 Metri [" & ModuloElaborazioni.cs17.ToString & "]"
        CheckBox15.Text = "15 Metri [" & ModuloElaborazioni.cs15.ToString & "]"
        CheckBox12.Text = "12 Metri [" & ModuloElaborazioni.cs12.ToString & "]"
        CheckBox10.Text = "10 Metri [" & ModuloElaborazioni.cs10.ToString & "]"
        CheckBox6.Text = "6 Metri [" & ModuloElaborazioni.cs6.ToString & "]"
        CheckBox4.Text = "4 Metri [" & ModuloElaborazioni.cs4.ToString & "]"
        CheckBoxVU.Text = "V-U-SHF [" & ModuloElaborazioni.csVU.ToString & "]"

    End Sub

End Class
