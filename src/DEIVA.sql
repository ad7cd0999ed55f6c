-- DEIVA's schema: one table per section type of the declaration, one column per property
-- (BIGINT for a Long, VARCHAR for a token); NULL means not specified. contribuinte is the
-- taxpayer number: one row per taxpayer in the rosto tables, one row per item in regularizacoes.

CREATE TABLE rostoApuramento (
    contribuinte VARCHAR(20) NOT NULL,
    btBensUEArtigo15 BIGINT NULL,
    btBensUEArtigo22 BIGINT NULL,
    btBensUELiquidadoDeclarante BIGINT NULL,
    btBensUETotal BIGINT NULL,
    btImportDeclarante BIGINT NULL,
    btOperacoesIsentasComDeducao BIGINT NULL,
    btOperacoesIsentasSemDeducao BIGINT NULL,
    btServicosUE BIGINT NULL,
    btTaxaIntermedia BIGINT NULL,
    btTaxaNormal BIGINT NULL,
    btTaxaReduzida BIGINT NULL,
    btTotal BIGINT NULL,
    btTransmissoesUEIsentas BIGINT NULL,
    excessoAReportar BIGINT NULL,
    excessoAReportarPeriodoAnterior BIGINT NULL,
    ivaAEntregar BIGINT NULL,
    ivaARecuperar BIGINT NULL,
    ivaBensUELiquidadoDeclarante BIGINT NULL,
    ivaBensUETotal BIGINT NULL,
    ivaDedutivelAnexoR1 BIGINT NULL,
    ivaDedutivelAnexoR2 BIGINT NULL,
    ivaDedutivelAnexosRTotal BIGINT NULL,
    ivaDedutivelExistenciasTaxaIntermedia BIGINT NULL,
    ivaDedutivelExistenciasTaxaNormal BIGINT NULL,
    ivaDedutivelExistenciasTaxaReduzida BIGINT NULL,
    ivaDedutivelImobilizado BIGINT NULL,
    ivaDedutivelOutros BIGINT NULL,
    ivaDedutivelTotal BIGINT NULL,
    ivaFavorEstadoTotal BIGINT NULL,
    ivaFavorSujPassivoTotal BIGINT NULL,
    ivaImportDeclarante BIGINT NULL,
    ivaLiquidadoAnexoR1 BIGINT NULL,
    ivaLiquidadoAnexoR2 BIGINT NULL,
    ivaServicosUE BIGINT NULL,
    ivaTaxaIntermedia BIGINT NULL,
    ivaTaxaNormal BIGINT NULL,
    ivaTaxaReduzida BIGINT NULL,
    reembolso BIGINT NULL,
    regularizacoesFavorEstado BIGINT NULL,
    regularizacoesFavorSujPassivoComunicadasCobranca BIGINT NULL,
    regularizacoesFavorSujPassivoNaoComunicadasCobranca BIGINT NULL,
    temOperacoesAdquirenteComLiqImposto VARCHAR(10) NULL,
    temOperacoesComLiqImposto VARCHAR(10) NULL,
    temOperacoesDedutiveis VARCHAR(10) NULL,
    temOperacoesSemLiqImposto VARCHAR(10) NULL
);

CREATE TABLE rostoDesenvolvimento (
    contribuinte VARCHAR(20) NOT NULL,
    bensServicosParaPessoalEmpresa BIGINT NULL,
    impostoLiquidado BIGINT NULL,
    inversaoSujPassivoConstrucaoCivil BIGINT NULL,
    inversaoSujPassivoEmissaoGasesEfEstufa BIGINT NULL,
    inversaoSujPassivoImoveisRenunciaIsencao BIGINT NULL,
    inversaoSujPassivoOuro BIGINT NULL,
    inversaoSujPassivoSucatas BIGINT NULL,
    operacoesArtigo42 BIGINT NULL,
    operacoesPTFeitasPorContribuintesForaUE BIGINT NULL,
    operacoesPTFeitasPorContribuintesUE BIGINT NULL,
    totalQuadro06A BIGINT NULL,
    valorOperacoesAcessoriasBancariasFinanceirasSeguros BIGINT NULL,
    valorOperacoesIsentasEAcessoriasSujIMT BIGINT NULL
);

CREATE TABLE regularizacoes (
    contribuinte VARCHAR(20) NOT NULL,
    anoEmissao VARCHAR(10) NULL,
    btRegularizacao BIGINT NULL,
    ivaRegularizado BIGINT NULL,
    mesEmissao VARCHAR(10) NULL,
    nif BIGINT NULL
);
