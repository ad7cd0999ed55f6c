-- Example data for the SQL Server stand-in: two taxpayers, the first with regularization items.
INSERT INTO rostoApuramento (contribuinte, btTaxaNormal, ivaTaxaNormal, btTaxaReduzida, ivaTaxaReduzida, ivaDedutivelOutros, ivaDedutivelTotal, ivaFavorEstadoTotal, ivaFavorSujPassivoTotal, ivaAEntregar, temOperacoesComLiqImposto, temOperacoesDedutiveis)
VALUES ('501234567', 1000000, 230000, 200000, 12000, 50000, 50000, 242000, 50000, 192000, 'S', 'S');
INSERT INTO rostoDesenvolvimento (contribuinte, operacoesArtigo42, totalQuadro06A)
VALUES ('501234567', 0, 0);
INSERT INTO regularizacoes (contribuinte, nif, btRegularizacao, ivaRegularizado, anoEmissao, mesEmissao)
VALUES ('501234567', 500000000, 10000, 2300, '2025', '03');
INSERT INTO regularizacoes (contribuinte, nif, btRegularizacao, ivaRegularizado, anoEmissao, mesEmissao)
VALUES ('501234567', 123456789, 5000, NULL, '2025', '04');
INSERT INTO rostoApuramento (contribuinte, btOperacoesIsentasSemDeducao, ivaDedutivelOutros, ivaDedutivelTotal, ivaFavorSujPassivoTotal, ivaARecuperar, reembolso, temOperacoesSemLiqImposto)
VALUES ('509876543', 300000, 4600, 4600, 4600, 4600, NULL, 'S');
