-- Company schema CODEMP: stored procedures called by the program.

-- Invoices the delivery notes in @Albaranes (ID + the row version the caller read) to customer
-- @Cliente: one FacturasVenta row (number @Factura, or the next free one when @Factura is empty or
-- ends in '.', as DataTable.GetFreeID), its lines, tax bases and special taxes, and the notes get
-- the invoice number. @DatosFiscalesClienteDestino takes the fiscal data from the customer record
-- instead of the first note; @CondicionesClienteDestino does the same for the payment terms.
CREATE PROCEDURE CODEMP.Facturacion
	@Factura nchar(10) OUTPUT,
	@Fecha date,
	@Cliente nvarchar(6),
	@Delegacion nvarchar(4) = NULL,
	@ConservaObservaciones bit = 0,
	@DatosFiscalesClienteDestino bit = 0,
	@CondicionesClienteDestino bit = 0,
	@Albaranes Main.ListaAlbaranes READONLY
AS
BEGIN
	SET NOCOUNT ON
	IF NOT EXISTS (SELECT 1 FROM @Albaranes)
	BEGIN
		RAISERROR(N'No se ha indicado ningún albarán para facturar.', 16, 1)
		RETURN 1
	END
	IF EXISTS (SELECT 1 FROM @Albaranes L LEFT JOIN CODEMP.AlbaranesVenta A ON A.ID = L.ID
				WHERE A.ID IS NULL OR (L.[Version] IS NOT NULL AND A.[Version] <> L.[Version]))
	BEGIN
		RAISERROR(N'Alguno de los albaranes ha sido modificado o borrado por otro usuario.', 16, 1)
		RETURN 1
	END
	IF EXISTS (SELECT 1 FROM @Albaranes L INNER JOIN CODEMP.AlbaranesVenta A ON A.ID = L.ID WHERE A.Factura IS NOT NULL OR A.NoFacturable = 1)
	BEGIN
		RAISERROR(N'Alguno de los albaranes ya está facturado o no es facturable.', 16, 1)
		RETURN 1
	END
	IF @Delegacion = N'' SET @Delegacion = NULL

	-- Invoice number
	DECLARE @Raiz nvarchar(10) = RTRIM(ISNULL(@Factura, N''))
	IF @Raiz = N'' OR RIGHT(@Raiz, 1) = N'.'
	BEGIN
		IF @Raiz <> N'' SET @Raiz = LEFT(@Raiz, LEN(@Raiz) - 1)
		DECLARE @Ultima nvarchar(10)
		SELECT TOP(1) @Ultima = ID FROM CODEMP.FacturasVenta WITH (TABLOCKX)
			WHERE ID > LEFT(@Raiz + N'0000000000', 10) AND ID <= LEFT(@Raiz + N'ZZZZZZZZZZ', 10)
			ORDER BY ID DESC
		IF @Ultima IS NULL
			SET @Factura = LEFT(@Raiz + N'000000000', 9) + N'1'
		ELSE
		BEGIN
			SET @Factura = Main.BuscaProx(@Ultima)
			IF @Factura IS NULL
			BEGIN
				RAISERROR(N'No quedan posiciones disponibles para ID en la tabla', 16, 1)
				RETURN 1
			END
		END
	END
	ELSE IF EXISTS (SELECT 1 FROM CODEMP.FacturasVenta WHERE ID = @Factura)
	BEGIN
		RAISERROR(N'La factura %s ya existe.', 16, 1, @Raiz)
		RETURN 1
	END

	-- The first note (by date and number) gives the header data
	DECLARE @Primero nchar(10)
	SELECT TOP(1) @Primero = A.ID FROM @Albaranes L INNER JOIN CODEMP.AlbaranesVenta A ON A.ID = L.ID ORDER BY A.Fecha, A.ID

	DECLARE @ObsPantalla nvarchar(2000) = N'', @ObsImprimir nvarchar(2000) = N''
	IF @ConservaObservaciones = 1
	BEGIN
		SELECT @ObsPantalla = LEFT(@ObsPantalla + CASE WHEN @ObsPantalla <> N'' AND A.ObsPantalla <> N'' THEN NCHAR(13) + NCHAR(10) ELSE N'' END + A.ObsPantalla, 2000),
			   @ObsImprimir = LEFT(@ObsImprimir + CASE WHEN @ObsImprimir <> N'' AND A.ObsImprimir <> N'' THEN NCHAR(13) + NCHAR(10) ELSE N'' END + A.ObsImprimir, 2000)
		FROM @Albaranes L INNER JOIN CODEMP.AlbaranesVenta A ON A.ID = L.ID
	END

	INSERT INTO CODEMP.FacturasVenta (ID, Fecha, Referencia, Vendedor, ObsPantalla, ObsImprimir, Ejercicio, FactEmi, EjercicioAsiento, NumeroAsiento,
		Cliente, Delegacion, RegimenIVA, ClNif, ClTipoNIF, ClNombre, ClApellido1, ClApellido2, ClNombreFiscal, ClNombreComercial, ClDomicilio, ClPoblacion,
		ClProvincia, ClCP, ClTelfs, Pais, IBAN, Banco, DomicilioEnvio, PoblacionEnvio, ProvinciaEnvio, CPEnvio, PaisEnvio, FPago, DiaVcto1, DiaVcto2, DiaVcto3,
		Tarifa, Rappel, IRPF, GasFinan, DtoGen, DtoPp, Portes, TipoPortes, IvaPortes, Bruto, TotalDtoGen, TotalDtoPp, TotalRappel, TotalIRPF,
		ImpuestosEspeciales, Neto, Impuestos, Liquido, TotalGasFinan, Coste, Centimo, Tipo, Vinculado, Pagado, Exportada, FechaEnvioFrae)
	SELECT @Factura, @Fecha, A.Referencia, NULLIF(A.Vendedor, N''), @ObsPantalla, @ObsImprimir, YEAR(@Fecha), NULL, NULL, NULL,
		@Cliente, @Delegacion,
		CASE WHEN @DatosFiscalesClienteDestino = 1 AND C.ID IS NOT NULL THEN ISNULL(C.RegimenIVA, A.RegimenIVA) ELSE A.RegimenIVA END,
		CASE WHEN @DatosFiscalesClienteDestino = 1 AND C.ID IS NOT NULL THEN ISNULL(C.NIF, A.ClNif) ELSE A.ClNif END,
		CASE WHEN @DatosFiscalesClienteDestino = 1 AND C.ID IS NOT NULL THEN ISNULL(C.TipoNIF, A.ClTipoNIF) ELSE A.ClTipoNIF END,
		CASE WHEN @DatosFiscalesClienteDestino = 1 AND C.ID IS NOT NULL THEN ISNULL(C.Nombre, A.ClNombre) ELSE A.ClNombre END,
		CASE WHEN @DatosFiscalesClienteDestino = 1 AND C.ID IS NOT NULL THEN ISNULL(C.Apellido1, A.ClApellido1) ELSE A.ClApellido1 END,
		CASE WHEN @DatosFiscalesClienteDestino = 1 AND C.ID IS NOT NULL THEN ISNULL(C.Apellido2, A.ClApellido2) ELSE A.ClApellido2 END,
		CASE WHEN @DatosFiscalesClienteDestino = 1 AND C.ID IS NOT NULL THEN ISNULL(C.NombreFiscal, A.ClNombreFiscal) ELSE A.ClNombreFiscal END,
		CASE WHEN @DatosFiscalesClienteDestino = 1 AND C.ID IS NOT NULL THEN ISNULL(C.NombreComercial, A.ClNombreComercial) ELSE A.ClNombreComercial END,
		CASE WHEN @DatosFiscalesClienteDestino = 1 AND C.ID IS NOT NULL THEN ISNULL(C.Domicilio, A.ClDomicilio) ELSE A.ClDomicilio END,
		CASE WHEN @DatosFiscalesClienteDestino = 1 AND C.ID IS NOT NULL THEN ISNULL(C.Poblacion, A.ClPoblacion) ELSE A.ClPoblacion END,
		CASE WHEN @DatosFiscalesClienteDestino = 1 AND C.ID IS NOT NULL THEN ISNULL(C.Provincia, A.ClProvincia) ELSE A.ClProvincia END,
		CASE WHEN @DatosFiscalesClienteDestino = 1 AND C.ID IS NOT NULL THEN ISNULL(C.CP, A.ClCP) ELSE A.ClCP END,
		CASE WHEN @DatosFiscalesClienteDestino = 1 AND C.ID IS NOT NULL THEN ISNULL(C.Telfs, A.ClTelfs) ELSE A.ClTelfs END,
		CASE WHEN @DatosFiscalesClienteDestino = 1 AND C.ID IS NOT NULL THEN ISNULL(C.Pais, A.Pais) ELSE A.Pais END,
		A.IBAN, A.Banco, A.DomicilioEnvio, A.PoblacionEnvio, A.ProvinciaEnvio, A.CPEnvio, A.PaisEnvio,
		CASE WHEN @CondicionesClienteDestino = 1 AND C.FPago IS NOT NULL THEN C.FPago ELSE A.FPago END,
		CASE WHEN @CondicionesClienteDestino = 1 AND C.ID IS NOT NULL THEN C.DiaPago1 ELSE A.DiaVcto1 END,
		CASE WHEN @CondicionesClienteDestino = 1 AND C.ID IS NOT NULL THEN C.DiaPago2 ELSE A.DiaVcto2 END,
		CASE WHEN @CondicionesClienteDestino = 1 AND C.ID IS NOT NULL THEN C.DiaPago3 ELSE A.DiaVcto3 END,
		NULLIF(A.Tarifa, N''), A.Rappel, A.IRPF, A.GasFinan, A.DtoGen,
		CASE WHEN @CondicionesClienteDestino = 1 AND C.ID IS NOT NULL THEN ISNULL(C.DtoPpag, A.DtoPp) ELSE A.DtoPp END,
		T.Portes, A.TipoPortes, ISNULL(A.IvaPortes, N''), T.Bruto, T.TotalDtoGen, T.TotalDtoPp, T.TotalRappel, T.TotalIRPF,
		T.ImpuestosEspeciales, T.Neto, T.Impuestos, T.Liquido, T.TotalGasFinan, T.Coste, T.Centimo, 0, 0, T.Pagado, 0, NULL
	FROM CODEMP.AlbaranesVenta A
	LEFT JOIN CODEMP.Clientes C ON C.ID = @Cliente
	CROSS JOIN (SELECT SUM(X.Portes) AS Portes, SUM(X.Bruto) AS Bruto, SUM(X.TotalDtoGen) AS TotalDtoGen, SUM(X.TotalDtoPp) AS TotalDtoPp,
					SUM(X.TotalRappel) AS TotalRappel, SUM(X.TotalIRPF) AS TotalIRPF, SUM(X.ImpuestosEspeciales) AS ImpuestosEspeciales, SUM(X.Neto) AS Neto,
					SUM(X.Impuestos) AS Impuestos, SUM(X.Liquido) AS Liquido, SUM(X.TotalGasFinan) AS TotalGasFinan, SUM(X.Coste) AS Coste,
					SUM(X.Centimo) AS Centimo, SUM(X.Pagado + X.Anticipo + X.AnticipoPedido) AS Pagado
				FROM @Albaranes L INNER JOIN CODEMP.AlbaranesVenta X ON X.ID = L.ID) T
	WHERE A.ID = @Primero

	-- Lines: the notes' lines, in note order, numbered after the last numeric line ID
	DECLARE @UltimaLinea bigint
	SELECT @UltimaLinea = MAX(CAST(ID AS bigint)) FROM CODEMP.LineasFacturasVenta WHERE ID NOT LIKE N'%[^0-9]%'
	SET @UltimaLinea = ISNULL(@UltimaLinea, 0)
	INSERT INTO CODEMP.LineasFacturasVenta (ID, Factura, SortIndex, Articulo, Descripcion, UndMedida, Variante, Lote, Caducidad, Unidades, Precio,
		Dto1, Dto2, Dto3, Coste, Iva, Importe, Neto, Albaran, Vendedor)
	SELECT RIGHT(N'0000000000' + CAST(@UltimaLinea + ROW_NUMBER() OVER (ORDER BY A.Fecha, A.ID, LA.SortIndex, LA.ID) AS nvarchar(20)), 10),
		@Factura, ROW_NUMBER() OVER (ORDER BY A.Fecha, A.ID, LA.SortIndex, LA.ID), LA.Articulo, LA.Descripcion, LA.UndMedida, LA.Variante, LA.Lote,
		LA.Caducidad, LA.Unidades, LA.Precio, LA.Dto1, LA.Dto2, LA.Dto3, LA.Coste, LA.Iva, LA.Importe, LA.Neto, A.ID, NULLIF(A.Vendedor, N'')
	FROM @Albaranes L
	INNER JOIN CODEMP.AlbaranesVenta A ON A.ID = L.ID
	INNER JOIN CODEMP.LineasAlbaranesVenta LA ON LA.Albaran = A.ID

	-- Tax bases and special taxes: the notes' ones added up
	INSERT INTO CODEMP.BasesFacturasVenta (Albaran, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel, GasFin, ImpGasFin, Centimo,
		ImpEsp, Porte, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF)
	SELECT @Factura, B.IDIVA, SUM(B.Bruto), MAX(B.DtoGral), SUM(B.ImpDtoGral), MAX(B.DtoPp), SUM(B.ImpDtoPp), MAX(B.Rappel), SUM(B.ImpRappel),
		MAX(B.GasFin), SUM(B.ImpGasFin), SUM(B.Centimo), SUM(B.ImpEsp), SUM(B.Porte), SUM(B.Neto), MAX(B.Iva), SUM(B.ImpIva), MAX(B.Req), SUM(B.ImpReq),
		MAX(B.IRPF), SUM(B.ImpIRPF)
	FROM @Albaranes L INNER JOIN CODEMP.BasesAlbaranesVenta B ON B.Albaran = L.ID
	GROUP BY B.IDIVA
	INSERT INTO CODEMP.ImpuestosEspFactVenta (Albaran, Impuesto, Importe)
	SELECT @Factura, I.Impuesto, SUM(I.Importe)
	FROM @Albaranes L INNER JOIN CODEMP.ImpuestosEspAlbVenta I ON I.Albaran = L.ID
	GROUP BY I.Impuesto

	UPDATE CODEMP.AlbaranesVenta SET Factura = @Factura, FechaFra = @Fecha WHERE ID IN (SELECT ID FROM @Albaranes)
	RETURN 0
