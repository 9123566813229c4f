Partial Public Class Einstellungen
    Inherits Form

    ''' <summary>
    ''' Lists every gap in the settings in Infofenster and, if there is at least one, asks the user
    ''' whether to fix them now. Returns True only when the user answers with button 1, whose label
    ''' is "Eingaben jetzt ergänzen". Returns False both when nothing is missing and when the user
    ''' chooses to complete the fields later. So True means "the user wants to go on editing", not
    ''' merely "gaps exist". Nothing is written into any field here, not even the fee and position
    ''' fields whose messages promise a default value.
    ''' </summary>
    Private Function EingabeFehler() As Boolean
        ' Both flags start as False. With no gaps the function returns False without ever showing
        ' the dialog.
        Dim jetztErgaenzen, fehlerVorhanden As Boolean
        Const leer As String = ""

        ' Each field is trimmed before the comparison, so a field holding only spaces counts as
        ' missing. The checks run one after another with no early exit, so all gaps are added in
        ' this order and reported in one dialog. Every AddInfoItem must come with fehlerVorhanden
        ' = True. Without the flag, the added item is never shown by this function.
        If Trim(txtSchiedsmannVorname.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Vorname(n)«", "Das Textfeld »Schiedsperson: Vorname(n)« erwartet die Eingabe des Vornamens bzw. der Vornamen der Schiedsperson. Diese Angabe ist für den Druck von Formularen notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtSchiedsmannName.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Name«", "Das Textfeld »Schiedsperson: Name« erwartet die Eingabe des Nachnamens der Schiedsperson. Diese Angabe ist für den Druck von Formularen notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtSchiedsmannStrasse.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Straße, Hausnr. (Postfach)«", "Das Textfeld »Schiedsperson: Straße, Hausnr. (Postfach)« erwartet die Eingabe der Straße in der Adresse der Schiedsperson (bzw. die Eingabe des Postfachs). Diese Angabe ist für den Druck von Formularen notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtSchiedsmannPLZ.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: PLZ«", "Das Textfeld »Schiedsperson: PLZ« erwartet die Eingabe der Postleitzahl in der Adresse der Schiedsperson. Diese Angabe ist für den Druck von Formularen notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtSchiedsmannOrt.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Ort«", "Das Textfeld »Schiedsperson: Ort« erwartet die Eingabe des Wohnortes in der Adresse der Schiedsperson. Diese Angabe ist für den Druck von Formularen notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtSchiedsmannTelefon.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Telefon«", "Das Textfeld »Schiedsperson: Telefon« erwartet die Eingabe der Telefonnummer der Schiedsperson. Diese Angabe ist für den Druck von Formularen notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden Formulare unvollständig gedruckt.", "", "")
        End If
        ' In IBAN mode the IBAN is typed into txtSchiedsmannKonto, and that is the only bank field
        ' checked. Bank name and BLZ are required only in the account-number mode of the Else
        ' branch. Both branches test the same textbox; only the message text differs.
        If radioIBAN.Checked = True Then
            If Trim(txtSchiedsmannKonto.Text) = leer Then
                fehlerVorhanden = True
                Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: IBAN«", "Das Textfeld »Schiedsperson: IBAN« erwartet die Eingabe der Kontonummer in der Bankverbindung der Schiedsperson. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
            End If
        Else
            If Trim(txtSchiedsmannKonto.Text) = leer Then
                fehlerVorhanden = True
                Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Kontonummer«", "Das Textfeld »Schiedsperson: Kontonummer« erwartet die Eingabe der Kontonummer in der Bankverbindung der Schiedsperson. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
            End If
            If Trim(txtSchiedsmannBank.Text) = leer Then
                fehlerVorhanden = True
                Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Geldinstitut«", "Das Textfeld »Schiedsperson: Geldinstitut« erwartet die Eingabe des Geldinstituts in der Bankverbindung der Schiedsperson. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
            End If
            If Trim(txtSchiedsmannBLZ.Text) = leer Then
                fehlerVorhanden = True
                Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Bankleitzahl«", "Das Textfeld »Schiedsperson: Bankleitzahl« erwartet die Eingabe der Bankleitzahl in der Bankverbindung der Schiedsperson. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
            End If
        End If
        ' The venue fields are checked only when the separate venue address is selected. Otherwise
        ' they may stay empty, or be partly filled, without any message.
        If radioVerhandlungsortAdresse2.Checked = True Then
            If Trim(txtVerhandlungsortStrasse.Text) = leer Then
                fehlerVorhanden = True
                Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Verhandlungsort: Straße, Hausnummer«", "Sie haben die Felder zur Eingabe eines von der Adresse der Schiedsperson abweichenden Verhandlungsortes aktiviert. Das Textfeld »Verhandlungsort: Straße, Hausnummer« erwartet die Eingabe der Straße in dieser alternativen Adresse. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
            End If
            If Trim(txtVerhandlungsortPLZ.Text) = leer Then
                fehlerVorhanden = True
                Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Verhandlungsort: PLZ«", "Sie haben die Felder zur Eingabe eines von der Adresse der Schiedsperson abweichenden Verhandlungsortes aktiviert. Das Textfeld »Verhandlungsort: PLZ« erwartet die Eingabe der Postleitzahl in dieser alternativen Adresse. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
            End If
            If Trim(txtVerhandlungsortOrt.Text) = leer Then
                fehlerVorhanden = True
                Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Verhandlungsort: Ort«", "Sie haben die Felder zur Eingabe eines von der Adresse der Schiedsperson abweichenden Verhandlungsortes aktiviert. Das Textfeld »Verhandlungsort: Ort« erwartet die Eingabe des Ortes in dieser alternativen Adresse. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
            End If
        End If
        ' The prefix check sits in the ElseIf, so it runs only on non-empty text. An empty field
        ' therefore gets one message, not two.
        If Trim(txtStadtName.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Stadt/Gemeinde: Name«", "Das Textfeld »Stadt/Gemeinde: Name« erwartet die Eingabe des Namens der Kommune, in der der Schiedsbezirk liegt. Der Begriff ""Stadt"" bzw. ""Gemeinde"" muss vorangestellt werden. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        ElseIf Not (Trim(txtStadtName.Text).StartsWith("Stadt") Or Trim(txtStadtName.Text).StartsWith("Gemeinde")) Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Möglicherweise unzureichende Angabe im Feld »Stadt/Gemeinde: Name«", "Der Eintrag im Textfeld »Stadt/Gemeinde: Name« ist die Bezeichnung der Kommune, in der der Schiedsbezirk liegt. Daher muss der Begriff ""Stadt"" bzw. ""Gemeinde"" dem eigentlichen Namen vorangestellt werden. Sie können Ihre Eingabe jetzt so belassen und später ergänzen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtStadtStrasse.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Stadt/Gemeinde: Straße, Hausnr. (Postfach)«", "Das Textfeld »Stadt/Gemeinde: Straße, Hausnr. (Postfach)« erwartet die Eingabe der Straße in der Adresse der Kommune, in der der Schiedsbezirk liegt (bzw. die Eingabe des Postfachs). Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtStadtPLZ.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Stadt/Gemeinde: PLZ«", "Das Textfeld »Stadt/Gemeinde: PLZ« erwartet die Eingabe der Postleitzahl in der Adresse der Kommune, in der der Schiedsbezirk liegt. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtStadtOrt.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Stadt/Gemeinde: Ort«", "Das Textfeld »Stadt/Gemeinde: Ort« erwartet die Eingabe des Ortes in der Adresse der Kommune, in der der Schiedsbezirk liegt. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtGerichtName.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Zuständiges Amtsgericht: Name«", "Das Textfeld »Zuständiges Amtsgericht: Name« erwartet die Eingabe des Namens des Amtsgerichtes, das für den Schiedsbezirk zuständig ist. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtGerichtStrasse.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Zuständiges Amtsgericht: Straße, Hausnr. (Postfach)«", "Das Textfeld »Zuständiges Amtsgericht: Straße, Hausnr. (Postfach)« erwartet die Eingabe der Straße in der Adresse des Amtsgerichtes, das für den Schiedsbezirk zuständig ist (bzw. die Eingabe des Postfachs). Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtGerichtPLZ.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Zuständiges Amtsgericht: PLZ«", "Das Textfeld »Zuständiges Amtsgericht: PLZ« erwartet die Eingabe der Postleitzahl in der Adresse des Amtsgerichtes, das für den Schiedsbezirk zuständig ist. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtGerichtOrt.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Zuständiges Amtsgericht: Ort«", "Das Textfeld »Zuständiges Amtsgericht: Ort« erwartet die Eingabe des Ortes in der Adresse des Amtsgerichtes, das für den Schiedsbezirk zuständig ist. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        ' From here on the fields hold fees, counts and print positions. An empty one is treated
        ' exactly like a missing address: it sets the flag and opens the dialog, even though its
        ' message says a default will be used. Only emptiness is tested, so text such as "abc",
        ' zero or a negative amount passes unreported.
        If Trim(txtOhneVergleich.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Verfahrensgebühr ohne Vergleich«", "Das Textfeld »Verfahrensgebühr ohne Vergleich« erwartet die Eingabe der amtlich vorgeschriebenen Gebühr für Schiedsverfahren. Diese Angabe ist für die Berechnung der Verfahrenskosten und den Druck bestimmter Formulare notwendig. Sollten Sie das Feld jetzt leer lassen, wird automatisch der zum Zeitpunkt der Programmerstellung gültige Gebührensatz von 10,00 EUR eingetragen.", "", "")
        End If
        If Trim(txtMitVergleich.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Verfahrensgebühr mit Vergleich«", "Das Textfeld »Verfahrensgebühr mit Vergleich« erwartet die Eingabe der amtlich vorgeschriebenen Gebühr für Schiedsverfahren bei Vergleichsschluss. Diese Angabe ist für die Berechnung der Verfahrenskosten und den Druck bestimmter Formulare notwendig. Sollten Sie das Feld jetzt leer lassen, wird automatisch der zum Zeitpunkt der Programmerstellung gültige Gebührensatz von 25,00 EUR eingetragen.", "", "")
        End If
        ' As the messages describe them, txtSeiten sets the page count after which txtProFormular2
        ' replaces txtProFormular1 as the rate per page. With the values named in the messages (50
        ' pages, 0,50 EUR, 0,15 EUR), 60 pages come to 50 × 0,50 + 10 × 0,15 = 26,50 EUR. A page
        ' count of 0 is not caught here.
        If Trim(txtSeiten.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Kosten pro gedruckter Seite: für die ersten XX Seiten«", "Das Textfeld »Kosten pro gedruckter Seite: für die ersten XX Seiten« erwartet die Eingabe der Anzahl von Seiten, bis zu der der erste amtlich vorgeschriebene Gebührensatz für Schreibauslagen (eine Seite), die während des Schiedsverfahrens anfallen, gilt. Diese Angabe ist für die Berechnung der Verfahrenskosten und den Druck bestimmter Formulare notwendig. Sollten Sie das Feld jetzt leer lassen, wird automatisch die zum Zeitpunkt der Programmerstellung gültige Zahl von 50 Seiten eingetragen.", "", "")
        End If
        If Trim(txtProFormular1.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Kosten pro gedruckter Seite: für die ersten Seiten«", "Das Textfeld »Kosten pro gedruckter Seite: für die ersten Seiten« erwartet die Eingabe der amtlich vorgeschriebenen Gebühr für Schreibauslagen (jeweils eine Seite der ersten XX Seiten), die während des Schiedsverfahrens anfallen. Diese Angabe ist für die Berechnung der Verfahrenskosten und den Druck bestimmter Formulare notwendig. Sollten Sie das Feld jetzt leer lassen, wird automatisch der zum Zeitpunkt der Programmerstellung gültige Satz von 0,50 EUR eingetragen.", "", "")
        End If
        If Trim(txtProFormular2.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Kosten pro gedruckter Seite: für alle weiteren Seiten«", "Das Textfeld »Kosten pro gedruckter Seite: für alle weiteren Seiten« erwartet die Eingabe der amtlich vorgeschriebenen Gebühr für Schreibauslagen (jeweils eine Seite aller Seiten nach den ersten XX Seiten), die während des Schiedsverfahrens anfallen. Diese Angabe ist für die Berechnung der Verfahrenskosten und den Druck bestimmter Formulare notwendig. Sollten Sie das Feld jetzt leer lassen, wird automatisch der zum Zeitpunkt der Programmerstellung gültige Satz von 0,15 EUR eingetragen.", "", "")
        End If
        If Trim(txtProPZU.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Porto für Postzustellungsurkunde«", "Das Textfeld »Porto für Postzustellungsurkunde« erwartet die Eingabe der Portokosten für die Beförderung einer Postzustellungsurkunde durch die Deutsche Post AG. Diese Angabe ist für die Berechnung der Verfahrenskosten und den Druck bestimmter Formulare notwendig. Sollten Sie das Feld jetzt leer lassen, wird automatisch das zum Zeitpunkt der Programmerstellung gültige Porto von 5,60 EUR eingetragen.", "", "")
        End If
        ' Per its message, this amount is only the preset for printing an advance demand. It is
        ' still checked like the other fields and opens the dialog when empty.
        If Trim(txtVorschuss.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Standard-Vorschussbetrag«", "Das Textfeld »Standard-Vorschussbetrag« erwartet die Eingabe eines Vorschussbetrages, der bei Druck des Formulars zur Vorschussforderung standardmäßig eingesetzt wird. Sollten Sie das Feld jetzt leer lassen, wird automatisch ein Betrag von 80,00 EUR gesetzt. Sie können bei jedem Druck einer Vorschussforderung den individuellen Betrag eingeben.", "", "")
        End If
        ' The following twelve fields give position and size in mm for three blocks on the
        ' Postzustellungsurkunde form: case number, addressee and sender. Each is checked only for
        ' emptiness; no range or overlap between the blocks is tested.
        If Trim(txtXWertNummer.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Geschäftsnummer: Abstand von links«", "Das Textfeld »Geschäftsnummer: Abstand von links« erwartet die Eingabe der horizontalen Positionierung der Verfahrens-Geschäftsnummer für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 20,00 mm eingetragen.", "", "")
        End If
        If Trim(txtYWertNummer.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Geschäftsnummer: Abstand von oben«", "Das Textfeld »Geschäftsnummer: Abstand von oben« erwartet die Eingabe der vertikalen Positionierung der Verfahrens-Geschäftsnummer für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 13,00 mm eingetragen.", "", "")
        End If
        If Trim(txtBreiteNummer.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Geschäftsnummer: Breite«", "Das Textfeld »Geschäftsnummer: Breite« erwartet die Eingabe der Breite des Feldes der Verfahrens-Geschäftsnummer für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 85,00 mm eingetragen.", "", "")
        End If
        If Trim(txtHoeheNummer.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Geschäftsnummer: Höhe«", "Das Textfeld »Geschäftsnummer: Höhe« erwartet die Eingabe der Höhe des Feldes der Verfahrens-Geschäftsnummer für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 7,00 mm eingetragen.", "", "")
        End If
        If Trim(txtXWertAdresse.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Adressat: Abstand von links«", "Das Textfeld »Adressat: Abstand von links« erwartet die Eingabe der horizontalen Positionierung der Empfänger-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 20,00 mm eingetragen.", "", "")
        End If
        If Trim(txtYWertAdresse.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Adressat: Abstand von oben«", "Das Textfeld »Adressat: Abstand von oben« erwartet die Eingabe der vertikalen Positionierung der Empfänger-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 24,00 mm eingetragen.", "", "")
        End If
        If Trim(txtBreiteAdresse.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Adressat: Breite«", "Das Textfeld »Adressat: Breite« erwartet die Eingabe der Breite des Feldes der Empfänger-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 85,00 mm eingetragen.", "", "")
        End If
        If Trim(txtHoeheAdresse.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Adressat: Höhe«", "Das Textfeld »Adressat: Höhe« erwartet die Eingabe der Höhe des Feldes der Empfänger-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 35,00 mm eingetragen.", "", "")
        End If
        If Trim(txtXWertAbsender.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Absender: Abstand von links«", "Das Textfeld »Absender: Abstand von links« erwartet die Eingabe der horizontalen Positionierung der Absender-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 20,00 mm eingetragen.", "", "")
        End If
        If Trim(txtYWertAbsender.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Absender: Abstand von oben«", "Das Textfeld »Absender: Abstand von oben« erwartet die Eingabe der vertikalen Positionierung der Absender-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 236,00 mm eingetragen.", "", "")
        End If
        If Trim(txtBreiteAbsender.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Absender: Breite«", "Das Textfeld »Absender: Breite« erwartet die Eingabe der Breite des Feldes der Absender-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 90,00 mm eingetragen.", "", "")
        End If
        If Trim(txtHoeheAbsender.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Absender: Höhe«", "Das Textfeld »Absender: Höhe« erwartet die Eingabe der Höhe des Feldes der Absender-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 45,00 mm eingetragen.", "", "")
        End If

        ' The dialog appears only when at least one item was added above. Without any gap,
        ' Infofenster is not configured or shown at all.
        If fehlerVorhanden = True Then
            With Infofenster
                ' The option checkbox is hidden and two buttons are offered; the third label is
                ' passed empty.
                .checkInfoOption.Visible = False
                .ConfigureButtons("Eingaben jetzt ergänzen", "Später vervollständigen", "")
                ' Runs modally, so the answer below is read only after the user has closed the
                ' window.
                .ShowDialog()
                ' Only Knopf = 1 sets the result to True. Any other value leaves jetztErgaenzen
                ' False, the same outcome as choosing to complete the fields later.
                If .UserReturns.Knopf = 1 Then jetztErgaenzen = True
            End With
        End If

        Return jetztErgaenzen

    End Function

End Class
