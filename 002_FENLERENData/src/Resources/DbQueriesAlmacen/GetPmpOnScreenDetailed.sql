SELECT T.SortIndex, CAST(ISNULL(P.PMP, 0) * ISNULL(NULLIF(F.Factor, 0), 1) AS numeric(28,6)) AS PMP
FROM @MiTabla T
LEFT JOIN {0}.ArticulosUdMedida F ON F.Articulo = T.Articulo AND F.UdMedida = T.UndMedida
OUTER APPLY (SELECT MAX(E.PMP) AS PMP
			 FROM {0}.Existencias E
			 WHERE E.Articulo = T.Articulo AND E.Almacen = T.Almacen AND ISNULL(E.Variante, N'') = ISNULL(T.Variante, N'')
				AND E.Ubicacion = ISNULL(T.Ubicacion, N'') AND E.Lote = ISNULL(T.Lote, N'')) P
ORDER BY T.SortIndex
