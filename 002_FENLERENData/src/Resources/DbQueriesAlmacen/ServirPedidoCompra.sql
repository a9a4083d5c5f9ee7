SELECT CASE WHEN COUNT(DISTINCT P.Proveedor) > 1 THEN N'' ELSE ISNULL(MAX(P.Proveedor), N'') END AS Proveedor,
	ISNULL(MAX(P.Almacen), N'') AS Almacen, ISNULL(MAX(P.RegimenIVA), 0) AS RegimenIva
FROM {0}.PedidosAProveedor P INNER JOIN @Pedidos X ON X.ID = P.ID
SELECT P.ID, P.[Version], ISNULL(P.Almacen, N'') AS Almacen
FROM {0}.PedidosAProveedor P INNER JOIN @Pedidos X ON X.ID = P.ID
ORDER BY P.ID
SELECT L.Pedido, L.ID, L.SortIndex, L.Articulo, L.Descripcion, ISNULL(L.Variante, N'') AS Variante, ISNULL(V.Nombre, N'') AS NombreVariante, L.Almacen,
	ISNULL(A.Nombre, N'') AS NombreAlmacen, N'' AS Ubicacion, L.UndMedida, L.Unidades, L.Servidas, L.Pendientes, L.Cancelado, L.Precio, L.Dto1, L.Dto2, L.Dto3,
	L.Neto, L.Importe, L.Porte, L.Iva AS IVA, G.Checksum AS CheckSum
FROM {0}.LineasPedidosAProveedor L
INNER JOIN @Pedidos X ON X.ID = L.Pedido
INNER JOIN (SELECT P.ID, DENSE_RANK() OVER (ORDER BY P.Proveedor, P.RegimenIVA, ISNULL(P.FPago, N''), ISNULL(P.Tarifa, N''), ISNULL(P.Transporte, N''), P.Vendedor,
				P.DtoGen, P.DtoPp, P.Rappel, P.GasFinan, P.IRPF, ISNULL(P.IvaPortes, N''), P.TipoPortes) AS Checksum
			FROM {0}.PedidosAProveedor P INNER JOIN @Pedidos Y ON Y.ID = P.ID) G ON G.ID = L.Pedido
LEFT JOIN {0}.Variantes V ON V.Articulo = L.Articulo AND V.ID = L.Variante
LEFT JOIN {0}.Almacenes A ON A.ID = L.Almacen
ORDER BY L.Pedido, L.SortIndex
SELECT G.Checksum, P.Proveedor, ISNULL(P.PrNif, N'') AS PrNif, P.PrTipoNIF, ISNULL(P.PrNombre, N'') AS PrNombre, ISNULL(P.PrApellido1, N'') AS PrApellido1,
	ISNULL(P.PrApellido2, N'') AS PrApellido2, ISNULL(P.PrNombreFiscal, N'') AS PrNombreFiscal, ISNULL(P.PrNombreComercial, N'') AS PrNombreComercial,
	ISNULL(P.PrDomicilio, N'') AS PrDomicilio, ISNULL(P.PrPoblacion, N'') AS PrPoblacion, ISNULL(P.PrProvincia, N'') AS PrProvincia, ISNULL(P.PrCP, N'') AS PrCp,
	ISNULL(P.PrTelfs, N'') AS PrTelfs, ISNULL(P.Pais, N'') AS Pais, P.RegimenIVA, ISNULL(P.FPago, N'') AS FPago, P.DiaVcto1, P.DiaVcto2, P.DiaVcto3,
	ISNULL(P.Tarifa, N'') AS Tarifa, ISNULL(P.Transporte, N'') AS Transporte, ISNULL(P.Vendedor, N'') AS Vendedor, ISNULL(P.Referencia, N'') AS Referencia, P.DtoGen, P.DtoPp, P.Rappel, P.GasFinan, P.IRPF, ISNULL(P.IvaPortes, N'') AS IvaPortes, G.Portes, G.OtrosPortes, P.TipoPortes
FROM (SELECT MIN(P.ID) AS ID, Checksum, SUM(P.Portes) AS Portes, SUM(P.OtrosPortes) AS OtrosPortes
	  FROM (SELECT P.ID, P.Portes, P.OtrosPortes, DENSE_RANK() OVER (ORDER BY P.Proveedor, P.RegimenIVA, ISNULL(P.FPago, N''), ISNULL(P.Tarifa, N''), ISNULL(P.Transporte, N''),
				P.Vendedor, P.DtoGen, P.DtoPp, P.Rappel, P.GasFinan, P.IRPF, ISNULL(P.IvaPortes, N''), P.TipoPortes) AS Checksum
			FROM {0}.PedidosAProveedor P INNER JOIN @Pedidos Y ON Y.ID = P.ID) P
	  GROUP BY Checksum) G
INNER JOIN {0}.PedidosAProveedor P ON P.ID = G.ID
ORDER BY G.Checksum
