SELECT N.Articulo, A.Nombre AS NombreArticulo, M.Maximo AS Minimo, N.Almacen, ISNULL(AL.Nombre, N'') AS NombreAlmacen
FROM (SELECT T.Articulo, T.Almacen, SUM(T.Unidades * ISNULL(NULLIF(F.Factor, 0), 1)) AS Unidades
	  FROM @MiTabla T
	  LEFT JOIN {0}.ArticulosUdMedida F ON F.Articulo = T.Articulo AND F.UdMedida = T.UndMedida
	  GROUP BY T.Articulo, T.Almacen) N
INNER JOIN {0}.Articulos A ON A.ID = N.Articulo
INNER JOIN (SELECT Articulo, Almacen, MAX(Maximo) AS Maximo FROM {0}.ArticulosAlmacen WHERE Maximo > 0 GROUP BY Articulo, Almacen) M
	ON M.Articulo = N.Articulo AND M.Almacen = N.Almacen
LEFT JOIN {0}.Almacenes AL ON AL.ID = N.Almacen
OUTER APPLY (SELECT ISNULL(SUM(E.Stock), 0) AS Stock FROM {0}.Existencias E WHERE E.Articulo = N.Articulo AND E.Almacen = N.Almacen) S
WHERE A.NoControlStock = 0 AND S.Stock + N.Unidades > M.Maximo
ORDER BY N.Articulo, N.Almacen
