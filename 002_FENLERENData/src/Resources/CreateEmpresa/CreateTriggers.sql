-- Company schema CODEMP: triggers. The stock triggers keep CODEMP.Existencias (stock, reserved and pending
-- units per article, variant, warehouse, location and lot, in the article's base unit) in step with
-- every document line that moves stock; RecalStock rebuilds the same figures from scratch.
CREATE TRIGGER CODEMP.TR_LineasAlbaranesVenta_Stock ON CODEMP.LineasAlbaranesVenta
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Mov TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Coste numeric(28,6) NULL)
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, (-L.Unidades * ISNULL(F.Factor, 1)), (0), (0), NULL
		FROM inserted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE L.NoMueveStock = 0
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, -(-L.Unidades * ISNULL(F.Factor, 1)), -(0), -(0), NULL
		FROM deleted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE L.NoMueveStock = 0
	-- Totals per stock key; entries with a cost revalue the average cost (PMP).
	DECLARE @Sum TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NOT NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Entradas numeric(28,6) NOT NULL, ValorEntradas numeric(38,6) NOT NULL)
	INSERT INTO @Sum (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Entradas, ValorEntradas)
		SELECT Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote, MIN(Caducidad), SUM(Stock), SUM(Reservado), SUM(Pendiente),
			SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock ELSE 0 END), SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock * Coste ELSE 0 END)
		FROM @Mov GROUP BY Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote
	UPDATE E SET
		PMP = CASE WHEN S.Entradas > 0 THEN (CASE WHEN E.Stock > 0 THEN E.Stock * E.PMP ELSE 0 END + S.ValorEntradas) / (CASE WHEN E.Stock > 0 THEN E.Stock ELSE 0 END + S.Entradas) ELSE E.PMP END,
		FechaCaducidad = ISNULL(E.FechaCaducidad, S.Caducidad),
		Stock = E.Stock + S.Stock, Reservado = E.Reservado + S.Reservado, Pendiente = E.Pendiente + S.Pendiente
	FROM CODEMP.Existencias E
	INNER JOIN @Sum S ON S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote
	INSERT INTO CODEMP.Existencias (Articulo, Variante, Almacen, Ubicacion, Lote, FechaCaducidad, Entrada, Stock, Reservado, Pendiente, PMP)
		SELECT S.Articulo, NULLIF(S.Variante, N''), S.Almacen, S.Ubicacion, S.Lote, S.Caducidad, CONVERT(date, GETDATE()), S.Stock, S.Reservado, S.Pendiente,
			CASE WHEN S.Entradas > 0 THEN S.ValorEntradas / S.Entradas ELSE 0 END
		FROM @Sum S
		WHERE NOT EXISTS (SELECT 1 FROM CODEMP.Existencias E WHERE S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote)
END
GO
-- Units served on customer order lines: each delivery note line tied to an order line (LinPedido) adds its units
-- to that line's Servidas, and takes them back when it changes or goes.
CREATE TRIGGER CODEMP.TR_LineasAlbaranesVenta_Servidas ON CODEMP.LineasAlbaranesVenta
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	UPDATE P SET Servidas = P.Servidas + M.Unidades
	FROM CODEMP.LineasPedCli P
	INNER JOIN (SELECT X.LinPedido, SUM(X.Unidades) AS Unidades
		FROM (SELECT LinPedido, Unidades FROM inserted WHERE LinPedido IS NOT NULL
			UNION ALL SELECT LinPedido, -Unidades FROM deleted WHERE LinPedido IS NOT NULL) X
		GROUP BY X.LinPedido) M ON M.LinPedido = P.ID
	-- Their orders' state follows the lines as FrmPedidosClientes works it out: nothing pending on any line is Servido (2),
	-- every line pending all its units Pendiente (0), any other mix ParcialmenteServido (1).
	UPDATE O SET Estado = CASE WHEN NOT EXISTS (SELECT 1 FROM CODEMP.LineasPedCli L WHERE L.Pedido = O.ID AND L.Pendientes <> 0) THEN 2
		WHEN NOT EXISTS (SELECT 1 FROM CODEMP.LineasPedCli L WHERE L.Pedido = O.ID AND (L.Pendientes = 0 OR L.Pendientes <> L.Unidades)) THEN 0 ELSE 1 END
	FROM CODEMP.PedidosCliente O
	WHERE O.ID IN (SELECT P.Pedido FROM CODEMP.LineasPedCli P WHERE P.ID IN (SELECT LinPedido FROM inserted UNION SELECT LinPedido FROM deleted))
END
GO
CREATE TRIGGER CODEMP.TR_LineasTickets_Stock ON CODEMP.LineasTickets
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Mov TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Coste numeric(28,6) NULL)
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(LEFT(ISNULL(L.Ubicacion, N''), 10), N''), ISNULL(LEFT(L.Lote, 25), N''), L.Caducidad, (-L.Unidades * ISNULL(F.Factor, 1)), (0), (0), NULL
		FROM inserted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(LEFT(ISNULL(L.Ubicacion, N''), 10), N''), ISNULL(LEFT(L.Lote, 25), N''), L.Caducidad, -(-L.Unidades * ISNULL(F.Factor, 1)), -(0), -(0), NULL
		FROM deleted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	-- Totals per stock key; entries with a cost revalue the average cost (PMP).
	DECLARE @Sum TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NOT NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Entradas numeric(28,6) NOT NULL, ValorEntradas numeric(38,6) NOT NULL)
	INSERT INTO @Sum (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Entradas, ValorEntradas)
		SELECT Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote, MIN(Caducidad), SUM(Stock), SUM(Reservado), SUM(Pendiente),
			SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock ELSE 0 END), SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock * Coste ELSE 0 END)
		FROM @Mov GROUP BY Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote
	UPDATE E SET
		PMP = CASE WHEN S.Entradas > 0 THEN (CASE WHEN E.Stock > 0 THEN E.Stock * E.PMP ELSE 0 END + S.ValorEntradas) / (CASE WHEN E.Stock > 0 THEN E.Stock ELSE 0 END + S.Entradas) ELSE E.PMP END,
		FechaCaducidad = ISNULL(E.FechaCaducidad, S.Caducidad),
		Stock = E.Stock + S.Stock, Reservado = E.Reservado + S.Reservado, Pendiente = E.Pendiente + S.Pendiente
	FROM CODEMP.Existencias E
	INNER JOIN @Sum S ON S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote
	INSERT INTO CODEMP.Existencias (Articulo, Variante, Almacen, Ubicacion, Lote, FechaCaducidad, Entrada, Stock, Reservado, Pendiente, PMP)
		SELECT S.Articulo, NULLIF(S.Variante, N''), S.Almacen, S.Ubicacion, S.Lote, S.Caducidad, CONVERT(date, GETDATE()), S.Stock, S.Reservado, S.Pendiente,
			CASE WHEN S.Entradas > 0 THEN S.ValorEntradas / S.Entradas ELSE 0 END
		FROM @Sum S
		WHERE NOT EXISTS (SELECT 1 FROM CODEMP.Existencias E WHERE S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote)
