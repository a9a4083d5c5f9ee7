Partial Class FrmInicio
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.MnuArchivo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuChangePassword = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator01 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSelectUsuario = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSelectEmpresa = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSeparator03 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMaestros = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMaestrosClientes = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuClientes = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuProveedores = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuAcreedores = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator02 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSectores = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSubSectores = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuZonas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuPoblaciones = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuPaises = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuPeriodos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuGruposFact = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuGruposCompras = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuCentrosAdminstrativos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuMaestrosCRM = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuClientesCrm = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuCategoriasCRM = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuContactosCRM = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuResultadosCRM = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuOportunidadesCRM = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuTareasCrm = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuEstadoCRM = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuCanalEntradaCRM = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuUndNegocioCRM = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuMotivoSalidaCRM = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuTipoActividadCrm = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuMaestrosArticulos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuArticulos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuImagenesArticulos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator04 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuFamilias = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSubFamilias = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuMarcas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuModelosArt = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuTiposArticulo = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuAranceles = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuAtributos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuLineasNegocio = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAlmacenes = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuTarifas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuUdMedida = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuImpuestosEspeciales = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuMaestrosProduccion = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFormulasEscandallo = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuOperarios = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuCategoriasOperarios = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuDefMaquinas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuTiposMaquinas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuMaestrosTesoreria = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuTiposIva = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuDivisas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuCajas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuTiposPago = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuFPagos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuBancos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuNuestrosBancos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuCompañiasCredito = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuMaestrosContabilidad = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuPgc = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator52 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuCcoste = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuAdmHacienda = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuComentariosPredef = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuAsientosPredefinidos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuGuiaBalances = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuMaestrosOtros = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuVendedores = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuRuteros = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuTrasportistas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuTiposMovimientosAlm = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuRecursosHumanos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEmpleados = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripSeparator()
        Me.AutomatedMenuItem5 = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.AutomatedMenuItem4 = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.AutomatedMenuItem3 = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuCentrosTrabajo = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.AutomatedMenuItem2 = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuAlmacen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEntradaAlmacen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuPedProveedor = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuAlbcompra = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuDevolucionesCompra = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator05 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuRecibirPedidos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuConformacion = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSalidaAlmacen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuPresupuestos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuPedidosDeCliente = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuAlbaranesVenta = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator07 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuServirPedidos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuFacturacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFactVenta = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuFacturasVinculadas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator06 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuGeneraFacturas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuProduccion = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuOrdenesDeProduccion = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuPartesProduccion = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuOtrosMovimientos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuTraspasosAlmacen = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuMovimientosAlmacen = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuRegularizacionesAlmacén = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuLocalizadorLoteSerie = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuTPV = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuTickets = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuReservas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuVales = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator09 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuTjDtos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuContabilizarTickets = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuTesoreria = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCarteraCobros = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEntregasCuenta = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuRecibosCobro = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuGestionCobros = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuRemesas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuDevolucionRecibosCobro = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuPrevisionCobros = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator48 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuContabilizarCobros = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuCarteraPagos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRecibosPago = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuGestionPagos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuEmisionPagares = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuEmisionTransferencias = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuPrevisionPagos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuContabilizarPagos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuTesoreriaOtros = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCompensacion = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuPrevisionTesoreria = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator08 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuCierreCaja = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuMovCaja = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuContabilidad = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInmuebles = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuLibrosRegistro = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAsientosContables = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuFactEmi = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuFactRecb = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuExtracto = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuContFiscal = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuLiquidacionIVA = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator58 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuModelo303 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMod303Actual = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuMod303_Jun21 = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuMod340 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMod347 = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuMod349 = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuMod390 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuPeriodoMedioPagoProv = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuUtilConta = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuResumenFacturas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSII = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuConciliaciónBancaria = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInmovilizadoConta = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInmovilizado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator51 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuNaturalezasInmovilizado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuGruposInmovilizado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuTablasAmortizacion = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformes = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformesArticulos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuArticulosporFamilia = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuArticulosporSubfamilia = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuArticulosPorMarca = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuPreciosyTarifas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuPreciosPorFamilia = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuPreciosPorFamiliaEscalonado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuPreciosPorFamiliaConVariantes = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuPreciosPorFamiliasConEscalonadoYVariante = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator41 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuTarifasPorFamilia = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuTarifasPorFamiliaEscalonado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuTarifasPorFamiliaConEscalonadoYVariante = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuExistencias = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformeExistencias = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeExistenciasLote = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeExistenciasPorVariante = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeExistenciasPorVarianteYLote = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeExistenciasPorUbicacionYLote = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeExistenciasUdMedida = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator55 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeExistenciasAFecha = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeExistenciasAFecha_lote = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeExistenciasAFecha_Variante = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeExistenciasAFecha_Variante_Lote = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeExistenciasAFecha_Ubicacion_Lote = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator56 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuExistenciasACaducar = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuExtractoArticulo = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuExtractoArtículoConLote = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuExtractoArtículoConVariante = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadosABC = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuABCVentaArticulos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuABCVentaRotura = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuABCCompraArticulos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuABCCompraRoturas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuEstadisticas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuComparativaComprasVentasPorArticulo = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuListadoFamilias = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoSubFamilias = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoAlmacenes = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformesClientesyProveedores = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformesClientes = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuListadoClientesGeneral = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoClientesPorZona = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoClientesPorSector = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoClientePorRuta = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoClientePorAgente = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator42 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuListadoContactosCliente = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator43 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuABCClientesDetallado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformesProveedores = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuListadoProveedoresGeneral = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoProveedoresContactos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoProveedoresPorSector = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoProveedoresPorZona = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuABCComprasProveedor = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformesAcreedores = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuListadoAcreedoresGeneral = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeAcreedoresContactos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoDeAcreedoresPorSector = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoDeAcreedoresPorZona = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuListadoFormasdePago = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoPeriodosFacturacion = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoSectoresActividad = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeZonas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoRutas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformesCRM = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformeOportunidadesComerciales = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformesVentas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformesTickets = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformeTicketsDetallado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeIvaTicketsDiario = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeIvaTicktesMensual = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeTicketsResumenPorArticulo = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeTicketsBeneficioPorArticulo = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformesAlbVenta = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformeGeneral = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeGeneralPorCliente = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeGeneralPendientes = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeGeneralPendientesPorCliente = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeDetallePorArticulo = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeDetallePorArticulo_Vendedor = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeDetallePorArticulo_Ean_Peso = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeDetalleBeneficioPorArticulo = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeResumanPorArticulo = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeResumenPorArticuloVariante = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeBeneficioPorArticulo = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeAlbaranesVendedor = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeResumenVentaxAñoMesCliyArt = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeResumenVentaxAñoMesCliyArtVari = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInforme_ResumenVentasAnual_Albaran_Clientes = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInforme_ResumenVentasAnual_Albaran_Vendedor = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeBeneficioAv_VendFamArt = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInforme_ComparativaVentas_Albaran_Vendedor = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInforme_ComparativaVentas_Albaran_VendedorYCliente = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInforme_ComparativaVentas_Albaran_VendedorYZona = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInforme_ComparativaVentas_Albaran_MarcaComercial = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformesFactVenta = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFacturasVenta = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeFacturasVentaValoradas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeFacturasVentaPorClientes = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeFacturasVentaPendientesDeCobro = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeFactEmiIntrastatDetallado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeFactEmiIntrastatResumido = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSecuenciaFacturas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformePedidosVenta = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformePedidosVentaValorados = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnInformeuPedidosVentaCliente = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformePreparaPedVUbicación = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeServicioPedVenta = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeArtículosPendientesServir = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeArtículosPendientesServir_Cliente_Variante = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeArtículosPendientesServir_Variante = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformePresupuestos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformePresupuestosValorados = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformePresupuestosxClientes = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformesCompras = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformesAlbaranes = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformesAlbaranesDecompra = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeListadoGeneralValorado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator44 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeDetalleComprasPorArtículo = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator45 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeDetalleComprasConRotura = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeResumenComprasPorArtículos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuServirPedidoSegunCompras = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuServirPedidoSegunCompras_Variante = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformesNecesidadCompra = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCompraMinimo_Almacen = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuCompraMinimo_ProvAlmacen = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuCompraMaximo_Almacen = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuCompraMaximo_ProvAlmacen = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuCompraEstimacion_Almacen = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuCompraEstimacion_ProvAlmacen = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuPedidosDeCompra = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuListadoPedidosCompra = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoPedCompraProveedor = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoArtPendRecibir = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuListadoResumenArtPedProveedor = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformesContabilidad = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformePlanGeneralContable = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformesDiarios = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformeExtractoSimple = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeExtractoCompleto = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator66 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeDiarioPosicional = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeDiarioPosicionalPorFecha = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeDiarioPosicionalPorAsiento = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeDiarioPosicionalPorCentroDeCoste = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeDiarioPosicionalPorAsientoDescuadrado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeDiarioMovimientosContables = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuAsientoResumen = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformesBalances = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformeBalanceSumasYSaldos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuBalanceSumaSaldosConApertura = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeBalanceSumasYSaldosConRoturaDeNivel = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeBalanceSumasYSaldosComprobacion = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator57 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeBalanceGuia = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeInmovilizado = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformeGruposDeInmovilizado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeNaturalezasDeInmovilizado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeTablasDeAmortización = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator54 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeListadoDeInmovilizado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeListadoDeInmovilizadoAgrupado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator53 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformesFactEmi = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformeFactEmiNormal = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeFactEmiFecha = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeFactEmiPais = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeFactEmiCliente = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeFactEmiIVA = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator59 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeFactEmiTotalIVA = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeFactEmiNumCliente = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator61 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeFactEmiTotalizado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformesFactRecb = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuInformeFactRecbNormal = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeFactRecbApaisado = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator64 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeFactRecbFecha = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeFactRecbProveedor = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeFactRecbIVA = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator65 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeFactRecbCCoste = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuInformeFactRecibidasTot = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuInformeResumenFactRecPorFecha = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuTesoreriaInformes = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuListadosRecibosCobros = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRecibosCobrosPorFechaVto = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuRecibosCobroPorCliente = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator49 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuPrevisiónDeCobroPorMeses = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuRecibosPagos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRecibosPagosPorBanco = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuRecibosPagosPorFecha = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuRecibosPagosPorProveedor = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator50 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuPrevisiónPagosPorMes = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.EntregasACuentaToolStripMenuItem = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuHerramientas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuControlAcceso = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuDefineGrupos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuDefineUsuarios = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuValoresImpresion = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSeries = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuPlantillas = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuQuerys = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuPreferencias = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuEdicionMasiva = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuStockToDate = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuEdicionTarifasArticulos = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.ImportarArtículosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuExportar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuExportFactVenta = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAdministrador = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuConfig = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuAuditTrail = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuBackup = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MnuWindows = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMaximize = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRestore = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuCascade = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuVerticalMosaic = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHorizontalMosaic = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuArrangeIcons = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuCloseWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCloseAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpContent = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpIndex = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuHelpSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAbout = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.FavouritesContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuRunFavorite = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSortFavorites = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSortFirst = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSortUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSortDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSortLast = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSortAlphabetic = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuViewFavorites = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuViewList = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuViewIcons = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuEditFovorito = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRemoveFavorite = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImgFavoritos = New System.Windows.Forms.ImageList(Me.components)
        Me.ImgFavoritosSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.NaviBarContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MnuRun = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuAddToFavorites = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuExpandAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuCollapseAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.TsError = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TsUsuario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TsEmpresa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TsServerName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblFechaTrabajo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TxtFechaTrabajo = New FENLEREN.Windows.Components.NumericTextBoxMenuItem()
        Me.TsFecha = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DockPanel = New Pribeza.WinForms.TabWindows()
        Me.DateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.NavigationBar = New Guifreaks.NavigationBar.NaviBar(Me.components)
        Me.BandFavoritos = New Guifreaks.NavigationBar.NaviBand(Me.components)
        Me.LstFavoritos = New FENLEREN.Windows.BaseControls.Favoritos()
        Me.BandMaestos = New Guifreaks.NavigationBar.NaviBand(Me.components)
        Me.TreeMaestros = New FENLEREN.Windows.BaseControls.TreeMenu()
        Me.BandAlmacen = New Guifreaks.NavigationBar.NaviBand(Me.components)
        Me.TreeAlmacen = New FENLEREN.Windows.BaseControls.TreeMenu()
        Me.BandTPV = New Guifreaks.NavigationBar.NaviBand(Me.components)
        Me.TreeTPV = New FENLEREN.Windows.BaseControls.TreeMenu()
        Me.BandTesoreria = New Guifreaks.NavigationBar.NaviBand(Me.components)
        Me.TreeTesoreria = New FENLEREN.Windows.BaseControls.TreeMenu()
        Me.BandContabilidad = New Guifreaks.NavigationBar.NaviBand(Me.components)
        Me.TreeContabilidad = New FENLEREN.Windows.BaseControls.TreeMenu()
        Me.BandInformes = New Guifreaks.NavigationBar.NaviBand(Me.components)
        Me.TreeInformes = New FENLEREN.Windows.BaseControls.TreeMenu()
        Me.MnuSeparator62 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuSeparator63 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuDesconectarUsuarios = New FENLEREN.Windows.Components.AutomatedMenuItem()
        Me.MainMenu.SuspendLayout()
        Me.FavouritesContextMenu.SuspendLayout()
        Me.NaviBarContextMenu.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.NavigationBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationBar.SuspendLayout()
        Me.BandFavoritos.ClientArea.SuspendLayout()
        Me.BandFavoritos.SuspendLayout()
        Me.BandMaestos.ClientArea.SuspendLayout()
        Me.BandMaestos.SuspendLayout()
        Me.BandAlmacen.ClientArea.SuspendLayout()
        Me.BandAlmacen.SuspendLayout()
        Me.BandTPV.ClientArea.SuspendLayout()
        Me.BandTPV.SuspendLayout()
        Me.BandTesoreria.ClientArea.SuspendLayout()
        Me.BandTesoreria.SuspendLayout()
        Me.BandContabilidad.ClientArea.SuspendLayout()
        Me.BandContabilidad.SuspendLayout()
        Me.BandInformes.ClientArea.SuspendLayout()
        Me.BandInformes.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuArchivo, Me.MnuMaestros, Me.MnuAlmacen, Me.MnuTPV, Me.MnuTesoreria, Me.MnuContabilidad, Me.MnuInformes, Me.MnuHerramientas, Me.MnuWindows, Me.MnuHelp})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(914, 24)
        Me.MainMenu.TabIndex = 1
        Me.MainMenu.Text = "MenuStrip1"
        '
        'MnuArchivo
        '
        Me.MnuArchivo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuChangePassword, Me.MnuSeparator01, Me.MnuSelectUsuario, Me.MnuSelectEmpresa, Me.MnuSeparator03, Me.MnuSalir})
        Me.MnuArchivo.Name = "MnuArchivo"
        Me.MnuArchivo.Size = New System.Drawing.Size(60, 20)
        Me.MnuArchivo.Text = "Archivo"
        '
        'MnuChangePassword
        '
        Me.MnuChangePassword.Form = GetType(FENLEREN.Windows.Herramientas.DlgChangePassword)
        Me.MnuChangePassword.IsDialog = True
        Me.MnuChangePassword.Name = "MnuChangePassword"
        Me.MnuChangePassword.Report = Nothing
        Me.MnuChangePassword.Size = New System.Drawing.Size(183, 22)
        Me.MnuChangePassword.Text = "Cambiar Contraseña"
        '
        'MnuSeparator01
        '
        Me.MnuSeparator01.Name = "MnuSeparator01"
        Me.MnuSeparator01.Size = New System.Drawing.Size(180, 6)
        '
        'MnuSelectUsuario
        '
        Me.MnuSelectUsuario.Name = "MnuSelectUsuario"
        Me.MnuSelectUsuario.Size = New System.Drawing.Size(183, 22)
        Me.MnuSelectUsuario.Text = "Cambiar de Usuario"
        '
        'MnuSelectEmpresa
        '
        Me.MnuSelectEmpresa.Name = "MnuSelectEmpresa"
        Me.MnuSelectEmpresa.Size = New System.Drawing.Size(183, 22)
        Me.MnuSelectEmpresa.Text = "Cambiar de Empresa"
        '
        'MnuSeparator03
        '
        Me.MnuSeparator03.Name = "MnuSeparator03"
        Me.MnuSeparator03.Size = New System.Drawing.Size(180, 6)
        '
        'MnuSalir
        '
        Me.MnuSalir.Name = "MnuSalir"
        Me.MnuSalir.Size = New System.Drawing.Size(183, 22)
        Me.MnuSalir.Text = "Salir"
        '
        'MnuMaestros
        '
        Me.MnuMaestros.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMaestrosClientes, Me.MnuMaestrosCRM, Me.MnuMaestrosArticulos, Me.MnuMaestrosProduccion, Me.MnuMaestrosTesoreria, Me.MnuMaestrosContabilidad, Me.MnuMaestrosOtros, Me.MnuRecursosHumanos})
        Me.MnuMaestros.Name = "MnuMaestros"
        Me.MnuMaestros.Size = New System.Drawing.Size(67, 20)
        Me.MnuMaestros.Text = "Maestros"
        '
        'MnuMaestrosClientes
        '
        Me.MnuMaestrosClientes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuClientes, Me.MnuProveedores, Me.MnuAcreedores, Me.MnuSeparator02, Me.MnuSectores, Me.MnuSubSectores, Me.MnuZonas, Me.MnuSeparator28, Me.MnuPoblaciones, Me.MnuPaises, Me.MnuSeparator29, Me.MnuPeriodos, Me.MnuGruposFact, Me.MnuGruposCompras, Me.MnuSeparator30, Me.MnuCentrosAdminstrativos})
        Me.MnuMaestrosClientes.Name = "MnuMaestrosClientes"
        Me.MnuMaestrosClientes.Size = New System.Drawing.Size(193, 22)
        Me.MnuMaestrosClientes.Text = "Clientes y Proveedores"
        '
        'MnuClientes
        '
        Me.MnuClientes.Form = GetType(FENLEREN.Windows.Maestros.Clientes.FrmClientes)
        Me.MnuClientes.Name = "MnuClientes"
        Me.MnuClientes.Report = ""
        Me.MnuClientes.Size = New System.Drawing.Size(206, 22)
        Me.MnuClientes.Text = "Ficha de Clientes"
        '
        'MnuProveedores
        '
        Me.MnuProveedores.Form = GetType(FENLEREN.Windows.Maestros.Clientes.FrmProveedores)
        Me.MnuProveedores.Name = "MnuProveedores"
        Me.MnuProveedores.Report = Nothing
        Me.MnuProveedores.Size = New System.Drawing.Size(206, 22)
        Me.MnuProveedores.Text = "Ficha de Proveedores"
        '
        'MnuAcreedores
        '
        Me.MnuAcreedores.Form = GetType(FENLEREN.Windows.Maestros.Clientes.FrmAcreedores)
        Me.MnuAcreedores.Name = "MnuAcreedores"
        Me.MnuAcreedores.Report = Nothing
        Me.MnuAcreedores.Size = New System.Drawing.Size(206, 22)
        Me.MnuAcreedores.Text = "Ficha de Acreedores"
        '
        'MnuSeparator02
        '
        Me.MnuSeparator02.Name = "MnuSeparator02"
        Me.MnuSeparator02.Size = New System.Drawing.Size(203, 6)
        '
        'MnuSectores
        '
        Me.MnuSectores.Form = GetType(FENLEREN.Windows.Maestros.Clientes.FrmSectores)
        Me.MnuSectores.Name = "MnuSectores"
        Me.MnuSectores.Report = Nothing
        Me.MnuSectores.Size = New System.Drawing.Size(206, 22)
        Me.MnuSectores.Text = "Sectores de Actividad"
        '
        'MnuSubSectores
        '
        Me.MnuSubSectores.Form = GetType(FENLEREN.Windows.Maestros.Clientes.FrmSubSectores)
        Me.MnuSubSectores.Name = "MnuSubSectores"
        Me.MnuSubSectores.Report = Nothing
        Me.MnuSubSectores.Size = New System.Drawing.Size(206, 22)
        Me.MnuSubSectores.Text = "Subsectores de Actividad"
        '
        'MnuZonas
        '
        Me.MnuZonas.Form = GetType(FENLEREN.Windows.Maestros.Clientes.FrmZonas)
        Me.MnuZonas.Name = "MnuZonas"
        Me.MnuZonas.Report = Nothing
        Me.MnuZonas.Size = New System.Drawing.Size(206, 22)
        Me.MnuZonas.Text = "Zonas de Venta"
        '
        'MnuSeparator28
        '
        Me.MnuSeparator28.Name = "MnuSeparator28"
        Me.MnuSeparator28.Size = New System.Drawing.Size(203, 6)
        '
        'MnuPoblaciones
        '
        Me.MnuPoblaciones.Form = GetType(FENLEREN.Windows.Maestros.Clientes.FrmPoblaciones)
        Me.MnuPoblaciones.Name = "MnuPoblaciones"
        Me.MnuPoblaciones.Report = Nothing
        Me.MnuPoblaciones.Size = New System.Drawing.Size(206, 22)
        Me.MnuPoblaciones.Text = "Poblaciones"
        '
        'MnuPaises
        '
        Me.MnuPaises.Form = GetType(FENLEREN.Windows.Maestros.Clientes.FrmPaises)
        Me.MnuPaises.Name = "MnuPaises"
        Me.MnuPaises.Report = Nothing
        Me.MnuPaises.Size = New System.Drawing.Size(206, 22)
        Me.MnuPaises.Text = "Paises"
        '
        'MnuSeparator29
        '
        Me.MnuSeparator29.Name = "MnuSeparator29"
        Me.MnuSeparator29.Size = New System.Drawing.Size(203, 6)
        '
        'MnuPeriodos
        '
        Me.MnuPeriodos.Form = GetType(FENLEREN.Windows.Maestros.Clientes.FrmPeriodos)
        Me.MnuPeriodos.Name = "MnuPeriodos"
        Me.MnuPeriodos.Report = Nothing
        Me.MnuPeriodos.Size = New System.Drawing.Size(206, 22)
        Me.MnuPeriodos.Text = "Periodos de Facturación"
        '
        'MnuGruposFact
        '
        Me.MnuGruposFact.Form = GetType(FENLEREN.Windows.Maestros.Clientes.FrmGruposFact)
        Me.MnuGruposFact.Name = "MnuGruposFact"
        Me.MnuGruposFact.Report = Nothing
        Me.MnuGruposFact.Size = New System.Drawing.Size(206, 22)
        Me.MnuGruposFact.Text = "Grupos Facturación"
        '
        'MnuGruposCompras
        '
        Me.MnuGruposCompras.Form = GetType(FENLEREN.Windows.Maestros.Clientes.FrmGruposCompra)
        Me.MnuGruposCompras.Name = "MnuGruposCompras"
        Me.MnuGruposCompras.Report = Nothing
        Me.MnuGruposCompras.Size = New System.Drawing.Size(206, 22)
        Me.MnuGruposCompras.Text = "Grupos de Compras"
        '
        'MnuSeparator30
        '
        Me.MnuSeparator30.Name = "MnuSeparator30"
        Me.MnuSeparator30.Size = New System.Drawing.Size(203, 6)
        '
        'MnuCentrosAdminstrativos
        '
        Me.MnuCentrosAdminstrativos.Form = GetType(FENLEREN.Windows.Maestros.Clientes.FrmCentrosAdministrativos)
        Me.MnuCentrosAdminstrativos.Name = "MnuCentrosAdminstrativos"
        Me.MnuCentrosAdminstrativos.Report = Nothing
        Me.MnuCentrosAdminstrativos.Size = New System.Drawing.Size(206, 22)
        Me.MnuCentrosAdminstrativos.Text = "Centros Administrativos"
        '
        'MnuMaestrosCRM
        '
        Me.MnuMaestrosCRM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuClientesCrm, Me.ToolStripMenuItem8, Me.MnuCategoriasCRM, Me.MnuContactosCRM, Me.MnuResultadosCRM, Me.ToolStripMenuItem11, Me.MnuOportunidadesCRM, Me.MnuTareasCrm, Me.ToolStripMenuItem10, Me.MnuEstadoCRM, Me.MnuCanalEntradaCRM, Me.MnuUndNegocioCRM, Me.MnuMotivoSalidaCRM, Me.MnuTipoActividadCrm})
        Me.MnuMaestrosCRM.Name = "MnuMaestrosCRM"
        Me.MnuMaestrosCRM.Size = New System.Drawing.Size(193, 22)
        Me.MnuMaestrosCRM.Text = "CRM"
        '
        'MnuClientesCrm
        '
        Me.MnuClientesCrm.Form = GetType(FENLEREN.Windows.Maestros.CRM.FrmClientesPot)
        Me.MnuClientesCrm.Name = "MnuClientesCrm"
        Me.MnuClientesCrm.Report = Nothing
        Me.MnuClientesCrm.Size = New System.Drawing.Size(238, 22)
        Me.MnuClientesCrm.Text = "Clientes Potenciales"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(235, 6)
        '
        'MnuCategoriasCRM
        '
        Me.MnuCategoriasCRM.Form = GetType(FENLEREN.Windows.Maestros.CRM.FrmCategorias)
        Me.MnuCategoriasCRM.Name = "MnuCategoriasCRM"
        Me.MnuCategoriasCRM.Report = Nothing
        Me.MnuCategoriasCRM.Size = New System.Drawing.Size(238, 22)
        Me.MnuCategoriasCRM.Text = "Categorías de oferta comercial"
        '
        'MnuContactosCRM
        '
        Me.MnuContactosCRM.Form = GetType(FENLEREN.Windows.Maestros.CRM.FrmContactos)
        Me.MnuContactosCRM.Name = "MnuContactosCRM"
        Me.MnuContactosCRM.Report = Nothing
        Me.MnuContactosCRM.Size = New System.Drawing.Size(238, 22)
        Me.MnuContactosCRM.Text = "Medios de contacto"
        '
        'MnuResultadosCRM
        '
        Me.MnuResultadosCRM.Form = GetType(FENLEREN.Windows.Maestros.CRM.FrmResultados)
        Me.MnuResultadosCRM.Name = "MnuResultadosCRM"
        Me.MnuResultadosCRM.Report = Nothing
        Me.MnuResultadosCRM.Size = New System.Drawing.Size(238, 22)
        Me.MnuResultadosCRM.Text = "Tipos de Resultado comercial"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(235, 6)
        '
        'MnuOportunidadesCRM
        '
        Me.MnuOportunidadesCRM.Form = GetType(FENLEREN.Windows.Maestros.CRM.FrmOportunidades)
        Me.MnuOportunidadesCRM.Name = "MnuOportunidadesCRM"
        Me.MnuOportunidadesCRM.Report = Nothing
        Me.MnuOportunidadesCRM.Size = New System.Drawing.Size(238, 22)
        Me.MnuOportunidadesCRM.Text = "Oportunidades comerciales"
        '
        'MnuTareasCrm
        '
        Me.MnuTareasCrm.Form = GetType(FENLEREN.Windows.Maestros.CRM.FrmTareas)
        Me.MnuTareasCrm.Name = "MnuTareasCrm"
        Me.MnuTareasCrm.Report = Nothing
        Me.MnuTareasCrm.Size = New System.Drawing.Size(238, 22)
        Me.MnuTareasCrm.Text = "Consulta de Tareas comerciales"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(235, 6)
        '
        'MnuEstadoCRM
        '
        Me.MnuEstadoCRM.Form = GetType(FENLEREN.Windows.Maestros.CRM.FrmEstado)
        Me.MnuEstadoCRM.Name = "MnuEstadoCRM"
        Me.MnuEstadoCRM.Report = Nothing
        Me.MnuEstadoCRM.Size = New System.Drawing.Size(238, 22)
        Me.MnuEstadoCRM.Text = "Estados de Oportunidades"
        '
        'MnuCanalEntradaCRM
        '
        Me.MnuCanalEntradaCRM.Form = GetType(FENLEREN.Windows.Maestros.CRM.FrmCanalEntradavb)
        Me.MnuCanalEntradaCRM.Name = "MnuCanalEntradaCRM"
        Me.MnuCanalEntradaCRM.Report = Nothing
        Me.MnuCanalEntradaCRM.Size = New System.Drawing.Size(238, 22)
        Me.MnuCanalEntradaCRM.Text = "Canales de entrada"
        '
        'MnuUndNegocioCRM
        '
        Me.MnuUndNegocioCRM.Form = GetType(FENLEREN.Windows.Maestros.CRM.FrmUnidadNegocio)
        Me.MnuUndNegocioCRM.Name = "MnuUndNegocioCRM"
        Me.MnuUndNegocioCRM.Report = Nothing
        Me.MnuUndNegocioCRM.Size = New System.Drawing.Size(238, 22)
        Me.MnuUndNegocioCRM.Text = "Unidades de negocio"
        '
        'MnuMotivoSalidaCRM
        '
        Me.MnuMotivoSalidaCRM.Form = GetType(FENLEREN.Windows.Maestros.CRM.FrmMotivoCierre)
        Me.MnuMotivoSalidaCRM.Name = "MnuMotivoSalidaCRM"
        Me.MnuMotivoSalidaCRM.Report = Nothing
        Me.MnuMotivoSalidaCRM.Size = New System.Drawing.Size(238, 22)
        Me.MnuMotivoSalidaCRM.Text = "Motivos de cierre"
        '
        'MnuTipoActividadCrm
        '
        Me.MnuTipoActividadCrm.Form = GetType(FENLEREN.Windows.Maestros.CRM.FrmTipoActividad)
        Me.MnuTipoActividadCrm.Name = "MnuTipoActividadCrm"
        Me.MnuTipoActividadCrm.Report = Nothing
        Me.MnuTipoActividadCrm.Size = New System.Drawing.Size(238, 22)
        Me.MnuTipoActividadCrm.Text = "Tipos de Actividades"
        '
        'MnuMaestrosArticulos
        '
        Me.MnuMaestrosArticulos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuArticulos, Me.MnuImagenesArticulos, Me.MnuSeparator04, Me.MnuFamilias, Me.MnuSubFamilias, Me.MnuMarcas, Me.MnuModelosArt, Me.MnuTiposArticulo, Me.MnuAranceles, Me.MnuAtributos, Me.MnuLineasNegocio, Me.MnuSeparator19, Me.MnuAlmacenes, Me.MnuTarifas, Me.MnuUdMedida, Me.MnuImpuestosEspeciales})
        Me.MnuMaestrosArticulos.Name = "MnuMaestrosArticulos"
        Me.MnuMaestrosArticulos.Size = New System.Drawing.Size(193, 22)
        Me.MnuMaestrosArticulos.Text = "Artículos"
        '
        'MnuArticulos
        '
        Me.MnuArticulos.Form = GetType(FENLEREN.Windows.Maestros.Articulos.FrmArticulos)
        Me.MnuArticulos.Name = "MnuArticulos"
        Me.MnuArticulos.Report = Nothing
        Me.MnuArticulos.Size = New System.Drawing.Size(219, 22)
        Me.MnuArticulos.Text = "Ficha de Artículos"
        '
        'MnuImagenesArticulos
        '
        Me.MnuImagenesArticulos.Form = GetType(FENLEREN.Windows.Maestros.Articulos.FrmPictureViewer)
        Me.MnuImagenesArticulos.Name = "MnuImagenesArticulos"
        Me.MnuImagenesArticulos.Report = Nothing
        Me.MnuImagenesArticulos.Size = New System.Drawing.Size(219, 22)
        Me.MnuImagenesArticulos.Text = "Editar imágenes de Artículo"
        '
        'MnuSeparator04
        '
        Me.MnuSeparator04.Name = "MnuSeparator04"
        Me.MnuSeparator04.Size = New System.Drawing.Size(216, 6)
        '
        'MnuFamilias
        '
        Me.MnuFamilias.Form = GetType(FENLEREN.Windows.Maestros.Articulos.FrmFamilias)
        Me.MnuFamilias.Name = "MnuFamilias"
        Me.MnuFamilias.Report = Nothing
        Me.MnuFamilias.Size = New System.Drawing.Size(219, 22)
        Me.MnuFamilias.Text = "Ficha de Familias"
        '
        'MnuSubFamilias
        '
        Me.MnuSubFamilias.Form = GetType(FENLEREN.Windows.Maestros.Articulos.FrmSubFamilias)
        Me.MnuSubFamilias.Name = "MnuSubFamilias"
        Me.MnuSubFamilias.Report = Nothing
        Me.MnuSubFamilias.Size = New System.Drawing.Size(219, 22)
        Me.MnuSubFamilias.Text = "Ficha de Sub-Familias"
        '
        'MnuMarcas
        '
        Me.MnuMarcas.Form = GetType(FENLEREN.Windows.Maestros.Articulos.FrmMarcas)
        Me.MnuMarcas.Name = "MnuMarcas"
        Me.MnuMarcas.Report = Nothing
        Me.MnuMarcas.Size = New System.Drawing.Size(219, 22)
        Me.MnuMarcas.Text = "Marcas Comerciales"
        '
        'MnuModelosArt
        '
        Me.MnuModelosArt.Form = GetType(FENLEREN.Windows.Maestros.Articulos.FrmModelos)
        Me.MnuModelosArt.Name = "MnuModelosArt"
        Me.MnuModelosArt.Report = Nothing
        Me.MnuModelosArt.Size = New System.Drawing.Size(219, 22)
        Me.MnuModelosArt.Text = "Modelos"
        '
        'MnuTiposArticulo
        '
        Me.MnuTiposArticulo.Form = GetType(FENLEREN.Windows.Maestros.Articulos.FrmTiposArticulo)
        Me.MnuTiposArticulo.Name = "MnuTiposArticulo"
        Me.MnuTiposArticulo.Report = Nothing
        Me.MnuTiposArticulo.Size = New System.Drawing.Size(219, 22)
        Me.MnuTiposArticulo.Text = "Tipos de Artículo"
        '
        'MnuAranceles
        '
        Me.MnuAranceles.Form = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAranceles)
        Me.MnuAranceles.Name = "MnuAranceles"
        Me.MnuAranceles.Report = Nothing
        Me.MnuAranceles.Size = New System.Drawing.Size(219, 22)
        Me.MnuAranceles.Text = "Códigos Arancelarios"
        '
        'MnuAtributos
        '
        Me.MnuAtributos.Form = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAtributos)
        Me.MnuAtributos.Name = "MnuAtributos"
        Me.MnuAtributos.Report = Nothing
        Me.MnuAtributos.Size = New System.Drawing.Size(219, 22)
        Me.MnuAtributos.Text = "Atributos de artículos"
        '
        'MnuLineasNegocio
        '
        Me.MnuLineasNegocio.Form = GetType(FENLEREN.Windows.Maestros.Articulos.FrmLineasNegocio)
        Me.MnuLineasNegocio.Name = "MnuLineasNegocio"
        Me.MnuLineasNegocio.Report = Nothing
        Me.MnuLineasNegocio.Size = New System.Drawing.Size(219, 22)
        Me.MnuLineasNegocio.Text = "Lineas de Negocio"
        '
        'MnuSeparator19
        '
        Me.MnuSeparator19.Name = "MnuSeparator19"
        Me.MnuSeparator19.Size = New System.Drawing.Size(216, 6)
        '
        'MnuAlmacenes
        '
        Me.MnuAlmacenes.Form = GetType(FENLEREN.Windows.Maestros.Articulos.FrmAlmacenes)
        Me.MnuAlmacenes.Name = "MnuAlmacenes"
        Me.MnuAlmacenes.Report = Nothing
        Me.MnuAlmacenes.Size = New System.Drawing.Size(219, 22)
        Me.MnuAlmacenes.Text = "Ficha de Almacenes"
        '
        'MnuTarifas
        '
        Me.MnuTarifas.Form = GetType(FENLEREN.Windows.Maestros.Articulos.FrmTarifas)
        Me.MnuTarifas.Name = "MnuTarifas"
        Me.MnuTarifas.Report = Nothing
        Me.MnuTarifas.Size = New System.Drawing.Size(219, 22)
        Me.MnuTarifas.Text = "Ficha de Tarifas"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
