'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=false)>  _
Public Class CuFASTextbausteine
    
    ''' <summary>
    ''' Written as the xsi:noNamespaceSchemaLocation attribute of the root element, because the
    ''' attribute sits in the XML Schema instance namespace. The initializer gives every new
    ''' instance the Textbausteine schema location, so saved files carry that hint unless a caller
    ''' sets the field to Nothing. Loading a file that has the attribute replaces the value with the
    ''' file's text.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Namespace:="http://www.w3.org/2001/XMLSchema-instance")>  _
    Public noNamespaceSchemaLocation As String = "http://www.verfahrensschema.example/res/CuFAS_Textbausteine.xsd"
    
    ''' <summary>
    ''' Starts as an empty list rather than Nothing, so callers can add entries at once, and a new
    ''' object serializes as a bare root element with no Baustein children.
    ''' </summary>
    Private bausteinField As System.Collections.Generic.List(Of CuFASTextbausteineBaustein) = New System.Collections.Generic.List(Of CuFASTextbausteineBaustein)
    
    Private erstelltField As String
    
    ''' <summary>
    ''' XmlElement on a list makes each entry its own Baustein element directly under the root, with
    ''' no wrapper element around them. With zero entries nothing is written for this property.
    ''' Changing the element name string would make XmlSerializer ignore the Baustein elements of
    ''' existing files on load, because unknown elements are skipped rather than reported as errors.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Baustein")>  _
    Public Property Baustein() As System.Collections.Generic.List(Of CuFASTextbausteineBaustein)
        Get
            Return Me.bausteinField
        End Get
        Set
            Me.bausteinField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Kept as a string, not a Date, so the serializer neither formats nor parses it and the stored
    ''' text round-trips unchanged. While the field is Nothing the attribute is left out.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Erstellt() As String
        Get
            Return Me.erstelltField
        End Get
        Set
            Me.erstelltField = value
        End Set
    End Property
    
End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
    System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=false)>  _
Public Class CuFASDokument
    
    ''' <summary>
    ''' Works the same way as on the Textbausteine root: written as xsi:noNamespaceSchemaLocation on
    ''' the CuFASDokument root element, here defaulting to the Verfahren schema location.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(Namespace:="http://www.w3.org/2001/XMLSchema-instance")>  _
    Public noNamespaceSchemaLocation As String = "http://www.verfahrensschema.example/res/CuFAS_Verfahren.xsd"
    
    ''' <summary>
    ''' Amtsdaten, Verfahren and Formulardruck are created up front, so code can reach nested
    ''' members such as Amtsdaten.Schiedsperson without null checks, and a new document writes all
    ''' three child elements even when they are empty. If a loaded file lacks one of them, its
    ''' setter is never called and the default instance created here is kept.
    ''' </summary>
    Private amtsdatenField As CuFASDokumentAmtsdaten = New CuFASDokumentAmtsdaten
    
    Private verfahrenField As CuFASDokumentVerfahren = New CuFASDokumentVerfahren
    
    Private formulardruckField As CuFASDokumentFormulardruck = New CuFASDokumentFormulardruck
    
    ''' <summary>
    ''' Erstellt and ZuletztBearbeitet are stored as strings, so any date format is set by whoever
    ''' assigns them. While Nothing, their attributes are omitted.
    ''' </summary>
    Private erstelltField As String
    
    Private zuletztBearbeitetField As String
    
    Private versionField As Long
    
    ''' <summary>
    ''' Properties without an XML attribute become child elements named after the property.
    ''' XmlSerializer writes them in declaration order: Amtsdaten, then Verfahren, then
    ''' Formulardruck.
    ''' </summary>
    Public Property Amtsdaten() As CuFASDokumentAmtsdaten
        Get
            Return Me.amtsdatenField
        End Get
        Set
            Me.amtsdatenField = value
        End Set
    End Property
    
    Public Property Verfahren() As CuFASDokumentVerfahren
        Get
            Return Me.verfahrenField
        End Get
        Set
            Me.verfahrenField = value
        End Set
    End Property
    
    Public Property Formulardruck() As CuFASDokumentFormulardruck
        Get
            Return Me.formulardruckField
        End Get
        Set
            Me.formulardruckField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Erstellt() As String
        Get
            Return Me.erstelltField
        End Get
        Set
            Me.erstelltField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ZuletztBearbeitet() As String
        Get
            Return Me.zuletztBearbeitetField
        End Get
        Set
            Me.zuletztBearbeitetField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Long attribute with no companion Specified member, so it is always written, as Version="0"
    ''' on a new document. Loading attribute text that is not a whole number makes deserialization
    ''' throw.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Version() As Long
        Get
            Return Me.versionField
        End Get
        Set
            Me.versionField = value
        End Set
    End Property
    