END
GO
CREATE TRIGGER CODEMP.TR_LineasAlbaranesCompra_Stock ON CODEMP.LineasAlbaranesCompra
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Mov TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Coste numeric(28,6) NULL)
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, (L.Unidades * ISNULL(F.Factor, 1)), (0), (0), CASE WHEN L.Unidades * ISNULL(F.Factor, 1) = 0 THEN NULL ELSE L.Neto / (L.Unidades * ISNULL(F.Factor, 1)) END
		FROM inserted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, -(L.Unidades * ISNULL(F.Factor, 1)), -(0), -(0), NULL
		FROM deleted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	-- Totals per stock key; entries with a cost revalue the average cost (PMP).
	DECLARE @Sum TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NOT NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Entradas numeric(28,6) NOT NULL, ValorEntradas numeric(38,6) NOT NULL)
	INSERT INTO @Sum (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Entradas, ValorEntradas)
		SELECT Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote, MIN(Caducidad), SUM(Stock), SUM(Reservado), SUM(Pendiente),
			SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock ELSE 0 END), SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock * Coste ELSE 0 END)
		FROM @Mov GROUP BY Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote
	UPDATE E SET
		PMP = CASE WHEN S.Entradas > 0 THEN (CASE WHEN E.Stock > 0 THEN E.Stock * E.PMP ELSE 0 END + S.ValorEntradas) / (CASE WHEN E.Stock > 0 THEN E.Stock ELSE 0 END + S.Entradas) ELSE E.PMP END,
		FechaCaducidad = ISNULL(E.FechaCaducidad, S.Caducidad),
		Stock = E.Stock + S.Stock, Reservado = E.Reservado + S.Reservado, Pendiente = E.Pendiente + S.Pendiente
	FROM CODEMP.Existencias E
	INNER JOIN @Sum S ON S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote
	INSERT INTO CODEMP.Existencias (Articulo, Variante, Almacen, Ubicacion, Lote, FechaCaducidad, Entrada, Stock, Reservado, Pendiente, PMP)
		SELECT S.Articulo, NULLIF(S.Variante, N''), S.Almacen, S.Ubicacion, S.Lote, S.Caducidad, CONVERT(date, GETDATE()), S.Stock, S.Reservado, S.Pendiente,
			CASE WHEN S.Entradas > 0 THEN S.ValorEntradas / S.Entradas ELSE 0 END
		FROM @Sum S
		WHERE NOT EXISTS (SELECT 1 FROM CODEMP.Existencias E WHERE S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote)
END
GO
-- Units received on purchase order lines: each receipt line tied to an order line (LinPedido) adds its units
-- to that line's Servidas, and takes them back when it changes or goes.
CREATE TRIGGER CODEMP.TR_LineasAlbaranesCompra_Servidas ON CODEMP.LineasAlbaranesCompra
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	UPDATE P SET Servidas = P.Servidas + M.Unidades
	FROM CODEMP.LineasPedidosAProveedor P
	INNER JOIN (SELECT X.LinPedido, SUM(X.Unidades) AS Unidades
		FROM (SELECT LinPedido, Unidades FROM inserted WHERE LinPedido IS NOT NULL
			UNION ALL SELECT LinPedido, -Unidades FROM deleted WHERE LinPedido IS NOT NULL) X
		GROUP BY X.LinPedido) M ON M.LinPedido = P.ID
	-- Their orders' state follows the lines as FrmPedidosAProveedores works it out: nothing pending on any line is Servido (2),
	-- every line pending all its units Pendiente (0), any other mix ParcialmenteServido (1).
	UPDATE O SET Estado = CASE WHEN NOT EXISTS (SELECT 1 FROM CODEMP.LineasPedidosAProveedor L WHERE L.Pedido = O.ID AND L.Pendientes <> 0) THEN 2
		WHEN NOT EXISTS (SELECT 1 FROM CODEMP.LineasPedidosAProveedor L WHERE L.Pedido = O.ID AND (L.Pendientes = 0 OR L.Pendientes <> L.Unidades)) THEN 0 ELSE 1 END
	FROM CODEMP.PedidosAProveedor O
	WHERE O.ID IN (SELECT P.Pedido FROM CODEMP.LineasPedidosAProveedor P WHERE P.ID IN (SELECT LinPedido FROM inserted UNION SELECT LinPedido FROM deleted))
END
GO
CREATE TRIGGER CODEMP.TR_LineasDevolucionesCompra_Stock ON CODEMP.LineasDevolucionesCompra
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Mov TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Coste numeric(28,6) NULL)
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, (-L.Unidades * ISNULL(F.Factor, 1)), (0), (0), NULL
		FROM inserted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, -(-L.Unidades * ISNULL(F.Factor, 1)), -(0), -(0), NULL
		FROM deleted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	-- Totals per stock key; entries with a cost revalue the average cost (PMP).
	DECLARE @Sum TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NOT NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Entradas numeric(28,6) NOT NULL, ValorEntradas numeric(38,6) NOT NULL)
	INSERT INTO @Sum (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Entradas, ValorEntradas)
		SELECT Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote, MIN(Caducidad), SUM(Stock), SUM(Reservado), SUM(Pendiente),
			SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock ELSE 0 END), SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock * Coste ELSE 0 END)
		FROM @Mov GROUP BY Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote
	UPDATE E SET
		PMP = CASE WHEN S.Entradas > 0 THEN (CASE WHEN E.Stock > 0 THEN E.Stock * E.PMP ELSE 0 END + S.ValorEntradas) / (CASE WHEN E.Stock > 0 THEN E.Stock ELSE 0 END + S.Entradas) ELSE E.PMP END,
		FechaCaducidad = ISNULL(E.FechaCaducidad, S.Caducidad),
		Stock = E.Stock + S.Stock, Reservado = E.Reservado + S.Reservado, Pendiente = E.Pendiente + S.Pendiente
	FROM CODEMP.Existencias E
	INNER JOIN @Sum S ON S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote
	INSERT INTO CODEMP.Existencias (Articulo, Variante, Almacen, Ubicacion, Lote, FechaCaducidad, Entrada, Stock, Reservado, Pendiente, PMP)
		SELECT S.Articulo, NULLIF(S.Variante, N''), S.Almacen, S.Ubicacion, S.Lote, S.Caducidad, CONVERT(date, GETDATE()), S.Stock, S.Reservado, S.Pendiente,
			CASE WHEN S.Entradas > 0 THEN S.ValorEntradas / S.Entradas ELSE 0 END
		FROM @Sum S
		WHERE NOT EXISTS (SELECT 1 FROM CODEMP.Existencias E WHERE S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote)