END
GO
-- Turns quote @IdPresupuesto into a customer order (number @IdPedido, or the next free one when
-- empty or ending in '.'): header, lines, tax bases and special taxes are copied, the order is
-- linked to the quote and the quote is marked accepted.
CREATE PROCEDURE CODEMP.PresupuestoToPedido
	@IdPresupuesto nchar(10),
	@IdPedido nchar(10) OUTPUT,
	@Fecha date,
	@Entrega date = NULL
AS
BEGIN
	SET NOCOUNT ON
	IF NOT EXISTS (SELECT 1 FROM CODEMP.Presupuestos WHERE ID = @IdPresupuesto)
	BEGIN
		RAISERROR(N'No existe el presupuesto.', 16, 1)
		RETURN 1
	END
	IF EXISTS (SELECT 1 FROM CODEMP.Presupuestos WHERE ID = @IdPresupuesto AND Pedido IS NOT NULL)
	BEGIN
		RAISERROR(N'El presupuesto ya ha sido pasado a pedido.', 16, 1)
		RETURN 1
	END
	DECLARE @Raiz nvarchar(10) = RTRIM(ISNULL(@IdPedido, N''))
	IF @Raiz = N'' OR RIGHT(@Raiz, 1) = N'.'
	BEGIN
		IF @Raiz <> N'' SET @Raiz = LEFT(@Raiz, LEN(@Raiz) - 1)
		DECLARE @Ultimo nvarchar(10)
		SELECT TOP(1) @Ultimo = ID FROM CODEMP.PedidosCliente WITH (TABLOCKX)
			WHERE ID > LEFT(@Raiz + N'0000000000', 10) AND ID <= LEFT(@Raiz + N'ZZZZZZZZZZ', 10)
			ORDER BY ID DESC
		IF @Ultimo IS NULL
			SET @IdPedido = LEFT(@Raiz + N'000000000', 9) + N'1'
		ELSE
		BEGIN
			SET @IdPedido = Main.BuscaProx(@Ultimo)
			IF @IdPedido IS NULL
			BEGIN
				RAISERROR(N'No quedan posiciones disponibles para ID en la tabla', 16, 1)
				RETURN 1
			END
		END
	END
	ELSE IF EXISTS (SELECT 1 FROM CODEMP.PedidosCliente WHERE ID = @IdPedido)
	BEGIN
		RAISERROR(N'El pedido %s ya existe.', 16, 1, @Raiz)
		RETURN 1
	END

	INSERT INTO CODEMP.PedidosCliente (ID, Fecha, FechaEntrega, Estado, Presupuesto, Almacen, Referencia, Vendedor, ObsPantalla, ObsImprimir, Cliente, Delegacion,
		ClNif, ClTipoNIF, ClNombre, ClApellido1, ClApellido2, ClNombreFiscal, ClNombreComercial, ClDomicilio, ClPoblacion, ClProvincia, ClCP, ClTelfs, Pais,
		Periodo, RegimenIVA, IBAN, Banco, DomicilioEnvio, CPEnvio, PoblacionEnvio, ProvinciaEnvio, PaisEnvio, Tarifa, DtoGen, DtoPp, Rappel, FPago,
		DiaVcto1, DiaVcto2, DiaVcto3, GasFinan, IRPF, Portes, TipoPortes, IvaPortes, Transporte, Paquetes, Peso, Bruto, TotalDtoGen, TotalDtoPp, TotalRappel,
		TotalGasFinan, ImpuestosEspeciales, Centimo, Neto, Impuestos, TotalIRPF, Liquido, Coste)
	SELECT @IdPedido, @Fecha, @Entrega, 0, P.ID, P.Almacen, P.Referencia, P.Vendedor, P.ObsPantalla, P.ObsImprimir, P.Cliente, P.Delegacion,
		P.ClNif, P.ClTipoNIF, P.ClNombre, P.ClApellido1, P.ClApellido2, P.ClNombreFiscal, P.ClNombreComercial, P.ClDomicilio, P.ClPoblacion, P.ClProvincia, P.ClCP,
		P.ClTelfs, P.Pais, P.Periodo, P.RegimenIVA, P.IBAN, P.Banco, P.DomicilioEnvio, P.CPEnvio, P.PoblacionEnvio, P.ProvinciaEnvio, P.PaisEnvio, P.Tarifa,
		P.DtoGen, P.DtoPp, P.Rappel, P.FPago, P.DiaVcto1, P.DiaVcto2, P.DiaVcto3, P.GasFinan, P.IRPF, P.Portes, P.TipoPortes, P.IvaPortes, P.Transporte,
		P.Paquetes, P.Peso, P.Bruto, P.TotalDtoGen, P.TotalDtoPp, P.TotalRappel, P.TotalGasFinan, P.ImpuestosEspeciales, P.Centimo, P.Neto, P.Impuestos,
		P.TotalIRPF, P.Liquido, P.Coste
	FROM CODEMP.Presupuestos P WHERE P.ID = @IdPresupuesto

	DECLARE @UltimaLinea bigint
	SELECT @UltimaLinea = MAX(CAST(ID AS bigint)) FROM CODEMP.LineasPedCli WHERE ID NOT LIKE N'%[^0-9]%'
	SET @UltimaLinea = ISNULL(@UltimaLinea, 0)
	INSERT INTO CODEMP.LineasPedCli (ID, Pedido, SortIndex, Articulo, Descripcion, UndMedida, Variante, Almacen, Unidades, Servidas, Cancelado, Precio,
		Dto1, Dto2, Dto3, Coste, Iva, Importe, Neto)
	SELECT RIGHT(N'0000000000' + CAST(@UltimaLinea + ROW_NUMBER() OVER (ORDER BY L.SortIndex, L.ID) AS nvarchar(20)), 10),
		@IdPedido, L.SortIndex, L.Articulo, L.Descripcion, L.UndMedida, L.Variante, L.Almacen, L.Unidades, 0, 0, L.Precio, L.Dto1, L.Dto2, L.Dto3, L.Coste,
		L.Iva, L.Importe, L.Neto
	FROM CODEMP.LineasPresupuestos L WHERE L.Presupuesto = @IdPresupuesto

	INSERT INTO CODEMP.BasesPedidosCliente (Albaran, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel, GasFin, ImpGasFin, Centimo,
		ImpEsp, Porte, Neto, Iva, ImpIva, Req, ImpReq, IRPF, ImpIRPF)
	SELECT @IdPedido, IDIVA, Bruto, DtoGral, ImpDtoGral, DtoPp, ImpDtoPp, Rappel, ImpRappel, GasFin, ImpGasFin, Centimo, ImpEsp, Porte, Neto, Iva, ImpIva,
		Req, ImpReq, IRPF, ImpIRPF
	FROM CODEMP.BasesPresupuestos WHERE Albaran = @IdPresupuesto
	INSERT INTO CODEMP.ImpuestosEspPedCli (Albaran, Impuesto, Importe)
	SELECT @IdPedido, Impuesto, Importe FROM CODEMP.ImpuestosEspPresup WHERE Albaran = @IdPresupuesto

	-- EstadoPresupuestos: 1 = Aceptado
	UPDATE CODEMP.Presupuestos SET Pedido = @IdPedido, Estado = 1 WHERE ID = @IdPresupuesto
	RETURN 0
