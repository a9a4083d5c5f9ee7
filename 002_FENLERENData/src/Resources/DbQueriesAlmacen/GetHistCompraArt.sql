SELECT X.Proveedor, X.NombreFiscal, X.Albaran, X.Fecha, X.Variante, X.UndMedida, X.Unidades, X.Precio, X.Dto1, X.Dto2, X.Dto3, X.Importe,
	X.PrecioOrigen, X.PrecioDestino, X.Referencia
FROM (SELECT C.Proveedor, C.PrNombreFiscal AS NombreFiscal, C.ID AS Albaran, C.Fecha, ISNULL(L.Variante, N'') AS Variante, L.UndMedida, L.Unidades, L.Precio,
		L.Dto1, L.Dto2, L.Dto3, L.Importe,
		CAST(CASE WHEN L.Unidades = 0 THEN 0 ELSE L.Neto / L.Unidades END AS numeric(28,6)) AS PrecioOrigen,
		CAST(CASE WHEN L.Unidades = 0 THEN 0 ELSE L.Neto / (L.Unidades * ISNULL(NULLIF(F.Factor, 0), 1)) END AS numeric(28,6)) AS PrecioDestino,
		C.Referencia, ROW_NUMBER() OVER (PARTITION BY C.Proveedor ORDER BY C.Fecha DESC, C.ID DESC, L.SortIndex DESC) AS Orden
	  FROM {0}.LineasAlbaranesCompra L
	  INNER JOIN {0}.AlbaranesCompra C ON C.ID = L.Albaran
	  LEFT JOIN {0}.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
	  WHERE L.Articulo = @Articulo) X
WHERE X.Orden = 1
ORDER BY X.Fecha DESC, X.Proveedor
