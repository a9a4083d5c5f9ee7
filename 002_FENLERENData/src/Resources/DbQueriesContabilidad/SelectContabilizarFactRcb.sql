-- Posting of a received invoice (Contabilizador). {0} = company schema. Split on GO lines: batch 1
-- gives the VAT lines of the invoice (@Ejercicio, @Factura = FacturasRecibidas.ID), batch 2 the
-- purchase accounts of the articles of the delivery notes matched to its lines at VAT code @IVA.
GO
SELECT D.IDIva AS IDIVA, D.CCoste, D.BaseImponible - D.Portes AS BaseAsiento, D.ImpIVA - D.NoDeducible AS Deducible, D.NoDeducible,
	D.ImpReq, D.Retencion, D.IRPF, D.Portes, D.DtoPp, D.Total
FROM {0}.DetalleFacturasRecibidas D
WHERE D.Ejercicio = @Ejercicio AND D.FacturaRecibida = @Factura
ORDER BY D.SortIndex, D.ID
GO
SELECT A.CuentaCompras AS Cuenta, MAX(A.ComentCtaCompras) AS Comentario, SUM(L.Neto) AS Importe
FROM {0}.DetalleFacturasRecibidas D
INNER JOIN {0}.Conformacion C ON C.DetalleFactura = D.ID
INNER JOIN {0}.LineasAlbaranesCompra L ON L.Albaran = C.Albaran AND L.Iva = D.IDIva
INNER JOIN {0}.Articulos A ON A.ID = L.Articulo
WHERE D.Ejercicio = @Ejercicio AND D.FacturaRecibida = @Factura AND D.IDIva = @IVA AND ISNULL(A.CuentaCompras, N'') <> N''
GROUP BY A.CuentaCompras