END
GO
-- Rebuilds the stock (Existencias shape: Articulo, Variante, Almacen, Ubicacion, Lote, Stock,
-- Reservado, Pendiente, PMP) from every document line into @TableName: CODEMP.Existencias itself,
-- or the ##T table of a stock-to-date query, then with only the documents dated up to @Limite.
-- Progress goes back as informational messages (number 50000, state 20, text 'NN' percent + text).
CREATE PROCEDURE CODEMP.RecalStock
	@TableName nvarchar(256),
	@Limite date = NULL,
	@UpdateStatistics bit = 0
AS
BEGIN
	SET NOCOUNT ON
	RAISERROR(N'05Leyendo los movimientos de almacén...', 0, 20) WITH NOWAIT
	CREATE TABLE #Mov (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL,
		Lote nvarchar(25) NOT NULL, Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL,
		Coste numeric(28,6) NULL)
	INSERT INTO #Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, (-L.Unidades * ISNULL(F.Factor, 1)), (0), (0), NULL
		FROM CODEMP.LineasAlbaranesVenta L INNER JOIN CODEMP.AlbaranesVenta H ON H.ID = L.Albaran LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE L.NoMueveStock = 0 AND (@Limite IS NULL OR CONVERT(date, H.Fecha) <= @Limite)
	RAISERROR(N'10Movimientos de LineasAlbaranesVenta leídos.', 0, 20) WITH NOWAIT
	INSERT INTO #Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(LEFT(ISNULL(L.Ubicacion, N''), 10), N''), ISNULL(LEFT(L.Lote, 25), N''), L.Caducidad, (-L.Unidades * ISNULL(F.Factor, 1)), (0), (0), NULL
		FROM CODEMP.LineasTickets L INNER JOIN CODEMP.Tickets H ON H.ID = L.Ticket LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1 AND (@Limite IS NULL OR CONVERT(date, H.Fecha) <= @Limite)
	RAISERROR(N'15Movimientos de LineasTickets leídos.', 0, 20) WITH NOWAIT
	INSERT INTO #Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, (L.Unidades * ISNULL(F.Factor, 1)), (0), (0), CASE WHEN L.Unidades * ISNULL(F.Factor, 1) = 0 THEN NULL ELSE L.Neto / (L.Unidades * ISNULL(F.Factor, 1)) END
		FROM CODEMP.LineasAlbaranesCompra L INNER JOIN CODEMP.AlbaranesCompra H ON H.ID = L.Albaran LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1 AND (@Limite IS NULL OR CONVERT(date, H.Fecha) <= @Limite)
	RAISERROR(N'21Movimientos de LineasAlbaranesCompra leídos.', 0, 20) WITH NOWAIT
	INSERT INTO #Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, (-L.Unidades * ISNULL(F.Factor, 1)), (0), (0), NULL
		FROM CODEMP.LineasDevolucionesCompra L INNER JOIN CODEMP.DevolucionesCompra H ON H.ID = L.Devolucion LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1 AND (@Limite IS NULL OR CONVERT(date, H.Fecha) <= @Limite)
	RAISERROR(N'26Movimientos de LineasDevolucionesCompra leídos.', 0, 20) WITH NOWAIT
	INSERT INTO #Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, (CASE WHEN T.Tipo = 1 THEN -1 ELSE 1 END * L.Unidades * ISNULL(F.Factor, 1)), (0), (0), CASE WHEN T.Tipo = 1 OR T.PMP = 0 THEN NULL ELSE L.Coste END
		FROM CODEMP.LineasMovimientosAlmacen L INNER JOIN CODEMP.MovimientosAlmacen H ON H.ID = L.Movimiento LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida LEFT JOIN CODEMP.TiposMovimientosAlmacen T ON T.ID = L.TipoMovimiento
		WHERE 1 = 1 AND (@Limite IS NULL OR CONVERT(date, H.Fecha) <= @Limite)
	RAISERROR(N'31Movimientos de LineasMovimientosAlmacen leídos.', 0, 20) WITH NOWAIT
	INSERT INTO #Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.AlmacenOrigen, ISNULL(L.UbicacionOrigen, N''), ISNULL(L.Lote, N''), L.Caducidad, (-L.Unidades * ISNULL(F.Factor, 1)), (0), (0), NULL
		FROM CODEMP.LineasTraspasosAlmacen L INNER JOIN CODEMP.TraspasosAlmacen H ON H.ID = L.Movimiento LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1 AND (@Limite IS NULL OR CONVERT(date, H.Fecha) <= @Limite)
	RAISERROR(N'37Movimientos de LineasTraspasosAlmacen leídos.', 0, 20) WITH NOWAIT
	INSERT INTO #Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.AlmacenDestino, ISNULL(L.UbicacionDestino, N''), ISNULL(L.Lote, N''), L.Caducidad, (L.Unidades * ISNULL(F.Factor, 1)), (0), (0), NULL
		FROM CODEMP.LineasTraspasosAlmacen L INNER JOIN CODEMP.TraspasosAlmacen H ON H.ID = L.Movimiento LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1 AND (@Limite IS NULL OR CONVERT(date, H.Fecha) <= @Limite)
	RAISERROR(N'42Movimientos de LineasTraspasosAlmacen leídos.', 0, 20) WITH NOWAIT
	INSERT INTO #Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, (L.Diferencia * ISNULL(F.Factor, 1)), (0), (0), NULL
		FROM CODEMP.LineasRegularizacionesAlmacen L INNER JOIN CODEMP.RegularizacionesAlmacen H ON H.ID = L.Regularizacion LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1 AND (@Limite IS NULL OR CONVERT(date, H.Fecha) <= @Limite)
	RAISERROR(N'48Movimientos de LineasRegularizacionesAlmacen leídos.', 0, 20) WITH NOWAIT
	INSERT INTO #Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), NULL, (-L.Unidades * ISNULL(F.Factor, 1)), (0), (0), NULL
		FROM CODEMP.ConsumosPartesProduccion L INNER JOIN CODEMP.PartesProduccion H ON H.ID = L.Parte LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1 AND (@Limite IS NULL OR CONVERT(date, H.Fecha) <= @Limite)
	RAISERROR(N'53Movimientos de ConsumosPartesProduccion leídos.', 0, 20) WITH NOWAIT
	INSERT INTO #Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, (L.Unidades * ISNULL(F.Factor, 1)), (0), (0), L.Coste
		FROM CODEMP.SubProductosProduccion L INNER JOIN CODEMP.PartesProduccion H ON H.ID = L.Parte LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1 AND (@Limite IS NULL OR CONVERT(date, H.Fecha) <= @Limite)
	RAISERROR(N'58Movimientos de SubProductosProduccion leídos.', 0, 20) WITH NOWAIT
	INSERT INTO #Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(N'', N''), ISNULL(N'', N''), NULL, (0), (L.Pendientes * ISNULL(F.Factor, 1)), (0), NULL
		FROM CODEMP.LineasPedCli L INNER JOIN CODEMP.PedidosCliente H ON H.ID = L.Pedido LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1 AND (@Limite IS NULL OR CONVERT(date, H.Fecha) <= @Limite)
	RAISERROR(N'64Movimientos de LineasPedCli leídos.', 0, 20) WITH NOWAIT
	INSERT INTO #Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(N'', N''), ISNULL(N'', N''), NULL, (0), (0), (L.Pendientes * ISNULL(F.Factor, 1)), NULL
		FROM CODEMP.LineasPedidosAProveedor L INNER JOIN CODEMP.PedidosAProveedor H ON H.ID = L.Pedido LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1 AND (@Limite IS NULL OR CONVERT(date, H.Fecha) <= @Limite)
	RAISERROR(N'69Movimientos de LineasPedidosAProveedor leídos.', 0, 20) WITH NOWAIT
	INSERT INTO #Mov (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, Coste)
		SELECT L.Articulo, L.Variante, L.Almacen, ISNULL(L.Ubicacion, N''), ISNULL(L.Lote, N''), L.Caducidad, (L.Fabricadas * ISNULL(F.Factor, 1)), 0, 0, CASE WHEN L.Fabricadas = 0 THEN NULL ELSE L.CosteNeto / (L.Fabricadas * ISNULL(F.Factor, 1)) END
		FROM CODEMP.PartesProduccion L LEFT JOIN CODEMP.ArticulosUdMedida F ON F.Articulo = L.Articulo AND F.UdMedida = L.UndMedida
		WHERE 1 = 1 AND (@Limite IS NULL OR CONVERT(date, L.Fecha) <= @Limite)
	RAISERROR(N'75Movimientos de PartesProduccion leídos.', 0, 20) WITH NOWAIT
	RAISERROR(N'80Guardando las existencias...', 0, 20) WITH NOWAIT
	CREATE TABLE #Stock (Articulo nvarchar(50) NOT NULL, Variante nvarchar(4) NULL, Almacen nvarchar(2) NOT NULL, Ubicacion nvarchar(10) NOT NULL,
		Lote nvarchar(25) NOT NULL, Caducidad date NULL, Stock numeric(28,6) NOT NULL, Reservado numeric(28,6) NOT NULL, Pendiente numeric(28,6) NOT NULL,
		PMP numeric(28,6) NOT NULL)
	INSERT INTO #Stock (Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, Stock, Reservado, Pendiente, PMP)
	SELECT Articulo, NULLIF(ISNULL(Variante, N''), N''), Almacen, Ubicacion, Lote, MIN(Caducidad), SUM(Stock), SUM(Reservado), SUM(Pendiente),
		ISNULL(SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock * Coste ELSE 0 END) / NULLIF(SUM(CASE WHEN Coste IS NOT NULL AND Stock > 0 THEN Stock ELSE 0 END), 0), 0)
	FROM #Mov
	GROUP BY Articulo, ISNULL(Variante, N''), Almacen, Ubicacion, Lote

	IF @TableName = N'CODEMP.Existencias'
	BEGIN
		DELETE FROM CODEMP.Existencias
		INSERT INTO CODEMP.Existencias (Articulo, Variante, Almacen, Ubicacion, Lote, FechaCaducidad, Entrada, Stock, Reservado, Pendiente, PMP)
		SELECT Articulo, Variante, Almacen, Ubicacion, Lote, Caducidad, CONVERT(date, GETDATE()), Stock, Reservado, Pendiente, PMP FROM #Stock
		IF @UpdateStatistics = 1 UPDATE STATISTICS CODEMP.Existencias
	END
	ELSE
	BEGIN
		-- The ##T table of a stock-to-date query (Articulos.StockToDate)
		DECLARE @Sql nvarchar(max) = N'DELETE FROM ' + @TableName + N'
			INSERT INTO ' + @TableName + N' (Articulo, Variante, Almacen, Ubicacion, Lote, Stock, Reservado, Pendiente, PMP)
			SELECT Articulo, Variante, Almacen, Ubicacion, Lote, Stock, Reservado, Pendiente, PMP FROM #Stock'
		EXEC sp_executesql @Sql
	END
	DROP TABLE #Stock
	DROP TABLE #Mov
	RAISERROR(N'100Recálculo terminado.', 0, 20) WITH NOWAIT
	RETURN 0
