SELECT C.Cliente, MAX(C.ClNombreFiscal) AS NombreFiscal, SUM(L.Unidades) AS Unidades,
	CAST(ISNULL(SUM(L.Neto) * 100 / NULLIF(SUM(SUM(L.Neto)) OVER (), 0), 0) AS numeric(18,2)) AS Percentage,
	SUM(L.Neto) AS Importe
FROM CODEMP.LineasAlbaranesVenta L
INNER JOIN CODEMP.AlbaranesVenta C ON C.ID = L.Albaran
WHERE L.Articulo = @Articulo AND YEAR(C.Fecha) BETWEEN @Desde AND @Hasta
GROUP BY C.Cliente
ORDER BY Importe DESC
