''' <summary>
''' Draws the fixed parts of printed forms onto a System.Drawing.Graphics page in millimetres, and
''' builds the German text blocks and error lists those forms need. TextKasten, Schreibe and the
''' form-part routines route their coordinates through TextFaktor and their fonts through
''' TextSchrift. This makes the same millimetre layout land in the same place on a preview or a
''' printer page, under .NET or Mono. The form routines read the shared CuFASVerfahren data
''' (Amtsdaten and Verfahren), and several of them set gr.PageUnit to millimetres themselves. The
''' phrase builders return strings for callers to place with TextKasten, and KontrolleAufFehler
''' collects missing-field messages into a caller's list. Searches use the shared Praedikate fields
''' FindTyp and FindString, which are set before each FindAll, Find or Exists call that relies on
''' them.
''' </summary>
Module DruckFunktionen
    #Region "Grundlegende Drucktextsteuerung"
    ''' <summary>
    ''' One value serves both axes: LinksOben means left horizontally and top vertically,
    ''' RechtsUnten means right or bottom, and TextKasten maps the three values to StringAlignment
    ''' Near, Center and Far.
    ''' </summary>
    Enum Ausrichtung
        LinksOben
        Mitte
        RechtsUnten
    End Enum
    ''' <summary>
    ''' Gemessene Größe eines Textkastens in Millimetern und wie viel Text hineinpasst.
    ''' </summary>
    Structure KastenRueckgabe
        ''' <summary>
        ''' Width and height are the measured extent of the text, converted back to millimetres, not
        ''' the size of the box that was offered.
        ''' </summary>
        Dim KastenBreite As Single
        Dim KastenHoehe As Single
        ''' <summary>
        ''' Number of characters and of whole lines that fit, as reported by MeasureString;
        ''' TextKasten compares ZeichenInKasten with the text length to detect overflow.
        ''' </summary>
        Dim ZeichenInKasten As Integer
        Dim ZeilenInKasten As Integer
        ''' <summary>
        ''' Set only by TextKasten, when the text did not fit the first height or when the remaining
        ''' height was zero or less; BerechneTextKasten leaves it False.
        ''' </summary>
        Dim NeueSeite As Boolean
    End Structure
    ''' <summary>
    ''' Measures how much of Text fits in a box of Breite by Hoehe millimetres without drawing it.
    ''' The box is scaled by TextFaktor into the units Mono lays text out in, and the font is
    ''' adjusted by TextSchrift. The measured size is then divided by the same factor, so callers
    ''' always get millimetres back. Example on a Mono printer page: k is 72 / 25.4, about 2.835, so
    ''' a 180 mm width becomes about 510.2 units, and a measured height of 28.35 units comes back as
    ''' 10 mm.
    ''' </summary>
    Function BerechneTextKasten(ByVal gr As System.Drawing.Graphics, ByVal Text As String, ByVal Schrift As Font, ByVal Breite As Single, ByVal Hoehe As Single) As KastenRueckgabe
        Dim Ausgabe As New KastenRueckgabe
        Dim StrFormat As New StringFormat()
        ' Word trimming together with LineLimit makes MeasureString count only complete lines that
        ' fit the height, so the character count stops at a line boundary rather than in the
        ' middle of a line.
        StrFormat.Trimming = StringTrimming.Word
        StrFormat.FormatFlags = StringFormatFlags.LineLimit
        ' The page unit is set before TextFaktor is read, because the factor is 1 for any unit
        ' other than millimetres; the unit change stays on the Graphics object after return.
        gr.PageUnit = GraphicsUnit.Millimeter
        Dim k As Single = TextFaktor(gr)
        Dim Zeichenpassen As Integer
        Dim Zeilenpassen As Integer
        ' Zeichenpassen and Zeilenpassen are filled by MeasureString as output arguments; the
        ' layout box passed in is already scaled by k.
        Dim textSize As SizeF = gr.MeasureString(Text, TextSchrift(gr, Schrift), New SizeF(Breite * k, Hoehe * k), StrFormat, Zeichenpassen, Zeilenpassen)
        ' Dividing by the same factor turns the measured size back into millimetres; under .NET k
        ' is 1 and the values pass through unchanged.
        Ausgabe.KastenBreite = textSize.Width / k
        Ausgabe.KastenHoehe = textSize.Height / k
        Ausgabe.ZeichenInKasten = Zeichenpassen
        Ausgabe.ZeilenInKasten = Zeilenpassen
        Return Ausgabe
    End Function
    ''' <summary>
    ''' Draws Text in a box at XWert, YWert of width Breite, trying height Hoehe first and falling
    ''' back to AltHoehe when the text does not fit. The defaults 15 and 180 give a 180 mm column
    ''' starting at the 15 mm margin. The returned KastenRueckgabe describes the box that was
    ''' actually used, so a caller can add KastenHoehe to YWert to place the next block. NeueSeite
    ''' tells the caller that the text overflowed the preferred height.
    ''' </summary>
    Function TextKasten(ByVal gr As System.Drawing.Graphics, ByVal Text As String, ByVal Schrift As Font, ByVal YWert As Single, ByVal Hoehe As Single, ByVal AltHoehe As Single, Optional ByVal XWert As Single = 15, Optional ByVal Breite As Single = 180, Optional ByVal HAusrichtung As Ausrichtung = Ausrichtung.LinksOben, Optional ByVal VAusrichtung As Ausrichtung = Ausrichtung.LinksOben) As KastenRueckgabe
        Dim Ausgabe As KastenRueckgabe
        ' No space left: nothing is measured or drawn, only NeueSeite is set, and all size and
        ' count fields stay zero. SchiedsmannKopf reaches this case when its address block already
        ' fills the 24 mm strip.
        If AltHoehe <= 0 Then
            Ausgabe.NeueSeite = True
            Return Ausgabe
        Else
            Dim StrFormat As New StringFormat()
            StrFormat.Trimming = StringTrimming.Word
            StrFormat.FormatFlags = StringFormatFlags.LineLimit
            ' Horizontal and vertical alignment are set separately from the same enum; both
            ' default to LinksOben, that is left and top.
            If HAusrichtung = Ausrichtung.LinksOben Then
                StrFormat.Alignment = StringAlignment.Near
            ElseIf HAusrichtung = Ausrichtung.Mitte Then
                StrFormat.Alignment = StringAlignment.Center
            ElseIf HAusrichtung = Ausrichtung.RechtsUnten Then
                StrFormat.Alignment = StringAlignment.Far
            End If
            If VAusrichtung = Ausrichtung.LinksOben Then
                StrFormat.LineAlignment = StringAlignment.Near
            ElseIf VAusrichtung = Ausrichtung.Mitte Then
                StrFormat.LineAlignment = StringAlignment.Center
            ElseIf VAusrichtung = Ausrichtung.RechtsUnten Then
                StrFormat.LineAlignment = StringAlignment.Far
            End If
            gr.PageUnit = GraphicsUnit.Millimeter
            Dim k As Single = TextFaktor(gr)
            ' NoClip is added only when coordinates are scaled, which means under Mono on a
            ' millimetre page; under .NET the flags stay as set above.
            If k <> 1 Then StrFormat.FormatFlags = StrFormat.FormatFlags Or StringFormatFlags.NoClip
            ' The first measurement uses the preferred height Hoehe.
            Ausgabe = BerechneTextKasten(gr, Text, Schrift, Breite, Hoehe)
            ' Fallback when fewer characters fit than the text has, or when no preferred height
            ' was given. Example: Hoehe is 20 mm but the text needs 30 mm, so ZeichenInKasten
            ' falls short of Text.Length and the text is measured again against AltHoehe. Both
            ' conditions are evaluated every time, because Or does not short-circuit.
            If Ausgabe.ZeichenInKasten < Text.Length Or Hoehe <= 0 Then
                ' The returned sizes now describe the AltHoehe box. NeueSeite is raised even if
                ' everything fits there, so callers can use the flag to move on to a fresh page
                ' afterwards.
                Ausgabe = BerechneTextKasten(gr, Text, Schrift, Breite, AltHoehe)
                Ausgabe.NeueSeite = True
                ' Drawing is skipped when not a single character fits AltHoehe; otherwise only the
                ' lines that fit are drawn, because LineLimit drops partial lines.
                If Ausgabe.ZeichenInKasten <> 0 Then
                    gr.DrawString(Text, TextSchrift(gr, Schrift), Brushes.Black, New RectangleF(XWert * k, YWert * k, Breite * k, AltHoehe * k), StrFormat)
                End If
            Else
                ' Normal case: everything fitted Hoehe, so the text is drawn into that box with
                ' scaled coordinates, and NeueSeite stays False.
                gr.DrawString(Text, TextSchrift(gr, Schrift), Brushes.Black, New RectangleF(XWert * k, YWert * k, Breite * k, Hoehe * k), StrFormat)
            End If
            Return Ausgabe
        End If
    End Function
    #End Region

    #Region "Formularteile"
    ''' <summary>
    ''' Unter Mono setzt libgdiplus Text ohne die Seiteneinheit: Position, Rahmen und Maße des
    ''' Textes gelten dort in Geräteeinheiten, nur die Verschiebung der Welttransformation in
    ''' Millimetern. Der Faktor rechnet Millimeter in diese Einheiten um: Punkt auf der
    ''' Druckerseite (sie hat keinen sichtbaren Bereich), sonst Pixel. Unter .NET und außerhalb von
    ''' Millimetern ist er 1.
    ''' </summary>
    Function TextFaktor(ByVal gr As System.Drawing.Graphics) As Single
        ' Mono is detected by the presence of the Mono.Runtime type. Because the test also checks
        ' PageUnit, callers have to set millimetres before asking for the factor, as
        ' BerechneTextKasten and TextKasten do.
        If Type.GetType("Mono.Runtime") Is Nothing Or gr.PageUnit <> GraphicsUnit.Millimeter Then Return 1
        ' An empty VisibleClipBounds is what singles out the printer page here; 72 / 25.4 gives
        ' about 2.835 points per millimetre.
        If gr.VisibleClipBounds.IsEmpty Then Return 72 / 25.4F
        ' On other Mono surfaces pixels per millimetre come from the horizontal resolution. For
        ' example, 96 dpi gives 96 / 25.4, about 3.78.
        Return gr.DpiX / 25.4F
    End Function
    ''' <summary>
    ''' Die Schrift für die Seite. Auf der Druckerseite unter Mono gilt ein Punkt der Schrift als
    ''' Bildschirmpixel (96 dpi), die Seite aber zählt in Punkten (72 dpi); ohne diesen Ausgleich
    ''' wäre jeder gedruckte Text um ein Drittel größer als in der Vorschau.
    ''' </summary>
    Function TextSchrift(ByVal gr As System.Drawing.Graphics, ByVal Schrift As Font) As Font
        ' Only a factor equal to exactly 72 / 25.4, which the Mono printer page produces, leads to
        ' a new font; every other case returns the caller's own Font object.
        If TextFaktor(gr) <> 72 / 25.4F Then Return Schrift
        ' SizeInPoints is scaled by 72 / 96, so a 10 pt font becomes 7.5 pt with the same family
        ' and style. A new Font object is created on every call.
        Return New Font(Schrift.FontFamily, Schrift.SizeInPoints * 72 / 96, Schrift.Style)
    End Function
    ''' <summary>
    ''' DrawString an einem Punkt der Seite, auch unter Mono an der richtigen Stelle.
    ''' </summary>
    Sub Schreibe(ByVal gr As System.Drawing.Graphics, ByVal Text As String, ByVal Schrift As Font, ByVal Pinsel As Brush, ByVal X As Single, ByVal Y As Single)
        ' Only the point is multiplied by the factor; the font size is handled by TextSchrift.
        ' Example: X = 15 mm on a Mono printer page becomes about 42.5 units.
        Dim k As Single = TextFaktor(gr)
        gr.DrawString(Text, TextSchrift(gr, Schrift), Pinsel, X * k, Y * k)
    End Sub
    ''' <summary>
    ''' Prints a small fixed one-line footer text in 5 pt. In portrait it is rotated into the left
    ''' margin; in landscape it is written horizontally near the top-left corner at 22, 5 mm,
    ''' without touching the transform.
    ''' </summary>
    Sub CuFASSignatur(ByVal gr As System.Drawing.Graphics, ByVal XVersatz As Single, ByVal YVersatz As Single, Optional ByVal Querformat As Boolean = False)
        With gr
            ' Signatur CuFAS
            If Not Querformat Then
                .PageUnit = GraphicsUnit.Millimeter
                .ResetTransform()
                ' The translation is applied before the rotation, so the text origin sits 9.5 mm
                ' from the left and 270 mm from the top, shifted back by XVersatz and YVersatz.
                .TranslateTransform(9.5 - XVersatz, 270 - YVersatz)
                ' With the y axis pointing down, -90 degrees turns the text counter-clockwise, so
                ' it reads from bottom to top along the margin.
                .RotateTransform(-90)
                Schreibe(gr, "Formular erstellt mit CuFAS NRW | www.formularhilfe.example", New Font("Arial", 5), Brushes.Black, 0, 0)
                ' The transform is reset to identity afterwards, so any translation the caller had
                ' set before the call is gone as well.
                .ResetTransform()
            Else
                ' Landscape pages use whatever transform is currently active, since this branch
                ' neither resets nor translates.
                Schreibe(gr, "Formular erstellt mit CuFAS NRW | www.formularhilfe.example", New Font("Arial", 5), Brushes.Black, 22, 5)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Draws a large light-grey diagonal text across the page when the active licence has the
    ''' Bezirk value N/A; with any other value the page is left untouched.
    ''' </summary>
    Sub TestStempel(ByVal gr As System.Drawing.Graphics, ByVal XVersatz As Single, ByVal YVersatz As Single, Optional ByVal Querformat As Boolean = False)
        If AllgemeineFunktionen.AktiveLizenz.Bezirk = "N/A" Then
            ' Nicht registrierte Testversion
            Dim XStempel As Single
            Dim YStempel As Single
            With gr
                If Not Querformat Then
                    ' Anchor in millimetres, before the offsets are subtracted: 25, 190 on
                    ' portrait pages and 65, 140 on landscape pages.
                    XStempel = 25 ' Stempel
                    YStempel = 190
                Else
                    XStempel = 65 ' Stempel
                    YStempel = 140
                End If
                ' The unit is forced to millimetres so the anchor values and the translation below
                ' are read in millimetres.
                .PageUnit = GraphicsUnit.Millimeter
                .ResetTransform()
                .TranslateTransform(XStempel - XVersatz, YStempel - YVersatz)
                ' A rotation of -30 degrees tilts the baseline so the 36 pt bold text rises to the
                ' right.
                .RotateTransform(-30)
                Schreibe(gr, "Nicht lizenzierte Testversion", New Font("Arial", 36, FontStyle.Bold), Brushes.LightGray, 0, 0)
                ' After drawing, the transform is reset and only the translation by minus XVersatz
                ' and minus YVersatz is restored. Later drawing on the page keeps that offset, but
                ' not any other transform the caller had.
                .ResetTransform()
                .TranslateTransform(-XVersatz, -YVersatz)
            End With
        End If
    End Sub
    ''' <summary>
    ''' Draws the letter head in the top 36 mm. On the left are an optional coat-of-arms image, the
    ''' Schiedsamt line and the Schiedsperson's name and titles. On the right, two right-aligned
    ''' blocks for postal address and contact numbers share the 24 mm strip that starts at y 12.
    ''' </summary>
    Sub SchiedsmannKopf(ByVal gr As System.Drawing.Graphics)
        Dim SchriftSchiedsamt As New Font("Arial", 14, FontStyle.Bold)
        Dim SchriftPdS As New Font("Arial", 10)
        Dim SchriftAdresse As New Font("Arial", 8)
        Dim TempText As String
        Dim PLZOrt As String = ""
        ' Left edge of the text column in millimetres; it moves right when the image is drawn.
        Dim XVersatzSchiedsamt As Single = 12

        With gr
            .PageUnit = GraphicsUnit.Millimeter
            ' Wappen
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "Wappen", "1") <> "0" Then
                .DrawImage(My.Resources.wappen_nrw, 12.0!, 12.0!, 18.5!, 19.4!)
                ' With the image, the text column moves from 12 mm to 34 mm, to the right of the
                ' 18.5 mm wide image that starts at 12 mm.
                XVersatzSchiedsamt = 34 ' Wappen
            End If
            ' Schiedsamt
            Schreibe(gr, "Schiedsamt " & AktiveLizenz.Bezirk, SchriftSchiedsamt, Brushes.Black, XVersatzSchiedsamt, 12)
            ' Personalien der SchP
            If CuFASVerfahren.Amtsdaten.Schiedsperson.Vorname <> "" Then
                TempText = CuFASVerfahren.Amtsdaten.Schiedsperson.Vorname & " " & CuFASVerfahren.Amtsdaten.Schiedsperson.Name & vbNewLine
            Else
                TempText = CuFASVerfahren.Amtsdaten.Schiedsperson.Name & vbNewLine
            End If
            ' The title is feminine only for Anrede Frau; every other Anrede yields the masculine
            ' title, and the same rule picks the mediator title below.
            If CuFASVerfahren.Amtsdaten.Schiedsperson.Anrede = PersonAnrede.Frau Then
                TempText &= "Schiedsfrau"
            Else
                TempText &= "Schiedsmann"
            End If
            If CuFASVerfahren.Amtsdaten.Schiedsperson.Mediator Then
                If CuFASVerfahren.Amtsdaten.Schiedsperson.Anrede = PersonAnrede.Frau Then
                    TempText &= vbNewLine & "Mediatorin"
                Else
                    TempText &= vbNewLine & "Mediator"
                End If
            End If
            ' The name block starts 6 mm below the Schiedsamt line in 10 pt; its lines are
            ' separated by vbNewLine.
            Schreibe(gr, TempText, SchriftPdS, Brushes.Black, XVersatzSchiedsamt, 18)

            ' The street line always ends with a line break, even when nothing else follows it.
            TempText = CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Strasse & vbNewLine
            If CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Adresszusatz <> "" Then
                TempText &= CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Adresszusatz & vbNewLine
            End If
            ' PLZOrt is built back to front: Ort is prefixed with a space, then PLZ is put in
            ' front, so PLZ 12345 and Ort X give "12345 X". With only an Ort the result keeps its
            ' leading space.
            If CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort <> "" Then
                PLZOrt = " " & CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort
            End If
            If CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.PLZ <> "" Then
                PLZOrt = CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.PLZ & PLZOrt
            End If
            If PLZOrt <> "" Then
                TempText &= PLZOrt
            End If
            ' Address block: 24 mm of height from y 12, right-aligned in the 186 mm column that
            ' starts at x 12. Hoehe and AltHoehe are the same, so an overflow only flags NeueSeite
            ' and draws the lines that fit into the same box.
            Dim Kasten As KastenRueckgabe = TextKasten(gr, TempText, SchriftAdresse, 12, 24, 24, XWert:=12, Breite:=186, HAusrichtung:=Ausrichtung.RechtsUnten)

            ' Contact lines are added only for non-empty numbers, each followed by a line break
            ' except the E-Mail line.
            TempText = ""
            If CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.Telefon <> "" Then
                TempText = "Tel. " & CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.Telefon & vbNewLine
            End If
            If CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.Telefax <> "" Then
                TempText &= "Fax " & CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.Telefax & vbNewLine
            End If
            If CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.EMail <> "" Then
                TempText &= "E-Mail: " & CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.EMail
            End If
            ' The contact block starts 1.5 mm below the measured address block and gets whatever
            ' is left of the 24 mm. Example: an address block measuring 10 mm puts it at y 23.5
            ' with 12.5 mm of height. If the address takes 22.5 mm or more, the remaining height
            ' is zero or less and TextKasten draws nothing. The return value is not used.
            TextKasten(gr, TempText, SchriftAdresse, 12 + Kasten.KastenHoehe + 1.5, 24 - (Kasten.KastenHoehe + 1.5), 24 - (Kasten.KastenHoehe + 1.5), XWert:=12, Breite:=186, HAusrichtung:=Ausrichtung.RechtsUnten)
        End With
    End Sub

    ''' <summary>
    ''' Chooses the caption in KastenUnterschrift: Schiedsperson derives it from the Schiedsperson's
    ''' Anrede, and Individuell uses the caller's text.
    ''' </summary>
    Enum Unterschrift
        Schiedsperson
        Individuell
    End Enum
    ''' <summary>
    ''' Lays out the frame of a letter-style form. It draws the letter head, an outer frame from 36
    ''' mm down to UntereKante, and a 90 by 40 mm address field on the left. It adds two boxes for
    ''' Geschäftsnummer and Vorblattnummer on the right and a 5 mm strip at the bottom. All boxes
    ''' span x 12 to x 198, matching the 186 mm width of the head.
    ''' </summary>
    Sub BriefkopfKasten(ByVal gr As System.Drawing.Graphics, Optional ByVal GegenPZU As Boolean = False, Optional ByVal UntereKante As Single = 285)
        ' A 0.25 wide pen, read in millimetres once the page unit is set below, draws every line
        ' of this form part.
        Dim Stift As New Pen(Brushes.Black, 0.25)
        Dim Schrift As New Font("Arial", 8)
        With gr
            .PageUnit = GraphicsUnit.Millimeter
            ' Kopf mit SchP
            SchiedsmannKopf(gr)
            ' Rahmen
            .DrawRectangle(Stift, 12, 36, 186, UntereKante - 36)
            ' Rahmen Adressfeld
            .DrawRectangle(Stift, 12, 36, 90, 40)
            ' Rahmen GN und VN
            .DrawRectangle(Stift, 102, 36, 96, 30)
            ' The lower right box spans y 66 to 76 and ends level with the 40 mm address field;
            ' the number texts below sit at 67.5 and 71.5 inside it.
            .DrawRectangle(Stift, 102, 66, 96, 10)
            ' Rahmen Nach Empfang
            .DrawRectangle(Stift, 12, UntereKante - 5, 186, 5)
            ' Anlage
            .DrawLine(Stift, 6, 91, 11, 91)
            ' Postzustellungsurkunde
            If GegenPZU = True Then
                ' Gegen Postzustellungsurkunde
                .DrawRectangle(Stift, 12, 36, 90, 5)
                ' The strip occupies the top 5 mm of the address field. This is why Adressfeld
                ' with MitPZUVermerk starts its text at 41 mm with 35 mm of height, instead of 36
                ' mm with 40 mm.
                Schreibe(gr, "Gegen Postzustellungsurkunde", Schrift, Brushes.Black, 20, 37)
            End If
            ' Texte für GN und VN
            Schreibe(gr, "Geschäftsnummer:", Schrift, Brushes.Black, 105, 67.5)
            ' Values start at x 130, 25 mm to the right of the labels, on the same baselines.
            Schreibe(gr, CuFASVerfahren.Verfahren.Geschaeftsnummer, Schrift, Brushes.Black, 130, 67.5)
            Schreibe(gr, "Vorblattnummer:", Schrift, Brushes.Black, 105, 71.5)
            Schreibe(gr, CuFASVerfahren.Verfahren.Vorblattnummer, Schrift, Brushes.Black, 130, 71.5)
        End With
    End Sub
    ''' <summary>
    ''' Draws the frame for forms without an address field: an optional letter head, the outer
    ''' frame, a 20 mm high row of number boxes and the bottom strip. Without the head everything
    ''' moves up to start at 12 mm instead of 36 mm.
    ''' </summary>
    Sub KleinerKasten(ByVal gr As System.Drawing.Graphics, Optional ByVal Kopf As Boolean = True, Optional ByVal ProtoNr As Boolean = False, Optional ByVal ProtoSeite As Boolean = False, Optional ByVal ProtoSeitePlus As Integer = 0, Optional ByVal UntereKante As Single = 285)
        Dim Stift As New Pen(Brushes.Black, 0.25)
        Dim Schrift As New Font("Arial", 8)
        Dim ObereKante As Integer = 12
        With gr
            .PageUnit = GraphicsUnit.Millimeter
            If Kopf Then
                SchiedsmannKopf(gr)
                ' The head occupies the top 36 mm, so the frame and the number row start below it.
                ObereKante = 36
            End If
            ' Rahmen
            .DrawRectangle(Stift, 12, ObereKante, 186, UntereKante - ObereKante)
            ' Rahmen GN und VN
            .DrawRectangle(Stift, 12, ObereKante, 90, 10)
            ' The 10 mm and 20 mm rectangles share their top edge, so together they draw a divider
            ' at ObereKante + 10. The upper half holds the Protokoll lines, and the lower half
            ' holds Geschäftsnummer and Vorblattnummer.
            .DrawRectangle(Stift, 12, ObereKante, 90, 20)
            .DrawRectangle(Stift, 102, ObereKante, 96, 20)
            ' Rahmen Nach Empfang
            .DrawRectangle(Stift, 12, UntereKante - 5, 186, 5)
            ' Anlage
            .DrawLine(Stift, 6, 91, 11, 91)
            ' Texte für GN und VN
            If ProtoNr And ProtoSeite Then
                ' With both ProtoNr and ProtoSeite, the Protokollnummer goes at +1.5 and the page
                ' at +5.5; ProtoNr alone puts the number at +5.5. ProtoSeite without ProtoNr
                ' prints nothing in the upper half.
                Schreibe(gr, "Protokollnummer:", Schrift, Brushes.Black, 15, ObereKante + 1.5)
                Schreibe(gr, CuFASVerfahren.Verfahren.Protokollnummer, Schrift, Brushes.Black, 40, ObereKante + 1.5)
                Schreibe(gr, "Protkollbuchseite:", Schrift, Brushes.Black, 15, ObereKante + 5.5)
                Dim AusgangsWert As Integer
                ' A Protokollseite that CInt cannot convert, including an empty string, counts as
                ' page 1. Example: Protokollseite 7 with ProtoSeitePlus 2 prints 9, and an empty
                ' value with ProtoSeitePlus 2 prints 3.
                Try
                    AusgangsWert = CInt(CuFASVerfahren.Verfahren.Protokollseite)
                Catch
                    AusgangsWert = 1
                End Try
                ' Schreibe is given a number here, which is converted to text.
                Schreibe(gr, AusgangsWert + ProtoSeitePlus, Schrift, Brushes.Black, 40, ObereKante + 5.5)
            ElseIf ProtoNr And Not ProtoSeite Then
                Schreibe(gr, "Protokollnummer:", Schrift, Brushes.Black, 15, ObereKante + 5.5)
                Schreibe(gr, CuFASVerfahren.Verfahren.Protokollnummer, Schrift, Brushes.Black, 40, ObereKante + 5.5)
            End If
            ' Geschäftsnummer and Vorblattnummer always appear in the lower half, at +11.5 and
            ' +15.5, whatever the Protokoll flags are.
            Schreibe(gr, "Geschäftsnummer:", Schrift, Brushes.Black, 15, ObereKante + 11.5)
            Schreibe(gr, CuFASVerfahren.Verfahren.Geschaeftsnummer, Schrift, Brushes.Black, 40, ObereKante + 11.5)
            Schreibe(gr, "Vorblattnummer:", Schrift, Brushes.Black, 15, ObereKante + 15.5)
            Schreibe(gr, CuFASVerfahren.Verfahren.Vorblattnummer, Schrift, Brushes.Black, 40, ObereKante + 15.5)
        End With
    End Sub
    ''' <summary>
    ''' Draws a 90 by 20 mm signature box at x 12 with its top at ObereKante. It adds an optional
    ''' date near the top, the caption near the bottom and an optional closing phrase 5 mm above the
    ''' box. With the default ObereKante of 260 the box ends at 280, above the strip that the frame
    ''' routines end at 285.
    ''' </summary>
    Sub KastenUnterschrift(ByVal gr As System.Drawing.Graphics, ByVal Verfasser As Unterschrift, Optional ByVal UnterschriftName As String = "", Optional ByVal Grussformel As Boolean = False, Optional ByVal Datum As String = "", Optional ByVal ObereKante As Single = 260)
        Dim Stift As New Pen(Brushes.Black, 0.25)
        Dim Schrift As New Font("Arial", 6)
        Dim SchriftEinrueckung As New Font("Arial", 8)
        Dim SchriftGruss As New Font("Arial", 10)
        Dim TempName As String = ""
        With gr
            .PageUnit = GraphicsUnit.Millimeter
            ' Rahmen
            .DrawRectangle(Stift, 12, ObereKante, 90, 20)
            ' Unterschrift
            If Verfasser = Unterschrift.Individuell Then TempName = UnterschriftName
            If Verfasser = Unterschrift.Schiedsperson Then
                If CuFASVerfahren.Amtsdaten.Schiedsperson.Anrede = PersonAnrede.Frau Then
                    TempName = "Unterschrift Schiedsfrau"
                Else
                    TempName = "Unterschrift Schiedsmann"
                End If
            End If
            ' The caption sits 17 mm below the top edge, near the bottom of the box, in 6 pt.
            Schreibe(gr, TempName, Schrift, Brushes.Black, 15, ObereKante + 17)
            If Grussformel Then
                ' The Grussformel setting defaults to 1, which gives the friendly closing; any
                ' other stored value selects the formal one.
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "Grussformel", "1") = "1" Then
                    TempName = "Mit freundlichen Grüßen"
                Else
                    TempName = "Hochachtungsvoll"
                End If
                ' The closing sits 5 mm above the frame in 10 pt, so it reads before the signature
                ' area.
                Schreibe(gr, TempName, SchriftGruss, Brushes.Black, 15, ObereKante - 5)
            End If
            ' An empty Datum prints nothing; otherwise the date goes 2.5 mm below the top edge in
            ' 8 pt.
            If Datum <> "" Then Schreibe(gr, Datum, SchriftEinrueckung, Brushes.Black, 15, ObereKante + 2.5)
        End With
    End Sub
    ''' <summary>
    ''' Writes the page number row 4 mm above UntereKante, inside the bottom strip that the frame
    ''' routines draw from UntereKante - 5. The centred number is left out only for page 1 with no
    ''' following page, that is, a single-page form. Example: page 1 with NaechsteSeite gives "Seite
    ''' 1" centred and "Seite 2 &gt;" on the right, while page 3 without NaechsteSeite gives only
    ''' "Seite 3".
    ''' </summary>
    Sub Seitenzahl(ByVal gr As System.Drawing.Graphics, ByVal AktuelleSeite As Integer, Optional ByVal NaechsteSeite As Boolean = False, Optional ByVal UntereKante As Single = 285)
        Dim SchriftSeitenZahl As New Font("Arial", 8)
        With gr
            ' Both texts use a 10 mm box across the 180 mm column, once centred and once
            ' right-aligned, so they share one row.
            .PageUnit = GraphicsUnit.Millimeter
            ' Seitenzahl
            If Not (AktuelleSeite = 1 And Not NaechsteSeite) Then TextKasten(gr, "Seite " & CStr(AktuelleSeite), SchriftSeitenZahl, UntereKante - 4, 10, 10, XWert:=15, Breite:=180, HAusrichtung:=Ausrichtung.Mitte)
            ' Nächste Seite Verweis
            If NaechsteSeite Then TextKasten(gr, "Seite " & CStr(AktuelleSeite + 1) & " >", SchriftSeitenZahl, UntereKante - 4, 10, 10, XWert:=15, Breite:=180, HAusrichtung:=Ausrichtung.RechtsUnten)
        End With
    End Sub
    ''' <summary>
    ''' Fills the address field that BriefkopfKasten frames at 12, 36 with 90 by 40 mm; the text box
    ''' is 74 mm wide, starts at x 20 and is vertically centred. MitPZUVermerk moves the box below
    ''' the 5 mm strip. Overflowing addresses are cut to the lines that fit, because Hoehe and
    ''' AltHoehe are the same.
    ''' </summary>
    Sub Adressfeld(ByVal gr As System.Drawing.Graphics, ByVal Adressat As CuFASDokumentVerfahrenPerson, Optional ByVal MitPZUVermerk As Boolean = False)
        Dim SchriftAdresse As New Font("Arial", 10)
        Dim TempAdresse As String = DruckFormAdresse(Adressat)
        If Not MitPZUVermerk Then
            TextKasten(gr, TempAdresse, SchriftAdresse, 36, 40, 40, XWert:=20, Breite:=74, VAusrichtung:=Ausrichtung.Mitte)
        Else
            TextKasten(gr, TempAdresse, SchriftAdresse, 41, 35, 35, XWert:=20, Breite:=74, VAusrichtung:=Ausrichtung.Mitte)
        End If
    End Sub
    ''' <summary>
    ''' Prints a framed list of the lawyers' file numbers below the number boxes and returns the y
    ''' position in millimetres where the next content may start. Startposition 56 is the bottom of
    ''' the 20 mm boxes that KleinerKasten draws under the head (36 + 20). Startposition 76 is the
    ''' bottom of the BriefkopfKasten address field (36 + 40).
    ''' </summary>
    Function DruckAktenzeichen(ByVal gr As System.Drawing.Graphics, Optional ByVal Briefkopf As Boolean = False) As Single
        Dim Anwaelte As New List(Of CuFASDokumentVerfahrenPerson)
        Dim Kanzlei As String = ""
        Dim TempText As String = ""
        Dim Zaehler As Integer
        Dim Startposition As Single = 56
        If Briefkopf Then Startposition = 76
        ' FindTyp has to be set before both FindAll calls, which pass SuchePersonenTyp as the
        ' predicate.
        Praedikate.FindTyp = PersonTyp.Anwalt
        Anwaelte = AllgemeineFunktionen.CuFASVerfahren.Verfahren.Antragspartei.FindAll(AddressOf Praedikate.SuchePersonenTyp)
        Anwaelte.AddRange(AllgemeineFunktionen.CuFASVerfahren.Verfahren.Gegenpartei.FindAll(AddressOf Praedikate.SuchePersonenTyp))
        ' Lawyers from both parties are merged and then sorted, so the order does not depend on
        ' which side a lawyer belongs to.
        Anwaelte.Sort(AddressOf Praedikate.SortiereNachName)
        For Zaehler = 0 To Anwaelte.Count - 1
            ' Lawyers without an Aktenzeichen are skipped entirely. Each printed line reads like
            ' "RA Vorname Name (Kanzlei X): Az. Y", with RAin for Anrede Frau and the Kanzlei part
            ' only when Name2 is not blank.
            If Anwaelte(Zaehler).Aktenzeichen <> "" Then
                Kanzlei = ""
                If Trim(Anwaelte(Zaehler).Name2) <> "" Then
                    Kanzlei = " (Kanzlei " & Trim(Anwaelte(Zaehler).Name2) & ")"
                End If
                If Anwaelte(Zaehler).Anrede = PersonAnrede.Frau Then
                    TempText &= "RAin " & Anwaelte(Zaehler).Vorname & " " & Anwaelte(Zaehler).Name & Kanzlei & ": Az. " & Anwaelte(Zaehler).Aktenzeichen
                Else
                    TempText &= "RA " & Anwaelte(Zaehler).Vorname & " " & Anwaelte(Zaehler).Name & Kanzlei & ": Az. " & Anwaelte(Zaehler).Aktenzeichen
                End If
                ' A line break is added after every entry except the one at the last index of the
                ' sorted list.
                If Zaehler <> (Anwaelte.Count - 1) Then
                    TempText &= vbNewLine
                End If
            End If
        Next
        ' When there is nothing to print, no frame is drawn and the start position is returned
        ' unchanged.
        If TempText <> "" Then
            With gr
                Dim Kasten As KastenRueckgabe
                ' The text starts 1.5 mm below the frame top in 8 pt; the 250 mm height is large
                ' enough that the list is normally measured in full.
                Kasten = TextKasten(gr, TempText, New Font("Arial", 8), Startposition + 1.5, 250, 250, XWert:=15, Breite:=180)
                ' The frame height is the measured text height plus 1.5 mm above and below.
                ' Example: a text measuring 7 mm at Startposition 56 gives a frame from 56 to 66
                ' and a return value of 66.
                .DrawRectangle(New Pen(Brushes.Black, 0.25), 12, Startposition, 186, Kasten.KastenHoehe + 3)
                Return Startposition + Kasten.KastenHoehe + 3
            End With
        Else
            Return Startposition
        End If
    End Function
    #End Region

    #Region "Gemeinsame Formulierungen"
    ''' <summary>
    ''' Returns the wording for the kind of dispute. Zivilrecht always gives the civil wording, even
    ''' when Gemischt is set, and the mixed wording needs Strafrecht together with Gemischt. Every
    ''' other combination yields "Strafsachen". MitAbsatz only affects the civil wording, choosing a
    ''' line break instead of a comma.
    ''' </summary>
    Function DruckFormModus(Optional ByVal MitAbsatz As Boolean = True) As String
        If CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Zivilrecht Then
            If MitAbsatz Then
                Return "Bürgerliche Rechtsstreitigkeit" & vbNewLine & "Zivilstreitigkeiten"
            Else
                Return "Bürgerliche Rechtsstreitigkeit, Zivilstreitigkeiten"
            End If
        ElseIf CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Strafrecht And CuFASVerfahren.Verfahren.Gemischt Then
            Return "Gemischte Streitigkeit (Zivilstreitigkeit / Strafsache)"
        Else
            Return "Strafsachen"
        End If
    End Function
    ''' <summary>
    ''' Returns one line of a person's particulars, selected by Zeile: 2 is the address on one line,
    ''' 3 is the representation phrase, and any other value is the formulated name. Before return
    ''' the text is trimmed and a trailing comma is cut.
    ''' </summary>
    Function DruckFormPersonalie(ByVal PersonID As String, ByVal Zeile As Integer, Optional ByVal Akkusativ As Boolean = False) As String
        Dim Personalie As New CuFASDokumentVerfahrenPerson
        Dim AlsRep As New CuFASDokumentVerfahrenPerson
        Dim TempText As String = ""
        Dim TempText2 As String = ""
        Dim Ausgabe As String
        Personalie = ErmittlePerson(PersonID)
        With Personalie
            Select Case Zeile
                Case 2
                    ' Each part carries its own separator, so missing parts leave no gap. Example:
                    ' with only Strasse and Ort filled the result is "Strasse, Ort".
                    If .Adresse.Strasse <> "" Then TempText = .Adresse.Strasse & ", "
                    If .Adresse.Adresszusatz <> "" Then TempText &= .Adresse.Adresszusatz & ", "
                    If .Adresse.PLZ <> "" Then TempText &= .Adresse.PLZ & " "
                    If .Adresse.Ort <> "" Then TempText &= .Adresse.Ort
                Case 3
                    ' Only persons marked Bevollmaechtigt get a phrase; for everyone else Zeile 3
                    ' returns an empty string.
                    If .Bevollmaechtigt Then
                        ' With a BezugZuPersonID the phrase names the represented person; without
                        ' one it names the whole party through the AlsText of the party the person
                        ' is in.
                        If .BezugZuPersonID <> "" Then
                            Praedikate.FindString = .BezugZuPersonID
                            ' FindString is set first so that SuchePersonID finds the represented
                            ' person's index in the list of the party that holds that person.
                            AlsRep = InWelcherPartei(.BezugZuPersonID).AlsListe(InWelcherPartei(.BezugZuPersonID).AlsListe.FindIndex(AddressOf Praedikate.SuchePersonID))
                            TempText2 = AllgemeineFunktionen.FormulierePerson(AlsRep.IDPerson, AnredeFormulierung.von, False)
                            ' The grammatical form follows the representative's Anrede. For legal
                            ' representatives Eheleute take the plural, Frau the feminine and all
                            ' others the masculine. For Bevollmächtigte, the form ending in -te
                            ' covers Frau, Eheleute and Firma.
                            If .Typ = PersonTyp.GesetzlicherVertreter Then
                                Select Case .Anrede
                                    Case PersonAnrede.Eheleute : TempText = "als gesetzliche Vertreter " & TempText2
                                    Case PersonAnrede.Frau : TempText = "als gesetzliche Vertreterin " & TempText2
                                    Case Else : TempText = "als gesetzlicher Vertreter " & TempText2
                                End Select
                            Else
                                Select Case .Anrede
                                    Case PersonAnrede.Frau, PersonAnrede.Eheleute, PersonAnrede.Firma : TempText = "als Bevollmächtigte " & TempText2
                                    Case Else : TempText = "als Bevollmächtigter " & TempText2
                                End Select
                            End If
                        Else
                            If .Typ = PersonTyp.GesetzlicherVertreter Then
                                Select Case .Anrede
                                    Case PersonAnrede.Eheleute : TempText = "als gesetzliche Vertreter der " & InWelcherPartei(.IDPerson).AlsText
                                    Case PersonAnrede.Frau : TempText = "als gesetzliche Vertreterin der " & InWelcherPartei(.IDPerson).AlsText
                                    Case Else : TempText = "als gesetzlicher Vertreter der " & InWelcherPartei(.IDPerson).AlsText
                                End Select
                            Else
                                Select Case .Anrede
                                    Case PersonAnrede.Frau, PersonAnrede.Eheleute, PersonAnrede.Firma : TempText = "als Bevollmächtigte der " & InWelcherPartei(.IDPerson).AlsText
                                    Case Else : TempText = "als Bevollmächtigter der " & InWelcherPartei(.IDPerson).AlsText
                                End Select
                            End If
                        End If
                    End If
                Case Else
                    ' Akkusativ switches FormulierePerson to its Empfaenger wording; the other
                    ' arguments are the same in both calls.
                    If Akkusativ Then
                        TempText = AllgemeineFunktionen.FormulierePerson(.IDPerson, AnredeFormulierung.Empfaenger, False, True)
                    Else
                        TempText = AllgemeineFunktionen.FormulierePerson(.IDPerson, AnredeFormulierung.Normal, False, True)
                    End If
            End Select
            ' Trimming first turns a trailing ", " into ",", which is then cut. Example: only
            ' Strasse gives "Strasse, ", then "Strasse," and finally "Strasse". The length check
            ' keeps Substring from failing on an empty result.
            Ausgabe = Trim(TempText)
            If Ausgabe.Length > 0 Then
                If Ausgabe.Substring(Ausgabe.Length - 1) = "," Then
                    Ausgabe = Ausgabe.Substring(0, Ausgabe.Length - 1)
                End If
            End If
        End With
        Return Ausgabe
    End Function
    ''' <summary>
    ''' Builds the multi-line postal address for the address field. It adds a salutation line, the
    ''' formulated name, an optional contact or office line and the street. Then come the address
    ''' addition and finally PLZ with Ort on the last line.
    ''' </summary>
    Function DruckFormAdresse(ByVal Adressat As CuFASDokumentVerfahrenPerson) As String
        Dim TempText As String = ""
        Dim TempText2 As String = ""
        With Adressat
            ' Lawyers get no salutation line; Firma gets none either, and any Anrede value outside
            ' the three listed adds nothing.
            If .Typ <> PersonTyp.Anwalt Then
                If .Anrede = PersonAnrede.Herr Then
                    TempText = "Herrn" & vbNewLine
                ElseIf .Anrede = PersonAnrede.Frau Then
                    TempText = "Frau" & vbNewLine
                ElseIf .Anrede = PersonAnrede.Eheleute Then
                    TempText = "Eheleute" & vbNewLine
                ElseIf .Anrede = PersonAnrede.Firma Then
                    ' NOP
                End If
            End If
            ' FormulierePerson with GarKeine supplies the name line; the salutation, if any, was
            ' already added above it.
            TempText &= AllgemeineFunktionen.FormulierePerson(Adressat.IDPerson, AnredeFormulierung.GarKeine) & vbNewLine
            ' Sondervariante für Firmen (Personen dahinter: "z.Hd.")
            If .Anrede = PersonAnrede.Firma Then
                ' The contact line for a Firma appears only when Name2 is set; a Vorname2 on its
                ' own is ignored.
                If .Name2 <> "" Then
                    If .Vorname2 <> "" Then TempText2 &= .Vorname2 & " "
                    TempText2 &= .Name2
                End If
                If TempText2 <> "" Then TempText &= Trim(TempText2) & vbNewLine
            End If
            ' Sondervariante für Anwälte
            If .Typ = PersonTyp.Anwalt Then
                ' Name2 is placed in front of everything built so far, so a lawyer's address
                ' starts with that line, followed by the name.
                If .Name2 <> "" Then TempText = Trim(.Name2) & vbNewLine & TempText
            End If
            If .Adresse.Strasse <> "" Then TempText &= Trim(.Adresse.Strasse) & vbNewLine
            If .Adresse.Adresszusatz <> "" Then TempText &= Trim(.Adresse.Adresszusatz) & vbNewLine
            ' PLZ and Ort share the last line, separated by a space, and Ort gets no line break.
            If .Adresse.PLZ <> "" Then TempText &= Trim(.Adresse.PLZ) & " "
            If .Adresse.Ort <> "" Then TempText &= Trim(.Adresse.Ort)
            ' The final Trim strips leading and trailing spaces, such as the one left after a PLZ
            ' when no Ort is set.
            TempText = Trim(TempText)
        End With
        Return TempText
    End Function
    ''' <summary>
    ''' Returns the letter salutation, ending in a comma. For Eheleute, Name2 is used for the wife
    ''' and Name for the husband. A Firma with Name2 gets the neutral Herr/Frau form addressed to
    ''' that contact, and without Name2 the generic form. Herr and any other Anrede fall through to
    ''' the masculine case.
    ''' </summary>
    Function DruckFormBriefanrede(ByVal Adressat As CuFASDokumentVerfahrenPerson) As String
        With Adressat
            Select Case .Anrede
                Case PersonAnrede.Frau
                    Return "Sehr geehrte Frau " & .Name & ","
                Case PersonAnrede.Eheleute
                    Return "Sehr geehrte Frau " & .Name2 & ", sehr geehrter Herr " & .Name & ","
                Case PersonAnrede.Firma
                    If .Name2 = "" Then
                        Return "Sehr geehrte Damen und Herren,"
                    Else
                        Return "Sehr geehrte/r Herr/Frau " & .Name2 & ","
                    End If
                Case Else
                    Return "Sehr geehrter Herr " & .Name & ","
            End Select
        End With
    End Function
    ''' <summary>
    ''' Builds the wording naming who made the application: the main persons of the Antragspartei
    ''' joined as a list. If any of them have representatives, ", gesetzlich vertreten von" follows
    ''' with the distinct representatives and a closing comma. Example: main persons A, B and C, two
    ''' of whom share representative V, give "A, B und C, gesetzlich vertreten von V,". Without main
    ''' persons the result is empty.
    ''' </summary>
    Function DruckFormAufAntragVon() As String
        Dim Zaehler As Integer
        Dim Hauptpersonen As New List(Of CuFASDokumentVerfahrenPerson)
        Dim EindeutigeVertreter As New List(Of CuFASDokumentVerfahrenPerson)
        Dim VertreterListe As New List(Of CuFASDokumentVerfahrenPerson)
        Dim Ausgabe As String = ""
        For Zaehler = 0 To CuFASVerfahren.Verfahren.Antragspartei.Count - 1
            If CuFASVerfahren.Verfahren.Antragspartei(Zaehler).Typ = PersonTyp.Hauptperson Then Hauptpersonen.Add(CuFASVerfahren.Verfahren.Antragspartei(Zaehler))
        Next
        ' Joining rule used for both lists: the first item stands alone, middle items get ", " and
        ' the last of two or more gets " und ", so two persons give "A und B".
        For Zaehler = 0 To Hauptpersonen.Count - 1
            If Zaehler = 0 Then
                Ausgabe = AllgemeineFunktionen.FormulierePerson(Hauptpersonen(Zaehler).IDPerson, AnredeFormulierung.vonOhneVon, False)
            ElseIf Zaehler < Hauptpersonen.Count - 1 Then
                Ausgabe = Ausgabe & ", " & AllgemeineFunktionen.FormulierePerson(Hauptpersonen(Zaehler).IDPerson, AnredeFormulierung.vonOhneVon, False)
            ElseIf Zaehler = Hauptpersonen.Count - 1 Then
                Ausgabe = Ausgabe & " und " & AllgemeineFunktionen.FormulierePerson(Hauptpersonen(Zaehler).IDPerson, AnredeFormulierung.vonOhneVon, False)
            End If
            ' Representatives are collected for each main person and may repeat when several main
            ' persons share one.
            VertreterListe.AddRange(AllgemeineFunktionen.ErmittleVertreter(Hauptpersonen(Zaehler).IDPerson))
        Next
        For Zaehler = 0 To VertreterListe.Count - 1
            ' Duplicates are removed by IDPerson. FindString is set to the candidate's ID before
            ' Exists checks the list built so far, so the first occurrence is kept in order.
            Praedikate.FindString = VertreterListe(Zaehler).IDPerson
            If Not EindeutigeVertreter.Exists(AddressOf Praedikate.SuchePersonID) Then EindeutigeVertreter.Add(VertreterListe(Zaehler))
        Next
        If EindeutigeVertreter.Count > 0 Then
            For Zaehler = 0 To EindeutigeVertreter.Count - 1
                If Zaehler = 0 Then
                    Ausgabe = Ausgabe & ", gesetzlich vertreten von " & AllgemeineFunktionen.FormulierePerson(EindeutigeVertreter(Zaehler).IDPerson, AnredeFormulierung.vonOhneVon, False)
                ElseIf Zaehler < EindeutigeVertreter.Count - 1 Then
                    Ausgabe = Ausgabe & ", " & AllgemeineFunktionen.FormulierePerson(EindeutigeVertreter(Zaehler).IDPerson, AnredeFormulierung.vonOhneVon, False)
                ElseIf Zaehler = EindeutigeVertreter.Count - 1 Then
                    Ausgabe = Ausgabe & " und " & AllgemeineFunktionen.FormulierePerson(EindeutigeVertreter(Zaehler).IDPerson, AnredeFormulierung.vonOhneVon, False)
                End If
            Next
            ' The closing comma appears only when representatives were listed.
            Ausgabe &= ","
        End If
        Return Ausgabe
    End Function
    ''' <summary>
    ''' Short party designation with surnames only, joined like DruckFormAufAntragVon and followed
    ''' by " (Antragspartei)" or, when Antragsgegner is True, " (Gegenpartei)". An empty party still
    ''' yields the suffix, including its leading space.
    ''' </summary>
    Function DruckFormAgegenB(Optional ByVal Antragsgegner As Boolean = False) As String
        Dim Zaehler As Integer
        Dim Hauptpersonen As New List(Of CuFASDokumentVerfahrenPerson)
        Dim TempText As String = ""
        Dim Ausgabe As String = ""
        Select Case Antragsgegner
            Case False
                For Zaehler = 0 To CuFASVerfahren.Verfahren.Antragspartei.Count - 1
                    If CuFASVerfahren.Verfahren.Antragspartei(Zaehler).Typ = PersonTyp.Hauptperson Then Hauptpersonen.Add(CuFASVerfahren.Verfahren.Antragspartei(Zaehler))
                Next
                For Zaehler = 0 To Hauptpersonen.Count - 1
                    TempText = Hauptpersonen(Zaehler).Name
                    ' Eheleute with different surnames show both as "Name/Name2"; if the two names
                    ' are equal the surname appears once.
                    If Hauptpersonen(Zaehler).Anrede = PersonAnrede.Eheleute And Hauptpersonen(Zaehler).Name2 <> Hauptpersonen(Zaehler).Name Then
                        TempText &= "/" & Hauptpersonen(Zaehler).Name2
                    End If
                    If Zaehler = 0 Then
                        Ausgabe = TempText
                    ElseIf Zaehler < Hauptpersonen.Count - 1 Then
                        Ausgabe = Ausgabe & ", " & TempText
                    ElseIf Zaehler = Hauptpersonen.Count - 1 Then
                        Ausgabe = Ausgabe & " und " & TempText
                    End If
                Next
                Ausgabe &= " (Antragspartei)"
            Case True
                Hauptpersonen.Clear()
                For Zaehler = 0 To CuFASVerfahren.Verfahren.Gegenpartei.Count - 1
                    If CuFASVerfahren.Verfahren.Gegenpartei(Zaehler).Typ = PersonTyp.Hauptperson Then Hauptpersonen.Add(CuFASVerfahren.Verfahren.Gegenpartei(Zaehler))
                Next
                For Zaehler = 0 To Hauptpersonen.Count - 1
                    TempText = Hauptpersonen(Zaehler).Name
                    If Hauptpersonen(Zaehler).Anrede = PersonAnrede.Eheleute And Hauptpersonen(Zaehler).Name2 <> Hauptpersonen(Zaehler).Name Then
                        TempText &= "/" & Hauptpersonen(Zaehler).Name2
                    End If
                    If Zaehler = 0 Then
                        Ausgabe &= TempText
                    ElseIf Zaehler < Hauptpersonen.Count - 1 Then
                        Ausgabe = Ausgabe & ", " & TempText
                    ElseIf Zaehler = Hauptpersonen.Count - 1 Then
                        Ausgabe = Ausgabe & " und " & TempText
                    End If
                Next
                Ausgabe &= " (Gegenpartei)"
        End Select
        Return Ausgabe
    End Function
    ''' <summary>
    ''' Returns the municipal office's, or with Gericht the court's, name and address on one
    ''' comma-separated line, prefixed with "Amtsgericht " for the court. The trailing comma is
    ''' removed as in DruckFormPersonalie, so a court with only a name gives "Amtsgericht Name".
    ''' With no court data at all, the result is "Amtsgericht" after trimming.
    ''' </summary>
    Function DruckFormAnschrift(Optional ByVal Gericht As Boolean = False) As String
        Dim TempText As String = ""
        Dim Ausgabe As String
        If Not Gericht Then
            With CuFASVerfahren.Amtsdaten.Kommune
                If .Name <> "" Then TempText = .Name & ", "
                If .Adresse.Strasse <> "" Then TempText &= .Adresse.Strasse & ", "
                If .Adresse.Adresszusatz <> "" Then TempText &= .Adresse.Adresszusatz & ", "
                If .Adresse.PLZ <> "" Then TempText &= .Adresse.PLZ & " "
                If .Adresse.Ort <> "" Then TempText &= .Adresse.Ort
            End With
        Else
            With CuFASVerfahren.Amtsdaten.Gericht
                TempText = "Amtsgericht "
                If .Name <> "" Then TempText &= .Name & ", "
                If .Adresse.Strasse <> "" Then TempText &= .Adresse.Strasse & ", "
                If .Adresse.Adresszusatz <> "" Then TempText &= .Adresse.Adresszusatz & ", "
                If .Adresse.PLZ <> "" Then TempText &= .Adresse.PLZ & " "
                If .Adresse.Ort <> "" Then TempText &= .Adresse.Ort
            End With
        End If
        Ausgabe = Trim(TempText)
        If Ausgabe.Length > 0 Then
            If Ausgabe.Substring(Ausgabe.Length - 1) = "," Then
                Ausgabe = Ausgabe.Substring(0, Ausgabe.Length - 1)
            End If
        End If
        Return Ausgabe
    End Function
    #End Region

    #Region "Fehlertexte"
    ''' <summary>
    ''' Selects which group of required fields KontrolleAufFehler checks; callers run it once per
    ''' group and pass the same list along.
    ''' </summary>
    Enum FehlerTest
        Amtsdaten
        VerfahrensNummern
        ProtoNummern
        Antragspartei
        Gegenpartei
        Antrag
        Adressfeld
        AufAntragVon
        AGegenB
        Termin
        Verhandlungsort
        VertretenePerson
        Protokoll
        Bankdaten
        Verfahrensende
        Gericht
        Kommune
    End Enum

    ''' <summary>
    ''' Adds one FehlerRueckgabe per missing required field to Fehlerliste and returns that same
    ''' list, so several checks can be chained. Fehlertext1 names the missing field and also serves
    ''' as the key: a message whose Fehlertext1 is already listed is not added again. Fehlertext2
    ''' tells the user where the field is entered. In several groups Variante 1 skips the secondary
    ''' fields.
    ''' </summary>
    Function KontrolleAufFehler(ByVal Fehlerliste As List(Of AllgemeineFunktionen.FehlerRueckgabe), ByVal ZuTesten As FehlerTest, Optional ByVal ElementID As String = "", Optional ByVal Variante As Integer = 0) As List(Of AllgemeineFunktionen.FehlerRueckgabe)
        Dim TempText As String = ""
        Dim PerTyp As Integer
        Select Case ZuTesten
            ' The first and last names are always checked. Variante 2 stops there, Variante 1 also
            ' checks the address but not the telephone, and any other value checks everything.
            Case FehlerTest.Amtsdaten ' Amtsdaten; Unterpunkt bei Fehlertext beschreiben; -> Beginn
                If CuFASVerfahren.Amtsdaten.Schiedsperson.Vorname = "" Then
                    Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                    Fehler.Fehlertext1 = "»Schiedsperson: Vorname(n)«"
                    Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                    ' The duplicate check repeated for every message below works like this:
                    ' FindString takes the new Fehlertext1, and SucheFehlertext is the Exists
                    ' predicate, so the string has to be set before Exists runs.
                    Praedikate.FindString = Fehler.Fehlertext1
                    If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                End If
                If CuFASVerfahren.Amtsdaten.Schiedsperson.Name = "" Then
                    Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                    Fehler.Fehlertext1 = "»Schiedsperson: Name«"
                    Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                    Praedikate.FindString = Fehler.Fehlertext1
                    If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                End If
                If Variante <> 2 Then
                    If CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Strasse = "" Then
                        Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                        Fehler.Fehlertext1 = "»Schiedsperson: Straße, Hausnr. (Postfach)«"
                        Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                        Praedikate.FindString = Fehler.Fehlertext1
                        If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                    End If
                    If CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.PLZ = "" Then
                        Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                        Fehler.Fehlertext1 = "»Schiedsperson: PLZ«"
                        Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                        Praedikate.FindString = Fehler.Fehlertext1
                        If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                    End If
                    If CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort = "" Then
                        Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                        Fehler.Fehlertext1 = "»Schiedsperson: Ort«"
                        Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                        Praedikate.FindString = Fehler.Fehlertext1
                        If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                    End If
                    If Variante <> 1 Then
                        If CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.Telefon = "" Then
                            Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                            Fehler.Fehlertext1 = "»Schiedsperson: Telefon«"
                            Fehler.Fehlertext2 = "ín den Programmeinstellungen, Seite »Amtsdaten«"
                            Praedikate.FindString = Fehler.Fehlertext1
                            If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                        End If
                    End If ' Variante 1: Telefon nicht prüfen
                End If ' Variante 2 = Hauptseite
            Case FehlerTest.VerfahrensNummern ' Hauptseite 1; Unterpunkt bei Fehlertext beschreiben; -> Beginn
                ' 1. „Geschaeftsnummer“ – wenn nicht vorhanden: 
                ' AAA. "Vorblattnummer" und "Protokollnummer"
                ' AAB. GN ergänzen 
                If CuFASVerfahren.Verfahren.Geschaeftsnummer = "" Then
                    ' A missing Geschäftsnummer is reported only when it cannot be derived; when
                    ' both other numbers are present it is composed instead.
                    If CuFASVerfahren.Verfahren.Vorblattnummer = "" Or CuFASVerfahren.Verfahren.Protokollnummer = "" Then
                        Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                        Fehler.Fehlertext1 = "»Geschäftsnummer«"
                        Fehler.Fehlertext2 = "im Hauptfenster, Seite »Verfahren«"
                        Praedikate.FindString = Fehler.Fehlertext1
                        If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                    Else
                        ' Side effect: the composed number is written into the case data and into
                        ' the main window's text box. Example: Vorblattnummer 12 and
                        ' Protokollnummer 34 give 12-34.
                        Dim TempString As String = CuFASVerfahren.Verfahren.Vorblattnummer & "-" & CuFASVerfahren.Verfahren.Protokollnummer
                        CuFASVerfahren.Verfahren.Geschaeftsnummer = TempString
                        Hauptfenster.HauptSeite1.txtGeschaeftsnummer.Text = TempString
                    End If
                End If
                ' 2. "Vorblattnummer"
                If Variante <> 1 Then
                    If CuFASVerfahren.Verfahren.Vorblattnummer = "" Then
                        Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                        Fehler.Fehlertext1 = "»Vorblattnummer«"
                        Fehler.Fehlertext2 = "im Hauptfenster, Seite »Verfahren«"
                        Praedikate.FindString = Fehler.Fehlertext1
                        If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                    End If
                End If
            ' Variante 1 checks only the Protokollnummer and skips the running Protokoll page.
            Case FehlerTest.ProtoNummern ' Hauptseite 2; Unterpunkt bei Fehlertext beschreiben; -> Beginn
                ' 3. "Protokollnummer"
                If CuFASVerfahren.Verfahren.Protokollnummer = "" Then
                    Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                    Fehler.Fehlertext1 = "»Protokollnummer«"
                    Fehler.Fehlertext2 = "im Hauptfenster, Seite »Verfahren«"
                    Praedikate.FindString = Fehler.Fehlertext1
                    If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                End If
                If Variante <> 1 Then
                    ' 16. "Lfd. Protokollseite"
                    If CuFASVerfahren.Verfahren.Protokollseite = "" Then
                        Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                        Fehler.Fehlertext1 = "»lfd. Protokollseite«"
                        Fehler.Fehlertext2 = "im Hauptfenster, Seite »Verfahren«"
                        Praedikate.FindString = Fehler.Fehlertext1
                        If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                    End If
                End If
            Case FehlerTest.Antragspartei, FehlerTest.Gegenpartei ' Hauptseite 3, Beteiligte; -> Beginn
                ' Persons are collected in the order Hauptperson, GesetzlicherVertreter, Anwalt,
                ' Bevollmaechtigter, so the messages for one party come in that order; persons of
                ' any other type are not checked.
                Dim TempParteiListe As New List(Of CuFASDokumentVerfahrenPerson)
                Dim Partei As New AllgemeineFunktionen.ParteiRueckgabe
                If ZuTesten = FehlerTest.Antragspartei Then
                    Partei.AlsListe = CuFASVerfahren.Verfahren.Antragspartei
                    Partei.AlsTyp = AllgemeineFunktionen.Partei.Antragspartei
                    Partei.AlsText = "Antragspartei"
                Else
                    Partei.AlsListe = CuFASVerfahren.Verfahren.Gegenpartei
                    Partei.AlsTyp = AllgemeineFunktionen.Partei.Gegenpartei
                    Partei.AlsText = "Gegenpartei"
                End If
                ' FindTyp changes on each pass, and the FindAll right after it uses that value.
                For PerTyp = 0 To 3
                    Select Case PerTyp
                        Case 0
                            Praedikate.FindTyp = PersonTyp.Hauptperson
                        Case 1
                            Praedikate.FindTyp = PersonTyp.GesetzlicherVertreter
                        Case 2
                            Praedikate.FindTyp = PersonTyp.Anwalt
                        Case 3
                            Praedikate.FindTyp = PersonTyp.Bevollmaechtigter
                    End Select
                    TempParteiListe.AddRange(Partei.AlsListe.FindAll(AddressOf Praedikate.SuchePersonenTyp))
                Next
                For Zaehler As Integer = 0 To TempParteiListe.Count - 1
                    With TempParteiListe.Item(Zaehler)
                        ' Lawyers who are not marked Bevollmaechtigt are skipped; every other
                        ' collected person needs names and a full address.
                        If Not (.Typ = PersonTyp.Anwalt And (.Bevollmaechtigt = False)) Then
                            ' 4. "Antragspartei": "Vorname" - formuliert
                            If .Vorname = "" And .Anrede <> PersonAnrede.Firma Then
                                Select Case .Anrede
                                    Case PersonAnrede.Herr, PersonAnrede.Frau : TempText = "Vorname(n)"
                                    Case PersonAnrede.Eheleute : TempText = "Vorname(n) Ehemann"
                                End Select
                                Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                                ' The message combines the party text, the person type, the
                                ' person's Tag and the field, so the same field of persons with
                                ' different Tag values gives distinct keys and both messages are
                                ' kept.
                                Fehler.Fehlertext1 = "»" & Partei.AlsText & ": " & FormulierePersonenTypen(.Typ, PersonAnrede.Herr, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": " & TempText & "«"
                                Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & Partei.AlsText & "«"
                                Praedikate.FindString = Fehler.Fehlertext1
                                If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                            End If
                            ' 5. "Antragspartei": "Vorname2(ehefrau)" - Zwingend für Eheleute, sonst leer
                            If .Vorname2 = "" And .Anrede = PersonAnrede.Eheleute Then
                                Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                                Fehler.Fehlertext1 = "»" & Partei.AlsText & ": " & FormulierePersonenTypen(.Typ, PersonAnrede.Herr, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": Vorname(n) Ehefrau«"
                                Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & Partei.AlsText & "«"
                                Praedikate.FindString = Fehler.Fehlertext1
                                If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                            End If
                            '6. "Antragspartei": "Name"
                            If .Name = "" Then
                                Select Case .Anrede
                                    Case PersonAnrede.Herr, PersonAnrede.Frau : TempText = "Name"
                                    Case PersonAnrede.Eheleute : TempText = "Name Ehemann"
                                    Case PersonAnrede.Firma : TempText = "Name der Firma/Organisation"
                                End Select
                                Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                                Fehler.Fehlertext1 = "»" & Partei.AlsText & ": " & FormulierePersonenTypen(.Typ, PersonAnrede.Herr, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": " & TempText & "«"
                                Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & Partei.AlsText & "«"
                                Praedikate.FindString = Fehler.Fehlertext1
                                If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                            End If
                            '7. "Antragspartei": "Adresse" - "Straße"
                            If .Adresse.Strasse = "" Then
                                Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                                Fehler.Fehlertext1 = "»" & Partei.AlsText & ": " & FormulierePersonenTypen(.Typ, PersonAnrede.Herr, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": Straße, Hausnummer«"
                                Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & Partei.AlsText & "«"
                                Praedikate.FindString = Fehler.Fehlertext1
                                If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                            End If
                            '8. "Antragspartei": "Adresse" - "PLZ"
                            If .Adresse.PLZ = "" Then
                                Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                                Fehler.Fehlertext1 = "»" & Partei.AlsText & ": " & FormulierePersonenTypen(.Typ, PersonAnrede.Herr, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": PLZ«"
                                Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & Partei.AlsText & "«"
                                Praedikate.FindString = Fehler.Fehlertext1
                                If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                            End If
                            '9. "Antragspartei": "Adresse" - "Ort"
                            If .Adresse.Ort = "" Then
                                Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                                Fehler.Fehlertext1 = "»" & Partei.AlsText & ": " & FormulierePersonenTypen(.Typ, PersonAnrede.Herr, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": Ort«"
                                Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & Partei.AlsText & "«"
                                Praedikate.FindString = Fehler.Fehlertext1
                                If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                            End If
                        End If
                    End With
                Next
            ' Klagegrund is always required; Variante 1 leaves out the Antrag text.
            Case FehlerTest.Antrag ' Hauptseite 4, Antrag; Unterpunkt bei Fehlertext beschreiben; -> Beginn
                '14. "Antrag": "Klagegrund/-gründe"
                If CuFASVerfahren.Verfahren.Antrag.Klagegrund = "" Then
                    Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                    Fehler.Fehlertext1 = "»Klagegrund/-gründe«"
                    Fehler.Fehlertext2 = "im Hauptfenster, Seite »Antrag«"
                    Praedikate.FindString = Fehler.Fehlertext1
                    If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                End If
                '15. "Antrag": "Ich erhebe folgenden Anspruch und beantrage"
                If Variante <> 1 Then
                    If CuFASVerfahren.Verfahren.Antrag.Text = "" Then
                        Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                        Fehler.Fehlertext1 = "»Ich erhebe folgenden Anspruch und beantrage« (Antragstext)"
                        Fehler.Fehlertext2 = "im Hauptfenster, Seite »Antrag«"
                        Praedikate.FindString = Fehler.Fehlertext1
                        If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                    End If
                End If
            Case FehlerTest.Adressfeld ' Adressfeld; Unterpunkt bei Fehlertext beschreiben; -> Beginn
                ' Without an ElementID nothing is checked. Otherwise the person is looked up by ID
                ' and checked like a party member, but the label uses the person's own Anrede and
                ' party.
                If ElementID <> "" Then
                    With AllgemeineFunktionen.ErmittlePerson(ElementID)
                        '10. "Adressfeld": "Vorname"
                        If .Vorname = "" And .Anrede <> PersonAnrede.Firma Then
                            Select Case .Anrede
                                Case PersonAnrede.Herr, PersonAnrede.Frau : TempText = "Vorname(n)"
                                Case PersonAnrede.Eheleute : TempText = "Vorname(n) Ehemann"
                            End Select
                            Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                            Fehler.Fehlertext1 = "»" & AllgemeineFunktionen.InWelcherPartei(.IDPerson).AlsText & ": " & FormulierePersonenTypen(.Typ, .Anrede, AllgemeineFunktionen.InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": " & TempText & "«"
                            Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & AllgemeineFunktionen.InWelcherPartei(.IDPerson).AlsText & "«"
                            Praedikate.FindString = Fehler.Fehlertext1
                            If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                        End If
                        '11. "Adressfeld": "Vorname2(ehefrau)"
                        If .Vorname2 = "" And .Anrede = PersonAnrede.Eheleute Then
                            Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                            Fehler.Fehlertext1 = "»" & InWelcherPartei(.IDPerson).AlsText & ": " & FormulierePersonenTypen(.Typ, .Anrede, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": Vorname(n) Ehefrau«"
                            Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & InWelcherPartei(.IDPerson).AlsText & "«"
                            Praedikate.FindString = Fehler.Fehlertext1
                            If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                        End If
                        '12. "Adressfeld": "Name"
                        If .Name = "" Then
                            Select Case .Anrede
                                Case PersonAnrede.Herr, PersonAnrede.Frau : TempText = "Name"
                                Case PersonAnrede.Eheleute : TempText = "Name Ehemann"
                                Case PersonAnrede.Firma : TempText = "Name der Firma/Organisation"
                            End Select
                            Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                            Fehler.Fehlertext1 = "»" & InWelcherPartei(.IDPerson).AlsText & ": " & FormulierePersonenTypen(.Typ, .Anrede, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": " & TempText & "«"
                            Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & InWelcherPartei(.IDPerson).AlsText & "«"
                            Praedikate.FindString = Fehler.Fehlertext1
                            If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                        End If
                        '13. "Adressfeld": "Adresse" - "Straße"
                        If .Adresse.Strasse = "" Then
                            Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                            Fehler.Fehlertext1 = "»" & AllgemeineFunktionen.InWelcherPartei(.IDPerson).AlsText & ": " & AllgemeineFunktionen.FormulierePersonenTypen(.Typ, .Anrede, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": Straße, Hausnummer«"
                            Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & AllgemeineFunktionen.InWelcherPartei(.IDPerson).AlsText & "«"
                            Praedikate.FindString = Fehler.Fehlertext1
                            If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                        End If
                        '14. "Adressfeld": "Adresse" - "PLZ"
                        If .Adresse.PLZ = "" Then
                            Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                            Fehler.Fehlertext1 = "»" & AllgemeineFunktionen.InWelcherPartei(.IDPerson).AlsText & ": " & AllgemeineFunktionen.FormulierePersonenTypen(.Typ, .Anrede, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": PLZ«"
                            Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & AllgemeineFunktionen.InWelcherPartei(.IDPerson).AlsText & "«"
                            Praedikate.FindString = Fehler.Fehlertext1
                            If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                        End If
                        '14. "Adressfeld": "Adresse" - "Ort"
                        If .Adresse.Ort = "" Then
                            Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                            Fehler.Fehlertext1 = "»" & AllgemeineFunktionen.InWelcherPartei(.IDPerson).AlsText & ": " & AllgemeineFunktionen.FormulierePersonenTypen(.Typ, .Anrede, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": Ort«"
                            Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & AllgemeineFunktionen.InWelcherPartei(.IDPerson).AlsText & "«"
                            Praedikate.FindString = Fehler.Fehlertext1
                            If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                        End If
                    End With
                End If
            ' Only the Hauptperson and GesetzlicherVertreter entries of the Antragspartei are
            ' checked here, and only their names, not their addresses.
            Case FehlerTest.AufAntragVon ' "auf Antrag von", Hauptperson bzw. gesetzl. Vertreter
                Dim Personen As New List(Of CuFASDokumentVerfahrenPerson)
                Dim PerFind As Integer
                For PerFind = 0 To 1
                    Select Case PerFind
                        Case 0
                            Praedikate.FindTyp = PersonTyp.Hauptperson
                        Case 1
                            Praedikate.FindTyp = PersonTyp.GesetzlicherVertreter
                    End Select
                    Personen.AddRange(AllgemeineFunktionen.CuFASVerfahren.Verfahren.Antragspartei.FindAll(AddressOf Praedikate.SuchePersonenTyp))
                Next
                For Zaehler As Integer = 0 To Personen.Count - 1
                    With Personen.Item(Zaehler)
                        ' 4. "Antragspartei": "Vorname" - formuliert
                        If .Vorname = "" And .Anrede <> PersonAnrede.Firma Then
                            Select Case .Anrede
                                Case PersonAnrede.Herr, PersonAnrede.Frau : TempText = "Vorname(n)"
                                Case PersonAnrede.Eheleute : TempText = "Vorname(n) Ehemann"
                            End Select
                            Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                            Fehler.Fehlertext1 = "»Antragspartei: " & FormulierePersonenTypen(.Typ, .Anrede, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": " & TempText & "«"
                            Fehler.Fehlertext2 = "im Hauptfenster, Seite »Antragspartei«"
                            Praedikate.FindString = Fehler.Fehlertext1
                            If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                        End If
                        ' 5. "Antragspartei": "Vorname2(ehefrau)" - Zwingend für Eheleute, sonst leer
                        If .Vorname2 = "" And .Anrede = PersonAnrede.Eheleute Then
                            Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                            Fehler.Fehlertext1 = "»Antragspartei: " & FormulierePersonenTypen(.Typ, .Anrede, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": Vorname(n) Ehefrau«"
                            Fehler.Fehlertext2 = "im Hauptfenster, Seite »Antragspartei«"
                            Praedikate.FindString = Fehler.Fehlertext1
                            If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                        End If
                        '6. "Antragspartei": "Name"
                        If .Name = "" Then
                            Select Case .Anrede
                                Case PersonAnrede.Herr, PersonAnrede.Frau : TempText = "Name"
                                Case PersonAnrede.Eheleute : TempText = "Name Ehemann"
                                Case PersonAnrede.Firma : TempText = "Name der Firma/Organisation"
                            End Select
                            Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                            Fehler.Fehlertext1 = "»Antragspartei: " & FormulierePersonenTypen(.Typ, .Anrede, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": " & TempText & "«"
                            Fehler.Fehlertext2 = "im Hauptfenster, Seite »Antragspartei«"
                            Praedikate.FindString = Fehler.Fehlertext1
                            If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                        End If
                    End With
                Next
            ' Only the surnames of main persons of both parties are checked, matching
            ' DruckFormAgegenB, which prints only those; the single FindTyp setting serves both
            ' FindAll calls.
            Case FehlerTest.AGegenB ' A gegen B; -> Beginn
                Dim Personen As New List(Of CuFASDokumentVerfahrenPerson)
                Praedikate.FindTyp = PersonTyp.Hauptperson
                Personen.AddRange(AllgemeineFunktionen.CuFASVerfahren.Verfahren.Antragspartei.FindAll(AddressOf Praedikate.SuchePersonenTyp))
                Personen.AddRange(AllgemeineFunktionen.CuFASVerfahren.Verfahren.Gegenpartei.FindAll(AddressOf Praedikate.SuchePersonenTyp))
                For Zaehler As Integer = 0 To Personen.Count - 1
                    With Personen.Item(Zaehler)
                        '6. "Antragspartei" bzw. "Gegenpartei": "Name"
                        If .Name = "" Then
                            Select Case .Anrede
                                Case PersonAnrede.Herr, PersonAnrede.Frau : TempText = "Name"
                                Case PersonAnrede.Eheleute : TempText = "Name Ehemann"
                                Case PersonAnrede.Firma : TempText = "Name der Firma/Organisation"
                            End Select
                            Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                            Fehler.Fehlertext1 = "»" & InWelcherPartei(.IDPerson).AlsText & ": " & FormulierePersonenTypen(.Typ, .Anrede, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": " & TempText & "«"
                            Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & InWelcherPartei(.IDPerson).AlsText & "«"
                            Praedikate.FindString = Fehler.Fehlertext1
                            If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                        End If
                    End With
                Next
            Case FehlerTest.Termin ' Termin, -> Beginn
                ' An empty Termine list is the only failing case here; the addresses of existing
                ' appointments are checked under Verhandlungsort.
                If CuFASVerfahren.Verfahren.Termine.Count = 0 Then
                    Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                    Fehler.Fehlertext1 = "»Verhandlungstermin«"
                    Fehler.Fehlertext2 = "im Hauptfenster, Seite »Termine«"
                    Praedikate.FindString = Fehler.Fehlertext1
                    If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                End If
            Case FehlerTest.Verhandlungsort
                Dim AdresseTest As Adresse = Nothing
                Dim FehlerText As String = ""
                Dim FehlerText2 As String = ""
                Dim AktuellerTermin As CuFASDokumentVerfahrenTermine
                ' The appointment is looked up by ElementID through SucheTerminID, with FindString
                ' set first.
                Praedikate.FindString = ElementID
                AktuellerTermin = CuFASVerfahren.Verfahren.Termine.Find(AddressOf Praedikate.SucheTerminID)
                ' Year 1 is the year of a default DateTime, so any other year means a postponed
                ' date was entered. In that case the postponed appointment's own alternative
                ' address is checked; otherwise the appointment's address is checked.
                If AktuellerTermin.VerschobenerTermin.DatumUhrzeit.Year <> 1 Then
                    ' An address counts as given once any one of its fields is filled; a wholly
                    ' empty address is not checked at all.
                    If AktuellerTermin.VerschobenerTermin.Adresse.Name <> "" _
                        Or AktuellerTermin.VerschobenerTermin.Adresse.Strasse <> "" _
                        Or AktuellerTermin.VerschobenerTermin.Adresse.Adresszusatz <> "" _
                        Or AktuellerTermin.VerschobenerTermin.Adresse.PLZ <> "" _
                        Or AktuellerTermin.VerschobenerTermin.Adresse.Ort <> "" Then
                        ' AdresseTest refers to the chosen address; it stays Nothing while no
                        ' candidate address has content.
                        AdresseTest = AktuellerTermin.VerschobenerTermin.Adresse
                        ' The label is left open and is completed further down with the field name
                        ' and the closing mark.
                        FehlerText = "»" & AktuellerTermin.Tag & ". Termin (verschoben), alternativer Verhandlungsort: "
                        FehlerText2 = "im Hauptfenster, Seite »Termine«"
                    End If
                Else
                    If AktuellerTermin.Adresse.Name <> "" _
                        Or AktuellerTermin.Adresse.Strasse <> "" _
                        Or AktuellerTermin.Adresse.Adresszusatz <> "" _
                        Or AktuellerTermin.Adresse.PLZ <> "" _
                        Or AktuellerTermin.Adresse.Ort <> "" Then
                        AdresseTest = AktuellerTermin.Adresse
                        FehlerText = "»" & AktuellerTermin.Tag & ". Termin, alternativer Verhandlungsort: "
                        FehlerText2 = "im Hauptfenster, Seite »Termine«"
                    End If
                End If
                ' Only when the appointment has no address of its own is the general alternative
                ' location from Amtsdaten checked, with a label pointing to the program settings.
                If AdresseTest Is Nothing Then
                    If CuFASVerfahren.Amtsdaten.Verhandlungsort.Name <> "" _
                        Or CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Strasse <> "" _
                        Or CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Adresszusatz <> "" _
                        Or CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.PLZ <> "" _
                        Or CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Ort <> "" Then
                        AdresseTest = CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse
                        FehlerText = "»Alternativer Verhandlungsort: "
                        FehlerText2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                    End If
                End If
                ' Once an address is partly filled, Straße, PLZ and Ort are each required.
                ' Example: a postponed appointment with Tag 3 and only an Ort yields messages for
                ' Straße and PLZ labelled "3. Termin (verschoben)".
                If Not AdresseTest Is Nothing Then
                    With AdresseTest
                        ' "Straße"
                        If .Strasse = "" Then
                            Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                            Fehler.Fehlertext1 = FehlerText & "Straße, Hausnummer«"
                            Fehler.Fehlertext2 = FehlerText2
                            Praedikate.FindString = Fehler.Fehlertext1
                            If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                        End If
                        ' "PLZ"
                        If .PLZ = "" Then
                            Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                            Fehler.Fehlertext1 = FehlerText & "PLZ«"
                            Fehler.Fehlertext2 = FehlerText2
                            Praedikate.FindString = Fehler.Fehlertext1
                            If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                        End If
                        ' "Ort"
                        If .Ort = "" Then
                            Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                            Fehler.Fehlertext1 = FehlerText & "Ort«"
                            Fehler.Fehlertext2 = FehlerText2
                            Praedikate.FindString = Fehler.Fehlertext1
                            If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                        End If
                    End With
                End If
            Case FehlerTest.VertretenePerson
                With AllgemeineFunktionen.ErmittlePerson(ElementID)
                    ' Only representatives are checked: legal representatives, Bevollmaechtigte,
                    ' and lawyers marked Bevollmaechtigt, and only when they point to a
                    ' represented person. Their names are required; the address is not checked in
                    ' this group.
                    If .Typ = PersonTyp.GesetzlicherVertreter Or .Typ = PersonTyp.Bevollmaechtigter Or (.Typ = PersonTyp.Anwalt And .Bevollmaechtigt = True) Then
                        If .BezugZuPersonID <> "" Then
                            ' 4. "Antragspartei": "Vorname" - formuliert
                            If .Vorname = "" And .Anrede <> PersonAnrede.Firma Then
                                Select Case .Anrede
                                    Case PersonAnrede.Herr, PersonAnrede.Frau : TempText = "Vorname(n)"
                                    Case PersonAnrede.Eheleute : TempText = "Vorname(n) Ehemann"
                                End Select
                                Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                                Fehler.Fehlertext1 = "»" & AllgemeineFunktionen.InWelcherPartei(.IDPerson).AlsText & ": " & FormulierePersonenTypen(.Typ, .Anrede, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": " & TempText & "«"
                                Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & AllgemeineFunktionen.InWelcherPartei(.IDPerson).AlsText & "«"
                                Praedikate.FindString = Fehler.Fehlertext1
                                If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                            End If
                            ' 5. "Antragspartei": "Vorname2(ehefrau)" - Zwingend für Eheleute, sonst leer
                            If .Vorname2 = "" And .Anrede = PersonAnrede.Eheleute Then
                                Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                                Fehler.Fehlertext1 = "»" & AllgemeineFunktionen.InWelcherPartei(.IDPerson).AlsText & ": " & FormulierePersonenTypen(.Typ, .Anrede, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": Vorname(n) Ehefrau«"
                                Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & AllgemeineFunktionen.InWelcherPartei(.IDPerson).AlsText & "«"
                                Praedikate.FindString = Fehler.Fehlertext1
                                If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                            End If
                            '6. "Antragspartei": "Name"
                            If .Name = "" Then
                                Select Case .Anrede
                                    Case PersonAnrede.Herr, PersonAnrede.Frau : TempText = "Name"
                                    Case PersonAnrede.Eheleute : TempText = "Name Ehemann"
                                    Case PersonAnrede.Firma : TempText = "Name der Firma/Organisation"
                                End Select
                                Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                                Fehler.Fehlertext1 = "»" & AllgemeineFunktionen.InWelcherPartei(.IDPerson).AlsText & ": " & FormulierePersonenTypen(.Typ, .Anrede, InWelcherPartei(.IDPerson).AlsTyp, , True) & " " & .Tag & ": " & TempText & "«"
                                Fehler.Fehlertext2 = "im Hauptfenster, Seite »" & AllgemeineFunktionen.InWelcherPartei(.IDPerson).AlsText & "«"
                                Praedikate.FindString = Fehler.Fehlertext1
                                If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                            End If
                        End If
                    End If
                End With
            Case FehlerTest.Protokoll
                If CuFASVerfahren.Verfahren.Protokoll.Text = "" Then
                    Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                    Fehler.Fehlertext1 = "»Verhandlungsverlauf / Protokoll« (Protokolltext)"
                    Fehler.Fehlertext2 = "im Hauptfenster, Seite »Protokoll«"
                    Praedikate.FindString = Fehler.Fehlertext1
                    If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                End If
            Case FehlerTest.Bankdaten
                ' With neither Konto nor IBAN, an IBAN is asked for. With a Konto but no IBAN, the
                ' Bank name and BLZ have to be filled. As soon as an IBAN is present, nothing is
                ' reported.
                If CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.Konto = "" And CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.IBAN = "" Then
                    Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                    Fehler.Fehlertext1 = "»IBAN«"
                    Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                    Praedikate.FindString = Fehler.Fehlertext1
                    If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                ElseIf CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.Konto <> "" And CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.IBAN = "" Then
                    If CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.Bank = "" Then
                        Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                        Fehler.Fehlertext1 = "»Geldinstitut«"
                        Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                        Praedikate.FindString = Fehler.Fehlertext1
                        If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                    End If
                    If CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.BLZ = "" Then
                        Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                        Fehler.Fehlertext1 = "»Bankleitzahl«"
                        Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                        Praedikate.FindString = Fehler.Fehlertext1
                        If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                    End If
                ElseIf CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.Konto = "" And CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.IBAN = "" And CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.BIC = "" And CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.BLZ <> "" Then
                    Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                    Fehler.Fehlertext1 = "»Kontonummer«"
                    Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                    Praedikate.FindString = Fehler.Fehlertext1
                    If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                ElseIf CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.Konto = "" And CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.IBAN = "" And CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.BIC <> "" And CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.BLZ = "" Then
                    Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                    Fehler.Fehlertext1 = "»IBAN«"
                    Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                    Praedikate.FindString = Fehler.Fehlertext1
                    If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                End If
            Case FehlerTest.Verfahrensende
                ' Year 1 again marks a DateTime that was never set, so the end of the proceedings
                ' counts as missing.
                If CuFASVerfahren.Verfahren.DatumVerfahrensende.Year = 1 Then
                    Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                    Fehler.Fehlertext1 = "»Verfahren beendet«"
                    Fehler.Fehlertext2 = "im Hauptfenster, Seite »Verfahren«"
                    Praedikate.FindString = Fehler.Fehlertext1
                    If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                End If
            Case FehlerTest.Gericht ' Gericht & Verhandlungsort; -> Beginn
                '17. "Zuständiges Amtsgericht": "Name"
                If CuFASVerfahren.Amtsdaten.Gericht.Name = "" Then
                    Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                    Fehler.Fehlertext1 = "»Zuständiges Amtsgericht: Name«"
                    Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                    Praedikate.FindString = Fehler.Fehlertext1
                    If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                End If
                '18. "Zuständiges Amtsgericht": "Adresse" - "Straße"
                If Variante <> 1 Then
                    If CuFASVerfahren.Amtsdaten.Gericht.Adresse.Strasse = "" Then
                        Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                        Fehler.Fehlertext1 = "»Zuständiges Amtsgericht: Straße, Hausnr. (Postfach)«"
                        Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                        Praedikate.FindString = Fehler.Fehlertext1
                        If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                    End If
                    '19. "Zuständiges Amtsgericht": "Adresse" - "PLZ"
                    If CuFASVerfahren.Amtsdaten.Gericht.Adresse.PLZ = "" Then
                        Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                        Fehler.Fehlertext1 = "»Zuständiges Amtsgericht: PLZ«"
                        Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                        Praedikate.FindString = Fehler.Fehlertext1
                        If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                    End If
                    '20. "Zuständiges Amtsgericht": "Adresse" - "Ort"
                    If CuFASVerfahren.Amtsdaten.Gericht.Adresse.Ort = "" Then
                        Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                        Fehler.Fehlertext1 = "»Zuständiges Amtsgericht: Ort«"
                        Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                        Praedikate.FindString = Fehler.Fehlertext1
                        If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                    End If
                End If ' Variante
            Case FehlerTest.Kommune
                '21. "Stadt-/Gemeindeverwaltung": "Name"
                If CuFASVerfahren.Amtsdaten.Kommune.Name = "" Then
                    Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                    Fehler.Fehlertext1 = "»Stadt-/Gemeindeverwaltung: Name«"
                    Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                    Praedikate.FindString = Fehler.Fehlertext1
                    If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                End If
                '22. "Stadt-/Gemeindeverwaltung": "Adresse" - "Straße"
                If Variante <> 1 Then
                    If CuFASVerfahren.Amtsdaten.Kommune.Adresse.Strasse = "" Then
                        Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                        Fehler.Fehlertext1 = "»Stadt-/Gemeindeverwaltung: Straße, Hausnr. (Postfach)«"
                        Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                        Praedikate.FindString = Fehler.Fehlertext1
                        If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                    End If
                    ' 23. "Stadt-/Gemeindeverwaltung": "Adresse" - "PLZ"
                    If CuFASVerfahren.Amtsdaten.Kommune.Adresse.PLZ = "" Then
                        Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                        Fehler.Fehlertext1 = "»Stadt-/Gemeindeverwaltung: PLZ«"
                        Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                        Praedikate.FindString = Fehler.Fehlertext1
                        If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                    End If
                    '24. "Stadt-/Gemeindeverwaltung": "Adresse" - "Ort"
                    If CuFASVerfahren.Amtsdaten.Kommune.Adresse.Ort = "" Then
                        Dim Fehler As New AllgemeineFunktionen.FehlerRueckgabe
                        Fehler.Fehlertext1 = "»Stadt-/Gemeindeverwaltung: Ort«"
                        Fehler.Fehlertext2 = "in den Programmeinstellungen, Seite »Amtsdaten«"
                        Praedikate.FindString = Fehler.Fehlertext1
                        If Not Fehlerliste.Exists(AddressOf Praedikate.SucheFehlertext) Then Fehlerliste.Add(Fehler)
                    End If
                End If ' Variante
        End Select ' Ende Select Pruefe
        ' The list passed in is returned after the additions, not a copy, so the caller's variable
        ' already holds all messages.
        Return Fehlerliste
    End Function
    #End Region

End Module
