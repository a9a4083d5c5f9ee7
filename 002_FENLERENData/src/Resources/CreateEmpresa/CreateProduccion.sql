-- Company schema CODEMP: production orders and reports.
-- Run by Empresas.OnInsertNew with CODEMP replaced by the schema, split on GO lines.
CREATE TABLE CODEMP.[OrdenesProduccion] (
	ID nchar(10) NOT NULL,
	[FechaAlta] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[FechaEntrega] date NULL,
	[FechaCierre] date NULL,
	[LineaPedido] nvarchar(10) NULL,
	[Cliente] nvarchar(6) NULL,
	[Delegacion] nvarchar(4) NULL,
	[Centro] nvarchar(4) NOT NULL DEFAULT (N''),
	[Formula] nvarchar(6) NOT NULL DEFAULT (N''),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[UndMedida] nvarchar(4) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,3) NOT NULL DEFAULT (0),
	[Fabricadas] numeric(18,3) NOT NULL DEFAULT (0),
	[Rechazadas] numeric(18,3) NOT NULL DEFAULT (0),
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_OrdenesProduccion PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[ConsumosEstimadosProduccion] (
	ID nchar(10) NOT NULL,
	[Orden] nchar(10) NOT NULL DEFAULT (N''),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Consumidas] numeric(18,6) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_ConsumosEstimadosProduccion PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[PartesProduccion] (
	ID nchar(10) NOT NULL,
	[Fecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Orden] nvarchar(10) NOT NULL DEFAULT (N''),
	[Centro] nvarchar(4) NOT NULL DEFAULT (N''),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[UndMedida] nvarchar(4) NOT NULL DEFAULT (N''),
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Lote] nvarchar(25) NOT NULL DEFAULT (N''),
	[Caducidad] date NULL,
	[Ubicacion] nvarchar(10) NOT NULL DEFAULT (N''),
	[Fabricadas] numeric(18,3) NOT NULL DEFAULT (0),
	[Rechazadas] numeric(18,3) NOT NULL DEFAULT (0),
	[Operario] nvarchar(6) NULL,
	[InicioOperario] time(0) NULL,
	[FinOperario] time(0) NULL,
	[CosteHoraOperario] numeric(18,2) NOT NULL DEFAULT (0),
	[Maquina] nvarchar(6) NULL,
	[InicioMaquina] time(0) NULL,
	[FinMaquina] time(0) NULL,
	[CosteHoraMaquina] numeric(18,2) NOT NULL DEFAULT (0),
	[CosteNeto] numeric(18,6) NOT NULL DEFAULT (0),
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_PartesProduccion PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[ConsumosPartesProduccion] (
	ID nchar(10) NOT NULL,
	[Parte] nvarchar(10) NOT NULL DEFAULT (N''),
	[Orden] nvarchar(10) NOT NULL DEFAULT (N''),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Lote] nvarchar(25) NOT NULL DEFAULT (N''),
	[Ubicacion] nvarchar(10) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Coste] numeric(18,6) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_ConsumosPartesProduccion PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[SubProductosProduccion] (
	ID nvarchar(10) NOT NULL,
	[Parte] nvarchar(10) NOT NULL DEFAULT (N''),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Lote] nvarchar(25) NOT NULL DEFAULT (N''),
	[Caducidad] date NULL,
	[Ubicacion] nvarchar(10) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Coste] numeric(18,6) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_SubProductosProduccion PRIMARY KEY (ID)
)
GO
