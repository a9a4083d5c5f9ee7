SELECT E.Articulo, A.Nombre AS NombreArticulo, ISNULL(E.Variante, N'') AS Variante, E.Almacen, ISNULL(AL.Nombre, N'') AS NombreAlmacen, E.Ubicacion, E.Lote,
	E.FechaCaducidad AS Caducidad, E.Stock, E.Reservado
FROM {0}.Existencias E
LEFT JOIN {0}.Articulos A ON A.ID = E.Articulo
LEFT JOIN {0}.Almacenes AL ON AL.ID = E.Almacen
WHERE E.Lote LIKE N'%' + @Lote + N'%' AND E.Lote <> N''
ORDER BY E.Lote, E.Articulo, E.Almacen
