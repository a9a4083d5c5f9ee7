-- Company schema CODEMP: receipts, payments, remittances, transfers, cash.
-- Run by Empresas.OnInsertNew with CODEMP replaced by the schema, split on GO lines.
CREATE TABLE CODEMP.[RecibosCobro] (
	ID nchar(10) NOT NULL,
	[Factura] nvarchar(10) NULL,
	[SuFactura] nvarchar(200) NOT NULL DEFAULT (N''),
	[FechaEmision] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[FechaVcto] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[NumeroVcto] int NOT NULL DEFAULT (0),
	[Cliente] nvarchar(6) NOT NULL DEFAULT (N''),
	[IBAN] nvarchar(40) NOT NULL DEFAULT (N''),
	[Banco] nvarchar(4) NULL,
	[FPago] nvarchar(3) NOT NULL DEFAULT (N''),
	[Concepto] nvarchar(140) NOT NULL DEFAULT (N''),
	[Observaciones] nvarchar(2000) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Pagado] numeric(18,2) NOT NULL DEFAULT (0),
	[Pendiente] AS (Importe - Pagado),
	[StatusAgrupado] bit NOT NULL DEFAULT (0),
	[StatusDividido] bit NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_RecibosCobro PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[RecibosPago] (
	ID nchar(10) NOT NULL,
	[Ejercicio] int NULL,
	[Factura] nvarchar(6) NULL,
	[SuFactura] nvarchar(50) NOT NULL DEFAULT (N''),
	[FechaEmision] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[FechaVcto] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[NumeroVcto] int NOT NULL DEFAULT (0),
	[EsAcreedor] bit NOT NULL DEFAULT (0),
	[Proveedor] nvarchar(6) NOT NULL DEFAULT (N''),
	[IBAN] nvarchar(40) NOT NULL DEFAULT (N''),
	[Banco] nvarchar(4) NULL,
	[FPago] nvarchar(3) NOT NULL DEFAULT (N''),
	[Concepto] nvarchar(140) NOT NULL DEFAULT (N''),
	[Observaciones] nvarchar(2000) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Pagado] numeric(18,2) NOT NULL DEFAULT (0),
	[Pendiente] AS (Importe - Pagado),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_RecibosPago PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Entregas] (
	ID nchar(10) NOT NULL,
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[TipoPago] int NOT NULL DEFAULT (0),
	[Fecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Comentario] nvarchar(100) NOT NULL DEFAULT (N''),
	[Caja] nvarchar(2) NOT NULL DEFAULT (N''),
	[CierreCaja] nvarchar(10) NULL,
	[Vendedor] nvarchar(3) NOT NULL DEFAULT (N''),
	[Cliente] nvarchar(6) NOT NULL DEFAULT (N''),
	[Anticipo] bit NOT NULL DEFAULT (0),
	[Ejercicio] int NULL,
	[Asiento] nvarchar(6) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Entregas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[DetalleEntregas] (
	ID nchar(10) NOT NULL,
	[Entrega] nvarchar(10) NULL,
	[Pedido] nvarchar(10) NULL,
	[Albaran] nvarchar(10) NULL,
	[Factura] nvarchar(10) NULL,
	[Recibo] nvarchar(10) NULL,
	[RAgrupado] nvarchar(10) NULL,
	[Ticket] nvarchar(8) NULL,
	[Reserva] nvarchar(8) NULL,
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Ejercicio] int NULL,
	[Asiento] nvarchar(6) NULL,
	[Remesa] nvarchar(10) NULL,
	[DevolucionReciboCobro] nvarchar(10) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_DetalleEntregas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[DevolucionesRecibosCobro] (
	ID nchar(10) NOT NULL,
	[Fecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Cliente] nvarchar(6) NOT NULL DEFAULT (N''),
	[DetalleEntregas] nvarchar(10) NOT NULL DEFAULT (N''),
	[RecibosCobroDevuelto] nvarchar(10) NOT NULL DEFAULT (N''),
	[RecibosCobroGenerado] nvarchar(10) NULL,
	[Gastos] numeric(18,2) NOT NULL DEFAULT (0),
	[CobrarGastosCliente] bit NOT NULL DEFAULT (0),
	[Ejercicio] numeric(18,6) NULL,
	[Asiento] nvarchar(6) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_DevolucionesRecibosCobro PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Remesas] (
	ID nchar(8) NOT NULL,
	[Fecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Banco] nvarchar(4) NOT NULL DEFAULT (N''),
	[Fichero] int NOT NULL DEFAULT (0),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Ejercicio] int NULL,
	[Asiento] nvarchar(6) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Remesas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[DetalleRemesas] (
	ID nchar(10) NOT NULL,
	[Remesa] nchar(8) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Recibo] nvarchar(10) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_DetalleRemesas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Transferencias] (
	ID nchar(8) NOT NULL,
	[Fecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Descripcion] nvarchar(250) NOT NULL DEFAULT (N''),
	[Banco] nvarchar(4) NOT NULL DEFAULT (N''),
	[TipoOperacion] int NOT NULL DEFAULT (0),
	[Gastos] int NOT NULL DEFAULT (0),
	[Concepto] int NOT NULL DEFAULT (0),
	[Fichero] bit NOT NULL DEFAULT (0),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Ejercicio] int NULL,
	[Asiento] nvarchar(6) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Transferencias PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[DetalleTransferencias] (
	ID nchar(10) NOT NULL,
	[Transferencia] nchar(8) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Referencia] nvarchar(35) NOT NULL DEFAULT (N''),
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Nif] nvarchar(15) NOT NULL DEFAULT (N''),
	[Iban] nvarchar(40) NOT NULL DEFAULT (N''),
	[Banco] nvarchar(4) NULL,
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Concepto] nvarchar(140) NOT NULL DEFAULT (N''),
	[CuentaContable] nvarchar(12) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_DetalleTransferencias PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[DetallePagos] (
	ID nchar(10) NOT NULL,
	[Recibo] nvarchar(10) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Ejercicio] int NULL,
	[Asiento] nvarchar(6) NULL,
	[DetalleTransferencia] nvarchar(10) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_DetallePagos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[DetalleAnticipoPedAlb] (
	[Pedido] nvarchar(10) NOT NULL DEFAULT (N''),
	[Albaran] nvarchar(10) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[MovsCaja] (
	ID nchar(10) NOT NULL,
	[Fecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Caja] nvarchar(2) NULL,
	[Vendedor] nvarchar(3) NULL,
	[Concepto] nvarchar(4) NULL,
	[CierreCaja] nvarchar(10) NULL,
	[TipoMovimiento] int NOT NULL DEFAULT (0),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Observaciones] nvarchar(500) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_MovsCaja PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CierresCaja] (
	ID nchar(10) NOT NULL,
	[Caja] nvarchar(2) NOT NULL DEFAULT (N''),
	[Fecha] datetime NOT NULL DEFAULT (GETDATE()),
	[Arqueo] numeric(18,2) NOT NULL DEFAULT (0),
	[Recuento] numeric(18,2) NOT NULL DEFAULT (0),
	[TotalEfectivo] numeric(18,2) NOT NULL DEFAULT (0),
	[Ejercicio] int NULL,
	[Asiento] nvarchar(6) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CierresCaja PRIMARY KEY (ID)
)
GO