End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class CuFASDokumentAmtsdaten
    
    ''' <summary>
    ''' All four nested objects are created eagerly, so Schiedsperson, Kommune, Gericht and
    ''' Verhandlungsort always appear as elements under Amtsdaten. A file missing one of them loads
    ''' with an empty default object instead of Nothing.
    ''' </summary>
    Private schiedspersonField As CuFASDokumentAmtsdatenSchiedsperson = New CuFASDokumentAmtsdatenSchiedsperson
    
    Private kommuneField As CuFASDokumentAmtsdatenKommune = New CuFASDokumentAmtsdatenKommune
    
    Private gerichtField As CuFASDokumentAmtsdatenGericht = New CuFASDokumentAmtsdatenGericht
    
    Private verhandlungsortField As CuFASDokumentAmtsdatenVerhandlungsort = New CuFASDokumentAmtsdatenVerhandlungsort
    
    ''' <summary>
    ''' Initialized to an empty string, so a Bezirk that was never set is still written as
    ''' Bezirk="". A Nothing string would instead drop the attribute, which matters to readers that
    ''' test for its presence.
    ''' </summary>
    Private bezirkField As String = ""
    
    ''' <summary>
    ''' The Schiedsperson type derives from Person. Its element therefore carries all of Person's
    ''' attributes and child elements, and the base-class members are serialized before
    ''' Bankverbindung.
    ''' </summary>
    Public Property Schiedsperson() As CuFASDokumentAmtsdatenSchiedsperson
        Get
            Return Me.schiedspersonField
        End Get
        Set
            Me.schiedspersonField = value
        End Set
    End Property
    
    Public Property Kommune() As CuFASDokumentAmtsdatenKommune
        Get
            Return Me.kommuneField
        End Get
        Set
            Me.kommuneField = value
        End Set
    End Property
    
    Public Property Gericht() As CuFASDokumentAmtsdatenGericht
        Get
            Return Me.gerichtField
        End Get
        Set
            Me.gerichtField = value
        End Set
    End Property
    
    Public Property Verhandlungsort() As CuFASDokumentAmtsdatenVerhandlungsort
        Get
            Return Me.verhandlungsortField
        End Get
        Set
            Me.verhandlungsortField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Bezirk() As String
        Get
            Return Me.bezirkField
        End Get
        Set
            Me.bezirkField = value
        End Set
    End Property
    
End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class CuFASDokumentAmtsdatenSchiedsperson
    Inherits Person
    
    ''' <summary>
    ''' Created eagerly, so the Bankverbindung element is always written under Schiedsperson and the
    ''' bank fields can be assigned directly.
    ''' </summary>
    Private bankverbindungField As CuFASDokumentAmtsdatenSchiedspersonBankverbindung = New CuFASDokumentAmtsdatenSchiedspersonBankverbindung
    
    Private mediatorField As Boolean
    
    Public Property Bankverbindung() As CuFASDokumentAmtsdatenSchiedspersonBankverbindung
        Get
            Return Me.bankverbindungField
        End Get
        Set
            Me.bankverbindungField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A Boolean attribute is always written as true or false. A saved file therefore cannot tell
    ''' an explicit false apart from a value that was never set.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Mediator() As Boolean
        Get
            Return Me.mediatorField
        End Get
        Set
            Me.mediatorField = value
        End Set
    End Property
    