END
GO
-- Copies the lines and formulas of balance guide @Guia_origen to @Guia_destino (whose header the
-- program has just copied), keeping the parent links between lines.
CREATE PROCEDURE CODEMP.CopiaGuiaBalance
	@Guia_origen nchar(3),
	@Guia_destino nchar(3)
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Base bigint
	SELECT @Base = MAX(CAST(ID AS bigint)) FROM CODEMP.DetalleGuiaBalances WHERE ID NOT LIKE N'%[^0-9]%'
	SET @Base = ISNULL(@Base, 0)
	DECLARE @Mapa TABLE (Viejo nchar(6) NOT NULL, Nuevo nchar(6) NOT NULL)
	INSERT INTO @Mapa (Viejo, Nuevo)
	SELECT ID, RIGHT(N'000000' + CAST(@Base + ROW_NUMBER() OVER (ORDER BY SortIndex, ID) AS nvarchar(20)), 6)
	FROM CODEMP.DetalleGuiaBalances WHERE Guia = @Guia_origen

	INSERT INTO CODEMP.DetalleGuiaBalances (ID, Guia, Parent, Nivel, SortIndex, Cuenta, Titulo, FontSize, FontBold, FontUnderLined, FontColor, Codigo, Notas,
		TipoSaldo, Sumar, Oculto, DetalleOculto, NoSuprimir, RoturaPagina, DetalleCuentas)
	SELECT M.Nuevo, @Guia_destino, P.Nuevo, D.Nivel, D.SortIndex, D.Cuenta, D.Titulo, D.FontSize, D.FontBold, D.FontUnderLined, D.FontColor, D.Codigo, D.Notas,
		D.TipoSaldo, D.Sumar, D.Oculto, D.DetalleOculto, D.NoSuprimir, D.RoturaPagina, D.DetalleCuentas
	FROM CODEMP.DetalleGuiaBalances D
	INNER JOIN @Mapa M ON M.Viejo = D.ID
	LEFT JOIN @Mapa P ON P.Viejo = D.Parent
	WHERE D.Guia = @Guia_origen

	SELECT @Base = MAX(CAST(ID AS bigint)) FROM CODEMP.FormulasGuiaBalances WHERE ID NOT LIKE N'%[^0-9]%'
	SET @Base = ISNULL(@Base, 0)
	INSERT INTO CODEMP.FormulasGuiaBalances (ID, SortIndex, Parent, Referenced, Operacion, Condicion)
	SELECT RIGHT(N'0000000000' + CAST(@Base + ROW_NUMBER() OVER (ORDER BY F.ID) AS nvarchar(20)), 10), F.SortIndex, M.Nuevo, ISNULL(R.Nuevo, F.Referenced), F.Operacion, F.Condicion
	FROM CODEMP.FormulasGuiaBalances F
	INNER JOIN @Mapa M ON M.Viejo = F.Parent
	LEFT JOIN @Mapa R ON R.Viejo = F.Referenced
	RETURN 0
