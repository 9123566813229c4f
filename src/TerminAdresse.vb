<System.SerializableAttribute(),  _
    System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
    System.Diagnostics.DebuggerStepThroughAttribute(),  _
    System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class TerminAdresse
    Inherits Adresse

    ''' <summary>
    ''' Name of the place of the hearing; written beside the inherited address attributes.
    ''' </summary>
    Private nameField As String = ""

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
