SELECT B.ID AS Presupuesto, B.Fecha, B.Vendedor, ISNULL(V.Nombre, N'') AS NombreVendedor, ISNULL(L.Variante, N'') AS Variante, L.UndMedida, N'' AS Lote,
	CAST(NULL AS date) AS Caducidad, L.Unidades, L.Precio, L.Dto1, L.Dto2, L.Dto3, L.Importe,
	CAST(CASE WHEN L.Unidades = 0 THEN 0 ELSE L.Neto / L.Unidades END AS numeric(28,6)) AS PrecioNeto, B.Referencia
FROM {0}.LineasPresupuestos L
INNER JOIN {0}.Presupuestos B ON B.ID = L.Presupuesto
LEFT JOIN {0}.Vendedores V ON V.ID = B.Vendedor
WHERE L.Articulo = @Articulo AND B.Cliente = @Cliente {1}
ORDER BY B.Fecha DESC, B.ID DESC, L.SortIndex