END
GO
-- Renumbers the journal entries of year @Ejercicio in date order (000001, 000002...) and carries
-- the new numbers to their lines and to every record that points at an entry of that year.
CREATE PROCEDURE CODEMP.RenumeracionAsientos
	@Ejercicio int
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Mapa TABLE (Viejo nchar(6) NOT NULL, Nuevo nchar(6) NOT NULL)
	INSERT INTO @Mapa (Viejo, Nuevo)
	SELECT ID, RIGHT(N'000000' + CAST(ROW_NUMBER() OVER (ORDER BY Fecha, ID) AS nvarchar(10)), 6)
	FROM CODEMP.Asientos WHERE Ejercicio = @Ejercicio
	DELETE FROM @Mapa WHERE Viejo = Nuevo
	IF NOT EXISTS (SELECT 1 FROM @Mapa) RETURN 0

	-- Two steps through temporary numbers, so no new number meets an old one still in use
	UPDATE A SET ID = N'#' + RIGHT(M.Nuevo, 5) FROM CODEMP.Asientos A INNER JOIN @Mapa M ON M.Viejo = A.ID WHERE A.Ejercicio = @Ejercicio
	UPDATE A SET ID = M.Nuevo FROM CODEMP.Asientos A INNER JOIN @Mapa M ON N'#' + RIGHT(M.Nuevo, 5) = A.ID WHERE A.Ejercicio = @Ejercicio

	UPDATE D SET Asiento = M.Nuevo FROM CODEMP.DetalleAsientos D INNER JOIN @Mapa M ON M.Viejo = D.Asiento WHERE D.Ejercicio = @Ejercicio
	UPDATE X SET Asiento = M.Nuevo FROM CODEMP.CierresCaja X INNER JOIN @Mapa M ON M.Viejo = X.Asiento WHERE X.Ejercicio = @Ejercicio
	UPDATE X SET Asiento = M.Nuevo FROM CODEMP.DetalleEntregas X INNER JOIN @Mapa M ON M.Viejo = X.Asiento WHERE X.Ejercicio = @Ejercicio
	UPDATE X SET Asiento = M.Nuevo FROM CODEMP.DetallePagos X INNER JOIN @Mapa M ON M.Viejo = X.Asiento WHERE X.Ejercicio = @Ejercicio
	UPDATE X SET Asiento = M.Nuevo FROM CODEMP.DevolucionesRecibosCobro X INNER JOIN @Mapa M ON M.Viejo = X.Asiento WHERE X.Ejercicio = @Ejercicio
	UPDATE X SET Asiento = M.Nuevo FROM CODEMP.Entregas X INNER JOIN @Mapa M ON M.Viejo = X.Asiento WHERE X.Ejercicio = @Ejercicio
	UPDATE X SET NumeroAsiento = M.Nuevo FROM CODEMP.FacturasEmitidas X INNER JOIN @Mapa M ON M.Viejo = X.NumeroAsiento WHERE X.EjercicioAsiento = @Ejercicio
	UPDATE X SET NumeroAsiento = M.Nuevo FROM CODEMP.FacturasRecibidas X INNER JOIN @Mapa M ON M.Viejo = X.NumeroAsiento WHERE X.EjercicioAsiento = @Ejercicio
	UPDATE X SET NumeroAsiento = M.Nuevo FROM CODEMP.FacturasVenta X INNER JOIN @Mapa M ON M.Viejo = X.NumeroAsiento WHERE X.EjercicioAsiento = @Ejercicio
	UPDATE X SET Asiento = M.Nuevo FROM CODEMP.Remesas X INNER JOIN @Mapa M ON M.Viejo = X.Asiento WHERE X.Ejercicio = @Ejercicio
	UPDATE X SET Asiento = M.Nuevo FROM CODEMP.Transferencias X INNER JOIN @Mapa M ON M.Viejo = X.Asiento WHERE X.Ejercicio = @Ejercicio
	UPDATE X SET Asiento = M.Nuevo FROM CODEMP.VinculosAsiento X INNER JOIN @Mapa M ON M.Viejo = X.Asiento WHERE X.Ejercicio = @Ejercicio
	UPDATE X SET Asiento = M.Nuevo FROM CODEMP.Documentos X INNER JOIN @Mapa M ON M.Viejo = X.Asiento WHERE X.Ejercicio = @Ejercicio
	RETURN 0
