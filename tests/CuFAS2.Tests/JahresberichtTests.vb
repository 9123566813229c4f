Imports System.Reflection

''' <summary>
''' Jahresbericht: Verfahrensdateien hinzufügen, prüfen, zählen und drucken.
''' </summary>
Public Class JahresberichtTests

    ''' <summary>
    ''' Speichert ein neues Verfahren mit Rechtsform, Ergebnis, Ende und Gebührenanpassung;
    ''' Ordnungsgelder gegen die genannten Schuldner.
    ''' </summary>
    Private Shared Function Fall(Rechtsform As CuFASDokumentVerfahrenRechtsform, Ergebnis As CuFASDokumentVerfahrenProtokollErgebnis,
                                 Ende As Date, Antrag As Boolean, Gegner As Boolean, Anpassung As Decimal, ParamArray Schuldner() As String) As String
        ' Resets the global procedure; the fields below are then set on it and it is saved, and
        ' the saved path is returned.
        NeuesVerfahren()
        With CuFASVerfahren.Verfahren
            .Rechtsform = Rechtsform
            .DatumVerfahrensende = Ende
            .Protokoll.Ergebnis = Ergebnis
            .Protokoll.istErschienenAntrag = Antrag
            .Protokoll.istErschienenGegner = Gegner
            ' The fee adjustment of the main invoice is added to the base fee in the report: 30 +
            ' 2,10.
            .Finanzen.Rechnung(0).Gebuehr.Value = Anpassung
            ' Each ID adds one fine entry, so duplicate IDs give several entries.
            For Each ID In Schuldner
                .Finanzen.Ordnungsgeld.Add(New CuFASDokumentVerfahrenFinanzenOrdnungsgeld With {.SchuldnerID = ID})
            Next
        End With
        Return StartUndDateiTests.SpeichereVerfahren(CuFASVerfahren)
    End Function

    ''' <summary>
    ''' Fügt die Dateien über »Hinzufügen« und den Dateidialog hinzu; jedes andere Fenster geht an
    ''' Vorher. Gibt die Elemente der Berichtsliste zurück.
    ''' </summary>
    Private Shared Function FuegeHinzu(Dialog As CuFAS2.DruckJahresbericht, Pfade() As String, Optional Vorher As Action(Of Form) = Nothing) As List(Of AllgemeineFunktionen.BerichtElement)
        ' Info and decryption windows go to Vorher; any other window is taken for the file dialog.
        Using Schliesser As New Dialoge(Sub(F)
                                            If TypeOf F Is CuFAS2.Infofenster Or TypeOf F Is CuFAS2.Entschluesseln Then
                                                If Vorher IsNot Nothing Then Vorher(F)
                                            Else
                                                ' Several files are entered at once as quoted paths
                                                ' separated by spaces in the empty file-name box.
                                                F.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "").Text = String.Join(" ", Pfade.Select(Function(p) """" & p & """"))
                                            End If
                                        End Sub)
            Dialog.buttonDateiHinzu.PerformClick()
        End Using
        ' Reads the dialog's private report list through reflection.
        Return GetType(CuFAS2.DruckJahresbericht).GetField("BerichtListe", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dialog)
    End Function

    ''' <summary>
    ''' Öffnet den Bericht zum Beispielverfahren, dessen Amtsdaten vollständig sind.
    ''' </summary>
    Private Shared Function OeffneBericht(Jahr As Integer) As CuFAS2.DruckJahresbericht
        DruckTests.LadeBeispiel()
        Dim Dialog As CuFAS2.DruckJahresbericht = DruckTests.Fenster.DruckJahresbericht
        Dialog.Show()
        ' Processes pending window messages so the dialog has finished showing before its controls
        ' are set.
        Application.DoEvents()
        ' In automatic mode only procedures ended in the chosen year are accepted.
        Dialog.radioAutomatisch.Checked = True
        Dialog.zahlJahr.Value = Jahr
        Return Dialog
    End Function

    <Fact>
    Public Sub FaelleEinesJahresWerdenGezaehltAuchGeschuetztUndGedruckt()
        Dim Vergleich As String = Fall(CuFASDokumentVerfahrenRechtsform.Zivilrecht, CuFASDokumentVerfahrenProtokollErgebnis.Vergleich, #3/5/2025#, True, True, 2.1D)
        Dim Erfolglos As String = Fall(CuFASDokumentVerfahrenRechtsform.Zivilrecht, CuFASDokumentVerfahrenProtokollErgebnis.Erfolglos, #6/1/2025#, True, False, 0)
        ' The criminal case is encrypted with a password, which the callback at FuegeHinzu enters
        ' in the decryption window.
        Dim Straf As String = StartUndDateiTests.Verschluessele(Fall(CuFASDokumentVerfahrenRechtsform.Strafrecht, CuFASDokumentVerfahrenProtokollErgebnis.Erfolglos, #12/31/2025#, True, False, 0, "p2", "p3", "p2"), "geheim7")
        Dim Dialog As CuFAS2.DruckJahresbericht = OeffneBericht(2025)
        Dim Liste = FuegeHinzu(Dialog, {Vergleich, Erfolglos, Straf}, Sub(F) CType(F, CuFAS2.Entschluesseln).txtPasswort.Text = "geheim7")
        Assert.Equal(3, Dialog.listDateien.Items.Count)
        ' Once files are in the list, the year can no longer be changed.
        Assert.False(Dialog.zahlJahr.Enabled)
        ' Two civil cases: the settlement with both parties present and the failure with only the
        ' applicant; one criminal case whose fines name p2, p3 and p2 counts 2.
        Assert.Equal({2, 1, 1, 1, 0, 1, 0, 0, 2}, {Liste.Sum(Function(b) b.Zivil), Liste.Sum(Function(b) b.ZivilBeideErschienen), Liste.Sum(Function(b) b.ZivilVergleich),
                                                  Liste.Sum(Function(b) b.ZivilEineErschienen), Liste.Sum(Function(b) b.ZivilNichtDurchgefuehrt), Liste.Sum(Function(b) b.Straf),
                                                  Liste.Sum(Function(b) b.StrafBeideErschienen), Liste.Sum(Function(b) b.StrafVergleich), Liste.Sum(Function(b) b.StrafOrdnungsgeld)})
        ' Vergleich 30 + 2,10 Anpassung, zweimal ohne Vergleich 20
        Assert.Equal(72.1D, CDec(Liste.Sum(Function(b) b.Gebuehren)))
        ' The print controller catches the pages instead of sending them to a real printer.
        Dim Controller As New DruckTests.Papier
        Dialog.Druckjob.PrintController = Controller
        Dialog.buttonDrucken.PerformClick()
        Assert.Single(Controller.GetPreviewPageInfo())
        ' Printing the report leaves "PDF" as the current printer and hides the dialog.
        Assert.Equal("PDF", AktuellerDrucker)
        Assert.False(Dialog.Visible)
        For Each Pfad In {Vergleich, Erfolglos, Straf}
            File.Delete(Pfad)
        Next
    End Sub

    <Fact>
    Public Sub FallEinesAnderenJahresUndFremdeDateiWerdenAbgelehnt()
        ' Ended on the last day of the previous year, so 2025 rejects it.
        Dim Vorjahr As String = Fall(CuFASDokumentVerfahrenRechtsform.Zivilrecht, CuFASDokumentVerfahrenProtokollErgebnis.Vergleich, #12/31/2024#, True, True, 0)
        ' A valid XML file with the right extension but a foreign root element.
        Dim KeinFall As String = Path.ChangeExtension(Path.GetTempFileName(), ".cufx")
        File.WriteAllText(KeinFall, "<?xml version=""1.0"" encoding=""utf-8""?>" & vbNewLine & "<Liste />")
        ' Eine Datei, die ein anderes Programm gesperrt hält
        Dim Gesperrt As String = Fall(CuFASDokumentVerfahrenRechtsform.Zivilrecht, CuFASDokumentVerfahrenProtokollErgebnis.Vergleich, #3/5/2025#, True, True, 0)
        Dim Meldungen As New List(Of String)
        Dim Dialog As CuFAS2.DruckJahresbericht = OeffneBericht(2025)
        ' FileShare.None keeps the file locked until the Using block ends, so reading it fails
        ' while it is being added.
        Using Sperre As New FileStream(Gesperrt, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            ' All three are rejected, one message each, in the order of the paths.
            Assert.Empty(FuegeHinzu(Dialog, {Vorjahr, KeinFall, Gesperrt}, Sub(F) Meldungen.Add(CType(F, CuFAS2.Infofenster).txtMeldung.Text)))
        End Using
        Assert.Equal(3, Meldungen.Count)
        Assert.Contains("wurde nicht im Jahre 2025 beendet", Meldungen(0))
        Assert.Contains("Es handelt sich nicht um eine mit", Meldungen(1))
        Assert.Contains("Ein anderes Programm greift momentan auf die Datei zu.", Meldungen(2))
        ' With no file accepted, the year stays changeable.
        Assert.True(Dialog.zahlJahr.Enabled)
        Dialog.Close()
        File.Delete(Gesperrt)
        File.Delete(Vorjahr)
        File.Delete(KeinFall)
    End Sub

End Class
