Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.at.gov.pt/schemas/dpiva")>  _
Public Class rostoApuramentoSectionType
    
    Private btBensUEArtigo15Field As Long
    
    Private btBensUEArtigo15FieldSpecified As Boolean
    
    Private btBensUEArtigo22Field As Long
    
    Private btBensUEArtigo22FieldSpecified As Boolean
    
    Private btBensUELiquidadoDeclaranteField As Long
    
    Private btBensUELiquidadoDeclaranteFieldSpecified As Boolean
    
    Private btBensUETotalField As Long
    
    Private btBensUETotalFieldSpecified As Boolean
    
    Private btImportDeclaranteField As Long
    
    Private btImportDeclaranteFieldSpecified As Boolean
    
    Private btOperacoesIsentasComDeducaoField As Long
    
    Private btOperacoesIsentasComDeducaoFieldSpecified As Boolean
    
    Private btOperacoesIsentasSemDeducaoField As Long
    
    Private btOperacoesIsentasSemDeducaoFieldSpecified As Boolean
    
    Private btServicosUEField As Long
    
    Private btServicosUEFieldSpecified As Boolean
    
    Private btTaxaIntermediaField As Long
    
    Private btTaxaIntermediaFieldSpecified As Boolean
    
    Private btTaxaNormalField As Long
    
    Private btTaxaNormalFieldSpecified As Boolean
    
    Private btTaxaReduzidaField As Long
    
    Private btTaxaReduzidaFieldSpecified As Boolean
    
    Private btTotalField As Long
    
    Private btTotalFieldSpecified As Boolean
    
    Private btTransmissoesUEIsentasField As Long
    
    Private btTransmissoesUEIsentasFieldSpecified As Boolean
    
    Private excessoAReportarField As Long
    
    Private excessoAReportarFieldSpecified As Boolean
    
    Private excessoAReportarPeriodoAnteriorField As Long
    
    Private excessoAReportarPeriodoAnteriorFieldSpecified As Boolean
    
    Private ivaAEntregarField As Long
    
    Private ivaAEntregarFieldSpecified As Boolean
    
    Private ivaARecuperarField As Long
    
    Private ivaARecuperarFieldSpecified As Boolean
    
    Private ivaBensUELiquidadoDeclaranteField As Long
    
    Private ivaBensUELiquidadoDeclaranteFieldSpecified As Boolean
    
    Private ivaBensUETotalField As Long
    
    Private ivaBensUETotalFieldSpecified As Boolean
    
    Private ivaDedutivelAnexoR1Field As Long
    
    Private ivaDedutivelAnexoR1FieldSpecified As Boolean
    
    Private ivaDedutivelAnexoR2Field As Long
    
    Private ivaDedutivelAnexoR2FieldSpecified As Boolean
    
    Private ivaDedutivelAnexosRTotalField As Long
    
    Private ivaDedutivelAnexosRTotalFieldSpecified As Boolean
    
    Private ivaDedutivelExistenciasTaxaIntermediaField As Long
    
    Private ivaDedutivelExistenciasTaxaIntermediaFieldSpecified As Boolean
    
    Private ivaDedutivelExistenciasTaxaNormalField As Long
    
    Private ivaDedutivelExistenciasTaxaNormalFieldSpecified As Boolean
    
    Private ivaDedutivelExistenciasTaxaReduzidaField As Long
    
    Private ivaDedutivelExistenciasTaxaReduzidaFieldSpecified As Boolean
    
    Private ivaDedutivelImobilizadoField As Long
    
    Private ivaDedutivelImobilizadoFieldSpecified As Boolean
    
    Private ivaDedutivelOutrosField As Long
    
    Private ivaDedutivelOutrosFieldSpecified As Boolean
    
    Private ivaDedutivelTotalField As Long
    
    Private ivaDedutivelTotalFieldSpecified As Boolean
    
    Private ivaFavorEstadoTotalField As Long
    
    Private ivaFavorEstadoTotalFieldSpecified As Boolean
    
    Private ivaFavorSujPassivoTotalField As Long
    
    Private ivaFavorSujPassivoTotalFieldSpecified As Boolean
    
    Private ivaImportDeclaranteField As Long
    
    Private ivaImportDeclaranteFieldSpecified As Boolean
    
    Private ivaLiquidadoAnexoR1Field As Long
    
    Private ivaLiquidadoAnexoR1FieldSpecified As Boolean
    
    Private ivaLiquidadoAnexoR2Field As Long
    
    Private ivaLiquidadoAnexoR2FieldSpecified As Boolean
    
    Private ivaServicosUEField As Long
    
    Private ivaServicosUEFieldSpecified As Boolean
    
    Private ivaTaxaIntermediaField As Long
    
    Private ivaTaxaIntermediaFieldSpecified As Boolean
    
    Private ivaTaxaNormalField As Long
    
    Private ivaTaxaNormalFieldSpecified As Boolean
    
    Private ivaTaxaReduzidaField As Long
    
    Private ivaTaxaReduzidaFieldSpecified As Boolean
    
    Private reembolsoField As Long
    
    Private reembolsoFieldSpecified As Boolean
    
    Private regularizacoesFavorEstadoField As Long
    
    Private regularizacoesFavorEstadoFieldSpecified As Boolean
    
    Private regularizacoesFavorSujPassivoComunicadasCobrancaField As Long
    
    Private regularizacoesFavorSujPassivoComunicadasCobrancaFieldSpecified As Boolean
    
    Private regularizacoesFavorSujPassivoNaoComunicadasCobrancaField As Long
    
    Private regularizacoesFavorSujPassivoNaoComunicadasCobrancaFieldSpecified As Boolean
    
    Private temOperacoesAdquirenteComLiqImpostoField As String
    
    Private temOperacoesComLiqImpostoField As String
    
    Private temOperacoesDedutiveisField As String
    
    Private temOperacoesSemLiqImpostoField As String
    
    Public Property btBensUEArtigo15() As Long
        Get
            Return Me.btBensUEArtigo15Field
        End Get
        Set
            Me.btBensUEArtigo15Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property btBensUEArtigo15Specified() As Boolean
        Get
            Return Me.btBensUEArtigo15FieldSpecified
        End Get
        Set
            Me.btBensUEArtigo15FieldSpecified = value
        End Set
    End Property
    
    Public Property btBensUEArtigo22() As Long
        Get
            Return Me.btBensUEArtigo22Field
        End Get
        Set
            Me.btBensUEArtigo22Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property btBensUEArtigo22Specified() As Boolean
        Get
            Return Me.btBensUEArtigo22FieldSpecified
        End Get
        Set
            Me.btBensUEArtigo22FieldSpecified = value
        End Set
    End Property
    
    Public Property btBensUELiquidadoDeclarante() As Long
        Get
            Return Me.btBensUELiquidadoDeclaranteField
        End Get
        Set
            Me.btBensUELiquidadoDeclaranteField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property btBensUELiquidadoDeclaranteSpecified() As Boolean
        Get
            Return Me.btBensUELiquidadoDeclaranteFieldSpecified
        End Get
        Set
            Me.btBensUELiquidadoDeclaranteFieldSpecified = value
        End Set
    End Property
    
    Public Property btBensUETotal() As Long
        Get
            Return Me.btBensUETotalField
        End Get
        Set
            Me.btBensUETotalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property btBensUETotalSpecified() As Boolean
        Get
            Return Me.btBensUETotalFieldSpecified
        End Get
        Set
            Me.btBensUETotalFieldSpecified = value
        End Set
    End Property
    
    Public Property btImportDeclarante() As Long
        Get
            Return Me.btImportDeclaranteField
        End Get
        Set
            Me.btImportDeclaranteField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property btImportDeclaranteSpecified() As Boolean
        Get
            Return Me.btImportDeclaranteFieldSpecified
        End Get
        Set
            Me.btImportDeclaranteFieldSpecified = value
        End Set
    End Property
    
    Public Property btOperacoesIsentasComDeducao() As Long
        Get
            Return Me.btOperacoesIsentasComDeducaoField
        End Get
        Set
            Me.btOperacoesIsentasComDeducaoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property btOperacoesIsentasComDeducaoSpecified() As Boolean
        Get
            Return Me.btOperacoesIsentasComDeducaoFieldSpecified
        End Get
        Set
            Me.btOperacoesIsentasComDeducaoFieldSpecified = value
        End Set
    End Property
    
    Public Property btOperacoesIsentasSemDeducao() As Long
        Get
            Return Me.btOperacoesIsentasSemDeducaoField
        End Get
        Set
            Me.btOperacoesIsentasSemDeducaoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property btOperacoesIsentasSemDeducaoSpecified() As Boolean
        Get
            Return Me.btOperacoesIsentasSemDeducaoFieldSpecified
        End Get
        Set
            Me.btOperacoesIsentasSemDeducaoFieldSpecified = value
        End Set
    End Property
    
    Public Property btServicosUE() As Long
        Get
            Return Me.btServicosUEField
        End Get
        Set
            Me.btServicosUEField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property btServicosUESpecified() As Boolean
        Get
            Return Me.btServicosUEFieldSpecified
        End Get
        Set
            Me.btServicosUEFieldSpecified = value
        End Set
    End Property
    
    Public Property btTaxaIntermedia() As Long
        Get
            Return Me.btTaxaIntermediaField
        End Get
        Set
            Me.btTaxaIntermediaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property btTaxaIntermediaSpecified() As Boolean
        Get
            Return Me.btTaxaIntermediaFieldSpecified
        End Get
        Set
            Me.btTaxaIntermediaFieldSpecified = value
        End Set
    End Property
    
    Public Property btTaxaNormal() As Long
        Get
            Return Me.btTaxaNormalField
        End Get
        Set
            Me.btTaxaNormalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property btTaxaNormalSpecified() As Boolean
        Get
            Return Me.btTaxaNormalFieldSpecified
        End Get
        Set
            Me.btTaxaNormalFieldSpecified = value
        End Set
    End Property
    
    Public Property btTaxaReduzida() As Long
        Get
            Return Me.btTaxaReduzidaField
        End Get
        Set
            Me.btTaxaReduzidaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property btTaxaReduzidaSpecified() As Boolean
        Get
            Return Me.btTaxaReduzidaFieldSpecified
        End Get
        Set
            Me.btTaxaReduzidaFieldSpecified = value
        End Set
    End Property
    
    Public Property btTotal() As Long
        Get
            Return Me.btTotalField
        End Get
        Set
            Me.btTotalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property btTotalSpecified() As Boolean
        Get
            Return Me.btTotalFieldSpecified
        End Get
        Set
            Me.btTotalFieldSpecified = value
        End Set
    End Property
    
    Public Property btTransmissoesUEIsentas() As Long
        Get
            Return Me.btTransmissoesUEIsentasField
        End Get
        Set
            Me.btTransmissoesUEIsentasField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property btTransmissoesUEIsentasSpecified() As Boolean
        Get
            Return Me.btTransmissoesUEIsentasFieldSpecified
        End Get
        Set
            Me.btTransmissoesUEIsentasFieldSpecified = value
        End Set
    End Property
    
    Public Property excessoAReportar() As Long
        Get
            Return Me.excessoAReportarField
        End Get
        Set
            Me.excessoAReportarField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property excessoAReportarSpecified() As Boolean
        Get
            Return Me.excessoAReportarFieldSpecified
        End Get
        Set
            Me.excessoAReportarFieldSpecified = value
        End Set
    End Property
    
    Public Property excessoAReportarPeriodoAnterior() As Long
        Get
            Return Me.excessoAReportarPeriodoAnteriorField
        End Get
        Set
            Me.excessoAReportarPeriodoAnteriorField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property excessoAReportarPeriodoAnteriorSpecified() As Boolean
        Get
            Return Me.excessoAReportarPeriodoAnteriorFieldSpecified
        End Get
        Set
            Me.excessoAReportarPeriodoAnteriorFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaAEntregar() As Long
        Get
            Return Me.ivaAEntregarField
        End Get
        Set
            Me.ivaAEntregarField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaAEntregarSpecified() As Boolean
        Get
            Return Me.ivaAEntregarFieldSpecified
        End Get
        Set
            Me.ivaAEntregarFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaARecuperar() As Long
        Get
            Return Me.ivaARecuperarField
        End Get
        Set
            Me.ivaARecuperarField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaARecuperarSpecified() As Boolean
        Get
            Return Me.ivaARecuperarFieldSpecified
        End Get
        Set
            Me.ivaARecuperarFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaBensUELiquidadoDeclarante() As Long
        Get
            Return Me.ivaBensUELiquidadoDeclaranteField
        End Get
        Set
            Me.ivaBensUELiquidadoDeclaranteField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaBensUELiquidadoDeclaranteSpecified() As Boolean
        Get
            Return Me.ivaBensUELiquidadoDeclaranteFieldSpecified
        End Get
        Set
            Me.ivaBensUELiquidadoDeclaranteFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaBensUETotal() As Long
        Get
            Return Me.ivaBensUETotalField
        End Get
        Set
            Me.ivaBensUETotalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaBensUETotalSpecified() As Boolean
        Get
            Return Me.ivaBensUETotalFieldSpecified
        End Get
        Set
            Me.ivaBensUETotalFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaDedutivelAnexoR1() As Long
        Get
            Return Me.ivaDedutivelAnexoR1Field
        End Get
        Set
            Me.ivaDedutivelAnexoR1Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaDedutivelAnexoR1Specified() As Boolean
        Get
            Return Me.ivaDedutivelAnexoR1FieldSpecified
        End Get
        Set
            Me.ivaDedutivelAnexoR1FieldSpecified = value
        End Set
    End Property
    
    Public Property ivaDedutivelAnexoR2() As Long
        Get
            Return Me.ivaDedutivelAnexoR2Field
        End Get
        Set
            Me.ivaDedutivelAnexoR2Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaDedutivelAnexoR2Specified() As Boolean
        Get
            Return Me.ivaDedutivelAnexoR2FieldSpecified
        End Get
        Set
            Me.ivaDedutivelAnexoR2FieldSpecified = value
        End Set
    End Property
    
    Public Property ivaDedutivelAnexosRTotal() As Long
        Get
            Return Me.ivaDedutivelAnexosRTotalField
        End Get
        Set
            Me.ivaDedutivelAnexosRTotalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaDedutivelAnexosRTotalSpecified() As Boolean
        Get
            Return Me.ivaDedutivelAnexosRTotalFieldSpecified
        End Get
        Set
            Me.ivaDedutivelAnexosRTotalFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaDedutivelExistenciasTaxaIntermedia() As Long
        Get
            Return Me.ivaDedutivelExistenciasTaxaIntermediaField
        End Get
        Set
            Me.ivaDedutivelExistenciasTaxaIntermediaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaDedutivelExistenciasTaxaIntermediaSpecified() As Boolean
        Get
            Return Me.ivaDedutivelExistenciasTaxaIntermediaFieldSpecified
        End Get
        Set
            Me.ivaDedutivelExistenciasTaxaIntermediaFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaDedutivelExistenciasTaxaNormal() As Long
        Get
            Return Me.ivaDedutivelExistenciasTaxaNormalField
        End Get
        Set
            Me.ivaDedutivelExistenciasTaxaNormalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaDedutivelExistenciasTaxaNormalSpecified() As Boolean
        Get
            Return Me.ivaDedutivelExistenciasTaxaNormalFieldSpecified
        End Get
        Set
            Me.ivaDedutivelExistenciasTaxaNormalFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaDedutivelExistenciasTaxaReduzida() As Long
        Get
            Return Me.ivaDedutivelExistenciasTaxaReduzidaField
        End Get
        Set
            Me.ivaDedutivelExistenciasTaxaReduzidaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaDedutivelExistenciasTaxaReduzidaSpecified() As Boolean
        Get
            Return Me.ivaDedutivelExistenciasTaxaReduzidaFieldSpecified
        End Get
        Set
            Me.ivaDedutivelExistenciasTaxaReduzidaFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaDedutivelImobilizado() As Long
        Get
            Return Me.ivaDedutivelImobilizadoField
        End Get
        Set
            Me.ivaDedutivelImobilizadoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaDedutivelImobilizadoSpecified() As Boolean
        Get
            Return Me.ivaDedutivelImobilizadoFieldSpecified
        End Get
        Set
            Me.ivaDedutivelImobilizadoFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaDedutivelOutros() As Long
        Get
            Return Me.ivaDedutivelOutrosField
        End Get
        Set
            Me.ivaDedutivelOutrosField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaDedutivelOutrosSpecified() As Boolean
        Get
            Return Me.ivaDedutivelOutrosFieldSpecified
        End Get
        Set
            Me.ivaDedutivelOutrosFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaDedutivelTotal() As Long
        Get
            Return Me.ivaDedutivelTotalField
        End Get
        Set
            Me.ivaDedutivelTotalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaDedutivelTotalSpecified() As Boolean
        Get
            Return Me.ivaDedutivelTotalFieldSpecified
        End Get
        Set
            Me.ivaDedutivelTotalFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaFavorEstadoTotal() As Long
        Get
            Return Me.ivaFavorEstadoTotalField
        End Get
        Set
            Me.ivaFavorEstadoTotalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaFavorEstadoTotalSpecified() As Boolean
        Get
            Return Me.ivaFavorEstadoTotalFieldSpecified
        End Get
        Set
            Me.ivaFavorEstadoTotalFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaFavorSujPassivoTotal() As Long
        Get
            Return Me.ivaFavorSujPassivoTotalField
        End Get
        Set
            Me.ivaFavorSujPassivoTotalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaFavorSujPassivoTotalSpecified() As Boolean
        Get
            Return Me.ivaFavorSujPassivoTotalFieldSpecified
        End Get
        Set
            Me.ivaFavorSujPassivoTotalFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaImportDeclarante() As Long
        Get
            Return Me.ivaImportDeclaranteField
        End Get
        Set
            Me.ivaImportDeclaranteField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaImportDeclaranteSpecified() As Boolean
        Get
            Return Me.ivaImportDeclaranteFieldSpecified
        End Get
        Set
            Me.ivaImportDeclaranteFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaLiquidadoAnexoR1() As Long
        Get
            Return Me.ivaLiquidadoAnexoR1Field
        End Get
        Set
            Me.ivaLiquidadoAnexoR1Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaLiquidadoAnexoR1Specified() As Boolean
        Get
            Return Me.ivaLiquidadoAnexoR1FieldSpecified
        End Get
        Set
            Me.ivaLiquidadoAnexoR1FieldSpecified = value
        End Set
    End Property
    
    Public Property ivaLiquidadoAnexoR2() As Long
        Get
            Return Me.ivaLiquidadoAnexoR2Field
        End Get
        Set
            Me.ivaLiquidadoAnexoR2Field = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaLiquidadoAnexoR2Specified() As Boolean
        Get
            Return Me.ivaLiquidadoAnexoR2FieldSpecified
        End Get
        Set
            Me.ivaLiquidadoAnexoR2FieldSpecified = value
        End Set
    End Property
    
    Public Property ivaServicosUE() As Long
        Get
            Return Me.ivaServicosUEField
        End Get
        Set
            Me.ivaServicosUEField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaServicosUESpecified() As Boolean
        Get
            Return Me.ivaServicosUEFieldSpecified
        End Get
        Set
            Me.ivaServicosUEFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaTaxaIntermedia() As Long
        Get
            Return Me.ivaTaxaIntermediaField
        End Get
        Set
            Me.ivaTaxaIntermediaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaTaxaIntermediaSpecified() As Boolean
        Get
            Return Me.ivaTaxaIntermediaFieldSpecified
        End Get
        Set
            Me.ivaTaxaIntermediaFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaTaxaNormal() As Long
        Get
            Return Me.ivaTaxaNormalField
        End Get
        Set
            Me.ivaTaxaNormalField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaTaxaNormalSpecified() As Boolean
        Get
            Return Me.ivaTaxaNormalFieldSpecified
        End Get
        Set
            Me.ivaTaxaNormalFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaTaxaReduzida() As Long
        Get
            Return Me.ivaTaxaReduzidaField
        End Get
        Set
            Me.ivaTaxaReduzidaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaTaxaReduzidaSpecified() As Boolean
        Get
            Return Me.ivaTaxaReduzidaFieldSpecified
        End Get
        Set
            Me.ivaTaxaReduzidaFieldSpecified = value
        End Set
    End Property
    
    Public Property reembolso() As Long
        Get
            Return Me.reembolsoField
        End Get
        Set
            Me.reembolsoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property reembolsoSpecified() As Boolean
        Get
            Return Me.reembolsoFieldSpecified
        End Get
        Set
            Me.reembolsoFieldSpecified = value
        End Set
    End Property
    
    Public Property regularizacoesFavorEstado() As Long
        Get
            Return Me.regularizacoesFavorEstadoField
        End Get
        Set
            Me.regularizacoesFavorEstadoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property regularizacoesFavorEstadoSpecified() As Boolean
        Get
            Return Me.regularizacoesFavorEstadoFieldSpecified
        End Get
        Set
            Me.regularizacoesFavorEstadoFieldSpecified = value
        End Set
    End Property
    
    Public Property regularizacoesFavorSujPassivoComunicadasCobranca() As Long
        Get
            Return Me.regularizacoesFavorSujPassivoComunicadasCobrancaField
        End Get
        Set
            Me.regularizacoesFavorSujPassivoComunicadasCobrancaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property regularizacoesFavorSujPassivoComunicadasCobrancaSpecified() As Boolean
        Get
            Return Me.regularizacoesFavorSujPassivoComunicadasCobrancaFieldSpecified
        End Get
        Set
            Me.regularizacoesFavorSujPassivoComunicadasCobrancaFieldSpecified = value
        End Set
    End Property
    
    Public Property regularizacoesFavorSujPassivoNaoComunicadasCobranca() As Long
        Get
            Return Me.regularizacoesFavorSujPassivoNaoComunicadasCobrancaField
        End Get
        Set
            Me.regularizacoesFavorSujPassivoNaoComunicadasCobrancaField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property regularizacoesFavorSujPassivoNaoComunicadasCobrancaSpecified() As Boolean
        Get
            Return Me.regularizacoesFavorSujPassivoNaoComunicadasCobrancaFieldSpecified
        End Get
        Set
            Me.regularizacoesFavorSujPassivoNaoComunicadasCobrancaFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="token")>  _
    Public Property temOperacoesAdquirenteComLiqImposto() As String
        Get
            Return Me.temOperacoesAdquirenteComLiqImpostoField
        End Get
        Set
            Me.temOperacoesAdquirenteComLiqImpostoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="token")>  _
    Public Property temOperacoesComLiqImposto() As String
        Get
            Return Me.temOperacoesComLiqImpostoField
        End Get
        Set
            Me.temOperacoesComLiqImpostoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="token")>  _
    Public Property temOperacoesDedutiveis() As String
        Get
            Return Me.temOperacoesDedutiveisField
        End Get
        Set
            Me.temOperacoesDedutiveisField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="token")>  _
    Public Property temOperacoesSemLiqImposto() As String
        Get
            Return Me.temOperacoesSemLiqImpostoField
        End Get
        Set
            Me.temOperacoesSemLiqImpostoField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.at.gov.pt/schemas/dpiva")>  _