End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class CuFASDokumentAmtsdatenSchiedspersonBankverbindung

    ''' <summary>
    ''' All five bank fields start as empty strings, so a fresh object serializes as
    ''' &lt;Bankverbindung Konto="" BLZ="" Bank="" IBAN="" BIC="" /&gt;. None of the setters checks
    ''' length or format. Because the values are strings, digits keep any leading zeros.
    ''' </summary>
    Private kontoField As String = ""
    
    Private bLZField As String = ""
    
    Private bankField As String = ""
    
    Private iBANField As String = ""
    
    Private bICField As String = ""
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Konto() As String
        Get
            Return Me.kontoField
        End Get
        Set
            Me.kontoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BLZ() As String
        Get
            Return Me.bLZField
        End Get
        Set
            Me.bLZField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Bank() As String
        Get
            Return Me.bankField
        End Get
        Set
            Me.bankField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property IBAN() As String
        Get
            Return Me.iBANField
        End Get
        Set
            Me.iBANField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BIC() As String
        Get
            Return Me.bICField
        End Get
        Set
            Me.bICField = value
        End Set
    End Property
    
End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
'

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Druck

    Private iDDruckField As String

    ''' <summary>
    ''' CDate parses this string each time a Druck is constructed. That gives the minimum date at
    ''' 12:00 instead of Date's default of midnight. Until a caller assigns the actual print time,
    ''' this is the value that gets written.
    ''' </summary>
    Private datumUhrzeitDruckField As Date = CDate("0001-01-01T12:00:00")

    ''' <summary>
    ''' Seiten and inKostenrechnung are initialized to their type defaults, 0 and False. As
    ''' value-type attributes without a Specified companion they are always written, e.g. Seiten="0"
    ''' inKostenrechnung="false" on a new Druck.
    ''' </summary>
    Private seitenField As Long = 0

    Private inKostenrechnungField As Boolean = False

    Private tagField As String

    ''' <summary>
    ''' DataType "ID" gives the attribute the XML Schema ID type. Its values must be valid non-colon
    ''' names, unique among all ID-typed attributes of one document. For example, "D1" qualifies but
    ''' "1" does not, because it starts with a digit. A Nothing value leaves the attribute out.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
    Public Property IDDruck() As String
        Get
            Return Me.iDDruckField
        End Get
        Set
            Me.iDDruckField = value
        End Set
    End Property

    ''' <summary>
    ''' Without a DataType the value is written as a full xs:dateTime carrying both date and time,
    ''' unlike the date-only attributes elsewhere in these classes.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DatumUhrzeitDruck() As Date
        Get
            Return Me.datumUhrzeitDruckField
        End Get
        Set
            Me.datumUhrzeitDruckField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Seiten() As Long
        Get
            Return Me.seitenField
        End Get
        Set
            Me.seitenField = value
        End Set
    End Property

    ''' <summary>
    ''' The property name starts in lower case and the attribute has no explicit name, so the XML
    ''' attribute is literally inKostenrechnung. Renaming the property would change the name written
    ''' to files, and the old attribute would then be ignored when loading.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property inKostenrechnung() As Boolean
        Get
            Return Me.inKostenrechnungField
        End Get
        Set
            Me.inKostenrechnungField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps Tag out of the XML, so it exists only in memory and is Nothing after
    ''' loading.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Tag() As String
        Get
            Return Me.tagField
        End Get
        Set
            Me.tagField = value
        End Set
    End Property

End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
'

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Termin

    ''' <summary>
    ''' Created eagerly, so every appointment writes an Adresse child element. Its type is
    ''' TerminAdresse, not the Adresse class used by Person, Kommune, Gericht and Verhandlungsort.
    ''' </summary>
    Private adresseField As TerminAdresse = New TerminAdresse

    ''' <summary>
    ''' A string child element: written as &lt;HinweisOnline&gt; once set, omitted while Nothing.
    ''' </summary>
    Private hinweisOnlineField As String

    Private iDTerminField As String

    ''' <summary>
    ''' No initializer, so an appointment time that was never set is Date's default, 0001-01-01 at
    ''' midnight. That value is still written, because the attribute is a value type with no
    ''' Specified companion.
    ''' </summary>
    Private datumUhrzeitField As Date

    Private wiederaufnahmeZweiterTerminField As Boolean

    Private nurOnlineField As Boolean

    Private hybridField As Boolean

    Public Property Adresse() As TerminAdresse
        Get
            Return Me.adresseField
        End Get
        Set
            Me.adresseField = value
        End Set
    End Property

    Public Property HinweisOnline() As String
        Get
            Return Me.hinweisOnlineField
        End Get
        Set
            Me.hinweisOnlineField = value
        End Set
    End Property

    ''' <summary>
    ''' ID-typed like IDDruck, so under the schema an appointment's identifier must not repeat any
    ''' other ID value in the same document.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
    Public Property IDTermin() As String
        Get
            Return Me.iDTerminField
        End Get
        Set
            Me.iDTerminField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property DatumUhrzeit() As Date
        Get
            Return Me.datumUhrzeitField
        End Get
        Set
            Me.datumUhrzeitField = value
        End Set
    End Property

    ''' <summary>
    ''' WiederaufnahmeZweiterTermin, NurOnline and Hybrid are plain Booleans written on every
    ''' appointment and defaulting to false. The class does not check any combination of them, so
    ''' NurOnline and Hybrid can both be true at once.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property WiederaufnahmeZweiterTermin() As Boolean
        Get
            Return Me.wiederaufnahmeZweiterTerminField
        End Get
        Set
            Me.wiederaufnahmeZweiterTerminField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NurOnline() As Boolean
        Get
            Return Me.nurOnlineField
        End Get
        Set
            Me.nurOnlineField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Hybrid() As Boolean
        Get
            Return Me.hybridField
        End Get
        Set
            Me.hybridField = value
        End Set
    End Property

