SELECT M.Año, M.Mes, M.Unidades, M.Importe, M.Beneficio,
	CAST(CASE WHEN M.Importe = 0 THEN 0 ELSE M.Beneficio * 100 / M.Importe END AS numeric(18,2)) AS Margen,
	CAST(ISNULL((M.Importe - P.Importe) * 100 / NULLIF(P.Importe, 0), 0) AS numeric(18,2)) AS Desviacion
FROM (SELECT YEAR(C.Fecha) AS Año, MONTH(C.Fecha) AS Mes, SUM(L.Unidades) AS Unidades, SUM(L.Neto) AS Importe, SUM(0) AS Beneficio
	  FROM (SELECT A.*, B.Familia, B.SubFamilia, B.Tipo, B.Modelo, B.Marca, B.Proveedor AS ProveedorArticulo
			FROM {0}.LineasAlbaranesCompra A LEFT JOIN {0}.Articulos B ON B.ID = A.Articulo {1}) L
	  INNER JOIN {0}.AlbaranesCompra C ON C.ID = L.Albaran
	  WHERE YEAR(C.Fecha) BETWEEN @Desde AND @Hasta {2}
	  GROUP BY YEAR(C.Fecha), MONTH(C.Fecha)
	  UNION ALL
	  SELECT YEAR(C.Fecha), 13, SUM(L.Unidades), SUM(L.Neto), SUM(0)
	  FROM (SELECT A.*, B.Familia, B.SubFamilia, B.Tipo, B.Modelo, B.Marca, B.Proveedor AS ProveedorArticulo
			FROM {0}.LineasAlbaranesCompra A LEFT JOIN {0}.Articulos B ON B.ID = A.Articulo {1}) L
	  INNER JOIN {0}.AlbaranesCompra C ON C.ID = L.Albaran
	  WHERE YEAR(C.Fecha) BETWEEN @Desde AND @Hasta {2}
	  GROUP BY YEAR(C.Fecha)) M
LEFT JOIN (SELECT YEAR(C.Fecha) AS Año, MONTH(C.Fecha) AS Mes, SUM(L.Neto) AS Importe
		   FROM (SELECT A.* FROM {0}.LineasAlbaranesCompra A LEFT JOIN {0}.Articulos B ON B.ID = A.Articulo {1}) L
		   INNER JOIN {0}.AlbaranesCompra C ON C.ID = L.Albaran
		   WHERE YEAR(C.Fecha) BETWEEN @Desde - 1 AND @Hasta - 1 {2}
		   GROUP BY YEAR(C.Fecha), MONTH(C.Fecha)
		   UNION ALL
		   SELECT YEAR(C.Fecha), 13, SUM(L.Neto)
		   FROM (SELECT A.* FROM {0}.LineasAlbaranesCompra A LEFT JOIN {0}.Articulos B ON B.ID = A.Articulo {1}) L
		   INNER JOIN {0}.AlbaranesCompra C ON C.ID = L.Albaran
		   WHERE YEAR(C.Fecha) BETWEEN @Desde - 1 AND @Hasta - 1 {2}
		   GROUP BY YEAR(C.Fecha)) P ON P.Año = M.Año - 1 AND P.Mes = M.Mes
ORDER BY M.Año, M.Mes
