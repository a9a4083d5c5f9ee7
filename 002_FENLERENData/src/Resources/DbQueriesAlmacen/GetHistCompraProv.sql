SELECT X.Articulo, X.Descripcion, X.Albaran, X.Fecha, X.Vendedor, X.Variante, X.UndMedida, X.Unidades, X.Precio, X.Dto1, X.Dto2, X.Dto3, X.Importe,
	X.PrecioNeto, X.Referencia
FROM (SELECT L.Articulo, L.Descripcion, C.ID AS Albaran, C.Fecha, C.Vendedor, ISNULL(L.Variante, N'') AS Variante, L.UndMedida, L.Unidades, L.Precio,
		L.Dto1, L.Dto2, L.Dto3, L.Importe,
		CAST(CASE WHEN L.Unidades = 0 THEN 0 ELSE L.Neto / L.Unidades END AS numeric(28,6)) AS PrecioNeto,
		C.Referencia, ROW_NUMBER() OVER (PARTITION BY L.Articulo ORDER BY C.Fecha DESC, C.ID DESC, L.SortIndex DESC) AS Orden
	  FROM {0}.LineasAlbaranesCompra L
	  INNER JOIN {0}.AlbaranesCompra C ON C.ID = L.Albaran
	  WHERE C.Proveedor = @Proveedor AND C.EsAcreedor = @EsAcreedor) X
WHERE X.Orden = 1
ORDER BY X.Fecha DESC, X.Articulo