End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Adresse

    ''' <summary>
    ''' Strasse, PLZ and Ort start empty while Adresszusatz starts as Nothing. A fresh Adresse
    ''' therefore serializes as &lt;Adresse Strasse="" PLZ="" Ort="" /&gt;, and Adresszusatz appears
    ''' only after it is assigned.
    ''' </summary>
    Private strasseField As String = ""

    Private adresszusatzField As String

    Private pLZField As String = ""

    Private ortField As String = ""

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Strasse() As String
        Get
            Return Me.strasseField
        End Get
        Set
            Me.strasseField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Adresszusatz() As String
        Get
            Return Me.adresszusatzField
        End Get
        Set
            Me.adresszusatzField = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as a string, so a value such as 01234 keeps its leading zero when written and read
    ''' back.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property PLZ() As String
        Get
            Return Me.pLZField
        End Get
        Set
            Me.pLZField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Ort() As String
        Get
            Return Me.ortField
        End Get
        Set
            Me.ortField = value
        End Set
    End Property

End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Person

    ''' <summary>
    ''' Adresse and Rufnummern are created eagerly, so every person element contains both child
    ''' elements and callers can fill them without null checks.
    ''' </summary>
    Private adresseField As Adresse = New Adresse

    Private rufnummernField As Rufnummern = New Rufnummern

    ''' <summary>
    ''' IdentitaetLegitimation and Bemerkung have no XML attribute, so they become child elements
    ''' written after Adresse and Rufnummern. While Nothing they are omitted.
    ''' </summary>
    Private identitaetLegitimationField As String

    Private bemerkungField As String

    Private iDPersonField As String

    Private vornameField As String

    ''' <summary>
    ''' Name starts as "" and is therefore always written as Name="". Vorname, Vorname2 and Name2
    ''' start as Nothing and appear only once set.
    ''' </summary>
    Private nameField As String = ""

    Private anredeField As PersonAnrede = Nothing

    Private vorname2Field As String

    Private name2Field As String

    Private geburtstagField As Date

    Private bezugZuPersonIDField As String

    Private aktenzeichenField As String

    Private bevollmaechtigtField As Boolean

    Private teilnahmeOnlineField As Boolean

    Public Property Adresse() As Adresse
        Get
            Return Me.adresseField
        End Get
        Set
            Me.adresseField = value
        End Set
    End Property

    Public Property Rufnummern() As Rufnummern
        Get
            Return Me.rufnummernField
        End Get
        Set
            Me.rufnummernField = value
        End Set
    End Property

    Public Property IdentitaetLegitimation() As String
        Get
            Return Me.identitaetLegitimationField
        End Get
        Set
            Me.identitaetLegitimationField = value
        End Set
    End Property

    Public Property Bemerkung() As String
        Get
            Return Me.bemerkungField
        End Get
        Set
            Me.bemerkungField = value
        End Set
    End Property

    ''' <summary>
    ''' ID-typed, so an IDPerson value must be a valid name that is unique among all ID attributes
    ''' of the document. BezugZuPersonID values point at values of this kind.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")>  _
    Public Property IDPerson() As String
        Get
            Return Me.iDPersonField
        End Get
        Set
            Me.iDPersonField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Vorname() As String
        Get
            Return Me.vornameField
        End Get
        Set
            Me.vornameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlSerializer maps only primitive and enum types to attributes, so PersonAnrede is an enum
    ''' and the Nothing initializer gives its zero value. That value is written for every person; it
    ''' is not treated as a missing attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Anrede() As PersonAnrede
        Get
            Return Me.anredeField
        End Get
        Set
            Me.anredeField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Vorname2() As String
        Get
            Return Me.vorname2Field
        End Get
        Set
            Me.vorname2Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name2() As String
        Get
            Return Me.name2Field
        End Get
        Set
            Me.name2Field = value
        End Set
    End Property
    
    ''' <summary>
    ''' DataType "date" writes only the calendar date in yyyy-MM-dd form. Any time of day is
    ''' dropped, and the value loads back at midnight. A birthday that was never set is written as
    ''' 0001-01-01.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property Geburtstag() As Date
        Get
            Return Me.geburtstagField
        End Get
        Set
            Me.geburtstagField = value
        End Set
    End Property

    ''' <summary>
    ''' DataType "IDREF" means that, under XML Schema, the value must equal some ID-typed value in
    ''' the same document. Because the property is a plain string, nothing in this class checks that
    ''' the referenced ID exists.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")>  _
    Public Property BezugZuPersonID() As String
        Get
            Return Me.bezugZuPersonIDField
        End Get
        Set
            Me.bezugZuPersonIDField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Aktenzeichen() As String
        Get
            Return Me.aktenzeichenField
        End Get
        Set
            Me.aktenzeichenField = value
        End Set
    End Property

    ''' <summary>
    ''' Bevollmaechtigt and TeilnahmeOnline are Booleans and, like the other value-type attributes,
    ''' are written on every person, as false until set.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Bevollmaechtigt() As Boolean
        Get
            Return Me.bevollmaechtigtField
        End Get
        Set
            Me.bevollmaechtigtField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TeilnahmeOnline() As Boolean
        Get
            Return Me.teilnahmeOnlineField
        End Get
        Set
            Me.teilnahmeOnlineField = value
        End Set
    End Property

