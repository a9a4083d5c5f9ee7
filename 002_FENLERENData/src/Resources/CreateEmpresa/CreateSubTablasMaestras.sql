-- Company schema CODEMP: detail tables of the master files (variants, barcodes, prices, discounts, contacts, formulas).
-- Run by Empresas.OnInsertNew with CODEMP replaced by the schema, split on GO lines.
CREATE TABLE CODEMP.[Variantes] (
	ID nchar(4) NOT NULL,
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Obsoleto] int NOT NULL DEFAULT (0),
	[NoControlStock] bit NOT NULL DEFAULT (0),
	[Comision] numeric(18,2) NULL,
	[Referencia] nvarchar(50) NULL,
	[CreationDate] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Variantes PRIMARY KEY (Articulo, ID)
)
GO
CREATE TABLE CODEMP.[ArticulosAlmacen] (
	ID nchar(8) NOT NULL,
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Almacen] nvarchar(2) NULL,
	[Ubicacion] nvarchar(10) NOT NULL DEFAULT (N''),
	[Minimo] numeric(18,6) NOT NULL DEFAULT (0),
	[Maximo] numeric(18,6) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_ArticulosAlmacen PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[ArticulosAtributos] (
	ID nchar(10) NOT NULL,
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Atributo] nvarchar(4) NOT NULL DEFAULT (N''),
	[Valor] nvarchar(100) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_ArticulosAtributos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[ArticulosFidelizacion] (
	ID nchar(10) NOT NULL,
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Desde] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Hasta] date NULL,
	[UdMedida] nvarchar(2) NULL,
	[Unidades] numeric(18,6) NOT NULL DEFAULT (0),
	[Puntos] int NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_ArticulosFidelizacion PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[ArticulosProveedor] (
	ID nchar(10) NOT NULL,
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Proveedor] nvarchar(6) NOT NULL DEFAULT (N''),
	[EsAcreedor] bit NOT NULL DEFAULT (0),
	[Referencia] nvarchar(20) NOT NULL DEFAULT (N''),
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_ArticulosProveedor PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[ArticulosUdMedida] (
	ID nchar(8) NOT NULL,
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[UdMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Factor] numeric(18,5) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_ArticulosUdMedida PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CodBarras] (
	ID nchar(8) NOT NULL,
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[SortIndex] int NOT NULL DEFAULT (0),
	[CodBarras] nvarchar(40) NOT NULL DEFAULT (N''),
	[UdMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Unidades] int NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CodBarras PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[TarifasArt] (
	ID nchar(10) NOT NULL,
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[SortIndex] int NOT NULL DEFAULT (0),
	[Tarifa] nvarchar(2) NOT NULL DEFAULT (N''),
	[UdsMin] int NOT NULL DEFAULT (0),
	[UdMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[PVP] numeric(18,6) NOT NULL DEFAULT (0),
	[DTO] numeric(18,2) NOT NULL DEFAULT (0),
	[FechaUltimoCambio] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_TarifasArt PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Imagenes] (
	ID nvarchar(10) NOT NULL,
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Imagen] varbinary(max) NULL,
	[ThumbNail] varbinary(max) NULL,
	[Titulo] nvarchar(200) NOT NULL DEFAULT (N''),
	[ImageFormat] int NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Imagenes PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[ImpuestosEspArt] (
	ID nchar(10) NOT NULL,
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Impuesto] nvarchar(2) NULL,
	[Importe] numeric(18,5) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_ImpuestosEspArt PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[EtiquetasCliente] (
	ID nchar(10) NOT NULL,
	[SortIndex] int NOT NULL DEFAULT (0),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Cliente] nvarchar(6) NOT NULL DEFAULT (N''),
	[CodBarras] nvarchar(200) NOT NULL DEFAULT (N''),
	[Referencia] nvarchar(200) NOT NULL DEFAULT (N''),
	[Nombre] nvarchar(100) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_EtiquetasCliente PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[BancosClientes] (
	ID nchar(6) NOT NULL,
	[Cliente] nvarchar(6) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[IBAN] nvarchar(40) NOT NULL DEFAULT (N''),
	[Banco] nvarchar(4) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_BancosClientes PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[DtosCliente] (
	ID nvarchar(10) NOT NULL,
	[Cliente] nvarchar(6) NOT NULL DEFAULT (N''),
	[Delegacion] nvarchar(6) NULL,
	[SortIndex] int NOT NULL DEFAULT (0),
	[Familia] nvarchar(6) NULL,
	[SubFamilia] nvarchar(6) NULL,
	[Tipo] nvarchar(6) NULL,
	[Modelo] nvarchar(6) NULL,
	[Marca] nvarchar(6) NULL,
	[Proveedor] nvarchar(6) NULL,
	[Dto] numeric(18,2) NOT NULL DEFAULT (0),
	[Caduca] date NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_DtosCliente PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[TarifasCli] (
	ID nchar(10) NOT NULL,
	[Cliente] nvarchar(6) NOT NULL DEFAULT (N''),
	[Delegacion] nvarchar(4) NULL,
	[SortIndex] int NOT NULL DEFAULT (0),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[UdsMin] int NULL,
	[Precio] numeric(18,6) NULL,
	[Dto] numeric(18,2) NULL,
	[Caduca] date NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_TarifasCli PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Rappels] (
	ID nchar(8) NOT NULL,
	[Cliente] nvarchar(6) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Importe] int NOT NULL DEFAULT (0),
	[Rappel] numeric(18,2) NOT NULL DEFAULT (0),
	[Premio] int NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Rappels PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Delegaciones] (
	ID nchar(4) NOT NULL,
	[Cliente] nvarchar(6) NOT NULL DEFAULT (N''),
	[ObraFinalizada] bit NOT NULL DEFAULT (0),
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Encargado] nvarchar(40) NOT NULL DEFAULT (N''),
	[Domicilio] nvarchar(200) NOT NULL DEFAULT (N''),
	[CP] nvarchar(10) NOT NULL DEFAULT (N''),
	[Poblacion] nvarchar(100) NOT NULL DEFAULT (N''),
	[Provincia] nvarchar(100) NOT NULL DEFAULT (N''),
	[Pais] nvarchar(2) NULL,
	[DomicilioFact] nvarchar(200) NOT NULL DEFAULT (N''),
	[CPFact] nvarchar(10) NOT NULL DEFAULT (N''),
	[PoblacionFact] nvarchar(100) NOT NULL DEFAULT (N''),
	[ProvinciaFact] nvarchar(100) NOT NULL DEFAULT (N''),
	[PaisFact] nvarchar(2) NULL,
	[Tlf] nvarchar(25) NOT NULL DEFAULT (N''),
	[Fax] nvarchar(25) NOT NULL DEFAULT (N''),
	[Movil] nvarchar(25) NOT NULL DEFAULT (N''),
	[email] nvarchar(200) NOT NULL DEFAULT (N''),
	[web] nvarchar(200) NOT NULL DEFAULT (N''),
	[Vendedor] nvarchar(3) NULL,
	[Zona] nvarchar(4) NULL,
	[FechaUltVenta] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[FechaAlta] date NULL,
	[Tarifa] nvarchar(2) NULL,
	[DtoPPag] numeric(18,2) NULL,
	[DtoGral] numeric(18,2) NULL,
	[FormaPago] nvarchar(3) NULL,
	[DiaVcto1] tinyint NULL,
	[DiaVcto2] tinyint NULL,
	[DiaVcto3] tinyint NULL,
	[MesSinPago] int NOT NULL DEFAULT (0),
	[IBAN] nvarchar(40) NOT NULL DEFAULT (N''),
	[Banco] nvarchar(4) NULL,
	[CuentaCliente] nvarchar(12) NULL,
	[CuentaContrapartida] nvarchar(12) NULL,
	[CuentaEfectos] nvarchar(12) NULL,
	[CuentaIRPF] nvarchar(12) NULL,
	[ComentCtaCliente] nvarchar(200) NOT NULL DEFAULT (N''),
	[ComentCtaContrapartida] nvarchar(200) NOT NULL DEFAULT (N''),
	[ComentCtaEfectos] nvarchar(200) NOT NULL DEFAULT (N''),
	[ComentCtaIRPF] nvarchar(200) NOT NULL DEFAULT (N''),
	[CA_OficinaContable] nvarchar(9) NULL,
	[CA_OrganoGestor] nvarchar(9) NULL,
	[CA_UndTramitadora] nvarchar(9) NULL,
	[CA_OrganoProponente] nvarchar(9) NULL,
	[PlantillaPresupuesto] nvarchar(3) NULL,
	[PlantillaPedido] nvarchar(3) NULL,
	[PlantillaAlbaran] nvarchar(3) NULL,
	[PlantillaFactura] nvarchar(3) NULL,
	[TipoPortes] int NOT NULL DEFAULT (0),
	[Transporte] nvarchar(6) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Delegaciones PRIMARY KEY (Cliente, ID)
)
GO
CREATE TABLE CODEMP.[Horarios] (
	ID nchar(6) NOT NULL,
	[Cliente] nvarchar(6) NOT NULL DEFAULT (N''),
	[Delegacion] nvarchar(4) NULL,
	[SortIndex] int NOT NULL DEFAULT (0),
	[Dias] nvarchar(20) NOT NULL DEFAULT (N''),
	[Desde] nvarchar(5) NOT NULL DEFAULT (N''),
	[Hasta] nvarchar(5) NOT NULL DEFAULT (N''),
	[EsAcreedor] bit NOT NULL DEFAULT (0),
	[Proveedor] nvarchar(6) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Horarios PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Vacaciones] (
	ID nchar(6) NOT NULL,
	[EsAcreedor] bit NOT NULL DEFAULT (0),
	[Proveedor] nvarchar(6) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Desde] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Hasta] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Cliente] nvarchar(6) NOT NULL DEFAULT (N''),
	[Delegacion] nvarchar(4) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Vacaciones PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Contactos] (
	ID nchar(6) NOT NULL,
	[SortIndex] int NOT NULL DEFAULT (0),
	[Cliente] nvarchar(6) NULL,
	[Delegacion] nvarchar(4) NULL,
	[EsAcreedor] bit NULL,
	[Proveedor] nvarchar(6) NULL,
	[ClientePotencial] nvarchar(6) NULL,
	[NuestroBanco] nvarchar(4) NULL,
	[Empleado] nvarchar(6) NULL,
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Tlf] nvarchar(30) NOT NULL DEFAULT (N''),
	[Movil] nvarchar(30) NOT NULL DEFAULT (N''),
	[Email] nvarchar(200) NOT NULL DEFAULT (N''),
	[Cargo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Notas] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Contactos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Matriculas] (
	ID nchar(6) NOT NULL,
	[Transporte] nchar(6) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Conductor] nvarchar(60) NULL,
	[Telefono] nvarchar(25) NULL,
	[Matricula] nvarchar(10) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Matriculas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[TarifaTranportes] (
	ID nchar(6) NOT NULL,
	[Transporte] nchar(6) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Peso] numeric(18,3) NOT NULL DEFAULT (0),
	[Precio] numeric(18,3) NOT NULL DEFAULT (0),
	[TipoPrecio] int NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_TarifaTranportes PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[DetalleImpuestos] (
	ID nvarchar(6) NOT NULL,
	[Impuesto] nchar(2) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Fecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[IVA] numeric(18,2) NOT NULL DEFAULT (0),
	[Req] numeric(18,2) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_DetalleImpuestos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[SubRutas] (
	ID nchar(6) NOT NULL,
	[Ruta] nchar(4) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Cliente] nvarchar(6) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_SubRutas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[RutasPorVendedor] (
	ID nchar(6) NOT NULL,
	[Vendedor] nvarchar(3) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Ruta] nvarchar(4) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_RutasPorVendedor PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Empleados_Ausencias] (
	ID nchar(6) NOT NULL,
	[Empleado] nchar(6) NOT NULL DEFAULT (N''),
	[Tipo] int NOT NULL DEFAULT (0),
	[Ejercicio] nvarchar(10) NOT NULL DEFAULT (N''),
	[DesdeFecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[HastaFecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[ComputoDias] int NOT NULL DEFAULT (0),
	[Notas] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Empleados_Ausencias PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Empleados_Carnet] (
	ID nchar(6) NOT NULL,
	[Empleado] nchar(6) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Tipo] numeric(18,4) NULL,
	[ValidoHasta] date NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Empleados_Carnet PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Empleados_Contratos] (
	ID nchar(6) NOT NULL,
	[Empleado] nchar(6) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[TipoContrato] nvarchar(4) NULL,
	[FechaAlta] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[FechaBaja] date NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Empleados_Contratos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CrmCliPotContacto] (
	ID nchar(10) NOT NULL,
	[ClientePotencial] nchar(6) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Fecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Vendedor] nvarchar(3) NULL,
	[Interlocutor] nvarchar(50) NOT NULL DEFAULT (N''),
	[Categoria] nvarchar(3) NULL,
	[Contacto] nvarchar(4) NULL,
	[Resultado] nvarchar(4) NULL,
	[Observaciones] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CrmCliPotContacto PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CrmOportunidades] (
	ID nchar(8) NOT NULL,
	[Fecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Descripcion] nvarchar(200) NOT NULL DEFAULT (N''),
	[TipoCliente] int NOT NULL DEFAULT (0),
	[Cliente] nvarchar(6) NULL,
	[Delegacion] nvarchar(4) NULL,
	[ClientePotencial] nvarchar(6) NULL,
	[ContactoCliente] nvarchar(6) NULL,
	[Vendedor] nvarchar(3) NOT NULL DEFAULT (N''),
	[UnidadNegocio] nvarchar(3) NOT NULL DEFAULT (N''),
	[CanalEntrada] nvarchar(3) NOT NULL DEFAULT (N''),
	[Estado] nvarchar(3) NOT NULL DEFAULT (N''),
	[Probabilidad] int NOT NULL DEFAULT (0),
	[Importe] int NOT NULL DEFAULT (0),
	[FechaEstimada] date NULL,
	[MotivoCierre] nvarchar(3) NULL,
	[FechaCierre] date NULL,
	[Oferta] nvarchar(20) NOT NULL DEFAULT (N''),
	[Pedido] nvarchar(10) NULL,
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CrmOportunidades PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CrmTareas] (
	ID nchar(6) NOT NULL,
	[CrmOportunidad] nvarchar(max) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Prioridad] int NOT NULL DEFAULT (0),
	[Descripcion] nvarchar(1000) NOT NULL DEFAULT (N''),
	[FechaCreacion] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[FechaVencimiento] date NULL,
	[FechaRealizacion] date NULL,
	[CrmTipoActividad] nvarchar(3) NOT NULL DEFAULT (N''),
	[Duracion] int NOT NULL DEFAULT (0),
	[Progreso] int NOT NULL DEFAULT (0),
	[Comentarios] nvarchar(1000) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CrmTareas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[FormulasEscandallo] (
	ID nchar(6) NOT NULL,
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[UndMedida] nvarchar(4) NOT NULL DEFAULT (N''),
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[VarianteVariable] bit NOT NULL DEFAULT (0),
	[Imprimir] bit NOT NULL DEFAULT (0),
	[CategoriaOperario] nvarchar(4) NULL,
	[PzHora] numeric(18,3) NULL,
	[TipoMaquina] nvarchar(4) NULL,
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_FormulasEscandallo PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[MateriasEscandallo] (
	ID nchar(6) NOT NULL,
	[Formula] nchar(6) NOT NULL DEFAULT (N''),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,3) NOT NULL DEFAULT (0),
	[CopiaVariante] bit NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_MateriasEscandallo PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[SubProductoEscandallo] (
	ID nchar(6) NOT NULL,
	[Formula] nchar(6) NOT NULL DEFAULT (N''),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[Unidades] numeric(18,3) NOT NULL DEFAULT (0),
	[CopiaVariante] bit NOT NULL DEFAULT (0),
	[Reciclaje] bit NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_SubProductoEscandallo PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[ConsumiblesMaquina] (
	ID nchar(6) NOT NULL,
	[Maquina] nvarchar(6) NOT NULL DEFAULT (N''),
	[Articulo] nvarchar(50) NOT NULL DEFAULT (N''),
	[Variante] nvarchar(4) NULL,
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[UnidadesHora] numeric(18,3) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_ConsumiblesMaquina PRIMARY KEY (ID)
)
GO
