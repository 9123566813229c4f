Public Class ModulTests

    <Fact>
    Public Sub DeutschesDatumNenntWochentagUndMonat()
        Assert.Equal("Sonntag", AllgemeineFunktionen.DeutschesDatum(AllgemeineFunktionen.DatumsElemente.Wochentag, DayOfWeek.Sunday))
        Assert.Equal("Dezember", AllgemeineFunktionen.DeutschesDatum(AllgemeineFunktionen.DatumsElemente.Monat, 12))
    End Sub

End Class
