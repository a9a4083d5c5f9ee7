SELECT X.Almacen, X.NombreAlmacen, X.Variante, X.NombreVariante, X.Ubicacion, X.Lote, X.Caducidad, X.Entrada, X.Stock, X.Reservado, X.Pendiente, X.PMP,
	LEAD(X.Variante) OVER (ORDER BY X.Almacen, X.Variante, X.Ubicacion, X.Lote) AS NextVar,
	LEAD(X.Almacen) OVER (ORDER BY X.Almacen, X.Variante, X.Ubicacion, X.Lote) AS NextAlm, MAX(X.Entrada) OVER (PARTITION BY X.Almacen) AS MaxEntrada
FROM (SELECT E.Almacen, ISNULL(A.Nombre, N'') AS NombreAlmacen, ISNULL(E.Variante, N'') AS Variante, ISNULL(V.Nombre, N'') AS NombreVariante,
		E.Ubicacion, E.Lote, MIN(E.FechaCaducidad) AS Caducidad, MAX(E.Entrada) AS Entrada, SUM(E.Stock) AS Stock, SUM(E.Reservado) AS Reservado,
		SUM(E.Pendiente) AS Pendiente, ISNULL(SUM(CASE WHEN E.Stock > 0 THEN E.Stock * E.PMP ELSE 0 END) / NULLIF(SUM(CASE WHEN E.Stock > 0 THEN E.Stock ELSE 0 END), 0), MAX(E.PMP)) AS PMP
	  FROM CODEMP.Existencias E
	  LEFT JOIN CODEMP.Almacenes A ON A.ID = E.Almacen
	  LEFT JOIN CODEMP.Variantes V ON V.Articulo = E.Articulo AND V.ID = E.Variante
	  WHERE E.Articulo = @Articulo
	  GROUP BY E.Almacen, A.Nombre, ISNULL(E.Variante, N''), V.Nombre, E.Ubicacion, E.Lote
	  HAVING SUM(E.Stock) <> 0 OR SUM(E.Reservado) <> 0 OR SUM(E.Pendiente) <> 0) X
ORDER BY X.Almacen, X.Variante, X.Ubicacion, X.Lote
