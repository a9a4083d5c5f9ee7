SELECT X.Articulo, X.Variante, X.Almacen, X.Lote, X.Ubicacion, X.Stock, X.PMP, X.Caducidad
FROM (SELECT E.Articulo, ISNULL(E.Variante, N'') AS Variante, E.Almacen, E.Lote, E.Ubicacion, E.Stock, E.PMP, E.FechaCaducidad AS Caducidad, E.Entrada
	  FROM {0}.Existencias E
	  INNER JOIN (SELECT DISTINCT Articulo, Almacen, ISNULL(Variante, N'') AS Variante FROM @OnScreen) O
		ON O.Articulo = E.Articulo AND O.Almacen = E.Almacen AND O.Variante = ISNULL(E.Variante, N'')
	  WHERE E.Stock > 0) X
ORDER BY X.Articulo, X.Almacen, CASE WHEN X.{1} IS NULL THEN 1 ELSE 0 END, X.{1}, X.Lote, X.Ubicacion
SELECT DISTINCT O.Articulo, ISNULL(O.UndMedida, N'') AS UndMedida, CAST(ISNULL(NULLIF(F.Factor, 0), 1) AS numeric(28,6)) AS Factor
FROM @OnScreen O
LEFT JOIN {0}.ArticulosUdMedida F ON F.Articulo = O.Articulo AND F.UdMedida = O.UndMedida
