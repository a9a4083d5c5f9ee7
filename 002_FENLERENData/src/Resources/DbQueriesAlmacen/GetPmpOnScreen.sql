SELECT T.SortIndex, CAST(ISNULL(P.PMP, 0) * ISNULL(NULLIF(F.Factor, 0), 1) AS numeric(28,6)) AS PMP
FROM @MiTabla T
LEFT JOIN {0}.ArticulosUdMedida F ON F.Articulo = T.Articulo AND F.UdMedida = T.UndMedida
OUTER APPLY (SELECT ISNULL(SUM(CASE WHEN E.Stock > 0 THEN E.Stock * E.PMP ELSE 0 END) / NULLIF(SUM(CASE WHEN E.Stock > 0 THEN E.Stock ELSE 0 END), 0), MAX(E.PMP)) AS PMP
			 FROM {0}.Existencias E
			 WHERE E.Articulo = T.Articulo AND E.Almacen = T.Almacen AND ISNULL(E.Variante, N'') = ISNULL(T.Variante, N'')) P
ORDER BY T.SortIndex