END
GO
-- Gives article @ViejoID the code @NuevoID: the article row (its own detail tables follow through
-- their foreign keys) and every document and table that names it.
CREATE PROCEDURE CODEMP.CambioIDArticulo
	@NuevoID nvarchar(50),
	@ViejoID nvarchar(50)
AS
BEGIN
	SET NOCOUNT ON
	IF EXISTS (SELECT 1 FROM CODEMP.Articulos WHERE ID = @NuevoID)
	BEGIN
		RAISERROR(N'El código de artículo de destino ya existe.', 16, 1)
		RETURN 1
	END
	UPDATE CODEMP.Articulos SET ID = @NuevoID WHERE ID = @ViejoID
	UPDATE CODEMP.Caducidades SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.ConsumiblesMaquina SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.ConsumosEstimadosProduccion SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.ConsumosPartesProduccion SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.DetalleStockToDate SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.FormulasEscandallo SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasAlbaranesCompra SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasAlbaranesVenta SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasDevolucionesCompra SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasFacturasVenta SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasMovimientosAlmacen SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasParkingTickets SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasPedCli SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasPedProv SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasPedidosAProveedor SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasPresupuestos SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasRegularizacionesAlmacen SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasReservas SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasTickets SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasTraspasosAlmacen SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.MateriasEscandallo SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.Operarios SET ArticuloHora = @NuevoID WHERE ArticuloHora = @ViejoID
	UPDATE CODEMP.Operarios SET ArticuloHoraExtra = @NuevoID WHERE ArticuloHoraExtra = @ViejoID
	UPDATE CODEMP.Operarios SET ArticuloHoraFestivo = @NuevoID WHERE ArticuloHoraFestivo = @ViejoID
	UPDATE CODEMP.Operarios SET ArticuloKilometros = @NuevoID WHERE ArticuloKilometros = @ViejoID
	UPDATE CODEMP.Operarios SET ArticuloDietas = @NuevoID WHERE ArticuloDietas = @ViejoID
	UPDATE CODEMP.OrdenesProduccion SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.PartesProduccion SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.SubProductoEscandallo SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.SubProductosProduccion SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.TarifasCli SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.Documentos SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	-- The stock triggers of the lines have moved the units; what the old code keeps is empty.
	DELETE FROM CODEMP.Existencias WHERE Articulo = @ViejoID AND Stock = 0 AND Reservado = 0 AND Pendiente = 0
	RETURN 0