END
GO
CREATE TRIGGER CODEMP.TR_LineasMovimientosAlmacen_Stock ON CODEMP.LineasMovimientosAlmacen
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Mov TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Coste numeric(28,6) NULL)
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, (CASE WHEN T.Tipo = 1 THEN -1 ELSE 1 END * L.Unidades * ISNULL(F.Factor, 1)), (0), (0), CASE WHEN T.Tipo = 1 OR T.PMP = 0 THEN NULL ELSE L.Coste END
		FROM inserted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida LEFT JOIN CODEMP.TiposMovimientosAlmacen T ON T.ID = L.TipoMovimiento
		WHERE 1 = 1
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, -(CASE WHEN T.Tipo = 1 THEN -1 ELSE 1 END * L.Unidades * ISNULL(F.Factor, 1)), -(0), -(0), NULL
		FROM deleted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida LEFT JOIN CODEMP.TiposMovimientosAlmacen T ON T.ID = L.TipoMovimiento
		WHERE 1 = 1
	-- Totals per stock key; entries with a cost revalue the average cost (PMP).
	DECLARE @Sum TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NOT NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Entradas numeric(28,6) NOT NULL, ValorEntradas numeric(38,6) NOT NULL)
	INSERT INTO @Sum (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Entradas, ValorEntradas)
		SELECT Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote, MIN(Caducidad), SUM(Stock), SUM(Reservado), SUM(Pendiente),
			SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock ELSE 0 END), SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock * Coste ELSE 0 END)
		FROM @Mov GROUP BY Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote
	UPDATE E SET
		PMP = CASE WHEN S.Entradas > 0 THEN (CASE WHEN E.Stock > 0 THEN E.Stock * E.PMP ELSE 0 END + S.ValorEntradas) / (CASE WHEN E.Stock > 0 THEN E.Stock ELSE 0 END + S.Entradas) ELSE E.PMP END,
		FechaCaducidad = ISNULL(E.FechaCaducidad, S.Caducidad),
		Stock = E.Stock + S.Stock, Reservado = E.Reservado + S.Reservado, Pendiente = E.Pendiente + S.Pendiente
	FROM CODEMP.Existencias E
	INNER JOIN @Sum S ON S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote
	INSERT INTO CODEMP.Existencias (Articulo, Variante, Almacen, Ubicacion, Lote, FechaCaducidad, Entrada, Stock, Reservado, Pendiente, PMP)
		SELECT S.Articulo, NULLIF(S.Variante, N''), S.Almacen, S.Ubicacion, S.Lote, S.Caducidad, CONVERT(date, GETDATE()), S.Stock, S.Reservado, S.Pendiente,
			CASE WHEN S.Entradas > 0 THEN S.ValorEntradas / S.Entradas ELSE 0 END
		FROM @Sum S
		WHERE NOT EXISTS (SELECT 1 FROM CODEMP.Existencias E WHERE S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote)
END
GO
CREATE TRIGGER CODEMP.TR_LineasTraspasosAlmacen_Stock ON CODEMP.LineasTraspasosAlmacen
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Mov TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Coste numeric(28,6) NULL)
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.AlmacenOrigen, ISNULL(L.UbicacionOrigen, N''), ISNULL(L.Lote, N''), L.Caducidad, (-L.Unidades * ISNULL(F.Factor, 1)), (0), (0), NULL
		FROM inserted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.AlmacenOrigen, ISNULL(L.UbicacionOrigen, N''), ISNULL(L.Lote, N''), L.Caducidad, -(-L.Unidades * ISNULL(F.Factor, 1)), -(0), -(0), NULL
		FROM deleted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.AlmacenDestino, ISNULL(L.UbicacionDestino, N''), ISNULL(L.Lote, N''), L.Caducidad, (L.Unidades * ISNULL(F.Factor, 1)), (0), (0), NULL
		FROM inserted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.AlmacenDestino, ISNULL(L.UbicacionDestino, N''), ISNULL(L.Lote, N''), L.Caducidad, -(L.Unidades * ISNULL(F.Factor, 1)), -(0), -(0), NULL
		FROM deleted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	-- Totals per stock key; entries with a cost revalue the average cost (PMP).
	DECLARE @Sum TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NOT NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Entradas numeric(28,6) NOT NULL, ValorEntradas numeric(38,6) NOT NULL)
	INSERT INTO @Sum (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Entradas, ValorEntradas)
		SELECT Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote, MIN(Caducidad), SUM(Stock), SUM(Reservado), SUM(Pendiente),
			SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock ELSE 0 END), SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock * Coste ELSE 0 END)
		FROM @Mov GROUP BY Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote
	UPDATE E SET
		PMP = CASE WHEN S.Entradas > 0 THEN (CASE WHEN E.Stock > 0 THEN E.Stock * E.PMP ELSE 0 END + S.ValorEntradas) / (CASE WHEN E.Stock > 0 THEN E.Stock ELSE 0 END + S.Entradas) ELSE E.PMP END,
		FechaCaducidad = ISNULL(E.FechaCaducidad, S.Caducidad),
		Stock = E.Stock + S.Stock, Reservado = E.Reservado + S.Reservado, Pendiente = E.Pendiente + S.Pendiente
	FROM CODEMP.Existencias E
	INNER JOIN @Sum S ON S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote
	INSERT INTO CODEMP.Existencias (Articulo, Variante, Almacen, Ubicacion, Lote, FechaCaducidad, Entrada, Stock, Reservado, Pendiente, PMP)
		SELECT S.Articulo, NULLIF(S.Variante, N''), S.Almacen, S.Ubicacion, S.Lote, S.Caducidad, CONVERT(date, GETDATE()), S.Stock, S.Reservado, S.Pendiente,
			CASE WHEN S.Entradas > 0 THEN S.ValorEntradas / S.Entradas ELSE 0 END
		FROM @Sum S
		WHERE NOT EXISTS (SELECT 1 FROM CODEMP.Existencias E WHERE S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote)
