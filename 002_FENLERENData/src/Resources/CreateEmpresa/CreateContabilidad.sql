-- Company schema CODEMP: accounting masters (chart of accounts, cost centres, predefined entries, balance guides, fixed assets).
-- Run by Empresas.OnInsertNew with CODEMP replaced by the schema, split on GO lines.
CREATE TABLE CODEMP.[PGC] (
	ID nvarchar(12) NOT NULL,
	[Nombre] nvarchar(250) NOT NULL DEFAULT (N''),
	[Observaciones] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_PGC PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CCoste] (
	ID nvarchar(4) NOT NULL,
	[Nombre] nvarchar(40) NOT NULL DEFAULT (N''),
	[Observaciones] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CCoste PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[AsientosPredefinidos] (
	ID nchar(6) NOT NULL,
	[Descripcion] nvarchar(200) NOT NULL DEFAULT (N''),
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_AsientosPredefinidos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[LineasAsientosPredefinidos] (
	ID nchar(10) NOT NULL,
	[IDL] nvarchar(max) NOT NULL DEFAULT (N''),
	[AsientoPredefinido] nchar(6) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Concepto] nvarchar(200) NOT NULL DEFAULT (N''),
	[Prefijo] int NOT NULL DEFAULT (0),
	[Cuenta] nvarchar(12) NOT NULL DEFAULT (N''),
	[CCoste] nvarchar(4) NULL,
	[DebeHaber] int NOT NULL DEFAULT (0),
	[Formula] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasAsientosPredefinidos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[GuiaBalances] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(100) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_GuiaBalances PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[DetalleGuiaBalances] (
	ID nchar(6) NOT NULL,
	[Guia] nchar(3) NOT NULL DEFAULT (N''),
	[Parent] nvarchar(6) NULL,
	[Nivel] int NOT NULL DEFAULT (0),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Cuenta] nvarchar(12) NULL,
	[Titulo] nvarchar(200) NOT NULL DEFAULT (N''),
	[FontSize] int NOT NULL DEFAULT (0),
	[FontBold] bit NOT NULL DEFAULT (0),
	[FontUnderLined] bit NOT NULL DEFAULT (0),
	[FontColor] int NOT NULL DEFAULT (0),
	[Codigo] nvarchar(5) NOT NULL DEFAULT (N''),
	[Notas] nvarchar(200) NOT NULL DEFAULT (N''),
	[TipoSaldo] int NOT NULL DEFAULT (0),
	[Sumar] int NOT NULL DEFAULT (0),
	[Oculto] bit NOT NULL DEFAULT (0),
	[DetalleOculto] bit NOT NULL DEFAULT (0),
	[NoSuprimir] bit NOT NULL DEFAULT (0),
	[RoturaPagina] bit NOT NULL DEFAULT (0),
	[DetalleCuentas] bit NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_DetalleGuiaBalances PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[FormulasGuiaBalances] (
	ID nchar(10) NOT NULL,
	[SortIndex] int NOT NULL DEFAULT (0),
	[Parent] nvarchar(6) NOT NULL DEFAULT (N''),
	[Referenced] nvarchar(6) NOT NULL DEFAULT (N''),
	[Operacion] int NOT NULL DEFAULT (0),
	[Condicion] int NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_FormulasGuiaBalances PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[GruposInmovilizado] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_GruposInmovilizado PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[TablasAmortizacion] (
	ID nchar(5) NOT NULL,
	[Nombre] nvarchar(60) NOT NULL DEFAULT (N''),
	[Coeficiente] int NOT NULL DEFAULT (0),
	[PeriodoMax] int NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_TablasAmortizacion PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Naturalezas] (
	ID nchar(4) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Tipo] int NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Naturalezas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Inmovilizado] (
	ID nchar(6) NOT NULL,
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Tipo] int NOT NULL DEFAULT (0),
	[Naturaleza] nvarchar(3) NULL,
	[Grupo] nvarchar(3) NULL,
	[TablaAmortizacion] nvarchar(5) NULL,
	[FCompra] date NULL,
	[FechaAlta] date NULL,
	[FechaBaja] date NULL,
	[ImporteCompra] numeric(18,2) NOT NULL DEFAULT (0),
	[ValorResidual] numeric(18,2) NOT NULL DEFAULT (0),
	[Coeficiente] numeric(18,2) NOT NULL DEFAULT (0),
	[CuentaInmovilizado] nvarchar(12) NULL,
	[CuentaAmortizacion] nvarchar(12) NULL,
	[CuentaGasto] nvarchar(12) NULL,
	[Proveedor] nvarchar(6) NULL,
	[CCoste] nvarchar(4) NULL,
	[Estado] int NOT NULL DEFAULT (0),
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[Ejercicio] int NULL,
	[Asiento] nvarchar(6) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Inmovilizado PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Inmuebles] (
	ID nchar(6) NOT NULL,
	[Nombre] nvarchar(60) NULL,
	[Domicilio] nvarchar(100) NOT NULL DEFAULT (N''),
	[Poblacion] nvarchar(60) NOT NULL DEFAULT (N''),
	[Provincia] nvarchar(40) NOT NULL DEFAULT (N''),
	[CP] nvarchar(10) NOT NULL DEFAULT (N''),
	[Referencia] nvarchar(25) NULL,
	[Tipo] int NOT NULL DEFAULT (0),
	[TipoVia] nvarchar(5) NOT NULL DEFAULT (N''),
	[NombreVia] nvarchar(50) NOT NULL DEFAULT (N''),
	[TipoNum] nvarchar(3) NOT NULL DEFAULT (N''),
	[Numero] nvarchar(4) NOT NULL DEFAULT (N''),
	[Bloque] nvarchar(3) NOT NULL DEFAULT (N''),
	[Portal] nvarchar(3) NOT NULL DEFAULT (N''),
	[Escalera] nvarchar(3) NOT NULL DEFAULT (N''),
	[Planta] nvarchar(3) NOT NULL DEFAULT (N''),
	[Puerta] nvarchar(3) NOT NULL DEFAULT (N''),
	[Complemento] nvarchar(40) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Inmuebles PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Saldos] (
	[Ejercicio] int NOT NULL DEFAULT (0),
	[Mes] int NOT NULL DEFAULT (0),
	[Cuenta] nvarchar(12) NULL,
	[CCoste] nvarchar(4) NULL,
	[Debe] numeric(18,2) NOT NULL DEFAULT (0),
	[Haber] numeric(18,2) NOT NULL DEFAULT (0),
	[Saldo] AS (Debe - Haber),
	[Version] rowversion NOT NULL
)
GO