END
GO
-- Moves the movements (document lines) and the stock of article @ViejoID to article @NuevoID; both
-- articles stay.
CREATE PROCEDURE CODEMP.CambioMovArticulo
	@ViejoID nvarchar(50),
	@NuevoID nvarchar(50)
AS
BEGIN
	SET NOCOUNT ON
	IF NOT EXISTS (SELECT 1 FROM CODEMP.Articulos WHERE ID = @NuevoID)
	BEGIN
		RAISERROR(N'El código de artículo de destino no existe.', 16, 1)
		RETURN 1
	END
	UPDATE CODEMP.LineasPresupuestos SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasPedCli SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasAlbaranesVenta SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasFacturasVenta SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasTickets SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasParkingTickets SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasReservas SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasPedidosAProveedor SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasPedProv SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasAlbaranesCompra SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasDevolucionesCompra SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasMovimientosAlmacen SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasTraspasosAlmacen SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.LineasRegularizacionesAlmacen SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.ConsumosEstimadosProduccion SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.ConsumosPartesProduccion SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.SubProductosProduccion SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.OrdenesProduccion SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	UPDATE CODEMP.Caducidades SET Articulo = @NuevoID WHERE Articulo = @ViejoID
	-- The stock triggers of the lines have moved the units; what the old code keeps is empty.
	DELETE FROM CODEMP.Existencias WHERE Articulo = @ViejoID AND Stock = 0 AND Reservado = 0 AND Pendiente = 0
	RETURN 0