End Class

'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class CuFASDokumentAmtsdatenKommune
    
    ''' <summary>
    ''' Adresse is created eagerly, so a Kommune element always contains one. Name starts as
    ''' Nothing, so the Name attribute is omitted until assigned.
    ''' </summary>
    Private adresseField As Adresse = New Adresse

    Private nameField As String

    Public Property Adresse() As Adresse
        Get
            Return Me.adresseField
        End Get
        Set
            Me.adresseField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class CuFASDokumentAmtsdatenGericht
    
    ''' <summary>
    ''' Same shape as Kommune: an Adresse child element that always exists and a Name attribute that
    ''' is omitted while Nothing.
    ''' </summary>
    Private adresseField As Adresse = New Adresse

    Private nameField As String

    Public Property Adresse() As Adresse
        Get
            Return Me.adresseField
        End Get
        Set
            Me.adresseField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class CuFASDokumentAmtsdatenVerhandlungsort
    
    Private adresseField As Adresse = New Adresse

    Private nameField As String
    
    ''' <summary>
    ''' Raum is an XML attribute, so, as with Person.Anrede, its type must be an enum and the
    ''' Nothing initializer gives its zero value. That value is always written.
    ''' </summary>
    Private raumField As CuFASDokumentAmtsdatenVerhandlungsortRaum = Nothing

    Public Property Adresse() As Adresse
        Get
            Return Me.adresseField
        End Get
        Set
            Me.adresseField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Raum() As CuFASDokumentAmtsdatenVerhandlungsortRaum
        Get
            Return Me.raumField
        End Get
        Set
            Me.raumField = value
        End Set
    End Property
    
