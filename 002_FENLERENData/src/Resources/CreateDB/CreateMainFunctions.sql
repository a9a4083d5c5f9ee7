-- Functions and procedures of the Main schema, called from the program's SQL text
-- (no dbo. prefix). Run by DataTools.CreateDataBaseMainTables, split on GO lines.

-- Name of a VAT regime (RegimenesDeIva: FacturasEmitidas/FacturasRecibidas.TipoIva).
CREATE FUNCTION Main.GetRegimenName (@TipoIva int)
RETURNS nvarchar(50)
AS
BEGIN
	RETURN CASE @TipoIva
		WHEN 0 THEN N'Régimen General'
		WHEN 1 THEN N'Recargo de Equivalencia'
		WHEN 2 THEN N'Canarias'
		WHEN 3 THEN N'Intracomunitario'
		WHEN 4 THEN N'Extracomunitario'
		WHEN 5 THEN N'Exento / Otros'
		WHEN 6 THEN N'DUA'
		ELSE N'' END
END
GO
-- Same names for the RegimenIVA column of customers, suppliers and documents.
CREATE FUNCTION Main.GetNameFromRegimenIVA (@RegimenIVA int)
RETURNS nvarchar(50)
AS
BEGIN
	RETURN Main.GetRegimenName(@RegimenIVA)
END
GO
-- Kind of an issued invoice (TiposFacturasEmitidas: FacturasEmitidas.Tipo340).
CREATE FUNCTION Main.GetEmitidaName (@Tipo340 int)
RETURNS nvarchar(50)
AS
BEGIN
	RETURN CASE @Tipo340
		WHEN 0 THEN N'Factura de Venta'
		WHEN 1 THEN N'Resumen de Facturas'
		WHEN 2 THEN N'Resumen de Tickets'
		WHEN 3 THEN N'Inversión del Sujeto Pasivo'
		WHEN 4 THEN N'Rectificativa'
		ELSE N'' END
END
GO
-- Kind of a received invoice (TiposFacturasRecibidas: FacturasRecibidas.TipoFactura).
CREATE FUNCTION Main.GetRecibidaName (@TipoFactura int)
RETURNS nvarchar(50)
AS
BEGIN
	RETURN CASE @TipoFactura
		WHEN 0 THEN N'Normal'
		WHEN 1 THEN N'Bienes de Inversión'
		WHEN 2 THEN N'Alquileres'
		WHEN 3 THEN N'Inversión del Sujeto Pasivo'
		WHEN 4 THEN N'Rectificativa'
		ELSE N'' END
END
GO
-- Due date of an instalment: @Fecha plus @Periodo days, moved forward to the next of the
-- paying days (@DiaPago1..3, day of month, NULL = any day); a date that falls in the month
-- with no payments (@MesNoPago, 1-12, 0 = none) moves to the following month.
CREATE FUNCTION Main.GetVcto (@Fecha date, @Periodo int, @DiaPago1 int, @DiaPago2 int, @DiaPago3 int, @MesNoPago int)
RETURNS date
AS
BEGIN
	DECLARE @Vcto date = DATEADD(DAY, ISNULL(@Periodo, 0), @Fecha)
	DECLARE @Tope int = 0
	WHILE @Tope < 400
	BEGIN
		IF ISNULL(@MesNoPago, 0) BETWEEN 1 AND 12 AND MONTH(@Vcto) = @MesNoPago
			SET @Vcto = DATEADD(DAY, 1, EOMONTH(@Vcto))
		ELSE IF (@DiaPago1 IS NULL OR @DiaPago1 = 0) AND (@DiaPago2 IS NULL OR @DiaPago2 = 0) AND (@DiaPago3 IS NULL OR @DiaPago3 = 0)
			BREAK
		ELSE IF DAY(@Vcto) IN (ISNULL(@DiaPago1, 0), ISNULL(@DiaPago2, 0), ISNULL(@DiaPago3, 0))
			BREAK
		-- A paying day past the end of a short month is paid on its last day.
		ELSE IF DAY(@Vcto) = DAY(EOMONTH(@Vcto)) AND (ISNULL(@DiaPago1, 0) > DAY(@Vcto) OR ISNULL(@DiaPago2, 0) > DAY(@Vcto) OR ISNULL(@DiaPago3, 0) > DAY(@Vcto))
			BREAK
		ELSE
			SET @Vcto = DATEADD(DAY, 1, @Vcto)
		SET @Tope = @Tope + 1
	END
	RETURN @Vcto
END
GO
-- Next code after @ID, as Pribeza.Data.DataTable.BuscaProx: the last digit goes up by one
-- with carry to the left ('0009' -> '0010'); a letter goes up by one and stops the carry
-- ('A9' -> 'B0'); past 'Z' there is no next code (NULL).
CREATE FUNCTION Main.BuscaProx (@ID nvarchar(50))
RETURNS nvarchar(50)
AS
BEGIN
	IF @ID IS NULL RETURN NULL
	DECLARE @Largo int = LEN(@ID)
	DECLARE @i int = @Largo, @c nvarchar(1), @Nueva nvarchar(50) = N'', @n int
	WHILE @i > 0
	BEGIN
		SET @c = SUBSTRING(@ID, @i, 1)
		IF @c LIKE N'[0-9]'
		BEGIN
			SET @n = CAST(@c AS int) + 1
			SET @Nueva = RIGHT(CAST(@n AS nvarchar(2)), 1) + @Nueva
			IF @n < 10 BREAK
		END
		ELSE
		BEGIN
			IF UNICODE(@c) + 1 > 90 RETURN NULL
			SET @Nueva = NCHAR(UNICODE(@c) + 1) + @Nueva
			BREAK
		END
		SET @i = @i - 1
	END
	RETURN LEFT(@ID, @Largo - LEN(@Nueva)) + @Nueva
END
GO
-- Opens an audit record (Main.AuditTrail) for the work about to be done in the caller's
-- transaction and returns its ID. The ID is kept in #SessionVars ('AuditID') so the audit
-- triggers of this connection file their rows under it.
CREATE PROCEDURE Main.GetAuditID
	@Comentario nvarchar(200),
	@ID int OUTPUT
AS
BEGIN
	SET NOCOUNT ON
	DECLARE @Usuario nvarchar(200) = N''
	IF OBJECT_ID('tempdb..#SessionVars') IS NOT NULL
		SELECT @Usuario = Valor FROM #SessionVars WHERE ID = 'Usuario'
	INSERT INTO Main.AuditTrail (Fecha, Usuario, Equipo, Comentario)
		VALUES (GETDATE(), ISNULL(@Usuario, N''), ISNULL(HOST_NAME(), N''), ISNULL(@Comentario, N''))
	SET @ID = CAST(SCOPE_IDENTITY() AS int)
	IF OBJECT_ID('tempdb..#SessionVars') IS NOT NULL
	BEGIN
		IF EXISTS (SELECT 1 FROM #SessionVars WHERE ID = 'AuditID')
			UPDATE #SessionVars SET Valor = CAST(@ID AS nvarchar(200)) WHERE ID = 'AuditID'
		ELSE
			INSERT INTO #SessionVars (ID, Valor) VALUES ('AuditID', CAST(@ID AS nvarchar(200)))
	END
END
GO