END
GO
-- Hands the customers, delivery addresses and prospects of seller @ViejoID to seller @NuevoID.
CREATE PROCEDURE CODEMP.CambioVendedorClientes
	@ViejoID nvarchar(3),
	@NuevoID nvarchar(3)
AS
BEGIN
	SET NOCOUNT ON
	UPDATE CODEMP.Clientes SET Vendedor = @NuevoID WHERE Vendedor = @ViejoID
	UPDATE CODEMP.Delegaciones SET Vendedor = @NuevoID WHERE Vendedor = @ViejoID
	UPDATE CODEMP.ClientesPotenciales SET Vendedor = @NuevoID WHERE Vendedor = @ViejoID
	RETURN 0
END
GO
-- Builds the VAT detail of issued-invoice record @IdFactEmi (year of @Fecha) from the tax bases of
-- sales invoice @Factura. @ClPais: customer country; outside Spain the lines are goods (TipoDesglose 1).
CREATE PROCEDURE CODEMP.CreateDetalleFactEmi
	@Factura nchar(10),
	@Fecha date,
	@IdFactEmi nchar(6),
	@ClPais nvarchar(2) = NULL
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Base bigint
	SELECT @Base = MAX(CAST(ID AS bigint)) FROM CODEMP.DetalleFacturasEmitidas WHERE ID NOT LIKE N'%[^0-9]%'
	SET @Base = ISNULL(@Base, 0)
	INSERT INTO CODEMP.DetalleFacturasEmitidas (ID, SortIndex, Ejercicio, FacturaEmitida, IDIva, BaseImponible, ImpIVA, ImpReq, Retencion, IRPF, Portes,
		DtoPp, Rappel, TipoDesglose, CCoste)
	SELECT RIGHT(N'0000000000' + CAST(@Base + ROW_NUMBER() OVER (ORDER BY B.IDIVA) AS nvarchar(20)), 10), ROW_NUMBER() OVER (ORDER BY B.IDIVA),
		YEAR(@Fecha), @IdFactEmi, B.IDIVA, B.Neto, B.ImpIva, B.ImpReq, 0, B.ImpIRPF, B.Porte, B.ImpDtoPp, B.ImpRappel,
		CASE WHEN ISNULL(@ClPais, N'ES') IN (N'', N'ES') THEN 0 ELSE 1 END, NULL
	FROM CODEMP.BasesFacturasVenta B
	WHERE B.Albaran = @Factura
	RETURN 0
END
GO