END
GO
CREATE TRIGGER CODEMP.TR_LineasRegularizacionesAlmacen_Stock ON CODEMP.LineasRegularizacionesAlmacen
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Mov TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Coste numeric(28,6) NULL)
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, (L.Diferencia * ISNULL(F.Factor, 1)), (0), (0), NULL
		FROM inserted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, -(L.Diferencia * ISNULL(F.Factor, 1)), -(0), -(0), NULL
		FROM deleted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	-- Totals per stock key; entries with a cost revalue the average cost (PMP).
	DECLARE @Sum TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NOT NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Entradas numeric(28,6) NOT NULL, ValorEntradas numeric(38,6) NOT NULL)
	INSERT INTO @Sum (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Entradas, ValorEntradas)
		SELECT Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote, MIN(Caducidad), SUM(Stock), SUM(Reservado), SUM(Pendiente),
			SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock ELSE 0 END), SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock * Coste ELSE 0 END)
		FROM @Mov GROUP BY Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote
	UPDATE E SET
		PMP = CASE WHEN S.Entradas > 0 THEN (CASE WHEN E.Stock > 0 THEN E.Stock * E.PMP ELSE 0 END + S.ValorEntradas) / (CASE WHEN E.Stock > 0 THEN E.Stock ELSE 0 END + S.Entradas) ELSE E.PMP END,
		FechaCaducidad = ISNULL(E.FechaCaducidad, S.Caducidad),
		Stock = E.Stock + S.Stock, Reservado = E.Reservado + S.Reservado, Pendiente = E.Pendiente + S.Pendiente
	FROM CODEMP.Existencias E
	INNER JOIN @Sum S ON S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote
	INSERT INTO CODEMP.Existencias (Articulo, Variante, Almacen, Ubicacion, Lote, FechaCaducidad, Entrada, Stock, Reservado, Pendiente, PMP)
		SELECT S.Articulo, NULLIF(S.Variante, N''), S.Almacen, S.Ubicacion, S.Lote, S.Caducidad, CONVERT(date, GETDATE()), S.Stock, S.Reservado, S.Pendiente,
			CASE WHEN S.Entradas > 0 THEN S.ValorEntradas / S.Entradas ELSE 0 END
		FROM @Sum S
		WHERE NOT EXISTS (SELECT 1 FROM CODEMP.Existencias E WHERE S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote)
END
GO
CREATE TRIGGER CODEMP.TR_ConsumosPartesProduccion_Stock ON CODEMP.ConsumosPartesProduccion
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Mov TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Coste numeric(28,6) NULL)
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), NULL, (-L.Unidades * ISNULL(F.Factor, 1)), (0), (0), NULL
		FROM inserted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), NULL, -(-L.Unidades * ISNULL(F.Factor, 1)), -(0), -(0), NULL
		FROM deleted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	-- Totals per stock key; entries with a cost revalue the average cost (PMP).
	DECLARE @Sum TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NOT NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Entradas numeric(28,6) NOT NULL, ValorEntradas numeric(38,6) NOT NULL)
	INSERT INTO @Sum (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Entradas, ValorEntradas)
		SELECT Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote, MIN(Caducidad), SUM(Stock), SUM(Reservado), SUM(Pendiente),
			SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock ELSE 0 END), SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock * Coste ELSE 0 END)
		FROM @Mov GROUP BY Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote
	UPDATE E SET
		PMP = CASE WHEN S.Entradas > 0 THEN (CASE WHEN E.Stock > 0 THEN E.Stock * E.PMP ELSE 0 END + S.ValorEntradas) / (CASE WHEN E.Stock > 0 THEN E.Stock ELSE 0 END + S.Entradas) ELSE E.PMP END,
		FechaCaducidad = ISNULL(E.FechaCaducidad, S.Caducidad),
		Stock = E.Stock + S.Stock, Reservado = E.Reservado + S.Reservado, Pendiente = E.Pendiente + S.Pendiente
	FROM CODEMP.Existencias E
	INNER JOIN @Sum S ON S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote
	INSERT INTO CODEMP.Existencias (Articulo, Variante, Almacen, Ubicacion, Lote, FechaCaducidad, Entrada, Stock, Reservado, Pendiente, PMP)
		SELECT S.Articulo, NULLIF(S.Variante, N''), S.Almacen, S.Ubicacion, S.Lote, S.Caducidad, CONVERT(date, GETDATE()), S.Stock, S.Reservado, S.Pendiente,
			CASE WHEN S.Entradas > 0 THEN S.ValorEntradas / S.Entradas ELSE 0 END
		FROM @Sum S
		WHERE NOT EXISTS (SELECT 1 FROM CODEMP.Existencias E WHERE S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote)
END
GO
CREATE TRIGGER CODEMP.TR_SubProductosProduccion_Stock ON CODEMP.SubProductosProduccion
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Mov TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Coste numeric(28,6) NULL)
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, (L.Unidades * ISNULL(F.Factor, 1)), (0), (0), L.Coste
		FROM inserted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, -(L.Unidades * ISNULL(F.Factor, 1)), -(0), -(0), NULL
		FROM deleted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	-- Totals per stock key; entries with a cost revalue the average cost (PMP).
	DECLARE @Sum TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NOT NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Entradas numeric(28,6) NOT NULL, ValorEntradas numeric(38,6) NOT NULL)
	INSERT INTO @Sum (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Entradas, ValorEntradas)
		SELECT Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote, MIN(Caducidad), SUM(Stock), SUM(Reservado), SUM(Pendiente),
			SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock ELSE 0 END), SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock * Coste ELSE 0 END)
		FROM @Mov GROUP BY Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote
	UPDATE E SET
		PMP = CASE WHEN S.Entradas > 0 THEN (CASE WHEN E.Stock > 0 THEN E.Stock * E.PMP ELSE 0 END + S.ValorEntradas) / (CASE WHEN E.Stock > 0 THEN E.Stock ELSE 0 END + S.Entradas) ELSE E.PMP END,
		FechaCaducidad = ISNULL(E.FechaCaducidad, S.Caducidad),
		Stock = E.Stock + S.Stock, Reservado = E.Reservado + S.Reservado, Pendiente = E.Pendiente + S.Pendiente
	FROM CODEMP.Existencias E
	INNER JOIN @Sum S ON S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote
	INSERT INTO CODEMP.Existencias (Articulo, Variante, Almacen, Ubicacion, Lote, FechaCaducidad, Entrada, Stock, Reservado, Pendiente, PMP)
		SELECT S.Articulo, NULLIF(S.Variante, N''), S.Almacen, S.Ubicacion, S.Lote, S.Caducidad, CONVERT(date, GETDATE()), S.Stock, S.Reservado, S.Pendiente,
			CASE WHEN S.Entradas > 0 THEN S.ValorEntradas / S.Entradas ELSE 0 END
		FROM @Sum S
		WHERE NOT EXISTS (SELECT 1 FROM CODEMP.Existencias E WHERE S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote)