End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class CuFASDokumentVerfahren
    
    ''' <summary>
    ''' Antragspartei and Gegenpartei hold the same person type. Which side a person belongs to is
    ''' given only by the list that holds the entry. Both lists start empty.
    ''' </summary>
    Private antragsparteiField As System.Collections.Generic.List(Of CuFASDokumentVerfahrenPerson) = New System.Collections.Generic.List(Of CuFASDokumentVerfahrenPerson)

    Private gegenparteiField As System.Collections.Generic.List(Of CuFASDokumentVerfahrenPerson) = New System.Collections.Generic.List(Of CuFASDokumentVerfahrenPerson)

    Private antragField As CuFASDokumentVerfahrenAntrag = New CuFASDokumentVerfahrenAntrag

    Private termineField As System.Collections.Generic.List(Of CuFASDokumentVerfahrenTermine) = New System.Collections.Generic.List(Of CuFASDokumentVerfahrenTermine)
    
    ''' <summary>
    ''' Protokoll and Finanzen are created eagerly like Antrag, so their elements are always written
    ''' and can be filled without null checks.
    ''' </summary>
    Private protokollField As CuFASDokumentVerfahrenProtokoll = New CuFASDokumentVerfahrenProtokoll

    Private finanzenField As CuFASDokumentVerfahrenFinanzen = New CuFASDokumentVerfahrenFinanzen
    
    ''' <summary>
    ''' Starts as "", so an empty &lt;Notizen /&gt; element is written even when no notes exist.
    ''' Nothing would omit it.
    ''' </summary>
    Private notizenField As String = ""

    ''' <summary>
    ''' An attribute of enum type, as with Person.Anrede: the Nothing initializer yields the zero
    ''' value, which is always written.
    ''' </summary>
    Private rechtsformField As CuFASDokumentVerfahrenRechtsform = Nothing
    
    ''' <summary>
    ''' A Boolean attribute, written as false on every new Verfahren until set.
    ''' </summary>
    Private gemischtField As Boolean
        
    ''' <summary>
    ''' Geschaeftsnummer, Vorblattnummer, Protokollnummer and Protokollseite are free-form strings
    ''' with no initial value. Each is omitted while Nothing, and no numeric format is enforced when
    ''' it is set.
    ''' </summary>
    Private geschaeftsnummerField As String
    
    Private vorblattnummerField As String

    Private protokollnummerField As String
    
    Private protokollseiteField As String
    
    Private datumVerfahrensendeField As Date

    ''' <summary>
    ''' XmlArrayItem writes the list as a wrapper element, Antragspartei, with one Person child per
    ''' entry. An empty list still produces an empty &lt;Antragspartei /&gt; element.
    ''' IsNullable:=false makes Nothing entries be skipped instead of being written as nil elements.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Person", IsNullable:=false)>  _
    Public Property Antragspartei() As System.Collections.Generic.List(Of CuFASDokumentVerfahrenPerson)
        Get
            Return Me.antragsparteiField
        End Get
        Set
            Me.antragsparteiField = value
        End Set
    End Property

    ''' <summary>
    ''' Same layout as Antragspartei: a Gegenpartei wrapper containing one Person element per entry,
    ''' present even when the list is empty.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Person", IsNullable:=false)>  _
    Public Property Gegenpartei() As System.Collections.Generic.List(Of CuFASDokumentVerfahrenPerson)
        Get
            Return Me.gegenparteiField
        End Get
        Set
            Me.gegenparteiField = value
        End Set
    End Property

    Public Property Antrag() As CuFASDokumentVerfahrenAntrag
        Get
            Return Me.antragField
        End Get
        Set
            Me.antragField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlElement removes the wrapper, so each appointment becomes its own Termine element directly
    ''' inside Verfahren. Unlike the party lists, an empty list writes nothing at all. On load,
    ''' every Termine element is added to the list in the order it appears.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Termine")>  _
    Public Property Termine() As System.Collections.Generic.List(Of CuFASDokumentVerfahrenTermine)
        Get
            Return Me.termineField
        End Get
        Set
            Me.termineField = value
        End Set
    End Property
    
    Public Property Protokoll() As CuFASDokumentVerfahrenProtokoll
        Get
            Return Me.protokollField
        End Get
        Set
            Me.protokollField = value
        End Set
    End Property

    Public Property Finanzen() As CuFASDokumentVerfahrenFinanzen
        Get
            Return Me.finanzenField
        End Get
        Set
            Me.finanzenField = value
        End Set
    End Property
    
    Public Property Notizen() As String
        Get
            Return Me.notizenField
        End Get
        Set
            Me.notizenField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Rechtsform() As CuFASDokumentVerfahrenRechtsform
        Get
            Return Me.rechtsformField
        End Get
        Set
            Me.rechtsformField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Gemischt() As Boolean
        Get
            Return Me.gemischtField
        End Get
        Set
            Me.gemischtField = value
        End Set
    End Property
        
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Geschaeftsnummer() As String
        Get
            Return Me.geschaeftsnummerField
        End Get
        Set
            Me.geschaeftsnummerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Vorblattnummer() As String
        Get
            Return Me.vorblattnummerField
        End Get
        Set
            Me.vorblattnummerField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Protokollnummer() As String
        Get
            Return Me.protokollnummerField
        End Get
        Set
            Me.protokollnummerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Protokollseite() As String
        Get
            Return Me.protokollseiteField
        End Get
        Set
            Me.protokollseiteField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Date-only attribute: the time of day is discarded on write. A procedure that was never ended
    ''' is written as 0001-01-01.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property DatumVerfahrensende() As Date
        Get
            Return Me.datumVerfahrensendeField
        End Get
        Set
            Me.datumVerfahrensendeField = value
        End Set
    End Property
    
