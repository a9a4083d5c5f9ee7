-- Company schema CODEMP: master files (customers, suppliers, articles, warehouses, taxes, payment terms, staff, CRM, documents).
-- Run by Empresas.OnInsertNew with CODEMP replaced by the schema, split on GO lines.
CREATE TABLE CODEMP.[Clientes] (
	ID nvarchar(6) NOT NULL,
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Apellido1] nvarchar(100) NOT NULL DEFAULT (N''),
	[Apellido2] nvarchar(100) NOT NULL DEFAULT (N''),
	[NombreFiscal] nvarchar(200) NOT NULL DEFAULT (N''),
	[NombreComercial] nvarchar(200) NOT NULL DEFAULT (N''),
	[NIF] nvarchar(15) NOT NULL DEFAULT (N''),
	[TipoNIF] int NULL,
	[Domicilio] nvarchar(200) NOT NULL DEFAULT (N''),
	[Poblacion] nvarchar(100) NOT NULL DEFAULT (N''),
	[Provincia] nvarchar(100) NOT NULL DEFAULT (N''),
	[CP] nvarchar(10) NOT NULL DEFAULT (N''),
	[Fax] nvarchar(25) NOT NULL DEFAULT (N''),
	[Telfs] nvarchar(25) NOT NULL DEFAULT (N''),
	[Movil] nvarchar(25) NOT NULL DEFAULT (N''),
	[Email] nvarchar(50) NOT NULL DEFAULT (N''),
	[Web] nvarchar(500) NOT NULL DEFAULT (N''),
	[Pais] nvarchar(2) NULL,
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[NoPublicidad] bit NOT NULL DEFAULT (0),
	[NoSumaPuntos] bit NOT NULL DEFAULT (0),
	[FirmaSepa] bit NOT NULL DEFAULT (0),
	[FirmaB2B] bit NOT NULL DEFAULT (0),
	[FirmaLOPD] bit NOT NULL DEFAULT (0),
	[FacturaEmail] bit NOT NULL DEFAULT (0),
	[AccesoWeb] bit NOT NULL DEFAULT (0),
	[FacturaElectronica] bit NOT NULL DEFAULT (0),
	[PasswordWeb] varbinary(max) NULL,
	[Vendedor] nvarchar(3) NULL,
	[Zona] nvarchar(6) NULL,
	[Sector] nvarchar(6) NULL,
	[SubSector] nvarchar(6) NULL,
	[FechaUltVent] date NULL,
	[FechaCrea] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Tarifa] nvarchar(2) NULL,
	[DtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoPpag] numeric(18,2) NOT NULL DEFAULT (0),
	[TarjetaDTo] nvarchar(3) NULL,
	[RappelPeriodo] int NOT NULL DEFAULT (0),
	[RappelAlbaran] numeric(18,2) NOT NULL DEFAULT (0),
	[TipoBloqueo] int NOT NULL DEFAULT (0),
	[TextoBloqueo] nvarchar(2000) NOT NULL DEFAULT (N''),
	[RegimenIVA] int NOT NULL DEFAULT (0),
	[Periodo] nvarchar(2) NULL,
	[SerieFact] nvarchar(20) NOT NULL DEFAULT (N''),
	[NuCopFact] tinyint NULL,
	[Grupo] nvarchar(3) NULL,
	[EmailFacturas] nvarchar(200) NOT NULL DEFAULT (N''),
	[RiesgoFecha] date NULL,
	[RiesgoCompañia] nvarchar(3) NULL,
	[RiesgoSolicitado] int NULL,
	[RiesgoConcedido] int NULL,
	[RiesgoAutorizado] int NULL,
	[RiesgoUtilizado] numeric(18,2) NOT NULL DEFAULT (0),
	[RiesgoDisponible] AS (CAST(ISNULL(RiesgoAutorizado, ISNULL(RiesgoConcedido, 0)) - RiesgoUtilizado AS numeric(18,2))),
	[RiesgoDiasVcto] int NULL,
	[RiesgoReferencia] nvarchar(40) NOT NULL DEFAULT (N''),
	[FPago] nvarchar(3) NULL,
	[DiaPago1] tinyint NULL,
	[DiaPago2] tinyint NULL,
	[DiaPago3] tinyint NULL,
	[MesSinPago] int NOT NULL DEFAULT (0),
	[TarjetaNumero] varbinary(max) NULL,
	[TarjetaCVC] varbinary(max) NULL,
	[TarjetaCaduca] date NULL,
	[CodigoAlternativo] nvarchar(25) NOT NULL DEFAULT (N''),
	[PuntosAcumulados] int NOT NULL DEFAULT (0),
	[PuntosConsumidos] int NOT NULL DEFAULT (0),
	[PuntosDisponibles] AS (PuntosAcumulados - PuntosConsumidos),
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
	[CuentaCliente] nvarchar(12) NULL,
	[CuentaContrapartida] nvarchar(12) NULL,
	[CuentaEfectos] nvarchar(12) NULL,
	[CuentaIRPF] nvarchar(12) NULL,
	[ComentCtaCliente] nvarchar(200) NOT NULL DEFAULT (N''),
	[ComentCtaContrapartida] nvarchar(200) NOT NULL DEFAULT (N''),
	[ComentCtaEfectos] nvarchar(200) NOT NULL DEFAULT (N''),
	[ComentCtaIRPF] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Clientes PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Proveedores] (
	ID nchar(6) NOT NULL,
	[EsAcreedor] bit NOT NULL DEFAULT (0),
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Apellido1] nvarchar(100) NOT NULL DEFAULT (N''),
	[Apellido2] nvarchar(100) NOT NULL DEFAULT (N''),
	[NombreFiscal] nvarchar(200) NOT NULL DEFAULT (N''),
	[NombreComercial] nvarchar(200) NOT NULL DEFAULT (N''),
	[NIF] nvarchar(15) NOT NULL DEFAULT (N''),
	[TipoNIF] int NULL,
	[Domicilio] nvarchar(200) NOT NULL DEFAULT (N''),
	[Poblacion] nvarchar(100) NOT NULL DEFAULT (N''),
	[Provincia] nvarchar(100) NOT NULL DEFAULT (N''),
	[CP] nvarchar(10) NOT NULL DEFAULT (N''),
	[Pais] nvarchar(2) NULL,
	[Tlfs] nvarchar(45) NOT NULL DEFAULT (N''),
	[Movil] nvarchar(25) NOT NULL DEFAULT (N''),
	[Fax] nvarchar(45) NOT NULL DEFAULT (N''),
	[Email] nvarchar(50) NOT NULL DEFAULT (N''),
	[Web] nvarchar(500) NOT NULL DEFAULT (N''),
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[ISO9001] nvarchar(40) NOT NULL DEFAULT (N''),
	[RegimenIva] int NOT NULL DEFAULT (0),
	[Zona] nvarchar(4) NULL,
	[Sector] nvarchar(6) NULL,
	[SubSector] nvarchar(6) NULL,
	[GrupoCompras] nvarchar(3) NULL,
	[TipoBloqueo] int NOT NULL DEFAULT (0),
	[TextoBloqueo] nvarchar(2000) NOT NULL DEFAULT (N''),
	[FechaAlta] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[FechaUltCompra] date NULL,
	[Tarifa] nvarchar(2) NULL,
	[DtoGral] numeric(18,2) NOT NULL DEFAULT (0),
	[DtoPPago] numeric(18,2) NOT NULL DEFAULT (0),
	[Rappel] numeric(18,2) NOT NULL DEFAULT (0),
	[IRPF] numeric(18,2) NOT NULL DEFAULT (0),
	[CodIVA] nvarchar(2) NULL,
	[FPago] nvarchar(3) NULL,
	[DiaPago1] tinyint NULL,
	[DiaPago2] tinyint NULL,
	[DiaPago3] tinyint NULL,
	[MesSinPago] int NOT NULL DEFAULT (0),
	[IBAN] nvarchar(40) NOT NULL DEFAULT (N''),
	[BancoSwift] nvarchar(4) NULL,
	[BancoPropio] nvarchar(4) NULL,
	[TipoPortes] int NOT NULL DEFAULT (0),
	[Transporte] nvarchar(6) NULL,
	[CuentaProveedor] nvarchar(12) NULL,
	[CuentaContrapartida] nvarchar(12) NULL,
	[CuentaEfectos] nvarchar(12) NULL,
	[CuentaIRPF] nvarchar(12) NULL,
	[CuentaSuplidos] nvarchar(12) NULL,
	[ComentCtaProveedor] nvarchar(200) NOT NULL DEFAULT (N''),
	[ComentCtaContrapartida] nvarchar(200) NOT NULL DEFAULT (N''),
	[ComentCtaEfectos] nvarchar(200) NOT NULL DEFAULT (N''),
	[ComentCtaIRPF] nvarchar(200) NOT NULL DEFAULT (N''),
	[ComentCtaSuplidos] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Proveedores PRIMARY KEY (EsAcreedor, ID)
)
GO
CREATE TABLE CODEMP.[Articulos] (
	ID nvarchar(50) NOT NULL,
	[Nombre] nvarchar(100) NOT NULL DEFAULT (N''),
	[NombreCorto] nvarchar(20) NOT NULL DEFAULT (N''),
	[Descripcion] nvarchar(2000) NOT NULL DEFAULT (N''),
	[Referencia] nvarchar(50) NULL,
	[Peso] numeric(18,5) NOT NULL DEFAULT (0),
	[WEB] nvarchar(450) NOT NULL DEFAULT (N''),
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[IVA] nvarchar(2) NOT NULL DEFAULT (N''),
	[UndMedida] nvarchar(2) NOT NULL DEFAULT (N''),
	[UndMedidaCompra] nvarchar(2) NOT NULL DEFAULT (N''),
	[UndMedidaVenta] nvarchar(2) NOT NULL DEFAULT (N''),
	[CreationDate] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Familia] nvarchar(6) NULL,
	[SubFamilia] nvarchar(6) NULL,
	[Tipo] nvarchar(6) NULL,
	[Modelo] nvarchar(6) NULL,
	[Marca] nvarchar(6) NULL,
	[Proveedor] nvarchar(6) NULL,
	[Arancel] nvarchar(12) NULL,
	[LineaNegocio] nvarchar(4) NULL,
	[NoPrintLabel] bit NOT NULL DEFAULT (0),
	[NoControlStock] bit NOT NULL DEFAULT (0),
	[Obsoleto] int NOT NULL DEFAULT (0),
	[AvisoRotStock] bit NOT NULL DEFAULT (0),
	[NoREQ] bit NOT NULL DEFAULT (0),
	[VarTexto] bit NOT NULL DEFAULT (0),
	[Porte] bit NOT NULL DEFAULT (0),
	[Aviso] nvarchar(45) NOT NULL DEFAULT (N''),
	[Partida] int NOT NULL DEFAULT (0),
	[Comision] numeric(18,2) NULL,
	[MargenMinimo] numeric(18,2) NULL,
	[BloqueoPreventa] bit NOT NULL DEFAULT (0),
	[BloqueoAutoVenta] bit NOT NULL DEFAULT (0),
	[UsarDescripcionExtendida] bit NOT NULL DEFAULT (0),
	[Medidas] nvarchar(50) NOT NULL DEFAULT (N''),
	[SincronismoWeb] int NOT NULL DEFAULT (0),
	[DescripcionWeb] nvarchar(max) NOT NULL DEFAULT (N''),
	[CuentaVentas] nvarchar(12) NULL,
	[ComentCtaVentas] nvarchar(200) NOT NULL DEFAULT (N''),
	[CuentaCompras] nvarchar(12) NULL,
	[ComentCtaCompras] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Articulos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Almacenes] (
	ID nvarchar(2) NOT NULL,
	[Nombre] nvarchar(45) NOT NULL DEFAULT (N''),
	[Responsable] nvarchar(40) NOT NULL DEFAULT (N''),
	[Telefono] nvarchar(25) NOT NULL DEFAULT (N''),
	[Fax] nvarchar(15) NOT NULL DEFAULT (N''),
	[Domicilio] nvarchar(50) NOT NULL DEFAULT (N''),
	[CP] nvarchar(10) NOT NULL DEFAULT (N''),
	[Poblacion] nvarchar(50) NOT NULL DEFAULT (N''),
	[Pais] nvarchar(40) NOT NULL DEFAULT (N''),
	[Provincia] nvarchar(40) NOT NULL DEFAULT (N''),
	[SerieTicket] nvarchar(20) NOT NULL DEFAULT (N''),
	[SeriePresupVenta] nvarchar(20) NOT NULL DEFAULT (N''),
	[SeriePedidoVenta] nvarchar(20) NOT NULL DEFAULT (N''),
	[SerieAlbaranVenta] nvarchar(20) NOT NULL DEFAULT (N''),
	[SeriePresupCompra] nvarchar(20) NOT NULL DEFAULT (N''),
	[SeriePedidoCompra] nvarchar(20) NOT NULL DEFAULT (N''),
	[SerieAlbaranCompra] nvarchar(20) NOT NULL DEFAULT (N''),
	[SerieFacturaVenta] nvarchar(20) NOT NULL DEFAULT (N''),
	[SerieDevCompra] nvarchar(20) NOT NULL DEFAULT (N''),
	[NoRoturaStock] bit NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Almacenes PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Familias] (
	ID nvarchar(6) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[CuentaVentas] nvarchar(12) NULL,
	[ComentCtaVentas] nvarchar(200) NOT NULL DEFAULT (N''),
	[CuentaCompras] nvarchar(12) NULL,
	[ComentCtaCompras] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Familias PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[SubFamilias] (
	ID nchar(6) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_SubFamilias PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[TiposArticulo] (
	ID nchar(6) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_TiposArticulo PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Modelos] (
	ID nchar(6) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Modelos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Marcas] (
	ID nchar(6) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Marcas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Atributos] (
	ID nvarchar(4) NOT NULL,
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Atributos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[LineasNegocio] (
	ID nvarchar(4) NOT NULL,
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_LineasNegocio PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[UnidMedidas] (
	ID nchar(2) NOT NULL,
	[Nombre] nvarchar(45) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_UnidMedidas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Tarifas] (
	ID nchar(2) NOT NULL,
	[Nombre] nvarchar(45) NOT NULL DEFAULT (N''),
	[IvaIncluido] bit NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Tarifas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Impuestos] (
	ID nchar(2) NOT NULL,
	[CtaCompras] nvarchar(12) NULL,
	[CtaVentas] nvarchar(12) NULL,
	[CtaVentasRectificativas] nvarchar(12) NULL,
	[CtaIvaCompras] nvarchar(12) NULL,
	[CtaIvaVentas] nvarchar(12) NULL,
	[CtaRcgCompras] nvarchar(12) NULL,
	[CtaRcgVentas] nvarchar(12) NULL,
	[CtaISPCompras] nvarchar(12) NULL,
	[CtaISPVentas] nvarchar(12) NULL,
	[CtaNoDeducible] nvarchar(12) NULL,
	[CtaComprasUe] nvarchar(12) NULL,
	[CtaVentasUe] nvarchar(12) NULL,
	[CtaVentasUeRectificativas] nvarchar(12) NULL,
	[CtaIvaComprasUe] nvarchar(12) NULL,
	[CtaIvaVentasUe] nvarchar(12) NULL,
	[CtaComprasImport] nvarchar(12) NULL,
	[CtaVentasImport] nvarchar(12) NULL,
	[CtaVentasImportRectificativas] nvarchar(12) NULL,
	[CtaIvaDUA] nvarchar(12) NULL,
	[Nombre] nvarchar(45) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Impuestos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[FPagos] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(500) NOT NULL DEFAULT (N''),
	[PrimerPago] int NOT NULL DEFAULT (0),
	[Cadencia] int NOT NULL DEFAULT (0),
	[Recibos] int NOT NULL DEFAULT (0),
	[Recargo] numeric(18,2) NOT NULL DEFAULT (0),
	[TipoPago] nvarchar(2) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_FPagos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[TipoPago] (
	ID nchar(2) NOT NULL,
	[Nombre] nvarchar(max) NOT NULL DEFAULT (N''),
	[TipoCaja] int NOT NULL DEFAULT (0),
	[TipoFacturae] int NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_TipoPago PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Bancos] (
	ID nchar(4) NOT NULL,
	[Banco] nvarchar(4) NULL,
	[IBAN] nvarchar(40) NOT NULL DEFAULT (N''),
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Teléfono] nvarchar(25) NOT NULL DEFAULT (N''),
	[Móvil] nvarchar(25) NOT NULL DEFAULT (N''),
	[FAX] nvarchar(25) NOT NULL DEFAULT (N''),
	[Domicilio] nvarchar(25) NOT NULL DEFAULT (N''),
	[CP] nvarchar(10) NOT NULL DEFAULT (N''),
	[Poblacion] nvarchar(40) NOT NULL DEFAULT (N''),
	[Provincia] nvarchar(40) NOT NULL DEFAULT (N''),
	[Pais] nvarchar(2) NULL,
	[email] nvarchar(200) NOT NULL DEFAULT (N''),
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[Sufijo] nvarchar(3) NOT NULL DEFAULT (N''),
	[ContadorPagare] int NOT NULL DEFAULT (0),
	[ContadorTalon] int NOT NULL DEFAULT (0),
	[CuentaTesoreria] nvarchar(12) NULL,
	[CuentaPrestamo] nvarchar(12) NULL,
	[CuentaDtoEfectos] nvarchar(12) NULL,
	[CuentaDevEfectos] nvarchar(12) NULL,
	[CuentaIntDtoEfectos] nvarchar(12) NULL,
	[CuentaComisiones] nvarchar(12) NULL,
	[CuentaCorreo] nvarchar(12) NULL,
	[CuentaSuplidos] nvarchar(12) NULL,
	[CuentaGastosDevolucion] nvarchar(12) NULL,
	[Sepa34_Batch] bit NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Bancos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Cajas] (
	ID nchar(2) NOT NULL,
	[Nombre] nvarchar(40) NOT NULL DEFAULT (N''),
	[Arqueo] numeric(18,2) NOT NULL DEFAULT (0),
	[CuentaEfectivo] nvarchar(12) NULL,
	[CuentaTarjeta] nvarchar(12) NULL,
	[CuentaOtros] nvarchar(12) NULL,
	[CuentaVales] nvarchar(12) NULL,
	[CuentaTalon] nvarchar(12) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Cajas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Vendedores] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(100) NOT NULL DEFAULT (N''),
	[NIF] nvarchar(15) NOT NULL DEFAULT (N''),
	[Domicilio] nvarchar(200) NOT NULL DEFAULT (N''),
	[CP] nvarchar(10) NOT NULL DEFAULT (N''),
	[Poblacion] nvarchar(100) NOT NULL DEFAULT (N''),
	[Provincia] nvarchar(100) NOT NULL DEFAULT (N''),
	[Telefono] nvarchar(25) NOT NULL DEFAULT (N''),
	[Email] nvarchar(50) NOT NULL DEFAULT (N''),
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[Bloqueado] bit NOT NULL DEFAULT (0),
	[AlmacenPreventa] nvarchar(2) NULL,
	[AlmacenAutoventa] nvarchar(2) NULL,
	[CajaTesoreriaPDA] nvarchar(2) NULL,
	[PasswordPDA] nvarchar(20) NOT NULL DEFAULT (N''),
	[BloqueoPDA] bit NOT NULL DEFAULT (0),
	[BloqueoPreventa] bit NOT NULL DEFAULT (0),
	[BloqueoAutoventa] bit NOT NULL DEFAULT (0),
	[BloqueoPickingVentas] bit NOT NULL DEFAULT (0),
	[BloqueoPickingCompras] bit NOT NULL DEFAULT (0),
	[BloqueoPickingAbonos] bit NOT NULL DEFAULT (0),
	[PDACambiarDtos] int NOT NULL DEFAULT (0),
	[PDACambiarPrecios] bit NOT NULL DEFAULT (0),
	[PDACrearClientes] bit NOT NULL DEFAULT (0),
	[PDAPedidoProvisional] bit NOT NULL DEFAULT (0),
	[PDAPropDevolucion] bit NOT NULL DEFAULT (0),
	[PDATraspasoProvisional] bit NOT NULL DEFAULT (0),
	[PDAVenderSinStock] bit NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Vendedores PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Transportistas] (
	ID nchar(6) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Domicilio] nvarchar(100) NOT NULL DEFAULT (N''),
	[Poblacion] nvarchar(50) NOT NULL DEFAULT (N''),
	[Provincia] nvarchar(40) NOT NULL DEFAULT (N''),
	[CP] nvarchar(10) NOT NULL DEFAULT (N''),
	[Telfs] nvarchar(25) NOT NULL DEFAULT (N''),
	[Movil] nvarchar(25) NOT NULL DEFAULT (N''),
	[Fax] nvarchar(25) NOT NULL DEFAULT (N''),
	[Email] nvarchar(200) NOT NULL DEFAULT (N''),
	[Web] nvarchar(200) NOT NULL DEFAULT (N''),
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[NIF] nvarchar(15) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Transportistas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Zonas] (
	ID nvarchar(4) NOT NULL,
	[Nombre] nvarchar(45) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Zonas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Sectores] (
	ID nchar(6) NOT NULL,
	[Nombre] nvarchar(45) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Sectores PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[SubSectores] (
	ID nchar(6) NOT NULL,
	[Nombre] nvarchar(45) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_SubSectores PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Periodos] (
	ID nchar(2) NOT NULL,
	[Nombre] nvarchar(40) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Periodos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[GruposFact] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(40) NOT NULL DEFAULT (N''),
	[Cliente] nvarchar(6) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_GruposFact PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[GruposCompra] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[EsAcreedor] bit NOT NULL DEFAULT (0),
	[Proveedor] nvarchar(6) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_GruposCompra PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[TarjetasDescuento] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Porcentaje] numeric(18,2) NOT NULL DEFAULT (0),
	[Neto] numeric(18,2) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_TarjetasDescuento PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[TiposMovimientosAlmacen] (
	ID nchar(2) NOT NULL,
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Tipo] int NOT NULL DEFAULT (0),
	[PMP] bit NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_TiposMovimientosAlmacen PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Rutas] (
	ID nchar(4) NOT NULL,
	[Nombre] nvarchar(40) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Rutas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Series] (
	ID nvarchar(4) NOT NULL,
	[Nombre] nvarchar(40) NOT NULL DEFAULT (N''),
	[Impresora_Tickets] nvarchar(200) NOT NULL DEFAULT (N''),
	[Plantilla_Tickets] nvarchar(3) NULL,
	[Impresora_TicketA4] nvarchar(200) NOT NULL DEFAULT (N''),
	[Plantilla_TicketA4] nvarchar(3) NULL,
	[Plantilla_Regalo] nvarchar(3) NULL,
	[Impresora_Presupuestos] nvarchar(200) NOT NULL DEFAULT (N''),
	[Plantilla_Presupuestos] nvarchar(3) NULL,
	[Impresora_PedCli] nvarchar(200) NOT NULL DEFAULT (N''),
	[Plantilla_PedCli] nvarchar(3) NULL,
	[Impresora_AlbVenta] nvarchar(200) NOT NULL DEFAULT (N''),
	[Plantilla_AlbVenta] nvarchar(3) NULL,
	[Impresora_FactVenta] nvarchar(200) NOT NULL DEFAULT (N''),
	[Plantilla_FactVenta] nvarchar(3) NULL,
	[Impresora_PedProv] nvarchar(200) NOT NULL DEFAULT (N''),
	[Plantilla_PedProv] nvarchar(3) NULL,
	[Impresora_AlbCompra] nvarchar(200) NOT NULL DEFAULT (N''),
	[Plantilla_AlbCompra] nvarchar(3) NULL,
	[Impresora_DevProv] nvarchar(200) NOT NULL DEFAULT (N''),
	[Plantilla_DevProv] nvarchar(3) NULL,
	[Impresora_TraspasoAlmacen] nvarchar(200) NOT NULL DEFAULT (N''),
	[Plantilla_TraspasoAlmacen] nvarchar(3) NULL,
	[Impresora_MovimientoAlmacen] nvarchar(200) NOT NULL DEFAULT (N''),
	[Plantilla_MovimientoAlmacen] nvarchar(3) NULL,
	[Impresora_Vales] nvarchar(200) NOT NULL DEFAULT (N''),
	[Plantilla_Vales] nvarchar(3) NULL,
	[Impresora_CierreCaja] nvarchar(200) NOT NULL DEFAULT (N''),
	[Plantilla_CierreCaja] nvarchar(3) NULL,
	[Impresora_CierreCajaA4] nvarchar(200) NOT NULL DEFAULT (N''),
	[Plantilla_CierreCajaA4] nvarchar(3) NULL,
	[Impresora_Reservas] nvarchar(200) NOT NULL DEFAULT (N''),
	[Plantilla_Reservas] nvarchar(3) NULL,
	[Apertura_Cajon] nvarchar(200) NOT NULL DEFAULT (N''),
	[Exporta_Ventas] nvarchar(20) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Series PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Plantillas] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Tipo] int NOT NULL DEFAULT (0),
	[DocVersion] int NOT NULL DEFAULT (0),
	[ExternalID] nvarchar(450) NULL,
	[Content] varbinary(max) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Plantillas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Querys] (
	ID nchar(6) NOT NULL,
	[Nombre] nvarchar(100) NOT NULL DEFAULT (N''),
	[Query] nvarchar(max) NOT NULL DEFAULT (N''),
	[DataSet] nvarchar(100) NOT NULL DEFAULT (N''),
	[TipoDocumento] int NOT NULL DEFAULT (0),
	[Deshabilitado] bit NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Querys PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[UserPreferences] (
	ID nvarchar(20) NOT NULL,
	[Almacen] nvarchar(2) NULL,
	[Vendedor] nvarchar(3) NULL,
	[Caja] nvarchar(2) NULL,
	[SerieTicket] nvarchar(20) NOT NULL DEFAULT (N''),
	[SeriePresupVenta] nvarchar(20) NOT NULL DEFAULT (N''),
	[SeriePedidoVenta] nvarchar(20) NOT NULL DEFAULT (N''),
	[SerieAlbaranVenta] nvarchar(20) NOT NULL DEFAULT (N''),
	[SeriePresupCompra] nvarchar(20) NOT NULL DEFAULT (N''),
	[SeriePedidoCompra] nvarchar(20) NOT NULL DEFAULT (N''),
	[SerieAlbaranCompra] nvarchar(20) NOT NULL DEFAULT (N''),
	[SerieFacturaVenta] nvarchar(20) NOT NULL DEFAULT (N''),
	[SerieDevCompra] nvarchar(20) NOT NULL DEFAULT (N''),
	[ModoEntradaRecCobro] bit NOT NULL DEFAULT (0),
	[ModoEntradaRecPago] bit NOT NULL DEFAULT (0),
	[ServirPedidosCompraViewAll] bit NOT NULL DEFAULT (0),
	[ServirPedidosVentaViewAll] bit NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_UserPreferences PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Empleados] (
	ID nchar(6) NOT NULL,
	[Nombre] nvarchar(100) NOT NULL DEFAULT (N''),
	[DNI] nvarchar(20) NOT NULL DEFAULT (N''),
	[Telefono] nvarchar(25) NOT NULL DEFAULT (N''),
	[Movil] nvarchar(25) NOT NULL DEFAULT (N''),
	[Domicilio] nvarchar(200) NOT NULL DEFAULT (N''),
	[CP] nvarchar(10) NOT NULL DEFAULT (N''),
	[Poblacion] nvarchar(100) NOT NULL DEFAULT (N''),
	[Provincia] nvarchar(100) NOT NULL DEFAULT (N''),
	[Nacionalidad] nvarchar(2) NULL,
	[Email] nvarchar(200) NOT NULL DEFAULT (N''),
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[Categoria] nvarchar(4) NULL,
	[Puesto] nvarchar(4) NULL,
	[Centro] nvarchar(4) NULL,
	[Vehiculo] nvarchar(6) NULL,
	[NumSegSocial] nvarchar(20) NOT NULL DEFAULT (N''),
	[FechaNacimiento] date NULL,
	[ImporteNomina] numeric(18,2) NULL,
	[ComplementosNomina] numeric(18,2) NULL,
	[LiquidoNomina] AS (ISNULL(ImporteNomina, 0) + ISNULL(ComplementosNomina, 0)),
	[IBAN] nvarchar(40) NOT NULL DEFAULT (N''),
	[BancoSwift] nvarchar(40) NULL,
	[EstadoCivil] int NOT NULL DEFAULT (0),
	[NumeroHijos] int NOT NULL DEFAULT (0),
	[CochePropio] bit NOT NULL DEFAULT (0),
	[SueldoVariable] bit NOT NULL DEFAULT (0),
	[PagoTransferencia] bit NOT NULL DEFAULT (0),
	[Teletrabaja] bit NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Empleados PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Operarios] (
	ID nchar(6) NOT NULL,
	[Nombre] nvarchar(100) NOT NULL DEFAULT (N''),
	[DNI] nvarchar(20) NOT NULL DEFAULT (N''),
	[Telefono] nvarchar(25) NOT NULL DEFAULT (N''),
	[Movil] nvarchar(25) NOT NULL DEFAULT (N''),
	[Domicilio] nvarchar(200) NOT NULL DEFAULT (N''),
	[CP] nvarchar(10) NOT NULL DEFAULT (N''),
	[Poblacion] nvarchar(100) NOT NULL DEFAULT (N''),
	[Provincia] nvarchar(100) NOT NULL DEFAULT (N''),
	[email] nvarchar(200) NOT NULL DEFAULT (N''),
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[CosteHora] numeric(18,2) NOT NULL DEFAULT (0),
	[CosteHoraExtra] numeric(18,2) NOT NULL DEFAULT (0),
	[CosteHoraFestivo] numeric(18,2) NOT NULL DEFAULT (0),
	[CosteKilometro] numeric(18,2) NOT NULL DEFAULT (0),
	[CosteDietas] numeric(18,2) NOT NULL DEFAULT (0),
	[ArticuloHora] nvarchar(50) NULL,
	[ArticuloHoraExtra] nvarchar(50) NULL,
	[ArticuloHoraFestivo] nvarchar(50) NULL,
	[ArticuloKilometros] nvarchar(50) NULL,
	[ArticuloDietas] nvarchar(50) NULL,
	[Categoria] nvarchar(4) NULL,
	[Centro] nvarchar(4) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Operarios PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CategoriasOperario] (
	ID nchar(4) NOT NULL,
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CategoriasOperario PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Maquinas] (
	ID nvarchar(6) NOT NULL,
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Tipo] nvarchar(4) NOT NULL DEFAULT (N''),
	[Centro] nvarchar(4) NOT NULL DEFAULT (N''),
	[CosteHora] numeric(18,2) NOT NULL DEFAULT (0),
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Maquinas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[TipoMaquinas] (
	ID nchar(4) NOT NULL,
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_TipoMaquinas PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CentrosTrabajo] (
	ID nchar(4) NOT NULL,
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[AlmacenMatPrima] nvarchar(2) NOT NULL DEFAULT (N''),
	[AlmacenSubProd] nvarchar(2) NOT NULL DEFAULT (N''),
	[AlmacenReciclaje] nvarchar(2) NOT NULL DEFAULT (N''),
	[AlmacenResultado] nvarchar(2) NOT NULL DEFAULT (N''),
	[AlmacenConsumibles] nvarchar(2) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CentrosTrabajo PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Vehiculos] (
	ID nchar(6) NOT NULL,
	[Nombre] nvarchar(100) NOT NULL DEFAULT (N''),
	[Matricula] nvarchar(20) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Vehiculos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[ClientesPotenciales] (
	ID nchar(6) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Apellido1] nvarchar(40) NOT NULL DEFAULT (N''),
	[Apellido2] nvarchar(40) NOT NULL DEFAULT (N''),
	[NombreFiscal] nvarchar(100) NOT NULL DEFAULT (N''),
	[NombreComercial] nvarchar(100) NOT NULL DEFAULT (N''),
	[Domicilio] nvarchar(100) NOT NULL DEFAULT (N''),
	[Poblacion] nvarchar(40) NOT NULL DEFAULT (N''),
	[Provincia] nvarchar(40) NOT NULL DEFAULT (N''),
	[CP] nvarchar(10) NOT NULL DEFAULT (N''),
	[Fax] nvarchar(25) NOT NULL DEFAULT (N''),
	[Telfs] nvarchar(25) NOT NULL DEFAULT (N''),
	[Movil] nvarchar(25) NOT NULL DEFAULT (N''),
	[NIF] nvarchar(15) NOT NULL DEFAULT (N''),
	[Email] nvarchar(50) NOT NULL DEFAULT (N''),
	[Web] nvarchar(50) NOT NULL DEFAULT (N''),
	[Pais] nvarchar(2) NULL,
	[Observaciones] nvarchar(max) NOT NULL DEFAULT (N''),
	[Zona] nvarchar(4) NULL,
	[FechaCrea] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Sector] nvarchar(6) NULL,
	[SubSector] nvarchar(6) NULL,
	[Vendedor] nvarchar(3) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_ClientesPotenciales PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CrmCanalEntrada] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CrmCanalEntrada PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CrmCategorias] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CrmCategorias PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CrmContactos] (
	ID nchar(4) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CrmContactos PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CrmEstado] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CrmEstado PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CrmMotivoCierre] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CrmMotivoCierre PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CrmResultados] (
	ID nchar(4) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CrmResultados PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CrmTipoActividad] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CrmTipoActividad PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[CrmUndNegocio] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CrmUndNegocio PRIMARY KEY (ID)
)
GO
CREATE TABLE CODEMP.[Documentos] (
	ID nchar(10) NOT NULL,
	[Descripcion] nvarchar(260) NOT NULL DEFAULT (N''),
	[Notas] nvarchar(4000) NOT NULL DEFAULT (N''),
	[Fecha] date NOT NULL DEFAULT (CONVERT(date, GETDATE())),
	[Ext] nvarchar(20) NOT NULL DEFAULT (N''),
	Documento varbinary(max) NULL,
	Articulo nvarchar(50) NULL,
	Cliente nvarchar(50) NULL,
	ClientePot nvarchar(50) NULL,
	Proveedor nvarchar(50) NULL,
	Vendedor nvarchar(50) NULL,
	Transportista nvarchar(50) NULL,
	Empleado nvarchar(50) NULL,
	Operario nvarchar(50) NULL,
	Maquina nvarchar(50) NULL,
	FormulaEscandallo nvarchar(50) NULL,
	Presupuesto nvarchar(50) NULL,
	PedCliente nvarchar(50) NULL,
	AlbVenta nvarchar(50) NULL,
	FactVenta nvarchar(50) NULL,
	PedProveedor nvarchar(50) NULL,
	AlbCompra nvarchar(50) NULL,
	DevCompra nvarchar(50) NULL,
	FactRecibida nvarchar(50) NULL,
	MovimientoAlmacen nvarchar(50) NULL,
	TraspasoAlmacen nvarchar(50) NULL,
	OrdenProduccion nvarchar(50) NULL,
	ParteProduccion nvarchar(50) NULL,
	CrmOportunidad nvarchar(50) NULL,
	Asiento nvarchar(50) NULL,
	EsAcreedor bit NULL,
	Ejercicio int NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Documentos PRIMARY KEY (ID)
)
GO
