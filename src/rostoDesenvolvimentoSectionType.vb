''' <summary>
''' Holds one section of a VAT declaration as Long amounts for XmlSerializer, in the namespace set
''' by XmlTypeAttribute. Each amount has a Boolean flag of the same name with a Specified suffix.
''' The serializer writes an amount's element only when its flag is True, and it sets the flag to
''' True when it reads that element. The flags carry XmlIgnoreAttribute, so they are never
''' serialized themselves. Every property simply passes through to a private field, and no checks or
''' totals are computed between them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),
 System.SerializableAttribute(),
 System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.at.gov.pt/schemas/dpiva")>
Public Class rostoDesenvolvimentoSectionType

    ''' <summary>
    ''' Backing store for an amount. Like every amount field it starts at 0, and a default 0 cannot
    ''' be told apart from a reported 0 without the paired flag below.
    ''' </summary>
    Private bensServicosParaPessoalEmpresaField As Long

    ''' <summary>
    ''' Starts False, so a new instance serializes with no amount elements until callers set the
    ''' flags they need.
    ''' </summary>
    Private bensServicosParaPessoalEmpresaFieldSpecified As Boolean

    Private impostoLiquidadoField As Long

    Private impostoLiquidadoFieldSpecified As Boolean

    Private inversaoSujPassivoConstrucaoCivilField As Long

    Private inversaoSujPassivoConstrucaoCivilFieldSpecified As Boolean

    Private inversaoSujPassivoEmissaoGasesEfEstufaField As Long

    Private inversaoSujPassivoEmissaoGasesEfEstufaFieldSpecified As Boolean

    Private inversaoSujPassivoImoveisRenunciaIsencaoField As Long

    Private inversaoSujPassivoImoveisRenunciaIsencaoFieldSpecified As Boolean

    Private inversaoSujPassivoOuroField As Long

    Private inversaoSujPassivoOuroFieldSpecified As Boolean

    Private inversaoSujPassivoSucatasField As Long

    Private inversaoSujPassivoSucatasFieldSpecified As Boolean

    Private operacoesArtigo42Field As Long

    Private operacoesArtigo42FieldSpecified As Boolean

    Private operacoesPTFeitasPorContribuintesForaUEField As Long

    Private operacoesPTFeitasPorContribuintesForaUEFieldSpecified As Boolean

    Private operacoesPTFeitasPorContribuintesUEField As Long

    Private operacoesPTFeitasPorContribuintesUEFieldSpecified As Boolean

    Private totalQuadro06AField As Long

    Private totalQuadro06AFieldSpecified As Boolean

    Private valorOperacoesAcessoriasBancariasFinanceirasSegurosField As Long

    Private valorOperacoesAcessoriasBancariasFinanceirasSegurosFieldSpecified As Boolean

    Private valorOperacoesIsentasEAcessoriasSujIMTField As Long

    Private valorOperacoesIsentasEAcessoriasSujIMTFieldSpecified As Boolean

    ''' <summary>
    ''' Setting this property does not set bensServicosParaPessoalEmpresaSpecified. A caller that
    ''' assigns 250 here but leaves the flag False gets no element for it in the output.
    ''' </summary>
    Public Property bensServicosParaPessoalEmpresa() As Long
        Get
            Return Me.bensServicosParaPessoalEmpresaField
        End Get
        Set(value As Long)
            Me.bensServicosParaPessoalEmpresaField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlSerializer recognizes the pattern of a member name plus Specified. True writes the
    ''' element and False omits it. On reading, the serializer sets it True only when the element
    ''' was present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property bensServicosParaPessoalEmpresaSpecified() As Boolean
        Get
            Return Me.bensServicosParaPessoalEmpresaFieldSpecified
        End Get
        Set(value As Boolean)
            Me.bensServicosParaPessoalEmpresaFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Example: impostoLiquidado = 1500 with impostoLiquidadoSpecified = True serializes as an
    ''' impostoLiquidado element containing 1500 in the section's namespace. With the flag False,
    ''' the element is left out.
    ''' </summary>
    Public Property impostoLiquidado() As Long
        Get
            Return Me.impostoLiquidadoField
        End Get
        Set(value As Long)
            Me.impostoLiquidadoField = value
        End Set
    End Property

    ''' <summary>
    ''' After deserialization, False here means the element was absent and impostoLiquidado then
    ''' holds 0. Check this flag before treating 0 as a reported value.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property impostoLiquidadoSpecified() As Boolean
        Get
            Return Me.impostoLiquidadoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.impostoLiquidadoFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' No attribute renames the element, so the element name is exactly the property name. Renaming
    ''' the property changes the XML it reads and writes.
    ''' </summary>
    Public Property inversaoSujPassivoConstrucaoCivil() As Long
        Get
            Return Me.inversaoSujPassivoConstrucaoCivilField
        End Get
        Set(value As Long)
            Me.inversaoSujPassivoConstrucaoCivilField = value
        End Set
    End Property

    ''' <summary>
    ''' Each flag is independent of the others, so amounts are included or dropped one by one, and
    ''' this class accepts a section with only some amounts present.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property inversaoSujPassivoConstrucaoCivilSpecified() As Boolean
        Get
            Return Me.inversaoSujPassivoConstrucaoCivilFieldSpecified
        End Get
        Set(value As Boolean)
            Me.inversaoSujPassivoConstrucaoCivilFieldSpecified = value
        End Set
    End Property

    Public Property inversaoSujPassivoEmissaoGasesEfEstufa() As Long
        Get
            Return Me.inversaoSujPassivoEmissaoGasesEfEstufaField
        End Get
        Set(value As Long)
            Me.inversaoSujPassivoEmissaoGasesEfEstufaField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property inversaoSujPassivoEmissaoGasesEfEstufaSpecified() As Boolean
        Get
            Return Me.inversaoSujPassivoEmissaoGasesEfEstufaFieldSpecified
        End Get
        Set(value As Boolean)
            Me.inversaoSujPassivoEmissaoGasesEfEstufaFieldSpecified = value
        End Set
    End Property

    Public Property inversaoSujPassivoImoveisRenunciaIsencao() As Long
        Get
            Return Me.inversaoSujPassivoImoveisRenunciaIsencaoField
        End Get
        Set(value As Long)
            Me.inversaoSujPassivoImoveisRenunciaIsencaoField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property inversaoSujPassivoImoveisRenunciaIsencaoSpecified() As Boolean
        Get
            Return Me.inversaoSujPassivoImoveisRenunciaIsencaoFieldSpecified
        End Get
        Set(value As Boolean)
            Me.inversaoSujPassivoImoveisRenunciaIsencaoFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' Long accepts negative values and no range check is made here. Any limits on amounts must be
    ''' enforced by the code that fills the object.
    ''' </summary>
    Public Property inversaoSujPassivoOuro() As Long
        Get
            Return Me.inversaoSujPassivoOuroField
        End Get
        Set(value As Long)
            Me.inversaoSujPassivoOuroField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property inversaoSujPassivoOuroSpecified() As Boolean
        Get
            Return Me.inversaoSujPassivoOuroFieldSpecified
        End Get
        Set(value As Boolean)
            Me.inversaoSujPassivoOuroFieldSpecified = value
        End Set
    End Property

    Public Property inversaoSujPassivoSucatas() As Long
        Get
            Return Me.inversaoSujPassivoSucatasField
        End Get
        Set(value As Long)
            Me.inversaoSujPassivoSucatasField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property inversaoSujPassivoSucatasSpecified() As Boolean
        Get
            Return Me.inversaoSujPassivoSucatasFieldSpecified
        End Get
        Set(value As Boolean)
            Me.inversaoSujPassivoSucatasFieldSpecified = value
        End Set
    End Property

    Public Property operacoesArtigo42() As Long
        Get
            Return Me.operacoesArtigo42Field
        End Get
        Set(value As Long)
            Me.operacoesArtigo42Field = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property operacoesArtigo42Specified() As Boolean
        Get
            Return Me.operacoesArtigo42FieldSpecified
        End Get
        Set(value As Boolean)
            Me.operacoesArtigo42FieldSpecified = value
        End Set
    End Property

    Public Property operacoesPTFeitasPorContribuintesForaUE() As Long
        Get
            Return Me.operacoesPTFeitasPorContribuintesForaUEField
        End Get
        Set(value As Long)
            Me.operacoesPTFeitasPorContribuintesForaUEField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property operacoesPTFeitasPorContribuintesForaUESpecified() As Boolean
        Get
            Return Me.operacoesPTFeitasPorContribuintesForaUEFieldSpecified
        End Get
        Set(value As Boolean)
            Me.operacoesPTFeitasPorContribuintesForaUEFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' This pair and the ForaUE pair are separate elements with separate flags, so setting one
    ''' leaves the other untouched.
    ''' </summary>
    Public Property operacoesPTFeitasPorContribuintesUE() As Long
        Get
            Return Me.operacoesPTFeitasPorContribuintesUEField
        End Get
        Set(value As Long)
            Me.operacoesPTFeitasPorContribuintesUEField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property operacoesPTFeitasPorContribuintesUESpecified() As Boolean
        Get
            Return Me.operacoesPTFeitasPorContribuintesUEFieldSpecified
        End Get
        Set(value As Boolean)
            Me.operacoesPTFeitasPorContribuintesUEFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' totalQuadro06A is stored like any other amount. Nothing in this class adds the other
    ''' properties into it, so callers supply its value themselves.
    ''' </summary>
    Public Property totalQuadro06A() As Long
        Get
            Return Me.totalQuadro06AField
        End Get
        Set(value As Long)
            Me.totalQuadro06AField = value
        End Set
    End Property

    ''' <summary>
    ''' Like the other flags, this must be set True together with the total for the total to appear
    ''' in the XML.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property totalQuadro06ASpecified() As Boolean
        Get
            Return Me.totalQuadro06AFieldSpecified
        End Get
        Set(value As Boolean)
            Me.totalQuadro06AFieldSpecified = value
        End Set
    End Property

    Public Property valorOperacoesAcessoriasBancariasFinanceirasSeguros() As Long
        Get
            Return Me.valorOperacoesAcessoriasBancariasFinanceirasSegurosField
        End Get
        Set(value As Long)
            Me.valorOperacoesAcessoriasBancariasFinanceirasSegurosField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property valorOperacoesAcessoriasBancariasFinanceirasSegurosSpecified() As Boolean
        Get
            Return Me.valorOperacoesAcessoriasBancariasFinanceirasSegurosFieldSpecified
        End Get
        Set(value As Boolean)
            Me.valorOperacoesAcessoriasBancariasFinanceirasSegurosFieldSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the value unchanged, with no rounding or conversion, exactly as the other
    ''' amount setters do.
    ''' </summary>
    Public Property valorOperacoesIsentasEAcessoriasSujIMT() As Long
        Get
            Return Me.valorOperacoesIsentasEAcessoriasSujIMTField
        End Get
        Set(value As Long)
            Me.valorOperacoesIsentasEAcessoriasSujIMTField = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this flag True while the amount is still at its default writes the element with
    ''' value 0, which is not the same as omitting it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property valorOperacoesIsentasEAcessoriasSujIMTSpecified() As Boolean
        Get
            Return Me.valorOperacoesIsentasEAcessoriasSujIMTFieldSpecified
        End Get
        Set(value As Boolean)
            Me.valorOperacoesIsentasEAcessoriasSujIMTFieldSpecified = value
        End Set
    End Property
End Class
