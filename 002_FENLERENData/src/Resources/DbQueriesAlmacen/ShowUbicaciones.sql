SELECT X.Ubicacion,
	CAST(X.Stock / U.Factor AS numeric(28,6)) AS Existencia,
	CAST((X.Stock - @Factor * ISNULL(G.Unidades, 0) + ISNULL(P.Unidades, 0)) / U.Factor AS numeric(28,6)) AS Disponible
FROM (SELECT Ubicacion, SUM(Stock) AS Stock FROM [{0}].Existencias
	  WHERE Articulo = @Articulo AND Almacen = @Almacen AND ISNULL(Variante, N'') = ISNULL(@Variante, N'') AND {2}
	  GROUP BY Ubicacion) X
CROSS APPLY (SELECT ISNULL(NULLIF(MAX(Factor), 0), 1) AS Factor FROM {0}.ArticulosUdMedida WHERE Articulo = @Articulo AND UdMedida = @UdMedida) U
OUTER APPLY (SELECT SUM(L.Unidades * ISNULL(NULLIF(F.Factor, 0), 1)) AS Unidades
			 FROM {1} L
			 LEFT JOIN {0}.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
			 WHERE L.{3} = @Albaran AND L.Articulo = @Articulo AND L.Almacen = @Almacen AND L.Ubicacion = X.Ubicacion
				AND ISNULL(L.Variante, N'') = ISNULL(@Variante, N'')) G
OUTER APPLY (SELECT SUM(O.Unidades * ISNULL(NULLIF(F.Factor, 0), 1)) AS Unidades
			 FROM @OnScreen O
			 LEFT JOIN {0}.ArticulosUdMedida F ON F.Articulo = @Articulo AND F.UdMedida = O.UndMedida
			 WHERE O.Ubicacion = X.Ubicacion) P
