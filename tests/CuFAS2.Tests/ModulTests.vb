''' <summary>
''' Modulfunktionen, auf denen Formulardruck, Kosten und Jahresbericht aufbauen.
''' </summary>
Public Class ModulTests

    ''' <summary>
    ''' A fresh procedure yields p3 as the next person ID and r1 and t1 as the next invoice and
    ''' appointment IDs, so each area counts on from its own highest number rather than from one
    ''' shared counter.
    ''' </summary>
    <Fact>
    Public Sub NeueIDZaehltJeBereichUeberDasHoechsteHinaus()
        NeuesVerfahren()
        Dim Dokument As CuFASDokument = CuFASVerfahren
        Assert.Equal("p3", NeueID(AllgemeineFunktionen.IDBereich.Personen, Dokument))
        Assert.Equal("r1", NeueID(AllgemeineFunktionen.IDBereich.RechnungenOG, Dokument))
        Assert.Equal("t1", NeueID(AllgemeineFunktionen.IDBereich.Termine, Dokument))
        ' Drucke beginnen bei d0 und zählen über alle Druckarten gemeinsam.
        Assert.Equal("d0", NeueID(AllgemeineFunktionen.IDBereich.Drucke, Dokument))
        ' A receipt record with ID d4 raises the highest print number to 4, so the next print ID
        ' is d5; the unused d0 to d3 are not filled in.
        Dokument.Formulardruck.Quittung.Add(New CuFASDokumentFormulardruckQuittung With {.IDDruck = "d4"})
        Assert.Equal("d5", NeueID(AllgemeineFunktionen.IDBereich.Drucke, Dokument))
    End Sub

    <Fact>
    Public Sub ParteiVertreterUndPersonWerdenGefunden()
        NeuesVerfahren()
        ' Both new persons refer to p2, but only the one of type GesetzlicherVertreter should
        ' count as a representative; the Beistand is there to show that other types are left out.
        Dim Vertreter As New CuFASDokumentVerfahrenPerson With {.IDPerson = "p3", .Typ = PersonTyp.GesetzlicherVertreter, .BezugZuPersonID = "p2"}
        Dim Beistand As New CuFASDokumentVerfahrenPerson With {.IDPerson = "p4", .Typ = PersonTyp.Beistand, .BezugZuPersonID = "p2"}
        CuFASVerfahren.Verfahren.Gegenpartei.Add(Vertreter)
        CuFASVerfahren.Verfahren.Gegenpartei.Add(Beistand)

        ' InWelcherPartei returns one result with three views of the same party: the enum value,
        ' the display text and the list itself.
        Assert.Equal(AllgemeineFunktionen.Partei.Antragspartei, InWelcherPartei("p1").AlsTyp)
        Assert.Equal("Gegenpartei", InWelcherPartei("p3").AlsText)
        ' Assert.Same checks that AlsListe is the document's own collection and not a copy, so
        ' adding to it changes the procedure.
        Assert.Same(CuFASVerfahren.Verfahren.Gegenpartei, InWelcherPartei("p2").AlsListe)
        Assert.Equal({Vertreter}, ErmittleVertreter("p2"))
        ' A person without representatives gives an empty result, not Nothing.
        Assert.Empty(ErmittleVertreter("p1"))
        Assert.Same(Beistand, ErmittlePerson("p4"))
    End Sub

    <Fact>
    Public Sub DatumUndMassWerdenUmgerechnet()
        ' Sunday (0) and Saturday (6) are the two ends of DayOfWeek, so both ends of the name
        ' lookup are checked.
        Assert.Equal("Sonntag", DeutschesDatum(AllgemeineFunktionen.DatumsElemente.Wochentag, DayOfWeek.Sunday))
        Assert.Equal("Samstag", DeutschesDatum(AllgemeineFunktionen.DatumsElemente.Wochentag, DayOfWeek.Saturday))
        Assert.Equal("Januar", DeutschesDatum(AllgemeineFunktionen.DatumsElemente.Monat, 1))
        Assert.Equal("Dezember", DeutschesDatum(AllgemeineFunktionen.DatumsElemente.Monat, 12))
        ' Two-digit years are expanded around a pivot: 98 becomes 1998 and 03 becomes 2003, while
        ' a four-digit year is kept as it is.
        Assert.Equal(1998, LangesJahr("98"))
        Assert.Equal(2003, LangesJahr("03"))
        Assert.Equal(2007, LangesJahr("2007"))
        ' 100 units give 25.4 mm, which fits input in hundredths of an inch as
        ' System.Drawing.Printing measures; the check is to three decimals.
        Assert.Equal(25.4F, InMM(100), 3)
    End Sub

End Class
