SELECT CASE WHEN COUNT(DISTINCT P.Cliente) > 1 THEN N'' ELSE ISNULL(MAX(P.Cliente), N'') END AS Cliente,
	ISNULL(MAX(P.Almacen), N'') AS Almacen, ISNULL(MAX(P.RegimenIVA), 0) AS RegimenIva
FROM {0}.PedidosCliente P INNER JOIN @Pedidos X ON X.ID = P.ID
SELECT P.ID, P.[Version], P.Anticipo - P.AnticipoAlbaranado AS AnticipoPdte, P.Almacen
FROM {0}.PedidosCliente P INNER JOIN @Pedidos X ON X.ID = P.ID
ORDER BY P.ID
SELECT L.Pedido, L.ID, L.SortIndex, L.Articulo, L.Descripcion, ISNULL(L.Variante, N'') AS Variante, ISNULL(V.Nombre, N'') AS NombreVariante, L.Almacen,
	ISNULL(A.Nombre, N'') AS NombreAlmacen, N'' AS Ubicacion, N'' AS Lote, L.UndMedida, L.Unidades, L.Servidas, L.Pendientes, L.Cancelado, L.Precio, L.Dto1,
	L.Dto2, L.Dto3, L.Coste, L.Neto, L.Importe, L.Iva AS IVA, G.Checksum AS CheckSum
FROM {0}.LineasPedCli L
INNER JOIN @Pedidos X ON X.ID = L.Pedido
INNER JOIN (SELECT P.ID, DENSE_RANK() OVER (ORDER BY P.Cliente, ISNULL(P.Delegacion, N''), P.RegimenIVA, P.FPago, P.Tarifa, ISNULL(P.Transporte, N''), P.Vendedor,
				P.DtoGen, P.DtoPp, P.Rappel, P.GasFinan, P.IRPF, ISNULL(P.IvaPortes, N''), P.TipoPortes) AS Checksum
			FROM {0}.PedidosCliente P INNER JOIN @Pedidos Y ON Y.ID = P.ID) G ON G.ID = L.Pedido
LEFT JOIN {0}.Variantes V ON V.Articulo = L.Articulo AND V.ID = L.Variante
LEFT JOIN {0}.Almacenes A ON A.ID = L.Almacen
ORDER BY L.Pedido, L.SortIndex
SELECT G.Checksum, P.Cliente, ISNULL(P.Delegacion, N'') AS Delegacion, P.ClNif, P.ClTipoNIF, P.ClNombre, P.ClApellido1, P.ClApellido2, P.ClNombreFiscal, P.ClNombreComercial,
	P.ClDomicilio, P.ClPoblacion, P.ClProvincia, P.ClCP, P.ClTelfs, ISNULL(P.Pais, N'') AS Pais, P.Periodo, P.RegimenIVA, P.IBAN, ISNULL(P.Banco, N'') AS Banco, P.DomicilioEnvio, P.CPEnvio,
	P.PoblacionEnvio, P.ProvinciaEnvio, ISNULL(P.PaisEnvio, N'') AS PaisEnvio, P.FPago, P.DiaVcto1, P.DiaVcto2, P.DiaVcto3, ISNULL(P.Tarifa, N'') AS Tarifa, ISNULL(P.Transporte, N'') AS Transporte, ISNULL(P.Vendedor, N'') AS Vendedor, P.Referencia,
	P.DtoGen, P.DtoPp, P.Rappel, P.GasFinan, P.IRPF, ISNULL(P.IvaPortes, N'') AS IvaPortes, G.Portes, P.TipoPortes, P.FacturaVinculada
FROM (SELECT MIN(P.ID) AS ID, Checksum, SUM(P.Portes) AS Portes
	  FROM (SELECT P.ID, P.Portes, DENSE_RANK() OVER (ORDER BY P.Cliente, ISNULL(P.Delegacion, N''), P.RegimenIVA, P.FPago, P.Tarifa, ISNULL(P.Transporte, N''),
				P.Vendedor, P.DtoGen, P.DtoPp, P.Rappel, P.GasFinan, P.IRPF, ISNULL(P.IvaPortes, N''), P.TipoPortes) AS Checksum
			FROM {0}.PedidosCliente P INNER JOIN @Pedidos Y ON Y.ID = P.ID) P
	  GROUP BY Checksum) G
INNER JOIN {0}.PedidosCliente P ON P.ID = G.ID
ORDER BY G.Checksum
