-- Posting of an issued invoice (Contabilizador). {0} = company schema. Split on GO lines: batch 1
-- gives the VAT lines of the issued-invoice record (@Ejercicio, @Factura = FacturasEmitidas.ID),
-- batch 2 the sales accounts of the articles of sales invoice @Factura at VAT code @IVA.
GO
SELECT D.IDIva AS IDIVA, D.CCoste, D.BaseImponible - D.Portes AS BaseAsiento, NULLIF(F.Factura, N'') AS Factura,
	D.ImpIVA AS ImpIva, D.ImpReq, D.Retencion, D.IRPF, D.Portes, D.DtoPp, D.Rappel, D.Total
FROM {0}.DetalleFacturasEmitidas D
INNER JOIN {0}.FacturasEmitidas F ON F.Ejercicio = D.Ejercicio AND F.ID = D.FacturaEmitida
WHERE D.Ejercicio = @Ejercicio AND D.FacturaEmitida = @Factura
ORDER BY D.SortIndex, D.ID
GO
SELECT A.CuentaVentas AS Cuenta, MAX(A.ComentCtaVentas) AS Comentario, SUM(L.Neto) AS Importe
FROM {0}.LineasFacturasVenta L
INNER JOIN {0}.Articulos A ON A.ID = L.Articulo
WHERE L.Factura = @Factura AND L.Iva = @IVA AND ISNULL(A.CuentaVentas, N'') <> N''
GROUP BY A.CuentaVentas