END
GO
CREATE TRIGGER CODEMP.TR_LineasPedCli_Stock ON CODEMP.LineasPedCli
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Mov TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Coste numeric(28,6) NULL)
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(N'', N''), ISNULL(N'', N''), NULL, (0), (L.Pendientes * ISNULL(F.Factor, 1)), (0), NULL
		FROM inserted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(N'', N''), ISNULL(N'', N''), NULL, -(0), -(L.Pendientes * ISNULL(F.Factor, 1)), -(0), NULL
		FROM deleted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	-- Totals per stock key; entries with a cost revalue the average cost (PMP).
	DECLARE @Sum TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NOT NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Entradas numeric(28,6) NOT NULL, ValorEntradas numeric(38,6) NOT NULL)
	INSERT INTO @Sum (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Entradas, ValorEntradas)
		SELECT Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote, MIN(Caducidad), SUM(Stock), SUM(Reservado), SUM(Pendiente),
			SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock ELSE 0 END), SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock * Coste ELSE 0 END)
		FROM @Mov GROUP BY Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote
	UPDATE E SET
		PMP = CASE WHEN S.Entradas > 0 THEN (CASE WHEN E.Stock > 0 THEN E.Stock * E.PMP ELSE 0 END + S.ValorEntradas) / (CASE WHEN E.Stock > 0 THEN E.Stock ELSE 0 END + S.Entradas) ELSE E.PMP END,
		FechaCaducidad = ISNULL(E.FechaCaducidad, S.Caducidad),
		Stock = E.Stock + S.Stock, Reservado = E.Reservado + S.Reservado, Pendiente = E.Pendiente + S.Pendiente
	FROM CODEMP.Existencias E
	INNER JOIN @Sum S ON S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote
	INSERT INTO CODEMP.Existencias (Articulo, Variante, Almacen, Ubicacion, Lote, FechaCaducidad, Entrada, Stock, Reservado, Pendiente, PMP)
		SELECT S.Articulo, NULLIF(S.Variante, N''), S.Almacen, S.Ubicacion, S.Lote, S.Caducidad, CONVERT(date, GETDATE()), S.Stock, S.Reservado, S.Pendiente,
			CASE WHEN S.Entradas > 0 THEN S.ValorEntradas / S.Entradas ELSE 0 END
		FROM @Sum S
		WHERE NOT EXISTS (SELECT 1 FROM CODEMP.Existencias E WHERE S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote)
END
GO
CREATE TRIGGER CODEMP.TR_LineasPedidosAProveedor_Stock ON CODEMP.LineasPedidosAProveedor
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Mov TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Coste numeric(28,6) NULL)
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(N'', N''), ISNULL(N'', N''), NULL, (0), (0), (L.Pendientes * ISNULL(F.Factor, 1)), NULL
		FROM inserted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(N'', N''), ISNULL(N'', N''), NULL, -(0), -(0), -(L.Pendientes * ISNULL(F.Factor, 1)), NULL
		FROM deleted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	-- Totals per stock key; entries with a cost revalue the average cost (PMP).
	DECLARE @Sum TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NOT NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Entradas numeric(28,6) NOT NULL, ValorEntradas numeric(38,6) NOT NULL)
	INSERT INTO @Sum (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Entradas, ValorEntradas)
		SELECT Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote, MIN(Caducidad), SUM(Stock), SUM(Reservado), SUM(Pendiente),
			SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock ELSE 0 END), SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock * Coste ELSE 0 END)
		FROM @Mov GROUP BY Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote
	UPDATE E SET
		PMP = CASE WHEN S.Entradas > 0 THEN (CASE WHEN E.Stock > 0 THEN E.Stock * E.PMP ELSE 0 END + S.ValorEntradas) / (CASE WHEN E.Stock > 0 THEN E.Stock ELSE 0 END + S.Entradas) ELSE E.PMP END,
		FechaCaducidad = ISNULL(E.FechaCaducidad, S.Caducidad),
		Stock = E.Stock + S.Stock, Reservado = E.Reservado + S.Reservado, Pendiente = E.Pendiente + S.Pendiente
	FROM CODEMP.Existencias E
	INNER JOIN @Sum S ON S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote
	INSERT INTO CODEMP.Existencias (Articulo, Variante, Almacen, Ubicacion, Lote, FechaCaducidad, Entrada, Stock, Reservado, Pendiente, PMP)
		SELECT S.Articulo, NULLIF(S.Variante, N''), S.Almacen, S.Ubicacion, S.Lote, S.Caducidad, CONVERT(date, GETDATE()), S.Stock, S.Reservado, S.Pendiente,
			CASE WHEN S.Entradas > 0 THEN S.ValorEntradas / S.Entradas ELSE 0 END
		FROM @Sum S
		WHERE NOT EXISTS (SELECT 1 FROM CODEMP.Existencias E WHERE S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote)
