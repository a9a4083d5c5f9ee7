-- Company schema CODEMP: stock movements and stock (Existencias).
-- Run by Empresas.OnInsertNew with CODEMP replaced by the schema, split on GO lines.
CREATE TABLE CODEMP.[MovimientosAlmacen] (
	ID nchar(10) NOT NULL,
	[Fecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Referencia] nvarchar(100) NOT NULL DEFAULT (N''),
	[TipoMovimiento] nvarchar(4) NOT NULL DEFAULT (N''),
	[Vendedor] nvarchar(3) NOT NULL DEFAULT (N''),
	[Observaciones] nvarchar(2000) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_MovimientosAlmacen PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[TraspasosAlmacen] (
	ID nchar(10) NOT NULL,
	[Fecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[AlmacenOrigen] nvarchar(2) NOT NULL DEFAULT (N''),
	[AlmacenDestino] nvarchar(2) NOT NULL DEFAULT (N''),
	[Referencia] nvarchar(100) NOT NULL DEFAULT (N''),
	[Vendedor] nvarchar(3) NOT NULL DEFAULT (N''),
	[Observaciones] nvarchar(2000) NOT NULL DEFAULT (N''),
	[QuienCarga] nvarchar(40) NOT NULL DEFAULT (N''),
	[QuienRevisa] nvarchar(40) NOT NULL DEFAULT (N''),
	[Cliente] nvarchar(6) NULL,
	[Delegacion] nvarchar(4) NULL,
	[Tarifa] nvarchar(2) NULL,
	[Transporte] nvarchar(6) NULL,
	[Paquetes] int NOT NULL DEFAULT (0),
	[Peso] numeric(18,3) NOT NULL DEFAULT (0),
	[DomicilioEnvio] nvarchar(100) NOT NULL DEFAULT (N''),
	[CPEnvio] nvarchar(10) NOT NULL DEFAULT (N''),
	[PoblacionEnvio] nvarchar(40) NOT NULL DEFAULT (N''),
	[ProvinciaEnvio] nvarchar(40) NOT NULL DEFAULT (N''),
	[PaisEnvio] nvarchar(2) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_TraspasosAlmacen PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[RegularizacionesAlmacen] (
	ID nchar(6) NOT NULL,
	[Fecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[FechaValidez] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Operario] nvarchar(6) NULL,
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Tarifa] nvarchar(2) NULL,
	[TipoRegularizacion] int NOT NULL DEFAULT (0),
	[Observaciones] nvarchar(2000) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_RegularizacionesAlmacen PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Existencias] (
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Ubicacion] nvarchar(10) NOT NULL DEFAULT (N''),
	[Lote] nvarchar(25) NOT NULL DEFAULT (N''),
	[FechaCaducidad] date NULL,
	[Entrada] date NULL,
	[Stock] numeric(18,6) NOT NULL DEFAULT (0),
	[Reservado] numeric(18,6) NOT NULL DEFAULT (0),
	[Pendiente] numeric(18,6) NOT NULL DEFAULT (0),
	[PMP] numeric(18,6) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[Caducidades] (
	ID nchar(10) NOT NULL,
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[Lote] nvarchar(25) NOT NULL DEFAULT (N''),
	[Caducidad] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Caducidades PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[StockToDate] (
	ID nchar(4) NOT NULL,
	[Comentario] nvarchar(100) NOT NULL DEFAULT (N''),
	[Fecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[FechaValor] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_StockToDate PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[DetalleStockToDate] (
	ID nchar(10) NOT NULL,
	[Parent] nvarchar(4) NOT NULL DEFAULT (N''),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Ubicacion] nvarchar(10) NOT NULL DEFAULT (N''),
	[Lote] nvarchar(25) NOT NULL DEFAULT (N''),
	[Stock] numeric(18,6) NOT NULL DEFAULT (0),
	[PMP] numeric(18,6) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_DetalleStockToDate PRIMARY KEY (ID)
)
GO