End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class CuFASDokumentVerfahrenPerson
    Inherits Person

    ''' <summary>
    ''' Typ is an enum-typed attribute (see Person.Anrede), so the zero value is written for every
    ''' party member. In the XML it follows the attributes inherited from Person, and the element
    ''' itself is named Person by the list's XmlArrayItem.
    ''' </summary>
    Private typField As PersonTyp = Nothing

    Private tagField As String

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Typ() As PersonTyp
        Get
            Return Me.typField
        End Get
        Set
            Me.typField = value
        End Set
    End Property

    ''' <summary>
    ''' Excluded from serialization, so whatever is stored here does not survive a save and reload.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Tag() As String
        Get
            Return Me.tagField
        End Get
        Set
            Me.tagField = value
        End Set
    End Property

End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class CuFASDokumentVerfahrenAntrag
    
    ''' <summary>
    ''' Klagegrund and Text are child elements that start empty, so &lt;Klagegrund /&gt; and
    ''' &lt;Text /&gt; are written even before anything has been entered.
    ''' </summary>
    Private klagegrundField As String = ""

    Private textField As String = ""

    Private datumField As Date

    Public Property Klagegrund() As String
        Get
            Return Me.klagegrundField
        End Get
        Set
            Me.klagegrundField = value
        End Set
    End Property

    Public Property Text() As String
        Get
            Return Me.textField
        End Get
        Set
            Me.textField = value
        End Set
    End Property

    ''' <summary>
    ''' Date-only attribute, always written. A time part assigned here is lost after a save and
    ''' reload.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property Datum() As Date
        Get
            Return Me.datumField
        End Get
        Set
            Me.datumField = value
        End Set
    End Property
    
End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class CuFASDokumentVerfahrenTermine
    Inherits Termin

    ''' <summary>
    ''' Created eagerly, so every appointment writes a nested VerschobenerTermin element with its
    ''' own Adresse, a default DatumUhrzeit and three false flags, even when nothing was moved. The
    ''' mere presence of the element therefore says nothing. Being of base type Termin, it has no
    ''' VerschobenerTermin of its own, so the nesting stops after one level. It is serialized after
    ''' the inherited Adresse and HinweisOnline elements.
    ''' </summary>
    Private verschobenerTerminField As Termin = New Termin

    Private tagField As String

    Public Property VerschobenerTermin() As Termin
        Get
            Return Me.verschobenerTerminField
        End Get
        Set
            Me.verschobenerTerminField = value
        End Set
    End Property

    ''' <summary>
    ''' Runtime-only like the other Tag properties: XmlIgnore keeps it out of the file, so it is
    ''' Nothing after loading.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property Tag() As String
        Get
            Return Me.tagField
        End Get
        Set
            Me.tagField = value
        End Set
    End Property

