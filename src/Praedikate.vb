''' <summary>
''' Holds search predicates and sort comparisons for the case data: each Suche function returns True
''' when one field of the given element equals a value stored in a shared public Find field, and
''' each Sortiere function returns -1, 0 or 1 to order two elements by name, date or file name. The
''' predicates take no search value as a parameter, so a caller must first assign the matching Find
''' field and then hand the function to a search. The fields keep their value between calls, so two
''' searches that need different values can't overlap.
''' </summary>
Module Praedikate

    Public FindInteger As Integer
    ''' <summary>
    ''' Read by every string-matching predicate below (IDs, invoice reference, error text, path,
    ''' plain text). It keeps its value until overwritten.
    ''' </summary>
    Public FindString As String
    ''' <summary>
    ''' Read only by SuchePersonenTyp.
    ''' </summary>
    Public FindTyp As PersonTyp
    ''' <summary>
    ''' Read only by SucheZahlungTyp.
    ''' </summary>
    Public FindZTyp As CuFASDokumentVerfahrenFinanzenZahlungZahlungTyp
    ''' <summary>
    ''' Read only by SucheTerminDatum, which needs an exact match, time of day included.
    ''' </summary>
    Public FindDate As DateTime


    Public Function SuchePersonID(ByVal person As CuFASDokumentVerfahrenPerson) As Boolean
        ' There is no Return False. When the IDs differ, the function ends and yields Boolean's
        ' default False, as every predicate here does.
        If person.IDPerson = FindString Then
            Return True
        Else

        End If

    End Function

    Public Function SucheTerminID(ByVal termin As CuFASDokumentVerfahrenTermine) As Boolean
        If termin.IDTermin = FindString Then
            Return True
        Else

        End If
    End Function

    Public Function SucheTerminDatum(ByVal termin As CuFASDokumentVerfahrenTermine) As Boolean
        Dim terminDT As DateTime
        ' A year of 1 means the postponed date is still at DateTime's default, so the original
        ' date counts. Otherwise the postponed date replaces it. For example, a date moved from
        ' 10:00 to 14:00 on the same day matches only a FindDate of 14:00.
        If termin.VerschobenerTermin.DatumUhrzeit.Year = 1 Then
            terminDT = termin.DatumUhrzeit
        Else
            terminDT = termin.VerschobenerTermin.DatumUhrzeit
        End If
        If terminDT = FindDate Then
            Return True
        Else

        End If
    End Function

    ''' <summary>
    ''' Matches persons with power of attorney, but never one whose Typ is GesetzlicherVertreter,
    ''' even if that person is marked Bevollmaechtigt.
    ''' </summary>
    Public Function SucheBevollmaechtigte(ByVal person As CuFASDokumentVerfahrenPerson) As Boolean
        ' And is not short-circuiting, so both conditions are always evaluated.
        If person.Bevollmaechtigt = True And person.Typ <> PersonTyp.GesetzlicherVertreter Then
            Return True
        Else

        End If
    End Function

    Public Function SuchePersonenTyp(ByVal person As CuFASDokumentVerfahrenPerson) As Boolean
        If person.Typ = FindTyp Then
            Return True
        Else

        End If
    End Function

    Public Function SucheBezugZuPerson(ByVal person As CuFASDokumentVerfahrenPerson) As Boolean
        If person.BezugZuPersonID = FindString Then
            Return True
        Else

        End If
    End Function

    Public Function SucheZahlungID(ByVal zahlung As CuFASDokumentVerfahrenFinanzenZahlung) As Boolean
        If zahlung.IDZahlung = FindString Then
            Return True
        Else

        End If
    End Function

    Public Function SucheZahlung(ByVal zahlung As CuFASDokumentVerfahrenFinanzenZahlung) As Boolean
        ' Matches payments by the invoice they refer to, not by their own ID (compare
        ' SucheZahlungID).
        If zahlung.RechnungID = FindString Then
            Return True
        Else

        End If
    End Function

    Public Function SucheZahlungTyp(ByVal zahlung As CuFASDokumentVerfahrenFinanzenZahlung) As Boolean
        If zahlung.ZahlungTyp = FindZTyp Then
            Return True
        Else

        End If
    End Function

    Public Function SucheOrdnungsgeldID(ByVal og As CuFASDokumentVerfahrenFinanzenOrdnungsgeld) As Boolean
        If og.IDOrdnungsgeld = FindString Then
            Return True
        Else

        End If
    End Function

    Public Function SucheRechnungID(ByVal rechnung As CuFASDokumentVerfahrenFinanzenRechnung) As Boolean
        If rechnung.IDRechnung = FindString Then
            Return True
        Else

        End If
    End Function

    Public Function SucheFehlertext(ByVal fr As AllgemeineFunktionen.FehlerRueckgabe) As Boolean
        If fr.Fehlertext1 = FindString Then
            Return True
        Else

        End If
    End Function


    ''' <summary>
    ''' Compares the full path, so the same file name in another folder does not match.
    ''' </summary>
    Public Function SucheDateiInBerichtElement(ByVal BE As AllgemeineFunktionen.BerichtElement) As Boolean
        If BE.Pfad = FindString Then
            Return True
        Else

        End If
    End Function

    ''' <summary>
    ''' Works on plain string lists, so a match means the whole string is equal.
    ''' </summary>
    Public Function SucheText(ByVal strText As String) As Boolean
        If strText = FindString Then
            Return True
        Else

        End If
    End Function


    Public Function SortiereNachName(ByVal x As CuFASDokumentVerfahrenPerson, ByVal y As CuFASDokumentVerfahrenPerson) As Integer
        ' CompareMethod.Text ignores case, so "meier" and "Meier" compare as 0 and keep no defined
        ' order between them.
        Return StrComp(x.Name, y.Name, CompareMethod.Text)
    End Function

    ''' <summary>
    ''' Uses the same effective-date rule as SucheTerminDatum: a postponed date wins unless its year
    ''' is 1. Both places must change together.
    ''' </summary>
    Public Function SortiereTermine(ByVal x As CuFASDokumentVerfahrenTermine, ByVal y As CuFASDokumentVerfahrenTermine) As Integer
        Dim terminDTx, terminDTy As DateTime
        If x.VerschobenerTermin.DatumUhrzeit.Year = 1 Then
            terminDTx = x.DatumUhrzeit
        Else
            terminDTx = x.VerschobenerTermin.DatumUhrzeit
        End If
        If y.VerschobenerTermin.DatumUhrzeit.Year = 1 Then
            terminDTy = y.DatumUhrzeit
        Else
            terminDTy = y.VerschobenerTermin.DatumUhrzeit
        End If
        ' Sorts ascending, so the earliest effective date comes first.
        If terminDTx < terminDTy Then
            Return -1
        ElseIf terminDTx = terminDTy Then
            Return 0
        ElseIf terminDTx > terminDTy Then
            Return 1
        End If
    End Function

    ''' <summary>
    ''' Overloaded for two print record types. Each sorts ascending by print time.
    ''' </summary>
    Public Function SortiereNachZeit(ByVal x As CuFASDokumentFormulardruckErfolglosSuehne, ByVal y As CuFASDokumentFormulardruckErfolglosSuehne) As Integer
        If x.DatumUhrzeitDruck < y.DatumUhrzeitDruck Then
            Return -1
        ElseIf x.DatumUhrzeitDruck = y.DatumUhrzeitDruck Then
            Return 0
        Else
            Return +1
        End If
    End Function

    Public Function SortiereNachZeit(ByVal x As CuFASDokumentFormulardruckProtokoll, ByVal y As CuFASDokumentFormulardruckProtokoll) As Integer
        If x.DatumUhrzeitDruck < y.DatumUhrzeitDruck Then
            Return -1
        ElseIf x.DatumUhrzeitDruck = y.DatumUhrzeitDruck Then
            Return 0
        Else
            Return +1
        End If
    End Function

    ''' <summary>
    ''' Orders payments by Datum only, so payments on the same date compare as 0.
    ''' </summary>
    Public Function SortiereZahlungen(ByVal x As CuFASDokumentVerfahrenFinanzenZahlung, ByVal y As CuFASDokumentVerfahrenFinanzenZahlung) As Integer
        If x.Datum < y.Datum Then
            Return -1
        ElseIf x.Datum = y.Datum Then
            Return 0
        ElseIf x.Datum > y.Datum Then
            Return 1
        End If
    End Function

    Public Function SortiereOrdnungsgelder(ByVal x As CuFASDokumentVerfahrenFinanzenOrdnungsgeld, ByVal y As CuFASDokumentVerfahrenFinanzenOrdnungsgeld) As Integer
        If x.Datum < y.Datum Then
            Return -1
        ElseIf x.Datum = y.Datum Then
            Return 0
        ElseIf x.Datum > y.Datum Then
            Return 1
        End If
    End Function

    Public Function SortiereRechnungen(ByVal x As CuFASDokumentVerfahrenFinanzenRechnung, ByVal y As CuFASDokumentVerfahrenFinanzenRechnung) As Integer
        If x.Datum < y.Datum Then
            Return -1
        ElseIf x.Datum = y.Datum Then
            Return 0
        ElseIf x.Datum > y.Datum Then
            Return 1
        End If
    End Function

    ''' <summary>
    ''' Sorts prints ascending by print time.
    ''' </summary>
    Public Function SortiereDrucke(ByVal x As Druck, ByVal y As Druck) As Integer
        If x.DatumUhrzeitDruck < y.DatumUhrzeitDruck Then
            Return -1
        ElseIf x.DatumUhrzeitDruck = y.DatumUhrzeitDruck Then
            Return 0
        ElseIf x.DatumUhrzeitDruck > y.DatumUhrzeitDruck Then
            Return 1
        End If
    End Function

    Public Function SortiereDateipfadeNachDatei(x As AllgemeineFunktionen.BerichtElement, y As AllgemeineFunktionen.BerichtElement) As Integer
        ' Only the file name is compared and the folder is dropped, so "b\a.pdf" sorts before
        ' "a\z.pdf".
        Dim strDateiX As String = System.IO.Path.GetFileName(x.Pfad)
        Dim strDateiY As String = System.IO.Path.GetFileName(y.Pfad)
        ' The comparison ignores case, so paths whose file names differ only in case compare as 0.
        Return StrComp(strDateiX, strDateiY, CompareMethod.Text)
    End Function

End Module
