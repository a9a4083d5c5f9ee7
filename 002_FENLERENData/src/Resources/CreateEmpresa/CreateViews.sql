-- Company schema CODEMP: views. Vw_EnvioSII_Emitidas / Vw_EnvioSII_Recibidas list the issued and
-- received invoices with their state in the SII register (FrmSII): Envio is ALTA (never sent),
-- MOD (changed since it was sent), REV (the agency returned errors or rejected it) or OK;
-- EstadoAEAT is the EstadosSII code and Bloqueada the SII.Bloquear flag; SiiHash is empty for one never sent (FrmSII compares it as bytes).
CREATE VIEW CODEMP.Vw_EnvioSII_Emitidas
AS
SELECT
	CAST(CASE WHEN S.ID IS NULL OR S.LastRowVersion IS NULL THEN N'ALTA'
		WHEN S.Estado IN (2, 3) THEN N'REV'
		WHEN S.LastRowVersion <> CAST(F.[Version] AS varbinary(8)) THEN N'MOD'
		ELSE N'OK' END AS nvarchar(4)) AS Envio,
	ISNULL(S.Estado, 0) AS EstadoAEAT,
	F.Nfra AS NFra, F.DesdeFra, F.HastaFra, F.Fecha AS FechaFactura, F.FechaOperacion AS FechaValor,
	F.ClNif AS NIF, F.Cliente AS IDTercero, F.ClNombreFiscal AS NombreFiscal,
	F.ImporteBase, F.ImporteIVA, F.ImporteReq, F.ImporteTotal, F.Comentario,
	F.ID, F.Ejercicio, F.TipoIva, F.Tipo340 AS TipoFactura, F.ClTipoNIF AS TipoNIF, F.Pais,
	ISNULL(S.NoCensado, CAST(0 AS bit)) AS NoCensado, ISNULL(S.Bloquear, CAST(0 AS bit)) AS Bloqueada, ISNULL(S.SiiHash, CAST('' AS varbinary(max))) AS SiiHash,
	CAST(CASE F.Tipo340 WHEN 2 THEN 1 ELSE 0 END AS bit) AS Tickets,
	F.[Version]
FROM CODEMP.FacturasEmitidas F
OUTER APPLY (SELECT TOP(1) X.ID, X.Estado, X.LastRowVersion, X.SiiHash, X.NoCensado, X.Bloquear FROM CODEMP.SII X
			 WHERE X.TipoRegistro = 0 AND X.Nfra = F.Nfra AND X.Fecha = F.Fecha ORDER BY X.ID DESC) S
WHERE F.Contabilizable = 1
GO
CREATE VIEW CODEMP.Vw_EnvioSII_Recibidas
AS
SELECT
	CAST(CASE WHEN S.ID IS NULL OR S.LastRowVersion IS NULL THEN N'ALTA'
		WHEN S.Estado IN (2, 3) THEN N'REV'
		WHEN S.LastRowVersion <> CAST(F.[Version] AS varbinary(8)) THEN N'MOD'
		ELSE N'OK' END AS nvarchar(4)) AS Envio,
	ISNULL(S.Estado, 0) AS EstadoAEAT,
	F.Nfra AS NFra, F.FechaFactura, F.FechaValor, F.FechaContable,
	F.PrNif AS NIF, CAST(CASE WHEN F.EsAcreedor = 1 THEN N'Acreedor' ELSE N'Proveedor' END AS nvarchar(10)) AS TipoTercero,
	F.Proveedor AS IDTercero, F.PrNombreFiscal AS NombreFiscal,
	F.ImporteBase, F.ImporteIVA, F.ImporteReq, F.ImporteTotal, F.Comentario,
	F.ID, F.Ejercicio, F.TipoIva, F.TipoFactura, F.PrTipoNIF AS TipoNIF, F.Pais, F.NoDeducible AS Deducible,
	ISNULL(S.NoCensado, CAST(0 AS bit)) AS NoCensado, ISNULL(S.Bloquear, CAST(0 AS bit)) AS Bloqueada, ISNULL(S.SiiHash, CAST('' AS varbinary(max))) AS SiiHash,
	F.[Version]
FROM CODEMP.FacturasRecibidas F
OUTER APPLY (SELECT TOP(1) X.ID, X.Estado, X.LastRowVersion, X.SiiHash, X.NoCensado, X.Bloquear FROM CODEMP.SII X
			 WHERE X.TipoRegistro = 1 AND X.Nfra = F.Nfra AND X.Fecha = F.FechaFactura ORDER BY X.ID DESC) S
WHERE F.Contabilizable = 1
GO
