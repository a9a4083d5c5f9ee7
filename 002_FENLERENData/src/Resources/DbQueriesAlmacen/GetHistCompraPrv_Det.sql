SELECT C.ID AS Albaran, C.Fecha, C.Vendedor, ISNULL(V.Nombre, N'') AS NombreVendedor, ISNULL(L.Variante, N'') AS Variante, L.UndMedida, L.Lote, L.Caducidad,
	L.Unidades, L.Precio, L.Dto1, L.Dto2, L.Dto3, L.Importe,
	CAST(CASE WHEN L.Unidades = 0 THEN 0 ELSE L.Neto / L.Unidades END AS numeric(28,6)) AS PrecioNeto, C.Referencia
FROM {0}.LineasAlbaranesCompra L
INNER JOIN {0}.AlbaranesCompra C ON C.ID = L.Albaran
LEFT JOIN {0}.Vendedores V ON V.ID = C.Vendedor
WHERE L.Articulo = @Articulo AND C.Proveedor = @Proveedor AND C.EsAcreedor = @EsAcreedor {1}
ORDER BY C.Fecha DESC, C.ID DESC, L.SortIndex