END
GO
CREATE TRIGGER CODEMP.TR_PartesProduccion_Stock ON CODEMP.PartesProduccion
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Mov TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Coste numeric(28,6) NULL)
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, (L.Fabricadas * ISNULL(F.Factor, 1)), 0, 0, CASE WHEN L.Fabricadas = 0 THEN NULL ELSE L.CosteNeto / (L.Fabricadas * ISNULL(F.Factor, 1)) END
		FROM inserted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	INSERT INTO @Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, -(L.Fabricadas * ISNULL(F.Factor, 1)), 0, 0, NULL
		FROM deleted L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1
	-- Totals per stock key; entries with a cost revalue the average cost (PMP).
	DECLARE @Sum TABLE (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NOT NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL, Lote nvarchar(25) NOT NULL,
		Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL, Entradas numeric(28,6) NOT NULL, ValorEntradas numeric(38,6) NOT NULL)
	INSERT INTO @Sum (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Entradas, ValorEntradas)
		SELECT Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote, MIN(Caducidad), SUM(Stock), SUM(Reservado), SUM(Pendiente),
			SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock ELSE 0 END), SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock * Coste ELSE 0 END)
		FROM @Mov GROUP BY Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote
	UPDATE E SET
		PMP = CASE WHEN S.Entradas > 0 THEN (CASE WHEN E.Stock > 0 THEN E.Stock * E.PMP ELSE 0 END + S.ValorEntradas) / (CASE WHEN E.Stock > 0 THEN E.Stock ELSE 0 END + S.Entradas) ELSE E.PMP END,
		FechaCaducidad = ISNULL(E.FechaCaducidad, S.Caducidad),
		Stock = E.Stock + S.Stock, Reservado = E.Reservado + S.Reservado, Pendiente = E.Pendiente + S.Pendiente
	FROM CODEMP.Existencias E
	INNER JOIN @Sum S ON S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote
	INSERT INTO CODEMP.Existencias (Articulo, Variante, Almacen, Ubicacion, Lote, FechaCaducidad, Entrada, Stock, Reservado, Pendiente, PMP)
		SELECT S.Articulo, NULLIF(S.Variante, N''), S.Almacen, S.Ubicacion, S.Lote, S.Caducidad, CONVERT(date, GETDATE()), S.Stock, S.Reservado, S.Pendiente,
			CASE WHEN S.Entradas > 0 THEN S.ValorEntradas / S.Entradas ELSE 0 END
		FROM @Sum S
		WHERE NOT EXISTS (SELECT 1 FROM CODEMP.Existencias E WHERE S.Articulo = E.Articulo AND S.Variante = ISNULL(E.Variante, N'') AND S.Almacen = E.Almacen AND S.Ubicacion = E.Ubicacion AND S.Lote = E.Lote)
END
GO
-- Account balances (Saldos) per year, month, account of the chart and cost centre: each line of an
-- entry adds to every account of the chart that is a prefix of its account, as PGC.RecalcularSaldos.
CREATE TRIGGER CODEMP.TR_DetalleAsientos_Saldos ON CODEMP.DetalleAsientos
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Mov TABLE (Ejercicio int NOT NULL, Mes int NOT NULL, Cuenta nvarchar(12) NOT NULL, CCoste nvarchar(4) NOT NULL, Debe numeric(18,2) NOT NULL, Haber numeric(18,2) NOT NULL)
	INSERT INTO @Mov (Ejercicio, Mes, Cuenta, CCoste, Debe, Haber)
		SELECT A.Ejercicio, MONTH(A.Fecha), P.ID, ISNULL(A.Ccoste, N''), A.Debe, A.Haber
		FROM inserted A INNER JOIN CODEMP.PGC P ON P.ID = LEFT(A.Cuenta, LEN(P.ID))
	INSERT INTO @Mov (Ejercicio, Mes, Cuenta, CCoste, Debe, Haber)
		SELECT A.Ejercicio, MONTH(A.Fecha), P.ID, ISNULL(A.Ccoste, N''), -A.Debe, -A.Haber
		FROM deleted A INNER JOIN CODEMP.PGC P ON P.ID = LEFT(A.Cuenta, LEN(P.ID))
	DECLARE @Sum TABLE (Ejercicio int NOT NULL, Mes int NOT NULL, Cuenta nvarchar(12) NOT NULL, CCoste nvarchar(4) NOT NULL, Debe numeric(18,2) NOT NULL, Haber numeric(18,2) NOT NULL)
	INSERT INTO @Sum (Ejercicio, Mes, Cuenta, CCoste, Debe, Haber)
		SELECT Ejercicio, Mes, Cuenta, CCoste, SUM(Debe), SUM(Haber) FROM @Mov GROUP BY Ejercicio, Mes, Cuenta, CCoste
	UPDATE S SET Debe = S.Debe + M.Debe, Haber = S.Haber + M.Haber
	FROM CODEMP.Saldos S
	INNER JOIN @Sum M ON M.Ejercicio = S.Ejercicio AND M.Mes = S.Mes AND M.Cuenta = S.Cuenta AND M.CCoste = ISNULL(S.CCoste, N'')
	INSERT INTO CODEMP.Saldos (Ejercicio, Mes, Cuenta, CCoste, Debe, Haber)
		SELECT M.Ejercicio, M.Mes, M.Cuenta, NULLIF(M.CCoste, N''), M.Debe, M.Haber
		FROM @Sum M
		WHERE NOT EXISTS (SELECT 1 FROM CODEMP.Saldos S WHERE M.Ejercicio = S.Ejercicio AND M.Mes = S.Mes AND M.Cuenta = S.Cuenta AND M.CCoste = ISNULL(S.CCoste, N''))
END
GO
-- Matching of purchase delivery notes and returns with received invoices: NetoConformado is the
-- sum of the amounts matched to each document.
CREATE TRIGGER CODEMP.TR_Conformacion ON CODEMP.Conformacion
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	UPDATE A SET NetoConformado = ISNULL((SELECT SUM(C.Neto) FROM CODEMP.Conformacion C WHERE C.Albaran = A.ID), 0)
	FROM CODEMP.AlbaranesCompra A
	WHERE A.ID IN (SELECT Albaran FROM inserted WHERE Albaran IS NOT NULL UNION SELECT Albaran FROM deleted WHERE Albaran IS NOT NULL)
	UPDATE D SET NetoConformado = ISNULL((SELECT SUM(C.Neto) FROM CODEMP.Conformacion C WHERE C.Devolucion = D.ID), 0)
	FROM CODEMP.DevolucionesCompra D
	WHERE D.ID IN (SELECT Devolucion FROM inserted WHERE Devolucion IS NOT NULL UNION SELECT Devolucion FROM deleted WHERE Devolucion IS NOT NULL)
END
GO
-- What has been collected of each receipt, delivery note, invoice and reservation is the sum of its collection lines
-- (DetalleEntregas: a collection, a remittance, a grouping of receipts); Pendiente follows from it. The
-- program reads Pendiente to decide what is still to collect (Contabilizador, RecibosCobro.Agrupar).
CREATE TRIGGER CODEMP.TR_DetalleEntregas_Pagado ON CODEMP.DetalleEntregas
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	UPDATE R SET Pagado = ISNULL((SELECT SUM(E.Importe) FROM CODEMP.DetalleEntregas E WHERE E.Recibo = R.ID), 0)
		FROM CODEMP.RecibosCobro R
		WHERE R.ID IN (SELECT Recibo FROM inserted UNION SELECT Recibo FROM deleted)
	UPDATE A SET Pagado = ISNULL((SELECT SUM(E.Importe) FROM CODEMP.DetalleEntregas E WHERE E.Albaran = A.ID), 0)
		FROM CODEMP.AlbaranesVenta A
		WHERE A.ID IN (SELECT Albaran FROM inserted UNION SELECT Albaran FROM deleted)
	UPDATE F SET Pagado = ISNULL((SELECT SUM(E.Importe) FROM CODEMP.DetalleEntregas E WHERE E.Factura = F.ID), 0)
		FROM CODEMP.FacturasVenta F
		WHERE F.ID IN (SELECT Factura FROM inserted UNION SELECT Factura FROM deleted)
	UPDATE R SET Pagado = ISNULL((SELECT SUM(E.Importe) FROM CODEMP.DetalleEntregas E WHERE E.Reserva = R.ID), 0)
		FROM CODEMP.Reservas R
		WHERE R.ID IN (SELECT Reserva FROM inserted UNION SELECT Reserva FROM deleted)