Public Class regularizacoesRelacaoOperacoesSujPassivosNacionaisItemType
    
    Private anoEmissaoField As String
    
    Private btRegularizacaoField As Long
    
    Private btRegularizacaoFieldSpecified As Boolean
    
    Private ivaRegularizadoField As Long
    
    Private ivaRegularizadoFieldSpecified As Boolean
    
    Private mesEmissaoField As String
    
    Private nifField As Long
    
    Private nifFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="token")>  _
    Public Property anoEmissao() As String
        Get
            Return Me.anoEmissaoField
        End Get
        Set
            Me.anoEmissaoField = value
        End Set
    End Property
    
    Public Property btRegularizacao() As Long
        Get
            Return Me.btRegularizacaoField
        End Get
        Set
            Me.btRegularizacaoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property btRegularizacaoSpecified() As Boolean
        Get
            Return Me.btRegularizacaoFieldSpecified
        End Get
        Set
            Me.btRegularizacaoFieldSpecified = value
        End Set
    End Property
    
    Public Property ivaRegularizado() As Long
        Get
            Return Me.ivaRegularizadoField
        End Get
        Set
            Me.ivaRegularizadoField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ivaRegularizadoSpecified() As Boolean
        Get
            Return Me.ivaRegularizadoFieldSpecified
        End Get
        Set
            Me.ivaRegularizadoFieldSpecified = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(DataType:="token")>  _
    Public Property mesEmissao() As String
        Get
            Return Me.mesEmissaoField
        End Get
        Set
            Me.mesEmissaoField = value
        End Set
    End Property
    
    Public Property nif() As Long
        Get
            Return Me.nifField
        End Get
        Set
            Me.nifField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property nifSpecified() As Boolean
        Get
            Return Me.nifFieldSpecified
        End Get
        Set
            Me.nifFieldSpecified = value
        End Set
    End Property
End Class
