SELECT C.ID AS Albaran, C.Fecha, ISNULL(L.Variante, N'') AS Variante, L.UndMedida, L.Lote, L.Caducidad, L.Unidades, L.Precio, L.Dto1, L.Dto2, L.Dto3, L.Importe,
	CAST(CASE WHEN L.Unidades = 0 THEN 0 ELSE L.Neto / L.Unidades END AS numeric(28,6)) AS PrecioOrigen,
	CAST(CASE WHEN L.Unidades = 0 THEN 0 ELSE L.Neto / (L.Unidades * ISNULL(NULLIF(F.Factor, 0), 1)) END AS numeric(28,6)) AS PrecioDestino,
	C.Referencia
FROM {0}.LineasAlbaranesCompra L
INNER JOIN {0}.AlbaranesCompra C ON C.ID = L.Albaran
LEFT JOIN {0}.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
WHERE L.Articulo = @Articulo AND C.Proveedor = @Proveedor
ORDER BY C.Fecha DESC, C.ID DESC, L.SortIndex