END
GO
-- What has been spent of each credit voucher is the sum of its uses on tickets (ValesUso); FrmTickets reads
-- its Pendiente (Importe - Pagado) to refuse a voucher already spent.
CREATE TRIGGER CODEMP.TR_ValesUso_Pagado ON CODEMP.ValesUso
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	UPDATE V SET Pagado = ISNULL((SELECT SUM(U.Importe) FROM CODEMP.ValesUso U WHERE U.Vale = V.ID), 0)
		FROM CODEMP.ValesAbono V
		WHERE V.ID IN (SELECT Vale FROM inserted UNION SELECT Vale FROM deleted)
END
GO
-- A receipt put in a remittance is collected by it: each remittance line (DetalleRemesas) has its collection
-- line (DetalleEntregas with Remesa), which a return (FrmDevCobros) takes and RecibosCobro.Agrupar moves.
CREATE TRIGGER CODEMP.TR_DetalleRemesas_Entregas ON CODEMP.DetalleRemesas
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	-- A line removed, or moved to another receipt or remittance, takes its collection line with it.
	DELETE E FROM CODEMP.DetalleEntregas E
		INNER JOIN deleted D ON D.Remesa = E.Remesa AND D.Recibo = E.Recibo
		WHERE NOT EXISTS (SELECT 1 FROM inserted I WHERE I.Remesa = D.Remesa AND I.Recibo = D.Recibo)
	-- A line kept keeps its collection line (a return may name it), with the line's amount.
	UPDATE E SET Importe = I.Importe
		FROM CODEMP.DetalleEntregas E
		INNER JOIN inserted I ON I.Remesa = E.Remesa AND I.Recibo = E.Recibo
		WHERE E.Importe <> I.Importe
	DECLARE @Ultimo bigint
	SELECT @Ultimo = ISNULL(MAX(CAST(ID AS bigint)), 0) FROM CODEMP.DetalleEntregas WHERE ISNUMERIC(ID) = 1
	INSERT INTO CODEMP.DetalleEntregas (ID, Recibo, Importe, Remesa)
		SELECT RIGHT(REPLICATE(N'0', 10) + CAST(@Ultimo + ROW_NUMBER() OVER (ORDER BY I.ID) AS nvarchar(10)), 10), I.Recibo, I.Importe, I.Remesa
		FROM inserted I
		WHERE NOT EXISTS (SELECT 1 FROM CODEMP.DetalleEntregas E WHERE E.Remesa = I.Remesa AND E.Recibo = I.Recibo)
END
GO
-- Likewise what has been paid of each supplier receipt is the sum of its payment lines (DetallePagos).
CREATE TRIGGER CODEMP.TR_DetallePagos_Pagado ON CODEMP.DetallePagos
AFTER INSERT, UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	UPDATE R SET Pagado = ISNULL((SELECT SUM(P.Importe) FROM CODEMP.DetallePagos P WHERE P.Recibo = R.ID), 0)
		FROM CODEMP.RecibosPago R
		WHERE R.ID IN (SELECT Recibo FROM inserted UNION SELECT Recibo FROM deleted)
END
GO
-- A received invoice that is deleted, or moved to another year or number, releases its tax lines
-- and the delivery notes matched to them. Conformación switches it off while it writes an invoice.
CREATE TRIGGER CODEMP.UpdateFactRec ON CODEMP.FacturasRecibidas
AFTER UPDATE, DELETE
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Quitadas TABLE (Ejercicio int NOT NULL, ID nchar(6) NOT NULL)
	INSERT INTO @Quitadas (Ejercicio, ID)
		SELECT D.Ejercicio, D.ID FROM deleted D
		WHERE NOT EXISTS (SELECT 1 FROM inserted I WHERE I.Ejercicio = D.Ejercicio AND I.ID = D.ID)
	IF NOT EXISTS (SELECT 1 FROM @Quitadas) RETURN
	DELETE C FROM CODEMP.Conformacion C
		INNER JOIN CODEMP.DetalleFacturasRecibidas DF ON DF.ID = C.DetalleFactura
		INNER JOIN @Quitadas Q ON Q.Ejercicio = DF.Ejercicio AND Q.ID = DF.FacturaRecibida
	DELETE DF FROM CODEMP.DetalleFacturasRecibidas DF
		INNER JOIN @Quitadas Q ON Q.Ejercicio = DF.Ejercicio AND Q.ID = DF.FacturaRecibida
