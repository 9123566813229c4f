' Two XML-serializable print request types, both deriving from Druck, carry their settings as XML
' attributes rather than child elements. Each class is an anonymous schema type, so it takes its
' XML name from the element that contains it. Each class holds its values only in backing fields;
' there are no checks, and no property depends on another. Both classes reference an invoice
' through RechnungID. One adds a type choice, four switches and a text, while the other adds a
' type choice, a reason and a court date.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class CuFASDokumentFormulardruckKostenrechnung
    Inherits Druck
    
    ''' <summary>
    ''' Serialized as an xs:IDREF, so in schema terms its value must equal an xs:ID declared
    ''' elsewhere in the same XML document. When it is Nothing, XmlSerializer leaves the attribute
    ''' out.
    ''' </summary>
    Private rechnungIDField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")>  _
    Public Property RechnungID() As String
        Get
            Return Me.rechnungIDField
        End Get
        Set
            Me.rechnungIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Initializing an enum field with Nothing gives it the enum's zero value, so an unset type is
    ''' serialized as whichever member that value maps to.
    ''' </summary>
    Private rechnungTypField As CuFASDokumentFormulardruckKostenrechnungRechnungTyp = Nothing
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RechnungTyp() As CuFASDokumentFormulardruckKostenrechnungRechnungTyp
        Get
            Return Me.rechnungTypField
        End Get
        Set
            Me.rechnungTypField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Boolean attributes have no Specified companion or DefaultValue, so XmlSerializer writes all
    ''' four flags on every serialization, including False.
    ''' </summary>
    Private option1Field As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Option1() As Boolean
        Get
            Return Me.option1Field
        End Get
        Set
            Me.option1Field = value
        End Set
    End Property
    
    Private option2Field As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Option2() As Boolean
        Get
            Return Me.option2Field
        End Get
        Set
            Me.option2Field = value
        End Set
    End Property
    
    Private option3Field As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Option3() As Boolean
        Get
            Return Me.option3Field
        End Get
        Set
            Me.option3Field = value
        End Set
    End Property
    
    Private option4Field As Boolean
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Option4() As Boolean
        Get
            Return Me.option4Field
        End Get
        Set
            Me.option4Field = value
        End Set
    End Property
    
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so the attribute is written as empty even
    ''' when no text was set. On read, a missing attribute keeps this empty default.
    ''' </summary>
    Private option2TextField As String = ""
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Option2Text() As String
        Get
            Return Me.option2TextField
        End Get
        Set
            Me.option2TextField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class CuFASDokumentFormulardruckBescheidOrdnungsgeld
    Inherits Druck
    
    ''' <summary>
    ''' Same IDREF rule as in the cost invoice: the value must match an ID in the same XML document,
    ''' and Nothing omits the attribute.
    ''' </summary>
    Private rechnungIDField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")>  _
    Public Property RechnungID() As String
        Get
            Return Me.rechnungIDField
        End Get
        Set
            Me.rechnungIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing here yields the enum's zero value, just as RechnungTyp does.
    ''' </summary>
    Private bescheidTypField As CuFASDokumentFormulardruckBescheidOrdnungsgeldBescheidTyp = Nothing
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property BescheidTyp() As CuFASDokumentFormulardruckBescheidOrdnungsgeldBescheidTyp
        Get
            Return Me.bescheidTypField
        End Get
        Set
            Me.bescheidTypField = value
        End Set
    End Property
    
    Private grundBeitreibungField As CuFASDokumentFormulardruckBescheidOrdnungsgeldGrundBeitreibung
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GrundBeitreibung() As CuFASDokumentFormulardruckBescheidOrdnungsgeldGrundBeitreibung
        Get
            Return Me.grundBeitreibungField
        End Get
        Set
            Me.grundBeitreibungField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The xs:date data type writes only the calendar date, so any time of day in the Date value is
    ''' dropped on serialization. An unset field is written as Date's minimum value.
    ''' </summary>
    Private beschlussGerichtField As Date
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
    Public Property BeschlussGericht() As Date
        Get
            Return Me.beschlussGerichtField
        End Get
        Set
            Me.beschlussGerichtField = value
        End Set
    End Property
End Class
