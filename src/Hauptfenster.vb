''' <summary>
''' Das Hauptfenster mit dem Menü und den Seiten des offenen Verfahrens.
''' </summary>
Public Class Hauptfenster

    ''' <summary>
    ''' Baut alle Seiten aus CuFASVerfahren neu auf; nach Neu, Öffnen und jedem Formulardruck.
    ''' </summary>
    Public Sub AktualisiereSeiten()
        If gstrOffeneDatei = "" Then
            Me.Text = "CuFAS - Neues Verfahren"
        Else
            Me.Text = "CuFAS - " & IO.Path.GetFileName(gstrOffeneDatei)
        End If
        HauptSeite1.Verfahrensstart()
        HauptSeite5.Verfahrensstart()
        HauptSeite7.Verfahrensstart()
        HauptSeite8.Verfahrensstart()
        HauptSeite8.Modus(CuFASVerfahren.Verfahren.Rechtsform)
    End Sub

    ''' <summary>
    ''' Liest die Textbausteine neu ein, die Programmeinstellungen können sie geändert haben, und
    ''' bietet sie in den Bemerkungen der Kostenrechnung neu an.
    ''' </summary>
    Public Sub FuelleBausteineListen()
        XMLTextbausteineLesen()
        Bemerkungen.FuelleBausteine()
    End Sub

    ''' <summary>
    ''' Schreibt die Vermerke des Protokolls neu, deren AutoText gesetzt ist: Vermerk1 aus dem
    ''' Erscheinen der Parteien, Vermerk2 aus den nicht aufgehobenen Ordnungsgeldern.
    ''' </summary>
    Public Sub AutoTextBemerkungen()
        With CuFASVerfahren.Verfahren.Protokoll
            If .Vermerk1.AutoText Then
                If .istErschienenAntrag And .istErschienenGegner Then
                    .Vermerk1.Value = "Beide Parteien sind zur Schlichtungsverhandlung erschienen."
                ElseIf .istErschienenAntrag Then
                    .Vermerk1.Value = "Nur die antragstellende Partei ist zur Schlichtungsverhandlung erschienen."
                ElseIf .istErschienenGegner Then
                    .Vermerk1.Value = "Nur die Gegenpartei ist zur Schlichtungsverhandlung erschienen."
                Else
                    .Vermerk1.Value = "Keine der Parteien ist zur Schlichtungsverhandlung erschienen."
                End If
            End If
            If .Vermerk2.AutoText Then
                .Vermerk2.Value = ""
                For Each Ordnungsgeld As CuFASDokumentVerfahrenFinanzenOrdnungsgeld In CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld
                    If Not Ordnungsgeld.Aufgehoben Then
                        .Vermerk2.Value = Trim(.Vermerk2.Value & " Gegen " & FormulierePerson(Ordnungsgeld.SchuldnerID, AllgemeineFunktionen.AnredeFormulierung.Empfaenger) & _
                            If(Ordnungsgeld.Grund = CuFASDokumentVerfahrenFinanzenOrdnungsgeldGrund.NichtErschienen, " wurde wegen Nichterscheinens", " wurde wegen vorzeitigen Verlassens der Schlichtungsverhandlung") & _
                            " ein Ordnungsgeld in Höhe von " & FormatiereBetrag(Ordnungsgeld.Value) & " EUR festgesetzt.")
                    End If
                Next
            End If
        End With
    End Sub

    Public Sub MenuDateiLetzte_Click(ByVal sender As Object, ByVal e As EventArgs)
        XMLDateiLesen(False, CType(sender, ToolStripMenuItem).Tag)
    End Sub

    Private Sub Hauptfenster_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LetzteDateienListe()
        AktualisiereSeiten()
    End Sub

    Private Sub Hauptfenster_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Das Startfenster ist das Hauptformular der Anwendung: Erst sein Schließen beendet sie.
        Splash.Close()
    End Sub

    Private Sub MenuDateiNeu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuDateiNeu.Click
        NeuesVerfahren()
        AktualisiereSeiten()
    End Sub

    Private Sub MenuDateiOeffnen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuDateiOeffnen.Click
        XMLDateiLesen(True)
    End Sub

    Private Sub MenuDateiSpeichern_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuDateiSpeichern.Click
        XMLDateiSchreiben(False)
    End Sub

    Private Sub MenuDateiSpeichernUnter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuDateiSpeichernUnter.Click
        XMLDateiSchreiben(True)
    End Sub

    Private Sub MenuDateiBeenden_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuDateiBeenden.Click
        Me.Close()
    End Sub

    Private Sub MenuExtrasNotizen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuExtrasNotizen.Click
        Editor.Text = "Notizen zum Verfahren"
        Editor.txtEditor.Text = CuFASVerfahren.Verfahren.Notizen
        Editor.ShowDialog(Me)
        CuFASVerfahren.Verfahren.Notizen = Editor.EditorText
    End Sub

    Private Sub MenuExtrasEinstellungen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuExtrasEinstellungen.Click
        Einstellungen.ShowDialog(Me)
        ' OK kann Amtsdaten und Gebühren des offenen Verfahrens geändert haben.
        AktualisiereSeiten()
    End Sub

    Private Sub MenuHilfeHilfe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuHilfeHilfe.Click
        Hilfe.Show()
    End Sub

    Private Sub MenuHilfeInfo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuHilfeInfo.Click
        InfoCuFAS.ShowDialog(Me)
    End Sub

End Class