END
GO
-- A new VAT return (Modelo303) takes the issued and received invoices of its period not yet in another return (issued
-- by operation date, received by value date; Periodo 0-3 is a quarter, 4-15 a month), and fills its boxes from their
-- lines, each at its tax's rate on that date as FrmMod303 lists them: base, rate and VAT of the issued lines by rate in
-- the rows of 01-09, their surcharge in those of 16-24, lowest rate first; base and deductible VAT of the received
-- lines in 28 and 29. A return whose period has no such lines keeps the boxes it was given.
CREATE TRIGGER CODEMP.TR_Modelo303_Facturas ON CODEMP.Modelo303
AFTER INSERT
AS
BEGIN
	SET NOCOUNT ON
	UPDATE F SET EjModelo303 = I.Ejercicio, IdModelo303 = I.ID
		FROM CODEMP.FacturasEmitidas F
		INNER JOIN inserted I ON I.Ejercicio = YEAR(F.FechaOperacion)
			AND I.Periodo = CASE WHEN I.Periodo < 4 THEN (MONTH(F.FechaOperacion) - 1) / 3 ELSE MONTH(F.FechaOperacion) + 3 END
		WHERE F.IdModelo303 IS NULL
	UPDATE F SET EjModelo303 = I.Ejercicio, IdModelo303 = I.ID
		FROM CODEMP.FacturasRecibidas F
		INNER JOIN inserted I ON I.Ejercicio = YEAR(F.FechaValor)
			AND I.Periodo = CASE WHEN I.Periodo < 4 THEN (MONTH(F.FechaValor) - 1) / 3 ELSE MONTH(F.FechaValor) + 3 END
		WHERE F.IdModelo303 IS NULL
	-- Each row of boxes: its first box (base), the rate and the tax.
	DECLARE @Filas TABLE (Ejercicio int NOT NULL, ID nvarchar(4) NOT NULL, Casilla int NOT NULL, Base numeric(18,2) NOT NULL, Tipo numeric(18,2) NOT NULL, Cuota numeric(18,2) NOT NULL)
	INSERT INTO @Filas (Ejercicio, ID, Casilla, Base, Tipo, Cuota)
		SELECT B.EjModelo303, B.IdModelo303, 3 * ROW_NUMBER() OVER (PARTITION BY B.EjModelo303, B.IdModelo303 ORDER BY C.IVA) - 2, SUM(A.BaseImponible), C.IVA, SUM(A.ImpIVA)
		FROM CODEMP.DetalleFacturasEmitidas A
		INNER JOIN CODEMP.FacturasEmitidas B ON B.Ejercicio = A.Ejercicio AND B.ID = A.FacturaEmitida
		INNER JOIN inserted I ON I.Ejercicio = B.EjModelo303 AND I.ID = B.IdModelo303
		CROSS APPLY (SELECT TOP(1) IVA FROM CODEMP.DetalleImpuestos WHERE Impuesto = A.IDIva AND Fecha <= B.FechaOperacion ORDER BY Fecha DESC) C
		WHERE C.IVA <> 0
		GROUP BY B.EjModelo303, B.IdModelo303, C.IVA
	INSERT INTO @Filas (Ejercicio, ID, Casilla, Base, Tipo, Cuota)
		SELECT B.EjModelo303, B.IdModelo303, 3 * ROW_NUMBER() OVER (PARTITION BY B.EjModelo303, B.IdModelo303 ORDER BY C.Req) + 13, SUM(A.BaseImponible), C.Req, SUM(A.ImpReq)
		FROM CODEMP.DetalleFacturasEmitidas A
		INNER JOIN CODEMP.FacturasEmitidas B ON B.Ejercicio = A.Ejercicio AND B.ID = A.FacturaEmitida
		INNER JOIN inserted I ON I.Ejercicio = B.EjModelo303 AND I.ID = B.IdModelo303
		CROSS APPLY (SELECT TOP(1) Req FROM CODEMP.DetalleImpuestos WHERE Impuesto = A.IDIva AND Fecha <= B.FechaOperacion ORDER BY Fecha DESC) C
		WHERE A.ImpReq <> 0
		GROUP BY B.EjModelo303, B.IdModelo303, C.Req
	INSERT INTO @Filas (Ejercicio, ID, Casilla, Base, Tipo, Cuota)
		SELECT B.EjModelo303, B.IdModelo303, 28, SUM(A.BaseImponible), 0, SUM(A.ImpIVA + A.ImpReq - A.NoDeducible)
		FROM CODEMP.DetalleFacturasRecibidas A
		INNER JOIN CODEMP.FacturasRecibidas B ON B.Ejercicio = A.Ejercicio AND B.ID = A.FacturaRecibida
		INNER JOIN inserted I ON I.Ejercicio = B.EjModelo303 AND I.ID = B.IdModelo303
		WHERE A.ImpIVA <> 0
		GROUP BY B.EjModelo303, B.IdModelo303
	UPDATE M SET Casilla01 = ISNULL(R1.Base, 0), Casilla02 = ISNULL(R1.Tipo, 0), Casilla03 = ISNULL(R1.Cuota, 0),
		Casilla04 = ISNULL(R4.Base, 0), Casilla05 = ISNULL(R4.Tipo, 0), Casilla06 = ISNULL(R4.Cuota, 0),
		Casilla07 = ISNULL(R7.Base, 0), Casilla08 = ISNULL(R7.Tipo, 0), Casilla09 = ISNULL(R7.Cuota, 0),
		Casilla16 = ISNULL(R16.Base, 0), Casilla17 = ISNULL(R16.Tipo, 0), Casilla18 = ISNULL(R16.Cuota, 0),
		Casilla19 = ISNULL(R19.Base, 0), Casilla20 = ISNULL(R19.Tipo, 0), Casilla21 = ISNULL(R19.Cuota, 0),
		Casilla22 = ISNULL(R22.Base, 0), Casilla23 = ISNULL(R22.Tipo, 0), Casilla24 = ISNULL(R22.Cuota, 0),
		Casilla28 = ISNULL(R28.Base, 0), Casilla29 = ISNULL(R28.Cuota, 0)
		FROM CODEMP.Modelo303 M
		LEFT JOIN @Filas R1 ON R1.Ejercicio = M.Ejercicio AND R1.ID = M.ID AND R1.Casilla = 1
		LEFT JOIN @Filas R4 ON R4.Ejercicio = M.Ejercicio AND R4.ID = M.ID AND R4.Casilla = 4
		LEFT JOIN @Filas R7 ON R7.Ejercicio = M.Ejercicio AND R7.ID = M.ID AND R7.Casilla = 7
		LEFT JOIN @Filas R16 ON R16.Ejercicio = M.Ejercicio AND R16.ID = M.ID AND R16.Casilla = 16
		LEFT JOIN @Filas R19 ON R19.Ejercicio = M.Ejercicio AND R19.ID = M.ID AND R19.Casilla = 19
		LEFT JOIN @Filas R22 ON R22.Ejercicio = M.Ejercicio AND R22.ID = M.ID AND R22.Casilla = 22
		LEFT JOIN @Filas R28 ON R28.Ejercicio = M.Ejercicio AND R28.ID = M.ID AND R28.Casilla = 28
		WHERE EXISTS (SELECT 1 FROM @Filas F WHERE F.Ejercicio = M.Ejercicio AND F.ID = M.ID)
END
GO
-- A return deleted lets its invoices go, for another return of their period.
CREATE TRIGGER CODEMP.TR_Modelo303_Borrado ON CODEMP.Modelo303
AFTER DELETE
AS
BEGIN
	SET NOCOUNT ON
	UPDATE F SET EjModelo303 = NULL, IdModelo303 = NULL
		FROM CODEMP.FacturasEmitidas F INNER JOIN deleted D ON D.Ejercicio = F.EjModelo303 AND D.ID = F.IdModelo303
	UPDATE F SET EjModelo303 = NULL, IdModelo303 = NULL
		FROM CODEMP.FacturasRecibidas F INNER JOIN deleted D ON D.Ejercicio = F.EjModelo303 AND D.ID = F.IdModelo303
END
GO
