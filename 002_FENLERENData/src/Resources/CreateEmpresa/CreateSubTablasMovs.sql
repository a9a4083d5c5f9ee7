-- Company schema CODEMP: document lines, tax bases and special taxes per document.
-- Run by Empresas.OnInsertNew with CODEMP replaced by the schema, split on GO lines.
CREATE TABLE CODEMP.[LineasPresupuestos] (
	ID nchar(10) NOT NULL,
	[Presupuesto] nchar(10) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Descripcion] nvarchar(2000) NOT NULL DEFAULT (N''),
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Precio] numeric(18,6) NOT NULL DEFAULT (0),
	[Dto1] numeric(18,2) NOT NULL DEFAULT (0),
	[Dto2] numeric(18,2) NOT NULL DEFAULT (0),
	[Dto3] numeric(18,2) NOT NULL DEFAULT (0),
	[Coste] numeric(18,6) NOT NULL DEFAULT (0),
	[Iva] nvarchar(2) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasPresupuestos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[LineasPedCli] (
	ID nchar(10) NOT NULL,
	[Pedido] nchar(10) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Descripcion] nvarchar(2000) NOT NULL DEFAULT (N''),
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Servidas] numeric(18,6) NOT NULL DEFAULT (0),
	[Cancelado] bit NOT NULL DEFAULT (0),
	[Pendientes] AS (CASE WHEN Cancelado = 1 OR Servidas >= Unidades THEN 0 ELSE Unidades - Servidas END),
	[Precio] numeric(18,6) NOT NULL DEFAULT (0),
	[Dto1] numeric(18,2) NOT NULL DEFAULT (0),
	[Dto2] numeric(18,2) NOT NULL DEFAULT (0),
	[Dto3] numeric(18,2) NOT NULL DEFAULT (0),
	[Coste] numeric(18,6) NOT NULL DEFAULT (0),
	[Iva] nvarchar(2) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasPedCli PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[LineasAlbaranesVenta] (
	ID nchar(10) NOT NULL,
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Descripcion] nvarchar(2000) NOT NULL DEFAULT (N''),
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Lote] nvarchar(25) NOT NULL DEFAULT (N''),
	[Caducidad] date NULL,
	[Ubicacion] nvarchar(10) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Precio] numeric(18,6) NOT NULL DEFAULT (0),
	[PrecioConIVA] numeric(18,6) NOT NULL DEFAULT (0),
	[Dto1] numeric(18,2) NOT NULL DEFAULT (0),
	[Dto2] numeric(18,2) NOT NULL DEFAULT (0),
	[Dto3] numeric(18,2) NOT NULL DEFAULT (0),
	[Coste] numeric(18,6) NOT NULL DEFAULT (0),
	[Iva] nvarchar(2) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[ImporteConIVA] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[NumPedido] nvarchar(10) NULL,
	[LinPedido] nvarchar(10) NULL,
	[NoMueveStock] bit NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasAlbaranesVenta PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[LineasFacturasVenta] (
	ID nchar(10) NOT NULL,
	[Factura] nchar(10) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Descripcion] nvarchar(2000) NOT NULL DEFAULT (N''),
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[Lote] nvarchar(25) NOT NULL DEFAULT (N''),
	[Caducidad] date NULL,
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Precio] numeric(18,6) NOT NULL DEFAULT (0),
	[Dto1] numeric(18,2) NOT NULL DEFAULT (0),
	[Dto2] numeric(18,2) NOT NULL DEFAULT (0),
	[Dto3] numeric(18,2) NOT NULL DEFAULT (0),
	[Coste] numeric(18,6) NOT NULL DEFAULT (0),
	[Iva] nvarchar(2) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[Albaran] nvarchar(10) NULL,
	[Vendedor] nvarchar(3) NULL,
	[MrgNeto] AS (CAST(Neto - Unidades * Coste AS numeric(18,2))),
	[MrgPmp] AS (CAST(CASE WHEN Neto = 0 THEN 0 ELSE (Neto - Unidades * Coste) * 100 / Neto END AS numeric(18,2))),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasFacturasVenta PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[LineasTickets] (
	ID nchar(10) NOT NULL,
	[Ticket] nchar(8) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Descripcion] nvarchar(2000) NOT NULL DEFAULT (N''),
	[IVA] nvarchar(2) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Precio] numeric(18,6) NOT NULL DEFAULT (0),
	[Dto] numeric(18,2) NOT NULL DEFAULT (0),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Coste] numeric(18,6) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[TipoIVA] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoRedondeo] numeric(18,2) NOT NULL DEFAULT (0),
	[Lote] nvarchar(50) NOT NULL DEFAULT (N''),
	[Caducidad] date NULL,
	[UndMedida] nvarchar(max) NOT NULL DEFAULT (N''),
	[Ubicacion] nvarchar(max) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasTickets PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[LineasParkingTickets] (
	ID nchar(10) NOT NULL,
	[Ticket] nchar(5) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Descripcion] nvarchar(2000) NOT NULL DEFAULT (N''),
	[Cantidad] numeric(18,6) NOT NULL DEFAULT (0),
	[Precio] numeric(18,6) NOT NULL DEFAULT (0),
	[Dto] numeric(18,2) NOT NULL DEFAULT (0),
	[IVA] nvarchar(2) NOT NULL DEFAULT (N''),
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Ubicacion] nvarchar(10) NOT NULL DEFAULT (N''),
	[Lote] nvarchar(25) NOT NULL DEFAULT (N''),
	[Caducidad] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasParkingTickets PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[LineasReservas] (
	ID nchar(10) NOT NULL,
	[Reserva] nchar(8) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Descripcion] nvarchar(2000) NOT NULL DEFAULT (N''),
	[IVA] nvarchar(2) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Precio] numeric(18,6) NOT NULL DEFAULT (0),
	[Dto] numeric(18,2) NOT NULL DEFAULT (0),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[TipoIVA] numeric(18,2) NOT NULL DEFAULT (0),
	[UndMedida] nvarchar(max) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[Ticket] nvarchar(8) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasReservas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[LineasPedidosAProveedor] (
	ID nchar(10) NOT NULL,
	[SortIndex] int NOT NULL DEFAULT (0),
	[Pedido] nchar(10) NOT NULL DEFAULT (N''),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Descripcion] nvarchar(2000) NOT NULL DEFAULT (N''),
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Servidas] numeric(18,6) NOT NULL DEFAULT (0),
	[Pendientes] AS (CASE WHEN Cancelado = 1 OR Servidas >= Unidades THEN 0 ELSE Unidades - Servidas END),
	[Cancelado] bit NOT NULL DEFAULT (0),
	[Precio] numeric(18,6) NOT NULL DEFAULT (0),
	[Dto1] numeric(18,2) NOT NULL DEFAULT (0),
	[Dto2] numeric(18,2) NOT NULL DEFAULT (0),
	[Dto3] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Porte] numeric(18,2) NOT NULL DEFAULT (0),
	[Iva] nvarchar(2) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasPedidosAProveedor PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[LineasPedProv] (
	ID nchar(10) NOT NULL,
	[Pedido] nvarchar(10) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasPedProv PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[LineasAlbaranesCompra] (
	ID nchar(10) NOT NULL,
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Descripcion] nvarchar(2000) NOT NULL DEFAULT (N''),
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Precio] numeric(18,6) NOT NULL DEFAULT (0),
	[Dto1] numeric(18,2) NOT NULL DEFAULT (0),
	[Dto2] numeric(18,2) NOT NULL DEFAULT (0),
	[Dto3] numeric(18,2) NOT NULL DEFAULT (0),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,5) NOT NULL DEFAULT (0),
	[Porte] numeric(18,5) NOT NULL DEFAULT (0),
	[Iva] nvarchar(2) NOT NULL DEFAULT (N''),
	[NumPedido] nvarchar(10) NULL,
	[LinPedido] nvarchar(10) NULL,
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[Ubicacion] nvarchar(10) NOT NULL DEFAULT (N''),
	[Lote] nvarchar(25) NOT NULL DEFAULT (N''),
	[Caducidad] date NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasAlbaranesCompra PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[LineasDevolucionesCompra] (
	ID nchar(10) NOT NULL,
	[Devolucion] nchar(10) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Descripcion] nvarchar(2000) NOT NULL DEFAULT (N''),
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Precio] numeric(18,6) NOT NULL DEFAULT (0),
	[Dto1] numeric(18,2) NOT NULL DEFAULT (0),
	[Dto2] numeric(18,2) NOT NULL DEFAULT (0),
	[Dto3] numeric(18,2) NOT NULL DEFAULT (0),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,5) NOT NULL DEFAULT (0),
	[Porte] numeric(18,5) NOT NULL DEFAULT (0),
	[Iva] nvarchar(2) NOT NULL DEFAULT (N''),
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[Ubicacion] nvarchar(10) NOT NULL DEFAULT (N''),
	[Lote] nvarchar(25) NOT NULL DEFAULT (N''),
	[Caducidad] date NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasDevolucionesCompra PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[LineasMovimientosAlmacen] (
	ID nchar(10) NOT NULL,
	[Movimiento] nchar(10) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Descripcion] nvarchar(2000) NOT NULL DEFAULT (N''),
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Lote] nvarchar(25) NOT NULL DEFAULT (N''),
	[Caducidad] date NULL,
	[Ubicacion] nvarchar(10) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Precio] numeric(18,6) NOT NULL DEFAULT (0),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[TipoMovimiento] nvarchar(2) NOT NULL DEFAULT (N''),
	[Coste] numeric(28,20) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasMovimientosAlmacen PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[LineasTraspasosAlmacen] (
	ID nchar(10) NOT NULL,
	[Movimiento] nchar(10) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Descripcion] nvarchar(2000) NOT NULL DEFAULT (N''),
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[AlmacenOrigen] nvarchar(2) NOT NULL DEFAULT (N''),
	[AlmacenDestino] nvarchar(2) NOT NULL DEFAULT (N''),
	[Lote] nvarchar(25) NOT NULL DEFAULT (N''),
	[Caducidad] date NULL,
	[UbicacionOrigen] nvarchar(10) NOT NULL DEFAULT (N''),
	[UbicacionDestino] nvarchar(10) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Precio] numeric(18,6) NOT NULL DEFAULT (0),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Coste] numeric(18,6) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasTraspasosAlmacen PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[LineasRegularizacionesAlmacen] (
	ID nchar(10) NOT NULL,
	[Regularizacion] nchar(6) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Descripcion] nvarchar(2000) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[Almacen] nvarchar(2) NOT NULL DEFAULT (N''),
	[Lote] nvarchar(25) NOT NULL DEFAULT (N''),
	[Caducidad] date NULL,
	[Ubicacion] nvarchar(10) NOT NULL DEFAULT (N''),
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[StockOrd] numeric(18,6) NOT NULL DEFAULT (0),
	[StockReal] numeric(18,6) NOT NULL DEFAULT (0),
	[Precio] numeric(18,6) NOT NULL DEFAULT (0),
	[Diferencia] AS (StockReal - StockOrd),
	[Importe] AS (CAST((StockReal - StockOrd) * Precio AS numeric(28,6))),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasRegularizacionesAlmacen PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[BasesPresupuestos] (
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[IDIVA] nvarchar(2) NOT NULL DEFAULT (N''),
	[Bruto] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[Rappel] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpRappel] numeric(18,2) NOT NULL DEFAULT (0),
	[GasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpGasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[Centimo] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpEsp] numeric(18,2) NOT NULL DEFAULT (0),
	[Porte] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[Iva] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIva] numeric(18,2) NOT NULL DEFAULT (0),
	[Req] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpReq] numeric(18,2) NOT NULL DEFAULT (0),
	[IRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[Total] AS (Neto + ImpIva + ImpReq - ImpIRPF),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[BasesPedidosCliente] (
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[IDIVA] nvarchar(2) NOT NULL DEFAULT (N''),
	[Bruto] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[Rappel] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpRappel] numeric(18,2) NOT NULL DEFAULT (0),
	[GasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpGasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[Centimo] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpEsp] numeric(18,2) NOT NULL DEFAULT (0),
	[Porte] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[Iva] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIva] numeric(18,2) NOT NULL DEFAULT (0),
	[Req] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpReq] numeric(18,2) NOT NULL DEFAULT (0),
	[IRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[Total] AS (Neto + ImpIva + ImpReq - ImpIRPF),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[BasesAlbaranesVenta] (
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[IDIVA] nvarchar(2) NOT NULL DEFAULT (N''),
	[Bruto] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[Rappel] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpRappel] numeric(18,2) NOT NULL DEFAULT (0),
	[GasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpGasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[Centimo] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpEsp] numeric(18,2) NOT NULL DEFAULT (0),
	[Porte] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[Iva] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIva] numeric(18,2) NOT NULL DEFAULT (0),
	[Req] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpReq] numeric(18,2) NOT NULL DEFAULT (0),
	[IRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[Total] AS (Neto + ImpIva + ImpReq - ImpIRPF),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[BasesFacturasVenta] (
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[IDIVA] nvarchar(2) NOT NULL DEFAULT (N''),
	[Bruto] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[Rappel] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpRappel] numeric(18,2) NOT NULL DEFAULT (0),
	[GasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpGasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[Centimo] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpEsp] numeric(18,2) NOT NULL DEFAULT (0),
	[Porte] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[Iva] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIva] numeric(18,2) NOT NULL DEFAULT (0),
	[Req] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpReq] numeric(18,2) NOT NULL DEFAULT (0),
	[IRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[Total] AS (Neto + ImpIva + ImpReq - ImpIRPF),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[BasesTickets] (
	[Albaran] nchar(8) NOT NULL DEFAULT (N''),
	[IDIVA] nvarchar(2) NOT NULL DEFAULT (N''),
	[Bruto] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[Rappel] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpRappel] numeric(18,2) NOT NULL DEFAULT (0),
	[GasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpGasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[Centimo] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpEsp] numeric(18,2) NOT NULL DEFAULT (0),
	[Porte] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[Iva] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIva] numeric(18,2) NOT NULL DEFAULT (0),
	[Req] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpReq] numeric(18,2) NOT NULL DEFAULT (0),
	[IRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[Total] AS (Neto + ImpIva + ImpReq - ImpIRPF),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[BasesReservas] (
	[Albaran] nchar(8) NOT NULL DEFAULT (N''),
	[IDIVA] nvarchar(2) NOT NULL DEFAULT (N''),
	[Bruto] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[Rappel] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpRappel] numeric(18,2) NOT NULL DEFAULT (0),
	[GasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpGasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[Centimo] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpEsp] numeric(18,2) NOT NULL DEFAULT (0),
	[Porte] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[Iva] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIva] numeric(18,2) NOT NULL DEFAULT (0),
	[Req] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpReq] numeric(18,2) NOT NULL DEFAULT (0),
	[IRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[Total] AS (Neto + ImpIva + ImpReq - ImpIRPF),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[BasesPedidosAProveedor] (
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[IDIVA] nvarchar(2) NOT NULL DEFAULT (N''),
	[Bruto] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[Rappel] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpRappel] numeric(18,2) NOT NULL DEFAULT (0),
	[GasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpGasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[Centimo] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpEsp] numeric(18,2) NOT NULL DEFAULT (0),
	[Porte] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[Iva] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIva] numeric(18,2) NOT NULL DEFAULT (0),
	[Req] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpReq] numeric(18,2) NOT NULL DEFAULT (0),
	[IRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[Total] AS (Neto + ImpIva + ImpReq - ImpIRPF),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[BasesAlbaranesCompra] (
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[IDIVA] nvarchar(2) NOT NULL DEFAULT (N''),
	[Bruto] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[Rappel] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpRappel] numeric(18,2) NOT NULL DEFAULT (0),
	[GasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpGasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[Centimo] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpEsp] numeric(18,2) NOT NULL DEFAULT (0),
	[Porte] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[Iva] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIva] numeric(18,2) NOT NULL DEFAULT (0),
	[Req] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpReq] numeric(18,2) NOT NULL DEFAULT (0),
	[IRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[Total] AS (Neto + ImpIva + ImpReq - ImpIRPF),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[BasesDevolucionesCompra] (
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[IDIVA] nvarchar(2) NOT NULL DEFAULT (N''),
	[Bruto] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpDtoPp] numeric(18,2) NOT NULL DEFAULT (0),
	[Rappel] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpRappel] numeric(18,2) NOT NULL DEFAULT (0),
	[GasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpGasFin] numeric(18,2) NOT NULL DEFAULT (0),
	[Centimo] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpEsp] numeric(18,2) NOT NULL DEFAULT (0),
	[Porte] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[Iva] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIva] numeric(18,2) NOT NULL DEFAULT (0),
	[Req] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpReq] numeric(18,2) NOT NULL DEFAULT (0),
	[IRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[ImpIRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[Total] AS (Neto + ImpIva + ImpReq - ImpIRPF),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[ImpuestosEspPresup] (
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[Impuesto] nvarchar(2) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[ImpuestosEspPedCli] (
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[Impuesto] nvarchar(2) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[ImpuestosEspAlbVenta] (
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[Impuesto] nvarchar(2) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[ImpuestosEspFactVenta] (
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[Impuesto] nvarchar(2) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[ImpuestosEspTickets] (
	[Albaran] nchar(8) NOT NULL DEFAULT (N''),
	[Impuesto] nvarchar(2) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[ImpuestosEspReservas] (
	[Albaran] nchar(8) NOT NULL DEFAULT (N''),
	[Impuesto] nvarchar(2) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[ImpuestosEspPedProv] (
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[Impuesto] nvarchar(2) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[ImpuestosEspAlbCompra] (
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[Impuesto] nvarchar(2) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL
)
GO
CREATE TABLE CODEMP.[ImpuestosEspDevCompra] (
	[Albaran] nchar(10) NOT NULL DEFAULT (N''),
	[Impuesto] nvarchar(2) NOT NULL DEFAULT (N''),
	[Importe] numeric(18,2) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL
)
GO