End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class CuFASDokumentVerfahrenProtokoll
    
    ''' <summary>
    ''' Vermerk1 and Vermerk2 are created eagerly, so both elements are always written and their
    ''' text and AutoText flag can be set directly.
    ''' </summary>
    Private vermerk1Field As CuFASDokumentVerfahrenProtokollVermerk1 = New CuFASDokumentVerfahrenProtokollVermerk1
    
    Private vermerk2Field As CuFASDokumentVerfahrenProtokollVermerk2 = New CuFASDokumentVerfahrenProtokollVermerk2

    ''' <summary>
    ''' Starts as "", so the protocol always contains a &lt;Text /&gt; element, even an empty one.
    ''' </summary>
    Private textField As String = ""

    ''' <summary>
    ''' TerminID and ErsterTerminID are plain string attributes without the IDREF type. Neither the
    ''' schema typing nor this class ties them to an existing IDTermin value.
    ''' </summary>
    Private terminIDField As String
    
    Private ersterTerminIDField As String

    ''' <summary>
    ''' The lower-case property names become the XML attribute names istErschienenAntrag and
    ''' istErschienenGegner verbatim. Both are always written, as false until set.
    ''' </summary>
    Private istErschienenAntragField As Boolean

    Private istErschienenGegnerField As Boolean
    
    ''' <summary>
    ''' Ergebnis and ErfolglosGrund are enum-typed attributes, as with Person.Anrede. Nothing gives
    ''' their zero values, and both are written even when the procedure has no result yet.
    ''' </summary>
    Private ergebnisField As CuFASDokumentVerfahrenProtokollErgebnis = Nothing
    
    Private erfolglosGrundField As CuFASDokumentVerfahrenProtokollErfolglosGrund = Nothing

    Public Property Vermerk1() As CuFASDokumentVerfahrenProtokollVermerk1
        Get
            Return Me.vermerk1Field
        End Get
        Set
            Me.vermerk1Field = value
        End Set
    End Property
    
    Public Property Vermerk2() As CuFASDokumentVerfahrenProtokollVermerk2
        Get
            Return Me.vermerk2Field
        End Get
        Set
            Me.vermerk2Field = value
        End Set
    End Property

    Public Property Text() As String
        Get
            Return Me.textField
        End Get
        Set
            Me.textField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property TerminID() As String
        Get
            Return Me.terminIDField
        End Get
        Set
            Me.terminIDField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ErsterTerminID() As String
        Get
            Return Me.ersterTerminIDField
        End Get
        Set
            Me.ersterTerminIDField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property istErschienenAntrag() As Boolean
        Get
            Return Me.istErschienenAntragField
        End Get
        Set
            Me.istErschienenAntragField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property istErschienenGegner() As Boolean
        Get
            Return Me.istErschienenGegnerField
        End Get
        Set
            Me.istErschienenGegnerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Ergebnis() As CuFASDokumentVerfahrenProtokollErgebnis
        Get
            Return Me.ergebnisField
        End Get
        Set
            Me.ergebnisField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ErfolglosGrund() As CuFASDokumentVerfahrenProtokollErfolglosGrund
        Get
            Return Me.erfolglosGrundField
        End Get
        Set
            Me.erfolglosGrundField = value
        End Set
    End Property
    
End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class CuFASDokumentVerfahrenProtokollVermerk1
    
    ''' <summary>
    ''' Always written as an attribute, false by default, next to the note's text content.
    ''' </summary>
    Private autoTextField As Boolean
    
    Private valueField As String = ""

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AutoText() As Boolean
        Get
            Return Me.autoTextField
        End Get
        Set
            Me.autoTextField = value
        End Set
    End Property
    
    ''' <summary>
    ''' XmlText makes Value the element's text content rather than a child element or attribute,
    ''' giving &lt;Vermerk1 AutoText="false"&gt;text&lt;/Vermerk1&gt;. The "" default produces an
    ''' element that has only its attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
End Class
'
' Dieser Quellcode wurde von xsd automatisch generiert, Version=2.0.50727.42.
' 

<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code"),  _
    System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class CuFASDokumentVerfahrenProtokollVermerk2
    
    ''' <summary>
    ''' Same shape as Vermerk1, a Boolean attribute plus text content, but declared as its own type
    ''' so the Vermerk2 element has a separate class.
    ''' </summary>
    Private autoTextField As Boolean

    Private valueField As String = ""

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property AutoText() As Boolean
        Get
            Return Me.autoTextField
        End Get
        Set
            Me.autoTextField = value
        End Set
    End Property

    ''' <summary>
    ''' The element's text content via XmlText, as in Vermerk1. It starts as "", so an empty
    ''' Vermerk2 element is written until text is assigned.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property

End Class
