''' <summary>
''' The declaration's root element, dpiva, holding its sections in the dpiva namespace.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.at.gov.pt/schemas/dpiva"),
 System.Xml.Serialization.XmlRootAttribute("dpiva", [Namespace]:="http://www.at.gov.pt/schemas/dpiva", IsNullable:=False)>
Public Class dpiva

    Private rostoApuramentoField As rostoApuramentoSectionType

    Private rostoDesenvolvimentoField As rostoDesenvolvimentoSectionType

    ''' <summary>
    ''' While Nothing, no regularizacoes element is written. GerarXML assigns a list only when the
    ''' table returned rows.
    ''' </summary>
    Private regularizacoesField As List(Of regularizacoesRelacaoOperacoesSujPassivosNacionaisItemType)

    ''' <summary>
    ''' Neither section property has a Specified flag, so a section left as Nothing is simply
    ''' omitted from the document.
    ''' </summary>
    Public Property rostoApuramento() As rostoApuramentoSectionType
        Get
            Return Me.rostoApuramentoField
        End Get
        Set(value As rostoApuramentoSectionType)
            Me.rostoApuramentoField = value
        End Set
    End Property

    Public Property rostoDesenvolvimento() As rostoDesenvolvimentoSectionType
        Get
            Return Me.rostoDesenvolvimentoField
        End Get
        Set(value As rostoDesenvolvimentoSectionType)
            Me.rostoDesenvolvimentoField = value
        End Set
    End Property

    ''' <summary>
    ''' Each list entry is written as an item element inside regularizacoes. Because IsNullable is
    ''' False, a Nothing entry is left out instead of being written as a nil element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("item", IsNullable:=False)>
    Public Property regularizacoes() As List(Of regularizacoesRelacaoOperacoesSujPassivosNacionaisItemType)
        Get
            Return Me.regularizacoesField
        End Get
        Set(value As List(Of regularizacoesRelacaoOperacoesSujPassivosNacionaisItemType))
            Me.regularizacoesField = value
        End Set
    End Property
End Class
