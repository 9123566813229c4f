' Enums of the case file. Values are written by member name; member 0 is the value of a field
' that was never set, so it is the neutral one.

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Public Enum PersonTyp
    Hauptperson = 0
    GesetzlicherVertreter = 1
    Beistand = 2
    Bevollmaechtigter = 3
    Anwalt = 4
    Dolmetscher = 5
    Zeuge = 6
    Sachverstaendiger = 7
End Enum

''' <summary>
''' The numbers are stored in the registry (Amtsdaten\SchiedspersonAnrede, 0 to 4).
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Public Enum PersonAnrede
    Herr = 0
    Frau = 1
    Eheleute = 2
    Firma = 3
    Neutral = 4
End Enum

''' <summary>
''' The numbers are stored in the registry (Amtsdaten\VerhandlungsortRaum).
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Public Enum CuFASDokumentAmtsdatenVerhandlungsortRaum
    Wohnung = 0
    Amtsraum = 1
    Büro = 2
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Public Enum CuFASDokumentVerfahrenRechtsform
    Zivilrecht = 0
    Strafrecht = 1
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Public Enum CuFASDokumentVerfahrenProtokollErgebnis
    Kein = 0
    Vergleich = 1
    Erfolglos = 2
    ErneuterAufrufFestgelegt = 3
End Enum

''' <summary>
''' Keiner is the neutral value for a case that did not fail, so it is not counted as one of the
''' named reasons.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Public Enum CuFASDokumentVerfahrenProtokollErfolglosGrund
    Keiner = 0
    ZivilNichtDurchgefuehrt = 1
    ZivilStrafErschienen = 2
End Enum

''' <summary>
''' Vorschuss is an advance; Zahlung is any other payment (later payment or refund).
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Public Enum CuFASDokumentVerfahrenFinanzenZahlungZahlungTyp
    Vorschuss = 0
    Zahlung = 1
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Public Enum CuFASDokumentVerfahrenFinanzenOrdnungsgeldGrund
    NichtErschienen = 0
    VorzeitigVerlassen = 1
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Public Enum CuFASDokumentFormulardruckProtokollTyp
    Urschrift = 0
    Abschrift = 1
    Ausfertigung = 2
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Public Enum CuFASDokumentFormulardruckKostenrechnungRechnungTyp
    Urschrift = 0
    AbschriftSchuldner = 1
    AbschriftGemeinde = 2
End Enum

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Public Enum CuFASDokumentFormulardruckBescheidOrdnungsgeldBescheidTyp
    Urschrift = 0
End Enum

''' <summary>
''' No reason is named anywhere yet; Keiner is the value written while none is set.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Public Enum CuFASDokumentFormulardruckBescheidOrdnungsgeldGrundBeitreibung
    Keiner = 0
End Enum
