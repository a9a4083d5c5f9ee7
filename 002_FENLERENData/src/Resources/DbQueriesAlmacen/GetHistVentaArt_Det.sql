SELECT B.ID AS Albaran, B.Fecha, B.Vendedor, ISNULL(V.Nombre, N'') AS NombreVendedor, ISNULL(L.Variante, N'') AS Variante, L.UndMedida, L.Lote, L.Caducidad,
	L.Unidades, L.Precio, L.Dto1, L.Dto2, L.Dto3, L.Importe,
	CAST(CASE WHEN L.Unidades = 0 THEN 0 ELSE L.Neto / L.Unidades END AS numeric(28,6)) AS PrecioNeto, B.Referencia
FROM {0}.LineasAlbaranesVenta L
INNER JOIN {0}.AlbaranesVenta B ON B.ID = L.Albaran
LEFT JOIN {0}.Vendedores V ON V.ID = B.Vendedor
WHERE L.Articulo = @Articulo AND B.Cliente = @Cliente {1}
ORDER BY B.Fecha DESC, B.ID DESC, L.SortIndex
