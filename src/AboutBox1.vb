''' <summary>
''' A dialog whose caption and labels are set once at load from My.Application.Info, so changing the
''' assembly attributes is enough to change what it shows; OK only closes it.
''' </summary>
Public NotInheritable Class AboutBox1

    ''' <summary>
    ''' Fills the box from the assembly information (My.Application.Info).
    ''' </summary>
    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.Title
        Me.LabelTitolo.Text = My.Application.Info.Title
        Me.LabelVersione.Text = "Version " & My.Application.Info.Version.ToString
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelSocieta.Text = My.Application.Info.CompanyName
        Me.TextBoxDescrizione.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
