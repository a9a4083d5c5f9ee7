DECLARE @Data TABLE (Articulo nvarchar(50) NOT NULL, Almacen nvarchar(2) NOT NULL, Minimo numeric(28,6) NOT NULL, Maximo numeric(28,6) NOT NULL,
	Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, VentasAnterior numeric(28,6) NOT NULL,
	VentasPosterior numeric(28,6) NOT NULL, Ventas numeric(28,6) NOT NULL, Necesidad numeric(28,6) NOT NULL)
INSERT INTO @Data (Articulo, Almacen, Minimo, Maximo, Stock, Reservado, Pendiente, VentasAnterior, VentasPosterior, Ventas, Necesidad)
SELECT AM.Articulo, AM.Almacen, AM.Minimo, AM.Maximo, ISNULL(S.Stock, 0), ISNULL(S.Reservado, 0), ISNULL(S.Pendiente, 0),
	ISNULL(VA.Unidades, 0), ISNULL(VP.Unidades, 0), ISNULL(VV.Unidades, 0),
	CASE WHEN AM.Maximo > 0 AND ISNULL(S.Stock, 0) - ISNULL(S.Reservado, 0) + ISNULL(S.Pendiente, 0) < AM.Minimo
		THEN AM.Maximo - (ISNULL(S.Stock, 0) - ISNULL(S.Reservado, 0) + ISNULL(S.Pendiente, 0))
		WHEN ISNULL(S.Stock, 0) - ISNULL(S.Reservado, 0) + ISNULL(S.Pendiente, 0) < AM.Minimo
		THEN AM.Minimo - (ISNULL(S.Stock, 0) - ISNULL(S.Reservado, 0) + ISNULL(S.Pendiente, 0))
		ELSE 0 END
FROM CODEMP.ArticulosAlmacen AM
INNER JOIN CODEMP.Articulos A ON A.ID = AM.Articulo
OUTER APPLY (SELECT SUM(E.Stock) AS Stock, SUM(E.Reservado) AS Reservado, SUM(E.Pendiente) AS Pendiente
			 FROM CODEMP.Existencias E WHERE E.Articulo = AM.Articulo AND E.Almacen = AM.Almacen) S
OUTER APPLY (SELECT SUM(L.Unidades) AS Unidades FROM CODEMP.LineasAlbaranesVenta L INNER JOIN CODEMP.AlbaranesVenta C ON C.ID = L.Albaran
			 WHERE L.Articulo = AM.Articulo AND L.Almacen = AM.Almacen AND C.Fecha BETWEEN @DesdeAnterior AND @HastaAnterior) VA
OUTER APPLY (SELECT SUM(L.Unidades) AS Unidades FROM CODEMP.LineasAlbaranesVenta L INNER JOIN CODEMP.AlbaranesVenta C ON C.ID = L.Albaran
			 WHERE L.Articulo = AM.Articulo AND L.Almacen = AM.Almacen AND C.Fecha BETWEEN @DesdePosterior AND @HastaPosterior) VP
OUTER APPLY (SELECT SUM(L.Unidades) AS Unidades FROM CODEMP.LineasAlbaranesVenta L INNER JOIN CODEMP.AlbaranesVenta C ON C.ID = L.Albaran
			 WHERE L.Articulo = AM.Articulo AND L.Almacen = AM.Almacen AND C.Fecha BETWEEN @DesdeVenta AND @HastaVenta) VV
WHERE A.NoControlStock = 0 --WHERE
