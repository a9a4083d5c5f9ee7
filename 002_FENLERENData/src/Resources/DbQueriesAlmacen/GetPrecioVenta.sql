SELECT
	CAST(ISNULL(CASE WHEN TC.Precio IS NOT NULL THEN TC.Precio * CASE WHEN {1} = 1 THEN 1 + {0} / 100.0 ELSE 1 END
		ELSE TA.PVP * CASE WHEN {1} = {2} THEN 1 WHEN {1} = 1 THEN 1 + {0} / 100.0 ELSE 1 / (1 + {0} / 100.0) END END, 0) AS numeric(28,6)) AS Precio,
	CAST(ISNULL(CASE WHEN TC.Precio IS NOT NULL OR TC.Dto IS NOT NULL THEN ISNULL(TC.Dto, 0) ELSE TA.DTO END, 0) AS numeric(18,2)) AS Dto1,
	CAST(ISNULL(DC.Dto, 0) AS numeric(18,2)) AS Dto2
FROM (SELECT 1 AS Fila) F
OUTER APPLY (SELECT TOP(1) X.Precio, X.Dto FROM {3}.TarifasCli X
			 WHERE X.Cliente = @Cliente AND (X.Delegacion IS NULL OR X.Delegacion = @Delegacion) AND X.Articulo = @Articulo
				AND ISNULL(X.UdsMin, 0) <= CASE WHEN ABS(@Unidades) < 1 THEN 1 ELSE ABS(@Unidades) END
				AND (X.Caduca IS NULL OR X.Caduca >= @Fecha)
			 ORDER BY CASE WHEN X.Delegacion IS NULL THEN 0 ELSE 1 END DESC, X.UdsMin DESC) TC
OUTER APPLY (SELECT TOP(1) X.PVP, X.DTO FROM {3}.TarifasArt X
			 WHERE X.Articulo = @Articulo AND X.Tarifa = @Tarifa AND (X.Variante IS NULL OR X.Variante = @Variante)
				AND (X.UdMedida = @UdMedida OR X.UdMedida = N'')
				AND X.UdsMin <= CASE WHEN ABS(@Unidades) < 1 THEN 1 ELSE ABS(@Unidades) END
			 ORDER BY CASE WHEN X.Variante IS NULL THEN 0 ELSE 1 END DESC, CASE WHEN X.UdMedida = N'' THEN 0 ELSE 1 END DESC, X.UdsMin DESC) TA
OUTER APPLY (SELECT TOP(1) X.Dto FROM {3}.DtosCliente X
			 WHERE X.Cliente = @Cliente AND (X.Delegacion IS NULL OR X.Delegacion = @Delegacion)
				AND (X.Familia IS NULL OR X.Familia = @Familia) AND (X.SubFamilia IS NULL OR X.SubFamilia = @SubFamilia)
				AND (X.Tipo IS NULL OR X.Tipo = @Tipo) AND (X.Modelo IS NULL OR X.Modelo = @Modelo)
				AND (X.Marca IS NULL OR X.Marca = @Marca) AND (X.Proveedor IS NULL OR X.Proveedor = @Proveedor)
				AND (X.Caduca IS NULL OR X.Caduca >= @Fecha)
			 ORDER BY CASE WHEN X.Delegacion IS NULL THEN 0 ELSE 1 END + CASE WHEN X.Familia IS NULL THEN 0 ELSE 1 END + CASE WHEN X.SubFamilia IS NULL THEN 0 ELSE 1 END
				+ CASE WHEN X.Tipo IS NULL THEN 0 ELSE 1 END + CASE WHEN X.Modelo IS NULL THEN 0 ELSE 1 END + CASE WHEN X.Marca IS NULL THEN 0 ELSE 1 END
				+ CASE WHEN X.Proveedor IS NULL THEN 0 ELSE 1 END DESC, X.Dto DESC) DC
