''' <summary>
''' Checks that ElaborazioneFrequenza turns a frequency in kHz into a band and a CW, PHONE or DATA
''' mode group.
''' </summary>
Public Class ElaborazioniTests

    <Fact>
    Public Sub ElaborazioneFrequenza_GivesBandAndMode()
        Assert.Equal({"20M", "CW"}, ElaborazioneFrequenza(14025D))
        Assert.Equal({"20M", "PHONE"}, ElaborazioneFrequenza(14250D))
        Assert.Equal({"20M", "DATA"}, ElaborazioneFrequenza(14074D))
        Assert.Equal({"60M", "DATA"}, ElaborazioneFrequenza(5367D))
    End Sub

End Class
