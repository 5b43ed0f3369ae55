Imports LibBririvex
Imports Xunit

Public Class ProveLibBririvex

    <Fact>
    Public Sub IlContatoreContaEsattiEdErrati()
        Dim Contatore As New ctrlEsattiErratiVerticale
        Contatore.Esatto()
        ' The reset is tested after one Esatto, so it must clear a count already raised, not just
        ' show an initial zero.
        Contatore.Azzera()
        Assert.Equal("0", Contatore.Controls("LabelNumeroEsatti").Text)
        Assert.Equal("0", Contatore.Controls("LabelNumeroErrati").Text)
        Contatore.Esatto()
        Contatore.Errato()
        Contatore.Esatto()
        ' Counting starts again from zero: two Esatto and one Errato give 2 and 1.
        Assert.Equal("2", Contatore.Controls("LabelNumeroEsatti").Text)
        Assert.Equal("1", Contatore.Controls("LabelNumeroErrati").Text)
    End Sub

End Class
