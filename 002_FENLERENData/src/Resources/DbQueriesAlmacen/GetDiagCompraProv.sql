SELECT ISNULL(T.ID, N'') AS Codigo, ISNULL(MAX(T.Nombre), N'(Sin asignar)') AS Nombre, SUM(L.Unidades) AS Unidades,
	CAST(ISNULL(SUM(L.Neto) * 100 / NULLIF(SUM(SUM(L.Neto)) OVER (), 0), 0) AS numeric(18,2)) AS Porcentaje,
	SUM(L.Neto) AS Importe
FROM {0}.LineasAlbaranesCompra L
INNER JOIN {0}.AlbaranesCompra C ON C.ID = L.Albaran
LEFT JOIN {0}.Articulos B ON B.ID = L.Articulo
LEFT JOIN {0}.{1} T ON T.ID = B.{2}
WHERE C.Proveedor = @Proveedor AND C.EsAcreedor = @EsAcreedor AND YEAR(C.Fecha) BETWEEN @Desde AND @Hasta
GROUP BY T.ID
ORDER BY Importe DESC
