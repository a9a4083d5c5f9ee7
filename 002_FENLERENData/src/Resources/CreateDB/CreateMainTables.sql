-- Main schema: tables shared by every company of the database (users, companies, permissions,
-- countries, towns...). Run by DataTools.CreateDataBaseMainTables, split on GO lines.
CREATE SCHEMA Main
GO
CREATE TABLE Main.[AdmHacienda] (
	ID nchar(5) NOT NULL,
	[Nombre] nvarchar(60) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_AdmHacienda PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[Bancos] (
	ID nchar(4) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[SWIFT] nvarchar(11) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Bancos PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[CategoriasLaborales] (
	ID nchar(4) NOT NULL,
	[Nombre] nvarchar(100) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CategoriasLaborales PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[CompañiasRiesgo] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CompañiasRiesgo PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[Conceptos] (
	ID nchar(4) NOT NULL,
	[Descripcion] nvarchar(100) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Conceptos PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[DetalleFiltros] (
	ID nchar(10) NOT NULL,
	[Filtro] nvarchar(10) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[TipoFiltro] int NOT NULL DEFAULT (0),
	[TipoContenido] int NOT NULL DEFAULT (0),
	[TextoFiltro] nvarchar(200) NOT NULL DEFAULT (N''),
	[CondicionFiltro] int NOT NULL DEFAULT (0),
	[AutoFill] bit NOT NULL DEFAULT (0),
	[Lenght] int NOT NULL DEFAULT (0),
	[FillingChar] nvarchar(1) NOT NULL DEFAULT (N''),
	[CampoFiltro] nvarchar(200) NOT NULL DEFAULT (N''),
	[ValorDefecto] nvarchar(200) NULL,
	[Oculto] bit NOT NULL DEFAULT (0),
	[Skip] bit NOT NULL DEFAULT (0),
	[RelatedTable] nvarchar(200) NOT NULL DEFAULT (N''),
	[MaxValue] int NOT NULL DEFAULT (0),
	[MinValue] int NOT NULL DEFAULT (0),
	[IsRequired] bit NULL,
	[CanDelete] bit NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_DetalleFiltros PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[DetalleFiltrosComboBox] (
	ID nchar(10) NOT NULL,
	[DetalleFiltros] nvarchar(10) NOT NULL DEFAULT (N''),
	[Nombre] nvarchar(200) NOT NULL DEFAULT (N''),
	[Codigo] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_DetalleFiltrosComboBox PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[DetallePerfilesExcel] (
	ID nchar(6) NOT NULL,
	[Perfil] nvarchar(3) NOT NULL DEFAULT (N''),
	[SortIndex] int NOT NULL DEFAULT (0),
	[Origen] nvarchar(5) NULL,
	[Destino] nvarchar(100) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_DetallePerfilesExcel PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[Divisas] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(60) NOT NULL DEFAULT (N''),
	[TipoCambio] numeric(28,8) NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Divisas PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[Empresas] (
	ID nchar(3) NOT NULL,
	[Grupo] nvarchar(2) NULL,
	[TipoPersona] int NOT NULL DEFAULT (0),
	[Nombre] nvarchar(100) NOT NULL DEFAULT (N''),
	[Apellido1] nvarchar(50) NOT NULL DEFAULT (N''),
	[Apellido2] nvarchar(50) NOT NULL DEFAULT (N''),
	[NombreFiscal] nvarchar(200) NOT NULL DEFAULT (N''),
	[NombreComercial] nvarchar(200) NOT NULL DEFAULT (N''),
	[Domicilio] nvarchar(100) NOT NULL DEFAULT (N''),
	[CP] nvarchar(10) NOT NULL DEFAULT (N''),
	[Poblacion] nvarchar(100) NOT NULL DEFAULT (N''),
	[Provincia] nvarchar(100) NOT NULL DEFAULT (N''),
	[CIF] nvarchar(15) NOT NULL DEFAULT (N''),
	[Tlf] nvarchar(25) NOT NULL DEFAULT (N''),
	[Fax] nvarchar(15) NOT NULL DEFAULT (N''),
	[Email] nvarchar(50) NOT NULL DEFAULT (N''),
	[Web] nvarchar(50) NOT NULL DEFAULT (N''),
	[Contacto] nvarchar(50) NOT NULL DEFAULT (N''),
	[TelfContacto] nvarchar(15) NOT NULL DEFAULT (N''),
	[RegMercantil] nvarchar(500) NOT NULL DEFAULT (N''),
	[LOPD] nvarchar(2000) NOT NULL DEFAULT (N''),
	[Logotipo] varbinary(max) NULL,
	[TipoNombreFiscal] int NOT NULL DEFAULT (0),
	[TipoCalculoDtos] int NOT NULL DEFAULT (0),
	[GestionaUdMedida] bit NOT NULL DEFAULT (0),
	[GestionaLotes] bit NOT NULL DEFAULT (0),
	[GestionaCaducidad] bit NOT NULL DEFAULT (0),
	[GestionaVariantes] bit NOT NULL DEFAULT (0),
	[AlmacenPorLinea] bit NOT NULL DEFAULT (0),
	[ServirPedido_Sin_AlmacenAutomatico] bit NOT NULL DEFAULT (0),
	[UbicacionesCaoticas] bit NOT NULL DEFAULT (0),
	[LoteAutomatico] int NOT NULL DEFAULT (0),
	[CdArFixed] bit NOT NULL DEFAULT (0),
	[CdArChars] int NOT NULL DEFAULT (0),
	[DecVenta] int NOT NULL DEFAULT (0),
	[DecCompra] int NOT NULL DEFAULT (0),
	[DecUds] int NOT NULL DEFAULT (0),
	[DtosCompra] int NOT NULL DEFAULT (0),
	[DtosVenta] int NOT NULL DEFAULT (0),
	[DefaultImageFormat] int NOT NULL DEFAULT (0),
	[IvaPortes] nvarchar(max) NULL,
	[BloqueoRoturaStock] bit NOT NULL DEFAULT (0),
	[TipoDtoClientes] int NOT NULL DEFAULT (0),
	[IvaIncluidoAlbaranes] bit NOT NULL DEFAULT (0),
	[MostrarMargenesMovimientos] bit NOT NULL DEFAULT (0),
	[PrecioPorCantidad] bit NOT NULL DEFAULT (0),
	[ColoreaPreciosManuales] bit NOT NULL DEFAULT (0),
	[BloqueCambioArticuloTickets] bit NOT NULL DEFAULT (0),
	[SerieTicket] nvarchar(20) NOT NULL DEFAULT (N''),
	[SeriePresupVenta] nvarchar(20) NOT NULL DEFAULT (N''),
	[SeriePedidoVenta] nvarchar(20) NOT NULL DEFAULT (N''),
	[SerieAlbaranVenta] nvarchar(20) NOT NULL DEFAULT (N''),
	[SerieFacturaVenta] nvarchar(20) NOT NULL DEFAULT (N''),
	[SeriePresupCompra] nvarchar(20) NOT NULL DEFAULT (N''),
	[SeriePedidoCompra] nvarchar(20) NOT NULL DEFAULT (N''),
	[SerieAlbaranCompra] nvarchar(20) NOT NULL DEFAULT (N''),
	[SerieDevCompra] nvarchar(20) NOT NULL DEFAULT (N''),
	[DefaultCustomer] nvarchar(6) NOT NULL DEFAULT (N''),
	[LineaRapida] bit NOT NULL DEFAULT (0),
	[UnirLineas] bit NOT NULL DEFAULT (0),
	[AutoImprimir] bit NOT NULL DEFAULT (0),
	[CambioEuroPuntos] int NULL,
	[DtoTicketPuntos] numeric(18,2) NULL,
	[FPago] nvarchar(3) NOT NULL DEFAULT (N''),
	[Tarifa] nvarchar(2) NOT NULL DEFAULT (N''),
	[DiasValidezPresupuestos] int NULL,
	[DiasEntregaPedidos] int NULL,
	[PgcChars] int NOT NULL DEFAULT (0),
	[CopiaFechasFactRecb] bit NOT NULL DEFAULT (0),
	[ApuntesNegativos] bit NOT NULL DEFAULT (0),
	[TipoCtaRemesas] int NOT NULL DEFAULT (0),
	[IvaDiferido] bit NOT NULL DEFAULT (0),
	[CtaRemesas] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaVentas] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaVentasRectificativas] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaCompras] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaDtoPpVentas] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaDtoPpCompras] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaRetencionVentas] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaRetencionCompras] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaIrpfVentas] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaIrpfCompras] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaPortesVentas] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaPortesCompras] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaRappelVentas] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaRappelCompras] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaSuplidosVentas] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaSuplidosCompras] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaIVAVentas] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaIVACompras] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaReqVentas] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaReqCompras] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaISPVentas] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaISPCompras] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaAranceles] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaGastos] nvarchar(12) NOT NULL DEFAULT (N''),
	[CtaIVANoDeducible] nvarchar(12) NOT NULL DEFAULT (N''),
	[FechaBloqueoContabilidad] date NULL,
	[AgruparContCobros] bit NOT NULL DEFAULT (0),
	[AgruparContPagos] bit NOT NULL DEFAULT (0),
	[ModoPruebasSII] bit NOT NULL DEFAULT (0),
	[Exporta_Empresa] nvarchar(10) NOT NULL DEFAULT (N''),
	[Exporta_Ventas] nvarchar(20) NOT NULL DEFAULT (N''),
	[Exporta_Compras] nvarchar(20) NOT NULL DEFAULT (N''),
	[Exporta_IvaVentas] nvarchar(20) NOT NULL DEFAULT (N''),
	[Exporta_IvaCompras] nvarchar(20) NOT NULL DEFAULT (N''),
	[Exporta_ReqVentas] nvarchar(20) NOT NULL DEFAULT (N''),
	[Exporta_ReqCompras] nvarchar(20) NOT NULL DEFAULT (N''),
	[BackColor] int NULL,
	[Certificado] varbinary(max) NULL,
	[CertPassword] varbinary(max) NULL,
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Empresas PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[Favoritos] (
	ID nchar(10) NOT NULL,
	[Usuario] nvarchar(20) NOT NULL DEFAULT (N''),
	[Titulo] nvarchar(100) NOT NULL DEFAULT (N''),
	[MenuItem] nvarchar(200) NOT NULL DEFAULT (N''),
	[ImageData] varbinary(max) NULL,
	[ImageIndex] int NOT NULL DEFAULT (0),
	[Orden] int NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Favoritos PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[Filtros] (
	ID nchar(10) NOT NULL,
	[Descripcion] nvarchar(200) NOT NULL DEFAULT (N''),
	[IdInforme] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Filtros PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[Grupos] (
	ID nchar(2) NOT NULL,
	[Nombre] nvarchar(40) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Grupos PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[Paises] (
	ID nchar(2) NOT NULL,
	[Europa] bit NOT NULL DEFAULT (0),
	[Nombre] nvarchar(45) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Paises PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[PerfilesExcel] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(100) NOT NULL DEFAULT (N''),
	[TipoPerfil] int NOT NULL DEFAULT (0),
	[FilaInicial] int NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_PerfilesExcel PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[Permisos] (
	ID nchar(6) NOT NULL,
	[Usuario] nvarchar(20) NULL,
	[Grupo] nvarchar(3) NULL,
	[Empresa] nvarchar(3) NULL,
	[Objeto] nvarchar(200) NOT NULL DEFAULT (N''),
	[Denegar] int NULL,
	[Clave] nvarchar(50) NULL,
	[Tipo] int NOT NULL DEFAULT (0),
	[Campo] nvarchar(50) NULL,
	[Propiedad] nvarchar(50) NULL,
	[Valor] nvarchar(50) NULL,
	[Nivel] AS (CAST(CASE WHEN ISNULL(Usuario, N'') <> N'' AND ISNULL(Empresa, N'') <> N'' THEN 4 WHEN ISNULL(Usuario, N'') <> N'' THEN 3 WHEN ISNULL(Empresa, N'') <> N'' THEN 2 ELSE 1 END AS int)),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Permisos PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[Poblaciones] (
	ID nchar(6) NOT NULL,
	[CP] nvarchar(10) NOT NULL DEFAULT (N''),
	[Poblacion] nvarchar(40) NOT NULL DEFAULT (N''),
	[Provincia] nvarchar(40) NOT NULL DEFAULT (N''),
	[Pais] nvarchar(2) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Poblaciones PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[PuestosTrabajo] (
	ID nchar(4) NOT NULL,
	[Nombre] nvarchar(100) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_PuestosTrabajo PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[TiposContratosLaborales] (
	ID nchar(4) NOT NULL,
	[Nombre] nvarchar(100) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_TiposContratosLaborales PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[UserGroups] (
	ID nchar(3) NOT NULL,
	[Nombre] nvarchar(40) NOT NULL DEFAULT (N''),
	[Bloqueado] bit NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_UserGroups PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[Usuarios] (
	ID nvarchar(20) NOT NULL,
	[Password] varbinary(max) NULL,
	[Bloqueado] bit NOT NULL DEFAULT (0),
	[Grupo] nvarchar(3) NULL,
	[BarCode] nvarchar(50) NOT NULL DEFAULT (N''),
	[LockOnConnection] bit NOT NULL DEFAULT (0),
	[Nombre] nvarchar(100) NOT NULL DEFAULT (N''),
	[DNI] nvarchar(15) NOT NULL DEFAULT (N''),
	[Domicilio] nvarchar(200) NOT NULL DEFAULT (N''),
	[CPostal] nvarchar(10) NOT NULL DEFAULT (N''),
	[Poblacion] nvarchar(100) NOT NULL DEFAULT (N''),
	[Provincia] nvarchar(100) NOT NULL DEFAULT (N''),
	[Telefono] nvarchar(25) NOT NULL DEFAULT (N''),
	[Movil] nvarchar(25) NOT NULL DEFAULT (N''),
	[Cargo] nvarchar(20) NOT NULL DEFAULT (N''),
	[email] nvarchar(200) NOT NULL DEFAULT (N''),
	[Empresa] nvarchar(3) NULL,
	[SelectEmpresa] bit NOT NULL DEFAULT (0),
	[LastConnectionDate] datetime NULL,
	[CustomColors] varbinary(max) NULL,
	[OpenDataFormOnList] bit NOT NULL DEFAULT (0),
	[TabNavigation] bit NOT NULL DEFAULT (0),
	[OddRowBackColor] int NOT NULL DEFAULT (0),
	[EvenRowBackColor] int NOT NULL DEFAULT (0),
	[EditRowBackColor] int NOT NULL DEFAULT (0),
	[EditRowBorderStyle] int NOT NULL DEFAULT (0),
	[TextBoxBackColor] int NOT NULL DEFAULT (0),
	[ReadOnlyBackColor] int NOT NULL DEFAULT (0),
	[EditTextBackColor] int NOT NULL DEFAULT (0),
	[FavoritesStyle] int NOT NULL DEFAULT (0),
	[ChartYears] int NOT NULL DEFAULT (0),
	[ChartValue] int NOT NULL DEFAULT (0),
	[ChartStyle] int NOT NULL DEFAULT (0),
	[Chart3D] bit NOT NULL DEFAULT (0),
	[ChartRotation] int NOT NULL DEFAULT (0),
	[ChartInclination] int NOT NULL DEFAULT (0),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Usuarios PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.Aranceles (
	ID nchar(12) NOT NULL,
	Parent nchar(12) NULL,
	CodigoOficial nvarchar(10) NOT NULL DEFAULT (N''),
	Nombre nvarchar(2000) NOT NULL DEFAULT (N''),
	Descripcion nvarchar(2000) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_Aranceles PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.DBV (
	[Version] numeric(6,3) NOT NULL,
	Revision nvarchar(20) NOT NULL DEFAULT (N''),
	AppID nvarchar(20) NOT NULL,
	CONSTRAINT PK_DBV PRIMARY KEY (AppID)
)
GO
CREATE TABLE Main.FiltroPorDefecto (
	IdInforme nvarchar(200) NOT NULL,
	IdFiltro nchar(10) NOT NULL,
	IdUsuario nvarchar(20) NOT NULL,
	CONSTRAINT PK_FiltroPorDefecto PRIMARY KEY (IdInforme, IdUsuario, IdFiltro)
)
GO
CREATE TABLE Main.AuditTrail (
	ID int IDENTITY(1,1) NOT NULL,
	Fecha datetime NOT NULL DEFAULT (GETDATE()),
	Usuario nvarchar(200) NOT NULL DEFAULT (N''),
	Equipo nvarchar(128) NOT NULL DEFAULT (HOST_NAME()),
	Comentario nvarchar(200) NOT NULL DEFAULT (N''),
	CONSTRAINT PK_AuditTrail PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.AuditTrail_Tables (
	ID int IDENTITY(1,1) NOT NULL,
	Parent int NOT NULL,
	Esquema nvarchar(128) NOT NULL,
	Tabla nvarchar(128) NOT NULL,
	IDX nvarchar(50) NOT NULL,
	Tipo tinyint NOT NULL,
	CONSTRAINT PK_AuditTrail_Tables PRIMARY KEY (ID),
	CONSTRAINT FK_AuditTrail_Tables_AuditTrail FOREIGN KEY (Parent) REFERENCES Main.AuditTrail (ID) ON DELETE CASCADE
)
GO
CREATE TABLE Main.AuditTrail_Columns (
	ID int IDENTITY(1,1) NOT NULL,
	Parent int NOT NULL,
	FieldName nvarchar(128) NOT NULL,
	OldValue nvarchar(max) NULL,
	NewValue nvarchar(max) NULL,
	CONSTRAINT PK_AuditTrail_Columns PRIMARY KEY (ID),
	CONSTRAINT FK_AuditTrail_Columns_Tables FOREIGN KEY (Parent) REFERENCES Main.AuditTrail_Tables (ID) ON DELETE CASCADE
)
GO
CREATE TABLE Main.AuditTrail_Config (
	Esquema nvarchar(128) NOT NULL,
	Tabla nvarchar(128) NOT NULL,
	Columna nvarchar(128) NOT NULL,
	CONSTRAINT PK_AuditTrail_Config PRIMARY KEY (Esquema, Tabla, Columna)
)
GO
CREATE TABLE Main.[ImpuestosEspeciales] (
	ID nchar(2) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[TextoLegal] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_ImpuestosEspeciales PRIMARY KEY (ID)
)
GO
CREATE TABLE Main.[CentrosAdmin] (
	ID nvarchar(9) NOT NULL,
	[Nombre] nvarchar(50) NOT NULL DEFAULT (N''),
	[Domicilio] nvarchar(50) NOT NULL DEFAULT (N''),
	[Poblacion] nvarchar(50) NOT NULL DEFAULT (N''),
	[Provincia] nvarchar(40) NOT NULL DEFAULT (N''),
	[CodPostal] nvarchar(10) NOT NULL DEFAULT (N''),
	[Telefono] nvarchar(25) NOT NULL DEFAULT (N''),
	[Responsable] nvarchar(50) NOT NULL DEFAULT (N''),
	[Apellido1] nvarchar(50) NOT NULL DEFAULT (N''),
	[Apellido2] nvarchar(50) NOT NULL DEFAULT (N''),
	[email] nvarchar(200) NOT NULL DEFAULT (N''),
	[Version] rowversion NOT NULL,
	CONSTRAINT PK_CentrosAdmin PRIMARY KEY (ID)
)
GO
