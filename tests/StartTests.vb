''' <summary>
''' Checks that the terminal at start shows the test report's total of one QSL.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_ShowsWelcomeWithReportTotals()
        Dim principale = ProgramHost.Principale()
        Assert.Contains("Total QSL: 1", principale.RichTextBoxTerminale.Text)
    End Sub

End Class
