''' <summary>
''' Holds a telephone number, a fax number and an e-mail address for XmlSerializer, which writes
''' each of the three string properties as an XML attribute of the owning element. Every property is
''' a plain get and set over its private field, with no checking or conversion, so whatever a caller
''' assigns is what gets serialized.
''' </summary>
<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class Rufnummern

    ''' <summary>
    ''' All three start as "", so the attributes are always written and never Nothing.
    ''' </summary>
    Private telefonField As String = ""

    Private telefaxField As String = ""

    Private eMailField As String = ""

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Telefon() As String
        Get
            Return Me.telefonField
        End Get
        Set
            Me.telefonField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Telefax() As String
        Get
            Return Me.telefaxField
        End Get
        Set
            Me.telefaxField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property EMail() As String
        Get
            Return Me.eMailField
        End Get
        Set
            Me.eMailField = value
        End Set
    End Property

End Class
