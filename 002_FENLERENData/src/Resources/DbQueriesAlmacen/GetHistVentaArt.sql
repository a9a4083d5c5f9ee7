SELECT X.Cliente, X.NombreFiscal, X.Delegacion, X.NombreDelegacion, X.Albaran, X.Fecha, X.Vendedor, X.Variante, X.UndMedida, X.Unidades, X.Precio,
	X.Dto1, X.Dto2, X.Dto3, X.Importe, X.PrecioNeto, X.Referencia
FROM (SELECT C.Cliente, C.ClNombreFiscal AS NombreFiscal, ISNULL(C.Delegacion, N'') AS Delegacion, ISNULL(D.Nombre, N'') AS NombreDelegacion, C.ID AS Albaran,
		C.Fecha, C.Vendedor, ISNULL(L.Variante, N'') AS Variante, L.UndMedida, L.Unidades, L.Precio, L.Dto1, L.Dto2, L.Dto3, L.Importe,
		CAST(CASE WHEN L.Unidades = 0 THEN 0 ELSE L.Neto / L.Unidades END AS numeric(28,6)) AS PrecioNeto, C.Referencia,
		ROW_NUMBER() OVER (PARTITION BY C.Cliente, ISNULL(C.Delegacion, N'') ORDER BY C.Fecha DESC, C.ID DESC, L.SortIndex DESC) AS Orden
	  FROM CODEMP.LineasAlbaranesVenta L
	  INNER JOIN CODEMP.AlbaranesVenta C ON C.ID = L.Albaran
	  LEFT JOIN CODEMP.Delegaciones D ON D.Cliente = C.Cliente AND D.ID = C.Delegacion
	  WHERE L.Articulo = @Articulo) X
WHERE X.Orden = 1
ORDER BY X.Fecha DESC, X.Cliente
