SELECT X.Lote, X.Caducidad,
	CAST(X.Origen / U.Factor AS numeric(28,6)) AS Origen,
	CAST((X.Origen + ISNULL(GOR.Unidades, 0) + ISNULL(PO.Unidades, 0)) / U.Factor AS numeric(28,6)) AS DspOrigen,
	CAST(X.Destino / U.Factor AS numeric(28,6)) AS Destino,
	CAST((X.Destino - ISNULL(GD.Unidades, 0) + ISNULL(PD.Unidades, 0)) / U.Factor AS numeric(28,6)) AS DspDestino
FROM (SELECT Lote, MIN(FechaCaducidad) AS Caducidad, SUM(CASE WHEN Almacen = @AlmacenOrigen THEN Stock ELSE 0 END) AS Origen, SUM(CASE WHEN Almacen = @AlmacenDestino THEN Stock ELSE 0 END) AS Destino
	  FROM {0}.Existencias
	  WHERE Articulo = @Articulo AND Almacen IN (@AlmacenOrigen, @AlmacenDestino) AND ISNULL(Variante, N'') = ISNULL(@Variante, N'')
	  GROUP BY Lote) X
CROSS APPLY (SELECT ISNULL(NULLIF(MAX(Factor), 0), 1) AS Factor FROM {0}.ArticulosUdMedida WHERE Articulo = @Articulo AND UdMedida = @UdMedida) U
OUTER APPLY (SELECT SUM(L.Unidades * ISNULL(NULLIF(F.Factor, 0), 1)) AS Unidades
			 FROM {0}.LineasTraspasosAlmacen L
			 LEFT JOIN {0}.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
			 WHERE L.Movimiento = @Albaran AND L.Articulo = @Articulo AND L.AlmacenOrigen = @AlmacenOrigen AND L.Lote = X.Lote
				AND ISNULL(L.Variante, N'') = ISNULL(@Variante, N'')) GOR
OUTER APPLY (SELECT SUM(L.Unidades * ISNULL(NULLIF(F.Factor, 0), 1)) AS Unidades
			 FROM {0}.LineasTraspasosAlmacen L
			 LEFT JOIN {0}.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
			 WHERE L.Movimiento = @Albaran AND L.Articulo = @Articulo AND L.AlmacenDestino = @AlmacenDestino AND L.Lote = X.Lote
				AND ISNULL(L.Variante, N'') = ISNULL(@Variante, N'')) GD
OUTER APPLY (SELECT SUM(O.Unidades * ISNULL(NULLIF(F.Factor, 0), 1)) AS Unidades
			 FROM @OnScreenExit O
			 LEFT JOIN {0}.ArticulosUdMedida F ON F.Articulo = @Articulo AND F.UdMedida = O.UndMedida
			 WHERE O.Lote = X.Lote) PO
OUTER APPLY (SELECT SUM(O.Unidades * ISNULL(NULLIF(F.Factor, 0), 1)) AS Unidades
			 FROM @OnScreenEnter O
			 LEFT JOIN {0}.ArticulosUdMedida F ON F.Articulo = @Articulo AND F.UdMedida = O.UndMedida
			 WHERE O.Lote = X.Lote) PD
