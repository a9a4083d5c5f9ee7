Partial Class FrmInicio
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart3()

        '
        'MnuInformesClientesyProveedores
        '
        Me.MnuInformesClientesyProveedores.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformesClientes, Me.MnuInformesProveedores, Me.MnuInformesAcreedores, Me.MnuSeparator11, Me.MnuListadoFormasdePago, Me.MnuListadoPeriodosFacturacion, Me.MnuListadoSectoresActividad, Me.MnuInformeZonas, Me.MnuListadoRutas})
        Me.MnuInformesClientesyProveedores.Name = "MnuInformesClientesyProveedores"
        Me.MnuInformesClientesyProveedores.Size = New System.Drawing.Size(193, 22)
        Me.MnuInformesClientesyProveedores.Text = "Clientes y Proveedores"
        '
        'MnuInformesClientes
        '
        Me.MnuInformesClientes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuListadoClientesGeneral, Me.MnuListadoClientesPorZona, Me.MnuListadoClientesPorSector, Me.MnuListadoClientePorRuta, Me.MnuListadoClientePorAgente, Me.MnuSeparator42, Me.MnuListadoContactosCliente, Me.MnuSeparator43, Me.MnuABCClientesDetallado})
        Me.MnuInformesClientes.Name = "MnuInformesClientes"
        Me.MnuInformesClientes.Size = New System.Drawing.Size(258, 22)
        Me.MnuInformesClientes.Text = "Clientes"
        '
        'MnuListadoClientesGeneral
        '
        Me.MnuListadoClientesGeneral.Form = Nothing
        Me.MnuListadoClientesGeneral.Name = "MnuListadoClientesGeneral"
        Me.MnuListadoClientesGeneral.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoClientesGeneral"
        Me.MnuListadoClientesGeneral.Size = New System.Drawing.Size(235, 22)
        Me.MnuListadoClientesGeneral.Text = "Listado de datos Generales"
        '
        'MnuListadoClientesPorZona
        '
        Me.MnuListadoClientesPorZona.Form = Nothing
        Me.MnuListadoClientesPorZona.Name = "MnuListadoClientesPorZona"
        Me.MnuListadoClientesPorZona.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoClientesPorZona"
        Me.MnuListadoClientesPorZona.Size = New System.Drawing.Size(235, 22)
        Me.MnuListadoClientesPorZona.Text = "Listado de Clientes por Zona"
        '
        'MnuListadoClientesPorSector
        '
        Me.MnuListadoClientesPorSector.Form = Nothing
        Me.MnuListadoClientesPorSector.Name = "MnuListadoClientesPorSector"
        Me.MnuListadoClientesPorSector.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoClientesPorSector"
        Me.MnuListadoClientesPorSector.Size = New System.Drawing.Size(235, 22)
        Me.MnuListadoClientesPorSector.Text = "Listado de Clientes por Sector"
        '
        'MnuListadoClientePorRuta
        '
        Me.MnuListadoClientePorRuta.Form = Nothing
        Me.MnuListadoClientePorRuta.Name = "MnuListadoClientePorRuta"
        Me.MnuListadoClientePorRuta.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoClientesPorRuta"
        Me.MnuListadoClientePorRuta.Size = New System.Drawing.Size(235, 22)
        Me.MnuListadoClientePorRuta.Text = "Listado de Clientes por Ruta"
        '
        'MnuListadoClientePorAgente
        '
        Me.MnuListadoClientePorAgente.Form = Nothing
        Me.MnuListadoClientePorAgente.Name = "MnuListadoClientePorAgente"
        Me.MnuListadoClientePorAgente.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoClientesPorAgente"
        Me.MnuListadoClientePorAgente.Size = New System.Drawing.Size(235, 22)
        Me.MnuListadoClientePorAgente.Text = "Listado de Clientes por Agente"
        '
        'MnuSeparator42
        '
        Me.MnuSeparator42.Name = "MnuSeparator42"
        Me.MnuSeparator42.Size = New System.Drawing.Size(232, 6)
        '
        'MnuListadoContactosCliente
        '
        Me.MnuListadoContactosCliente.Form = Nothing
        Me.MnuListadoContactosCliente.Name = "MnuListadoContactosCliente"
        Me.MnuListadoContactosCliente.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoClientesContactos"
        Me.MnuListadoContactosCliente.Size = New System.Drawing.Size(235, 22)
        Me.MnuListadoContactosCliente.Text = "Listado de Contactos"
        '
        'MnuSeparator43
        '
        Me.MnuSeparator43.Name = "MnuSeparator43"
        Me.MnuSeparator43.Size = New System.Drawing.Size(232, 6)
        '
        'MnuABCClientesDetallado
        '
        Me.MnuABCClientesDetallado.Form = Nothing
        Me.MnuABCClientesDetallado.Name = "MnuABCClientesDetallado"
        Me.MnuABCClientesDetallado.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoABCClientesDetalla" & "do"
        Me.MnuABCClientesDetallado.Size = New System.Drawing.Size(235, 22)
        Me.MnuABCClientesDetallado.Text = "ABC de ventas por cliente"
        '
        'MnuInformesProveedores
        '
        Me.MnuInformesProveedores.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuListadoProveedoresGeneral, Me.MnuListadoProveedoresContactos, Me.MnuListadoProveedoresPorSector, Me.MnuListadoProveedoresPorZona, Me.ToolStripMenuItem14, Me.MnuABCComprasProveedor})
        Me.MnuInformesProveedores.Name = "MnuInformesProveedores"
        Me.MnuInformesProveedores.Size = New System.Drawing.Size(258, 22)
        Me.MnuInformesProveedores.Text = "Proveedores"
        '
        'MnuListadoProveedoresGeneral
        '
        Me.MnuListadoProveedoresGeneral.Form = Nothing
        Me.MnuListadoProveedoresGeneral.Name = "MnuListadoProveedoresGeneral"
        Me.MnuListadoProveedoresGeneral.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoProveedoresGeneral"
        Me.MnuListadoProveedoresGeneral.Size = New System.Drawing.Size(253, 22)
        Me.MnuListadoProveedoresGeneral.Text = "Listado de datos generales"
        '
        'MnuListadoProveedoresContactos
        '
        Me.MnuListadoProveedoresContactos.Form = Nothing
        Me.MnuListadoProveedoresContactos.Name = "MnuListadoProveedoresContactos"
        Me.MnuListadoProveedoresContactos.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoProveedoresContacto" & "s"
        Me.MnuListadoProveedoresContactos.Size = New System.Drawing.Size(253, 22)
        Me.MnuListadoProveedoresContactos.Text = "Listado de Contactos"
        '
        'MnuListadoProveedoresPorSector
        '
        Me.MnuListadoProveedoresPorSector.Form = Nothing
        Me.MnuListadoProveedoresPorSector.Name = "MnuListadoProveedoresPorSector"
        Me.MnuListadoProveedoresPorSector.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoProveedoresPorSecto" & "r"
        Me.MnuListadoProveedoresPorSector.Size = New System.Drawing.Size(253, 22)
        Me.MnuListadoProveedoresPorSector.Text = "Listado de Proveedores por Sector"
        '
        'MnuListadoProveedoresPorZona
        '
        Me.MnuListadoProveedoresPorZona.Form = Nothing
        Me.MnuListadoProveedoresPorZona.Name = "MnuListadoProveedoresPorZona"
        Me.MnuListadoProveedoresPorZona.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoProveedoresPorZona"
        Me.MnuListadoProveedoresPorZona.Size = New System.Drawing.Size(253, 22)
        Me.MnuListadoProveedoresPorZona.Text = "Listado de Proveedores por Zona"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(250, 6)
        '
        'MnuABCComprasProveedor
        '
        Me.MnuABCComprasProveedor.Form = Nothing
        Me.MnuABCComprasProveedor.Name = "MnuABCComprasProveedor"
        Me.MnuABCComprasProveedor.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoABCProveedoresDetal" & "lado"
        Me.MnuABCComprasProveedor.Size = New System.Drawing.Size(253, 22)
        Me.MnuABCComprasProveedor.Text = "ABC de compras por proveedor"
        '
        'MnuInformesAcreedores
        '
        Me.MnuInformesAcreedores.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuListadoAcreedoresGeneral, Me.MnuInformeAcreedoresContactos, Me.MnuListadoDeAcreedoresPorSector, Me.MnuListadoDeAcreedoresPorZona})
        Me.MnuInformesAcreedores.Name = "MnuInformesAcreedores"
        Me.MnuInformesAcreedores.Size = New System.Drawing.Size(258, 22)
        Me.MnuInformesAcreedores.Text = "Acreedores"
        '
        'MnuListadoAcreedoresGeneral
        '
        Me.MnuListadoAcreedoresGeneral.Form = Nothing
        Me.MnuListadoAcreedoresGeneral.Name = "MnuListadoAcreedoresGeneral"
        Me.MnuListadoAcreedoresGeneral.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoAcreedoresGeneral"
        Me.MnuListadoAcreedoresGeneral.Size = New System.Drawing.Size(247, 22)
        Me.MnuListadoAcreedoresGeneral.Text = "Listado de datos generales"
        '
        'MnuInformeAcreedoresContactos
        '
        Me.MnuInformeAcreedoresContactos.Form = Nothing
        Me.MnuInformeAcreedoresContactos.Name = "MnuInformeAcreedoresContactos"
        Me.MnuInformeAcreedoresContactos.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoAcreedoresContactos"
        Me.MnuInformeAcreedoresContactos.Size = New System.Drawing.Size(247, 22)
        Me.MnuInformeAcreedoresContactos.Text = "Listado de Contactos"
        '
        'MnuListadoDeAcreedoresPorSector
        '
        Me.MnuListadoDeAcreedoresPorSector.Form = Nothing
        Me.MnuListadoDeAcreedoresPorSector.Name = "MnuListadoDeAcreedoresPorSector"
        Me.MnuListadoDeAcreedoresPorSector.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoAcreedoresPorSector"
        Me.MnuListadoDeAcreedoresPorSector.Size = New System.Drawing.Size(247, 22)
        Me.MnuListadoDeAcreedoresPorSector.Text = "Listado de Acreedores por Sector"
        '
        'MnuListadoDeAcreedoresPorZona
        '
        Me.MnuListadoDeAcreedoresPorZona.Form = Nothing
        Me.MnuListadoDeAcreedoresPorZona.Name = "MnuListadoDeAcreedoresPorZona"
        Me.MnuListadoDeAcreedoresPorZona.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoAcreedoresPorZona"
        Me.MnuListadoDeAcreedoresPorZona.Size = New System.Drawing.Size(247, 22)
        Me.MnuListadoDeAcreedoresPorZona.Text = "Listado de Acreedores por Zona"
        '
        'MnuSeparator11
        '
        Me.MnuSeparator11.Name = "MnuSeparator11"
        Me.MnuSeparator11.Size = New System.Drawing.Size(255, 6)
        '
        'MnuListadoFormasdePago
        '
        Me.MnuListadoFormasdePago.Form = Nothing
        Me.MnuListadoFormasdePago.Name = "MnuListadoFormasdePago"
        Me.MnuListadoFormasdePago.Report = "FENLEREN.Windows.Maestros.Tesoreria.ReportFunctions.Reports:ListadoFormasPago"
        Me.MnuListadoFormasdePago.Size = New System.Drawing.Size(258, 22)
        Me.MnuListadoFormasdePago.Text = "Listado de Formas de Pago"
        '
        'MnuListadoPeriodosFacturacion
        '
        Me.MnuListadoPeriodosFacturacion.Form = Nothing
        Me.MnuListadoPeriodosFacturacion.Name = "MnuListadoPeriodosFacturacion"
        Me.MnuListadoPeriodosFacturacion.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoPeriodosFacturacio" & "n"
        Me.MnuListadoPeriodosFacturacion.Size = New System.Drawing.Size(258, 22)
        Me.MnuListadoPeriodosFacturacion.Text = "Listado de Periodos de Facturación"
        '
        'MnuListadoSectoresActividad
        '
        Me.MnuListadoSectoresActividad.Form = Nothing
        Me.MnuListadoSectoresActividad.Name = "MnuListadoSectoresActividad"
        Me.MnuListadoSectoresActividad.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoSectoresActividad"
        Me.MnuListadoSectoresActividad.Size = New System.Drawing.Size(258, 22)
        Me.MnuListadoSectoresActividad.Text = "Listado de Sectores de Actividad"
        '
        'MnuInformeZonas
        '
        Me.MnuInformeZonas.Form = Nothing
        Me.MnuInformeZonas.Name = "MnuInformeZonas"
        Me.MnuInformeZonas.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoZonas"
        Me.MnuInformeZonas.Size = New System.Drawing.Size(258, 22)
        Me.MnuInformeZonas.Text = "Listado de Zonas"
        '
        'MnuListadoRutas
        '
        Me.MnuListadoRutas.Form = Nothing
        Me.MnuListadoRutas.Name = "MnuListadoRutas"
        Me.MnuListadoRutas.Report = "FENLEREN.Windows.Maestros.Clientes.ReportFunctions.Reports:ListadoRutas"
        Me.MnuListadoRutas.Size = New System.Drawing.Size(258, 22)
        Me.MnuListadoRutas.Text = "Listado de Rutas"
        '
        'MnuInformesCRM
        '
        Me.MnuInformesCRM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformeOportunidadesComerciales})
        Me.MnuInformesCRM.Name = "MnuInformesCRM"
        Me.MnuInformesCRM.Size = New System.Drawing.Size(193, 22)
        Me.MnuInformesCRM.Text = "CRM"
        '
        'MnuInformeOportunidadesComerciales
        '
        Me.MnuInformeOportunidadesComerciales.Form = Nothing
        Me.MnuInformeOportunidadesComerciales.Name = "MnuInformeOportunidadesComerciales"
        Me.MnuInformeOportunidadesComerciales.Report = "FENLEREN.Windows.Movimientos.CRM.ReportFunctions.Reports:ListadoDeOportunidades"
        Me.MnuInformeOportunidadesComerciales.Size = New System.Drawing.Size(278, 22)
        Me.MnuInformeOportunidadesComerciales.Text = "Listado de Oportunidades Comerciales"
        '
        'MnuInformesVentas
        '
        Me.MnuInformesVentas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformesTickets, Me.MnuInformesAlbVenta, Me.MnuInformesFactVenta, Me.MnuInformePedidosVenta, Me.MnuInformePresupuestos})
        Me.MnuInformesVentas.Name = "MnuInformesVentas"
        Me.MnuInformesVentas.Size = New System.Drawing.Size(193, 22)
        Me.MnuInformesVentas.Text = "Ventas"
        '
        'MnuInformesTickets
        '
        Me.MnuInformesTickets.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformeTicketsDetallado, Me.MnuSeparator12, Me.MnuInformeIvaTicketsDiario, Me.MnuInformeIvaTicktesMensual, Me.MnuSeparator13, Me.MnuInformeTicketsResumenPorArticulo, Me.MnuInformeTicketsBeneficioPorArticulo})
        Me.MnuInformesTickets.Name = "MnuInformesTickets"
        Me.MnuInformesTickets.Size = New System.Drawing.Size(174, 22)
        Me.MnuInformesTickets.Text = "Tickets"
        '
        'MnuInformeTicketsDetallado
        '
        Me.MnuInformeTicketsDetallado.Form = Nothing
        Me.MnuInformeTicketsDetallado.Name = "MnuInformeTicketsDetallado"
        Me.MnuInformeTicketsDetallado.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:TicketsDetallado"
        Me.MnuInformeTicketsDetallado.Size = New System.Drawing.Size(292, 22)
        Me.MnuInformeTicketsDetallado.Text = "Listado de Tickets Detallado"
        '
        'MnuSeparator12
        '
        Me.MnuSeparator12.Name = "MnuSeparator12"
        Me.MnuSeparator12.Size = New System.Drawing.Size(289, 6)
        '
        'MnuInformeIvaTicketsDiario
        '
        Me.MnuInformeIvaTicketsDiario.Form = Nothing
        Me.MnuInformeIvaTicketsDiario.Name = "MnuInformeIvaTicketsDiario"
        Me.MnuInformeIvaTicketsDiario.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:IVATicketsDiario"
        Me.MnuInformeIvaTicketsDiario.Size = New System.Drawing.Size(292, 22)
        Me.MnuInformeIvaTicketsDiario.Text = "Resumen de IVA Diario"
        '
        'MnuInformeIvaTicktesMensual
        '
        Me.MnuInformeIvaTicktesMensual.Form = Nothing
        Me.MnuInformeIvaTicktesMensual.Name = "MnuInformeIvaTicktesMensual"
        Me.MnuInformeIvaTicktesMensual.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:IVATicketsMensual"
        Me.MnuInformeIvaTicktesMensual.Size = New System.Drawing.Size(292, 22)
        Me.MnuInformeIvaTicktesMensual.Text = "Resumen de IVA Mensual"
        '
        'MnuSeparator13
        '
        Me.MnuSeparator13.Name = "MnuSeparator13"
        Me.MnuSeparator13.Size = New System.Drawing.Size(289, 6)
        '
        'MnuInformeTicketsResumenPorArticulo
        '
        Me.MnuInformeTicketsResumenPorArticulo.Form = Nothing
        Me.MnuInformeTicketsResumenPorArticulo.Name = "MnuInformeTicketsResumenPorArticulo"
        Me.MnuInformeTicketsResumenPorArticulo.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:TicketsResumenPorArticulo" & ""
        Me.MnuInformeTicketsResumenPorArticulo.Size = New System.Drawing.Size(292, 22)
        Me.MnuInformeTicketsResumenPorArticulo.Text = "Resumen de Ventas por Artículo y Familia"
        '
        'MnuInformeTicketsBeneficioPorArticulo
        '
        Me.MnuInformeTicketsBeneficioPorArticulo.Form = Nothing
        Me.MnuInformeTicketsBeneficioPorArticulo.Name = "MnuInformeTicketsBeneficioPorArticulo"
        Me.MnuInformeTicketsBeneficioPorArticulo.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:TicketsBeneficioPorArticulo" & ""
        Me.MnuInformeTicketsBeneficioPorArticulo.Size = New System.Drawing.Size(292, 22)
        Me.MnuInformeTicketsBeneficioPorArticulo.Text = "Beneficio de Ventas por Artículo y Familia"
        '
        'MnuInformesAlbVenta
        '
        Me.MnuInformesAlbVenta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformeGeneral, Me.MnuInformeGeneralPorCliente, Me.ToolStripSeparator2, Me.MnuInformeGeneralPendientes, Me.MnuInformeGeneralPendientesPorCliente, Me.MnuSeparator35, Me.MnuInformeDetallePorArticulo, Me.MnuInformeDetallePorArticulo_Vendedor, Me.MnuInformeDetallePorArticulo_Ean_Peso, Me.MnuInformeDetalleBeneficioPorArticulo, Me.MnuSeparator36, Me.MnuInformeResumanPorArticulo, Me.MnuInformeResumenPorArticuloVariante, Me.MnuInformeBeneficioPorArticulo, Me.MnuInformeAlbaranesVendedor, Me.MnuInformeResumenVentaxAñoMesCliyArt, Me.MnuInformeResumenVentaxAñoMesCliyArtVari, Me.ToolStripMenuItem18, Me.MnuInforme_ResumenVentasAnual_Albaran_Clientes, Me.MnuInforme_ResumenVentasAnual_Albaran_Vendedor, Me.ToolStripMenuItem4, Me.MnuInformeBeneficioAv_VendFamArt, Me.ToolStripMenuItem17, Me.MnuInforme_ComparativaVentas_Albaran_Vendedor, Me.MnuInforme_ComparativaVentas_Albaran_VendedorYCliente, Me.MnuInforme_ComparativaVentas_Albaran_VendedorYZona, Me.MnuInforme_ComparativaVentas_Albaran_MarcaComercial})
        Me.MnuInformesAlbVenta.Name = "MnuInformesAlbVenta"
        Me.MnuInformesAlbVenta.Size = New System.Drawing.Size(174, 22)
        Me.MnuInformesAlbVenta.Text = "Albaranes de Venta"
        '
        'MnuInformeGeneral
        '
        Me.MnuInformeGeneral.Form = Nothing
        Me.MnuInformeGeneral.Name = "MnuInformeGeneral"
        Me.MnuInformeGeneral.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoAlbaranesVentaGene" & "ral"
        Me.MnuInformeGeneral.Size = New System.Drawing.Size(388, 22)
        Me.MnuInformeGeneral.Text = "Listado General"
        '
        'MnuInformeGeneralPorCliente
        '
        Me.MnuInformeGeneralPorCliente.Form = Nothing
        Me.MnuInformeGeneralPorCliente.Name = "MnuInformeGeneralPorCliente"
        Me.MnuInformeGeneralPorCliente.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoAlbaranesVentaPorC" & "liente"
        Me.MnuInformeGeneralPorCliente.Size = New System.Drawing.Size(388, 22)
        Me.MnuInformeGeneralPorCliente.Text = "Listado General Por Cliente"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(385, 6)
        '
        'MnuInformeGeneralPendientes
        '
        Me.MnuInformeGeneralPendientes.Form = Nothing
        Me.MnuInformeGeneralPendientes.Name = "MnuInformeGeneralPendientes"
        Me.MnuInformeGeneralPendientes.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoAlbaranesVentaPend" & "ientes"
        Me.MnuInformeGeneralPendientes.Size = New System.Drawing.Size(388, 22)
        Me.MnuInformeGeneralPendientes.Text = "Listado General Albaranes Pendientes"
        '
        'MnuInformeGeneralPendientesPorCliente
        '
        Me.MnuInformeGeneralPendientesPorCliente.Form = Nothing
        Me.MnuInformeGeneralPendientesPorCliente.Name = "MnuInformeGeneralPendientesPorCliente"
        Me.MnuInformeGeneralPendientesPorCliente.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoAlbaranesVentaPendi" & "entesPorCliente"
        Me.MnuInformeGeneralPendientesPorCliente.Size = New System.Drawing.Size(388, 22)
        Me.MnuInformeGeneralPendientesPorCliente.Text = "Listado General Albaranes Pendientes por Cliente"
        '
        'MnuSeparator35
        '
        Me.MnuSeparator35.Name = "MnuSeparator35"
        Me.MnuSeparator35.Size = New System.Drawing.Size(385, 6)
        '
        'MnuInformeDetallePorArticulo
        '
        Me.MnuInformeDetallePorArticulo.Form = Nothing
        Me.MnuInformeDetallePorArticulo.Name = "MnuInformeDetallePorArticulo"
        Me.MnuInformeDetallePorArticulo.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoAlbaranesVentaDeta" & "llado"
        Me.MnuInformeDetallePorArticulo.Size = New System.Drawing.Size(388, 22)
        Me.MnuInformeDetallePorArticulo.Text = "Detalle Lineas Albaran"
        '
        'MnuInformeDetallePorArticulo_Vendedor
        '
        Me.MnuInformeDetallePorArticulo_Vendedor.Form = Nothing
        Me.MnuInformeDetallePorArticulo_Vendedor.Name = "MnuInformeDetallePorArticulo_Vendedor"
        Me.MnuInformeDetallePorArticulo_Vendedor.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoAlbaranesVentaDeta" & "lladoVendedor"
        Me.MnuInformeDetallePorArticulo_Vendedor.Size = New System.Drawing.Size(388, 22)
        Me.MnuInformeDetallePorArticulo_Vendedor.Text = "Detalle Lineas Albaran Por Vendedor"
        '
        'MnuInformeDetallePorArticulo_Ean_Peso
        '
        Me.MnuInformeDetallePorArticulo_Ean_Peso.Form = Nothing
        Me.MnuInformeDetallePorArticulo_Ean_Peso.Name = "MnuInformeDetallePorArticulo_Ean_Peso"
        Me.MnuInformeDetallePorArticulo_Ean_Peso.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoAlbaranesVentaDeta" & "llado_ean_peso"
        Me.MnuInformeDetallePorArticulo_Ean_Peso.Size = New System.Drawing.Size(388, 22)
        Me.MnuInformeDetallePorArticulo_Ean_Peso.Text = "Detalle Lineas Albaran con Ean13 y peso"
        '
        'MnuInformeDetalleBeneficioPorArticulo
        '
        Me.MnuInformeDetalleBeneficioPorArticulo.Form = Nothing
        Me.MnuInformeDetalleBeneficioPorArticulo.Name = "MnuInformeDetalleBeneficioPorArticulo"
        Me.MnuInformeDetalleBeneficioPorArticulo.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoAlbaranesVentaDeta" & "lladoBenef"
        Me.MnuInformeDetalleBeneficioPorArticulo.Size = New System.Drawing.Size(388, 22)
        Me.MnuInformeDetalleBeneficioPorArticulo.Text = "Detalle Lineas Albaranes Con Coste/Beneficio"
        '
        'MnuSeparator36
        '
        Me.MnuSeparator36.Name = "MnuSeparator36"
        Me.MnuSeparator36.Size = New System.Drawing.Size(385, 6)
        '
        'MnuInformeResumanPorArticulo
        '
        Me.MnuInformeResumanPorArticulo.Form = Nothing
        Me.MnuInformeResumanPorArticulo.Name = "MnuInformeResumanPorArticulo"
        Me.MnuInformeResumanPorArticulo.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoAlbaranesVentaResu" & "menPorArticulo"
        Me.MnuInformeResumanPorArticulo.Size = New System.Drawing.Size(388, 22)
        Me.MnuInformeResumanPorArticulo.Text = "Resumen Venta por Artículo"
        '
        'MnuInformeResumenPorArticuloVariante
        '
        Me.MnuInformeResumenPorArticuloVariante.Form = Nothing
        Me.MnuInformeResumenPorArticuloVariante.Name = "MnuInformeResumenPorArticuloVariante"
        Me.MnuInformeResumenPorArticuloVariante.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoAlbaranesVentaResu" & "menPorArticuloVariante"
        Me.MnuInformeResumenPorArticuloVariante.Size = New System.Drawing.Size(388, 22)
        Me.MnuInformeResumenPorArticuloVariante.Text = "Resumen Venta por Artículo Con Variante"
        '
        'MnuInformeBeneficioPorArticulo
        '
        Me.MnuInformeBeneficioPorArticulo.Form = Nothing
        Me.MnuInformeBeneficioPorArticulo.Name = "MnuInformeBeneficioPorArticulo"
        Me.MnuInformeBeneficioPorArticulo.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoAlbaranesVentaResu" & "menBenefPorArticulo"
        Me.MnuInformeBeneficioPorArticulo.Size = New System.Drawing.Size(388, 22)
        Me.MnuInformeBeneficioPorArticulo.Text = "Resumen Venta por Artículo con Coste/Beneficio"
        '
        'MnuInformeAlbaranesVendedor
        '
        Me.MnuInformeAlbaranesVendedor.Form = Nothing
        Me.MnuInformeAlbaranesVendedor.Name = "MnuInformeAlbaranesVendedor"
        Me.MnuInformeAlbaranesVendedor.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ResumenAlbaranes_Vended" & "or"
        Me.MnuInformeAlbaranesVendedor.Size = New System.Drawing.Size(388, 22)
        Me.MnuInformeAlbaranesVendedor.Text = "Resumen Venta por Vendedor"
        '
        'MnuInformeResumenVentaxAñoMesCliyArt
        '
        Me.MnuInformeResumenVentaxAñoMesCliyArt.Form = Nothing
        Me.MnuInformeResumenVentaxAñoMesCliyArt.Name = "MnuInformeResumenVentaxAñoMesCliyArt"
        Me.MnuInformeResumenVentaxAñoMesCliyArt.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoResumenVentasxAnoMe" & "sClienteArt"
        Me.MnuInformeResumenVentaxAñoMesCliyArt.Size = New System.Drawing.Size(388, 22)
        Me.MnuInformeResumenVentaxAñoMesCliyArt.Text = "Resumen Venta por Año,Mes, Cliente y Artículo"
        '
        'MnuInformeResumenVentaxAñoMesCliyArtVari
        '
        Me.MnuInformeResumenVentaxAñoMesCliyArtVari.Form = Nothing
        Me.MnuInformeResumenVentaxAñoMesCliyArtVari.Name = "MnuInformeResumenVentaxAñoMesCliyArtVari"
        Me.MnuInformeResumenVentaxAñoMesCliyArtVari.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoResumenVentasxAnoMe" & "sClienteArtConVariante"
        Me.MnuInformeResumenVentaxAñoMesCliyArtVari.Size = New System.Drawing.Size(388, 22)
        Me.MnuInformeResumenVentaxAñoMesCliyArtVari.Text = "Resumen Venta por Año,Mes,Cliente y Artículo con Variante"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(385, 6)
        '
        'MnuInforme_ResumenVentasAnual_Albaran_Clientes
        '
        Me.MnuInforme_ResumenVentasAnual_Albaran_Clientes.Form = Nothing
        Me.MnuInforme_ResumenVentasAnual_Albaran_Clientes.Name = "MnuInforme_ResumenVentasAnual_Albaran_Clientes"
        Me.MnuInforme_ResumenVentasAnual_Albaran_Clientes.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:Albaranes_ResumenAnual_Cli" & "ente"
        Me.MnuInforme_ResumenVentasAnual_Albaran_Clientes.Size = New System.Drawing.Size(388, 22)
        Me.MnuInforme_ResumenVentasAnual_Albaran_Clientes.Text = "Resumen de venta anual por clientes"
        '
        'MnuInforme_ResumenVentasAnual_Albaran_Vendedor
        '
        Me.MnuInforme_ResumenVentasAnual_Albaran_Vendedor.Form = Nothing
        Me.MnuInforme_ResumenVentasAnual_Albaran_Vendedor.Name = "MnuInforme_ResumenVentasAnual_Albaran_Vendedor"
        Me.MnuInforme_ResumenVentasAnual_Albaran_Vendedor.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:Albaranes_ResumenAnual_Ven" & "dedor"
        Me.MnuInforme_ResumenVentasAnual_Albaran_Vendedor.Size = New System.Drawing.Size(388, 22)
        Me.MnuInforme_ResumenVentasAnual_Albaran_Vendedor.Text = "Resumen de venta anual por vendedor"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(385, 6)
        '
        'MnuInformeBeneficioAv_VendFamArt
        '
        Me.MnuInformeBeneficioAv_VendFamArt.Form = Nothing
        Me.MnuInformeBeneficioAv_VendFamArt.Name = "MnuInformeBeneficioAv_VendFamArt"
        Me.MnuInformeBeneficioAv_VendFamArt.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:Beneficio_Vendedor_Familia" & "_Articulo"
        Me.MnuInformeBeneficioAv_VendFamArt.Size = New System.Drawing.Size(388, 22)
        Me.MnuInformeBeneficioAv_VendFamArt.Text = "Beneficio de venta por Vendedor, Familia y Artículo"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(385, 6)
        '
        'MnuInforme_ComparativaVentas_Albaran_Vendedor
        '
        Me.MnuInforme_ComparativaVentas_Albaran_Vendedor.Form = Nothing
        Me.MnuInforme_ComparativaVentas_Albaran_Vendedor.Name = "MnuInforme_ComparativaVentas_Albaran_Vendedor"
        Me.MnuInforme_ComparativaVentas_Albaran_Vendedor.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:Albaranes_ComparativaAnual" & "_Vendedor"
        Me.MnuInforme_ComparativaVentas_Albaran_Vendedor.Size = New System.Drawing.Size(388, 22)
        Me.MnuInforme_ComparativaVentas_Albaran_Vendedor.Text = "Comparativa anual de ventas por Vendedor"
        '
        'MnuInforme_ComparativaVentas_Albaran_VendedorYCliente
        '
        Me.MnuInforme_ComparativaVentas_Albaran_VendedorYCliente.Form = Nothing
        Me.MnuInforme_ComparativaVentas_Albaran_VendedorYCliente.Name = "MnuInforme_ComparativaVentas_Albaran_VendedorYCliente"
        Me.MnuInforme_ComparativaVentas_Albaran_VendedorYCliente.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:Albaranes_ComparativaAnual" & "_VendedorYCliente"
        Me.MnuInforme_ComparativaVentas_Albaran_VendedorYCliente.Size = New System.Drawing.Size(388, 22)
        Me.MnuInforme_ComparativaVentas_Albaran_VendedorYCliente.Text = "Comparativa anual de ventas por Vendedor y Cliente"
        '
        'MnuInforme_ComparativaVentas_Albaran_VendedorYZona
        '
        Me.MnuInforme_ComparativaVentas_Albaran_VendedorYZona.Form = Nothing
        Me.MnuInforme_ComparativaVentas_Albaran_VendedorYZona.Name = "MnuInforme_ComparativaVentas_Albaran_VendedorYZona"
        Me.MnuInforme_ComparativaVentas_Albaran_VendedorYZona.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:Albaranes_ComparativaAnual" & "_VendedorYZona"
        Me.MnuInforme_ComparativaVentas_Albaran_VendedorYZona.Size = New System.Drawing.Size(388, 22)
        Me.MnuInforme_ComparativaVentas_Albaran_VendedorYZona.Text = "Comparativa anual de ventas por Vendedor y Zona"
        '
        'MnuInforme_ComparativaVentas_Albaran_MarcaComercial
        '
        Me.MnuInforme_ComparativaVentas_Albaran_MarcaComercial.Form = Nothing
        Me.MnuInforme_ComparativaVentas_Albaran_MarcaComercial.Name = "MnuInforme_ComparativaVentas_Albaran_MarcaComercial"
        Me.MnuInforme_ComparativaVentas_Albaran_MarcaComercial.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:Albaranes_ComparativaAnual" & "_Marca"
        Me.MnuInforme_ComparativaVentas_Albaran_MarcaComercial.Size = New System.Drawing.Size(388, 22)
        Me.MnuInforme_ComparativaVentas_Albaran_MarcaComercial.Text = "Comparativa anual de ventas por Marca Comercial"
        '
        'MnuInformesFactVenta
        '
        Me.MnuInformesFactVenta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFacturasVenta, Me.MnuInformeFacturasVentaValoradas, Me.MnuInformeFacturasVentaPorClientes, Me.MnuInformeFacturasVentaPendientesDeCobro, Me.ToolStripSeparator1, Me.MnuInformeFactEmiIntrastatDetallado, Me.MnuInformeFactEmiIntrastatResumido, Me.ToolStripMenuItem5, Me.MnuSecuenciaFacturas})
        Me.MnuInformesFactVenta.Name = "MnuInformesFactVenta"
        Me.MnuInformesFactVenta.Size = New System.Drawing.Size(174, 22)
        Me.MnuInformesFactVenta.Text = "Facturas de Venta"
        '
        'MnuFacturasVenta
        '
        Me.MnuFacturasVenta.Form = Nothing
        Me.MnuFacturasVenta.Name = "MnuFacturasVenta"
        Me.MnuFacturasVenta.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoFacturasVenta"
        Me.MnuFacturasVenta.Size = New System.Drawing.Size(261, 22)
        Me.MnuFacturasVenta.Text = "FacturasVenta"
        '
        'MnuInformeFacturasVentaValoradas
        '
        Me.MnuInformeFacturasVentaValoradas.Form = Nothing
        Me.MnuInformeFacturasVentaValoradas.Name = "MnuInformeFacturasVentaValoradas"
        Me.MnuInformeFacturasVentaValoradas.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoFacturasVentaValora" & "das"
        Me.MnuInformeFacturasVentaValoradas.Size = New System.Drawing.Size(261, 22)
        Me.MnuInformeFacturasVentaValoradas.Text = "Facturas Venta Valoradas"
        '
        'MnuInformeFacturasVentaPorClientes
        '
        Me.MnuInformeFacturasVentaPorClientes.Form = Nothing
        Me.MnuInformeFacturasVentaPorClientes.Name = "MnuInformeFacturasVentaPorClientes"
        Me.MnuInformeFacturasVentaPorClientes.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoFacturasVentaxClient" & "e"
        Me.MnuInformeFacturasVentaPorClientes.Size = New System.Drawing.Size(261, 22)
        Me.MnuInformeFacturasVentaPorClientes.Text = "Facturas Venta por Clientes"
        '
        'MnuInformeFacturasVentaPendientesDeCobro
        '
        Me.MnuInformeFacturasVentaPendientesDeCobro.Form = Nothing
        Me.MnuInformeFacturasVentaPendientesDeCobro.Name = "MnuInformeFacturasVentaPendientesDeCobro"
        Me.MnuInformeFacturasVentaPendientesDeCobro.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoFacturasVentaPendien" & "tesCobro"
        Me.MnuInformeFacturasVentaPendientesDeCobro.Size = New System.Drawing.Size(261, 22)
        Me.MnuInformeFacturasVentaPendientesDeCobro.Text = "Facturas Venta pendientes de cobro"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(258, 6)
        '
        'MnuInformeFactEmiIntrastatDetallado
        '
        Me.MnuInformeFactEmiIntrastatDetallado.Form = Nothing
        Me.MnuInformeFactEmiIntrastatDetallado.Name = "MnuInformeFactEmiIntrastatDetallado"
        Me.MnuInformeFactEmiIntrastatDetallado.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoFacturasVentaIntrast" & "atDetallado"
        Me.MnuInformeFactEmiIntrastatDetallado.Size = New System.Drawing.Size(261, 22)
        Me.MnuInformeFactEmiIntrastatDetallado.Text = "Informe Intrastat (por artículo)"
        '
        'MnuInformeFactEmiIntrastatResumido
        '
        Me.MnuInformeFactEmiIntrastatResumido.Form = Nothing
        Me.MnuInformeFactEmiIntrastatResumido.Name = "MnuInformeFactEmiIntrastatResumido"
        Me.MnuInformeFactEmiIntrastatResumido.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoFacturasVentaIntrast" & "atResumido"
        Me.MnuInformeFactEmiIntrastatResumido.Size = New System.Drawing.Size(261, 22)
        Me.MnuInformeFactEmiIntrastatResumido.Text = "Informe Intrastat (por arancel)"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(258, 6)
        '
        'MnuSecuenciaFacturas
        '
        Me.MnuSecuenciaFacturas.Form = Nothing
        Me.MnuSecuenciaFacturas.Name = "MnuSecuenciaFacturas"
        Me.MnuSecuenciaFacturas.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:SecuenciaDeFacturas"
        Me.MnuSecuenciaFacturas.Size = New System.Drawing.Size(261, 22)
        Me.MnuSecuenciaFacturas.Text = "Comprobar secuencia de facturas"
        '
        'MnuInformePedidosVenta
        '
        Me.MnuInformePedidosVenta.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformePedidosVentaValorados, Me.MnInformeuPedidosVentaCliente, Me.ToolStripMenuItem16, Me.MnuInformePreparaPedVUbicación, Me.MnuInformeServicioPedVenta, Me.ToolStripMenuItem15, Me.MnuInformeArtículosPendientesServir, Me.MnuInformeArtículosPendientesServir_Cliente_Variante, Me.MnuInformeArtículosPendientesServir_Variante})
        Me.MnuInformePedidosVenta.Name = "MnuInformePedidosVenta"
        Me.MnuInformePedidosVenta.Size = New System.Drawing.Size(174, 22)
        Me.MnuInformePedidosVenta.Text = "Pedidos de Venta"
        '
        'MnuInformePedidosVentaValorados
        '
        Me.MnuInformePedidosVentaValorados.Form = Nothing
        Me.MnuInformePedidosVentaValorados.Name = "MnuInformePedidosVentaValorados"
        Me.MnuInformePedidosVentaValorados.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoPedidosVenta"
        Me.MnuInformePedidosVentaValorados.Size = New System.Drawing.Size(344, 22)
        Me.MnuInformePedidosVentaValorados.Text = "Pedidos Venta Valorados"
        '
        'MnInformeuPedidosVentaCliente
        '
        Me.MnInformeuPedidosVentaCliente.Form = Nothing
        Me.MnInformeuPedidosVentaCliente.Name = "MnInformeuPedidosVentaCliente"
        Me.MnInformeuPedidosVentaCliente.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoPedidosVentaxClien" & "te"
        Me.MnInformeuPedidosVentaCliente.Size = New System.Drawing.Size(344, 22)
        Me.MnInformeuPedidosVentaCliente.Text = "Pedidos Venta por Cliente"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(341, 6)
        '
        'MnuInformePreparaPedVUbicación
        '
        Me.MnuInformePreparaPedVUbicación.Form = Nothing
        Me.MnuInformePreparaPedVUbicación.Name = "MnuInformePreparaPedVUbicación"
        Me.MnuInformePreparaPedVUbicación.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoPreparaPedxUbicacio" & "n"
        Me.MnuInformePreparaPedVUbicación.Size = New System.Drawing.Size(344, 22)
        Me.MnuInformePreparaPedVUbicación.Text = "Prepara Pedidos Ubicación"
        '
        'MnuInformeServicioPedVenta
        '
        Me.MnuInformeServicioPedVenta.Form = Nothing
        Me.MnuInformeServicioPedVenta.Name = "MnuInformeServicioPedVenta"
        Me.MnuInformeServicioPedVenta.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ServicioDePedidos"
        Me.MnuInformeServicioPedVenta.Size = New System.Drawing.Size(344, 22)
        Me.MnuInformeServicioPedVenta.Text = "Informe de servicio"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(341, 6)
        '
        'MnuInformeArtículosPendientesServir
        '
        Me.MnuInformeArtículosPendientesServir.Form = Nothing
        Me.MnuInformeArtículosPendientesServir.Name = "MnuInformeArtículosPendientesServir"
        Me.MnuInformeArtículosPendientesServir.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoArticulosPendientes" & "_Cliente"
        Me.MnuInformeArtículosPendientesServir.Size = New System.Drawing.Size(344, 22)
        Me.MnuInformeArtículosPendientesServir.Text = "Artículos pendientes de servir por Cliente"
        '
        'MnuInformeArtículosPendientesServir_Cliente_Variante
        '
        Me.MnuInformeArtículosPendientesServir_Cliente_Variante.Form = Nothing
        Me.MnuInformeArtículosPendientesServir_Cliente_Variante.Name = "MnuInformeArtículosPendientesServir_Cliente_Variante"
        Me.MnuInformeArtículosPendientesServir_Cliente_Variante.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoArticulosPendientes" & "_Cliente_Variante"
        Me.MnuInformeArtículosPendientesServir_Cliente_Variante.Size = New System.Drawing.Size(344, 22)
        Me.MnuInformeArtículosPendientesServir_Cliente_Variante.Text = "Artículos pendientes de servir por Cliente y Variante"
        '
        'MnuInformeArtículosPendientesServir_Variante
        '
        Me.MnuInformeArtículosPendientesServir_Variante.Form = Nothing
        Me.MnuInformeArtículosPendientesServir_Variante.Name = "MnuInformeArtículosPendientesServir_Variante"
        Me.MnuInformeArtículosPendientesServir_Variante.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoArticulosPendientes" & "_Variante"
        Me.MnuInformeArtículosPendientesServir_Variante.Size = New System.Drawing.Size(344, 22)
        Me.MnuInformeArtículosPendientesServir_Variante.Text = "Artículos pendientes de servir por Variante"
        '
        'MnuInformePresupuestos
        '
        Me.MnuInformePresupuestos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformePresupuestosValorados, Me.MnuInformePresupuestosxClientes})
        Me.MnuInformePresupuestos.Name = "MnuInformePresupuestos"
        Me.MnuInformePresupuestos.Size = New System.Drawing.Size(174, 22)
        Me.MnuInformePresupuestos.Text = "Presupuestos"
        '
        'MnuInformePresupuestosValorados
        '
        Me.MnuInformePresupuestosValorados.Form = Nothing
        Me.MnuInformePresupuestosValorados.Name = "MnuInformePresupuestosValorados"
        Me.MnuInformePresupuestosValorados.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoPresupuestos"
        Me.MnuInformePresupuestosValorados.Size = New System.Drawing.Size(205, 22)
        Me.MnuInformePresupuestosValorados.Text = "Presupuestos"
        '
        'MnuInformePresupuestosxClientes
        '
        Me.MnuInformePresupuestosxClientes.Form = Nothing
        Me.MnuInformePresupuestosxClientes.Name = "MnuInformePresupuestosxClientes"
        Me.MnuInformePresupuestosxClientes.Report = "FENLEREN.Windows.Movimientos.Ventas.ReportFunctions.Reports:ListadoPresupuestosxClient" & "e"
        Me.MnuInformePresupuestosxClientes.Size = New System.Drawing.Size(205, 22)
        Me.MnuInformePresupuestosxClientes.Text = "Presupuestos por Cliente"
        '
        'MnuInformesCompras
        '
        Me.MnuInformesCompras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformesAlbaranes, Me.MnuInformesNecesidadCompra, Me.MnuPedidosDeCompra})
        Me.MnuInformesCompras.Name = "MnuInformesCompras"
        Me.MnuInformesCompras.Size = New System.Drawing.Size(193, 22)
        Me.MnuInformesCompras.Text = "Compras"
        '
        'MnuInformesAlbaranes
        '
        Me.MnuInformesAlbaranes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformesAlbaranesDecompra, Me.MnuInformeListadoGeneralValorado, Me.MnuSeparator44, Me.MnuInformeDetalleComprasPorArtículo, Me.MnuSeparator45, Me.MnuInformeDetalleComprasConRotura, Me.MnuInformeResumenComprasPorArtículos, Me.ToolStripMenuItem6, Me.MnuServirPedidoSegunCompras, Me.MnuServirPedidoSegunCompras_Variante})
        Me.MnuInformesAlbaranes.Name = "MnuInformesAlbaranes"
        Me.MnuInformesAlbaranes.Size = New System.Drawing.Size(189, 22)
        Me.MnuInformesAlbaranes.Text = "Albaranes de Compra"
        '
        'MnuInformesAlbaranesDecompra
        '
        Me.MnuInformesAlbaranesDecompra.Form = Nothing
        Me.MnuInformesAlbaranesDecompra.Name = "MnuInformesAlbaranesDecompra"
        Me.MnuInformesAlbaranesDecompra.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:ListadoAlbaranesCompraGe" & "neral"
        Me.MnuInformesAlbaranesDecompra.Size = New System.Drawing.Size(364, 22)
        Me.MnuInformesAlbaranesDecompra.Text = "Listado General sin valorar"
        '
        'MnuInformeListadoGeneralValorado
        '
        Me.MnuInformeListadoGeneralValorado.Form = Nothing
        Me.MnuInformeListadoGeneralValorado.Name = "MnuInformeListadoGeneralValorado"
        Me.MnuInformeListadoGeneralValorado.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:ListadoAlbaranesCompraGe" & "neralValorado"
        Me.MnuInformeListadoGeneralValorado.Size = New System.Drawing.Size(364, 22)
        Me.MnuInformeListadoGeneralValorado.Text = "Listado General Valorado"
        '
        'MnuSeparator44
        '
        Me.MnuSeparator44.Name = "MnuSeparator44"
        Me.MnuSeparator44.Size = New System.Drawing.Size(361, 6)
        '
        'MnuInformeDetalleComprasPorArtículo
        '
        Me.MnuInformeDetalleComprasPorArtículo.Form = Nothing
        Me.MnuInformeDetalleComprasPorArtículo.Name = "MnuInformeDetalleComprasPorArtículo"
        Me.MnuInformeDetalleComprasPorArtículo.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:ListadoDetalleCompraxArti" & "culo"
        Me.MnuInformeDetalleComprasPorArtículo.Size = New System.Drawing.Size(364, 22)
        Me.MnuInformeDetalleComprasPorArtículo.Text = "Detalle de compras por artículos"
        '
        'MnuSeparator45
        '
        Me.MnuSeparator45.Name = "MnuSeparator45"
        Me.MnuSeparator45.Size = New System.Drawing.Size(361, 6)
        '
        'MnuInformeDetalleComprasConRotura
        '
        Me.MnuInformeDetalleComprasConRotura.Form = Nothing
        Me.MnuInformeDetalleComprasConRotura.Name = "MnuInformeDetalleComprasConRotura"
        Me.MnuInformeDetalleComprasConRotura.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:ListadoResumenCompraArtic" & "ulosRotura"
        Me.MnuInformeDetalleComprasConRotura.Size = New System.Drawing.Size(364, 22)
        Me.MnuInformeDetalleComprasConRotura.Text = "Resumen de compras agrupado por categoría"
        '
        'MnuInformeResumenComprasPorArtículos
        '
        Me.MnuInformeResumenComprasPorArtículos.Form = Nothing
        Me.MnuInformeResumenComprasPorArtículos.Name = "MnuInformeResumenComprasPorArtículos"
        Me.MnuInformeResumenComprasPorArtículos.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:ListadoResumenCompraxArti" & "culo"
        Me.MnuInformeResumenComprasPorArtículos.Size = New System.Drawing.Size(364, 22)
        Me.MnuInformeResumenComprasPorArtículos.Text = "Resumen de compras agrupado por artículos"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(361, 6)
        '
        'MnuServirPedidoSegunCompras
        '
        Me.MnuServirPedidoSegunCompras.Form = Nothing
        Me.MnuServirPedidoSegunCompras.Name = "MnuServirPedidoSegunCompras"
        Me.MnuServirPedidoSegunCompras.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:ServicioPedidos"
        Me.MnuServirPedidoSegunCompras.Size = New System.Drawing.Size(364, 22)
        Me.MnuServirPedidoSegunCompras.Text = "Servir pedidos de cliente según compras"
        '
        'MnuServirPedidoSegunCompras_Variante
        '
        Me.MnuServirPedidoSegunCompras_Variante.Form = Nothing
        Me.MnuServirPedidoSegunCompras_Variante.Name = "MnuServirPedidoSegunCompras_Variante"
        Me.MnuServirPedidoSegunCompras_Variante.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:ServicioPedidosVariante"
        Me.MnuServirPedidoSegunCompras_Variante.Size = New System.Drawing.Size(364, 22)
        Me.MnuServirPedidoSegunCompras_Variante.Text = "Servir pedidos de cliente según compras (Con variante)"
        '
        'MnuInformesNecesidadCompra
        '
        Me.MnuInformesNecesidadCompra.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuCompraMinimo_Almacen, Me.MnuCompraMinimo_ProvAlmacen, Me.MnuCompraMaximo_Almacen, Me.MnuCompraMaximo_ProvAlmacen, Me.ToolStripMenuItem1, Me.MnuCompraEstimacion_Almacen, Me.MnuCompraEstimacion_ProvAlmacen})
        Me.MnuInformesNecesidadCompra.Name = "MnuInformesNecesidadCompra"
        Me.MnuInformesNecesidadCompra.Size = New System.Drawing.Size(189, 22)
        Me.MnuInformesNecesidadCompra.Text = "Necesidad de compra"
        '
        'MnuCompraMinimo_Almacen
        '
        Me.MnuCompraMinimo_Almacen.Form = Nothing
        Me.MnuCompraMinimo_Almacen.Name = "MnuCompraMinimo_Almacen"
        Me.MnuCompraMinimo_Almacen.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:NecesidadCompra_Minimos"
        Me.MnuCompraMinimo_Almacen.Size = New System.Drawing.Size(359, 22)
        Me.MnuCompraMinimo_Almacen.Text = "Según stock mínimo (Por almacén)"
        '
        'MnuCompraMinimo_ProvAlmacen
        '
        Me.MnuCompraMinimo_ProvAlmacen.Form = Nothing
        Me.MnuCompraMinimo_ProvAlmacen.Name = "MnuCompraMinimo_ProvAlmacen"
        Me.MnuCompraMinimo_ProvAlmacen.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:NecesidadCompra_Minimos_" & "Proveedor"
        Me.MnuCompraMinimo_ProvAlmacen.Size = New System.Drawing.Size(359, 22)
        Me.MnuCompraMinimo_ProvAlmacen.Text = "Según stock mínimo (Por proveedor y almacén)"
        '
        'MnuCompraMaximo_Almacen
        '
        Me.MnuCompraMaximo_Almacen.Form = Nothing
        Me.MnuCompraMaximo_Almacen.Name = "MnuCompraMaximo_Almacen"
        Me.MnuCompraMaximo_Almacen.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:NecesidadCompra_Maximos"
        Me.MnuCompraMaximo_Almacen.Size = New System.Drawing.Size(359, 22)
        Me.MnuCompraMaximo_Almacen.Text = "Según stock máximo (Por almacén)"
        '
        'MnuCompraMaximo_ProvAlmacen
        '
        Me.MnuCompraMaximo_ProvAlmacen.Form = Nothing
        Me.MnuCompraMaximo_ProvAlmacen.Name = "MnuCompraMaximo_ProvAlmacen"
        Me.MnuCompraMaximo_ProvAlmacen.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:NecesidadCompra_Maximos_" & "Proveedor"
        Me.MnuCompraMaximo_ProvAlmacen.Size = New System.Drawing.Size(359, 22)
        Me.MnuCompraMaximo_ProvAlmacen.Text = "Según stock máximo (Por proveedor y almacén)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(356, 6)
        '
        'MnuCompraEstimacion_Almacen
        '
        Me.MnuCompraEstimacion_Almacen.Form = Nothing
        Me.MnuCompraEstimacion_Almacen.Name = "MnuCompraEstimacion_Almacen"
        Me.MnuCompraEstimacion_Almacen.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:NecesidadCompra_Estimaci" & "on"
        Me.MnuCompraEstimacion_Almacen.Size = New System.Drawing.Size(359, 22)
        Me.MnuCompraEstimacion_Almacen.Text = "Según estimación de venta (Por almacén)"
        '
        'MnuCompraEstimacion_ProvAlmacen
        '
        Me.MnuCompraEstimacion_ProvAlmacen.Form = Nothing
        Me.MnuCompraEstimacion_ProvAlmacen.Name = "MnuCompraEstimacion_ProvAlmacen"
        Me.MnuCompraEstimacion_ProvAlmacen.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:NecesidadCompra_Estimacio" & "n_Prov"
        Me.MnuCompraEstimacion_ProvAlmacen.Size = New System.Drawing.Size(359, 22)
        Me.MnuCompraEstimacion_ProvAlmacen.Text = "Según estimación de venta (Por proveedor y almacén)"
        '
        'MnuPedidosDeCompra
        '
        Me.MnuPedidosDeCompra.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuListadoPedidosCompra, Me.MnuListadoPedCompraProveedor, Me.MnuListadoArtPendRecibir, Me.MnuListadoResumenArtPedProveedor})
        Me.MnuPedidosDeCompra.Name = "MnuPedidosDeCompra"
        Me.MnuPedidosDeCompra.Size = New System.Drawing.Size(189, 22)
        Me.MnuPedidosDeCompra.Text = "Pedidos de Compra"
        '
        'MnuListadoPedidosCompra
        '
        Me.MnuListadoPedidosCompra.Form = Nothing
        Me.MnuListadoPedidosCompra.Name = "MnuListadoPedidosCompra"
        Me.MnuListadoPedidosCompra.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:ListadoPedidosCompra"
        Me.MnuListadoPedidosCompra.Size = New System.Drawing.Size(296, 22)
        Me.MnuListadoPedidosCompra.Text = "Pedidos Compra Valorados"
        '
        'MnuListadoPedCompraProveedor
        '
        Me.MnuListadoPedCompraProveedor.Form = Nothing
        Me.MnuListadoPedCompraProveedor.Name = "MnuListadoPedCompraProveedor"
        Me.MnuListadoPedCompraProveedor.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:ListadoPedidosCompraxPro" & "veedor"
        Me.MnuListadoPedCompraProveedor.Size = New System.Drawing.Size(296, 22)
        Me.MnuListadoPedCompraProveedor.Text = "Pedidos Compra por  Proveedor"
        '
        'MnuListadoArtPendRecibir
        '
        Me.MnuListadoArtPendRecibir.Form = Nothing
        Me.MnuListadoArtPendRecibir.Name = "MnuListadoArtPendRecibir"
        Me.MnuListadoArtPendRecibir.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:ListadoArticulosPendient" & "esRecibir"
        Me.MnuListadoArtPendRecibir.Size = New System.Drawing.Size(296, 22)
        Me.MnuListadoArtPendRecibir.Text = "Artículos Pendientes de Recibir"
        '
        'MnuListadoResumenArtPedProveedor
        '
        Me.MnuListadoResumenArtPedProveedor.Form = Nothing
        Me.MnuListadoResumenArtPedProveedor.Name = "MnuListadoResumenArtPedProveedor"
        Me.MnuListadoResumenArtPedProveedor.Report = "FENLEREN.Windows.Movimientos.Compras.ReportFunctions.Reports:ListadoResumenArticulosPe" & "didosxProveedor"
        Me.MnuListadoResumenArtPedProveedor.Size = New System.Drawing.Size(296, 22)
        Me.MnuListadoResumenArtPedProveedor.Text = "Resumen Artículos Pedidos por Proveedor"
        '
        'MnuInformesContabilidad
        '
        Me.MnuInformesContabilidad.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformePlanGeneralContable, Me.MnuSeparator38, Me.MnuInformesDiarios, Me.MnuInformesBalances, Me.MnuInformeInmovilizado, Me.MnuSeparator53, Me.MnuInformesFactEmi, Me.MnuInformesFactRecb})
        Me.MnuInformesContabilidad.Name = "MnuInformesContabilidad"
        Me.MnuInformesContabilidad.Size = New System.Drawing.Size(193, 22)
        Me.MnuInformesContabilidad.Text = "Contabilidad"
        '
        'MnuInformePlanGeneralContable
        '
        Me.MnuInformePlanGeneralContable.Form = Nothing
        Me.MnuInformePlanGeneralContable.Name = "MnuInformePlanGeneralContable"
        Me.MnuInformePlanGeneralContable.Report = "FENLEREN.Windows.Maestros.Contabilidad.ReportFunctions.Reports:ListadoDePlanGeneralCon" & "table"
        Me.MnuInformePlanGeneralContable.Size = New System.Drawing.Size(191, 22)
        Me.MnuInformePlanGeneralContable.Text = "Plan General Contable"
        '
        'MnuSeparator38
        '
        Me.MnuSeparator38.Name = "MnuSeparator38"
        Me.MnuSeparator38.Size = New System.Drawing.Size(188, 6)
        '
        'MnuInformesDiarios
        '
        Me.MnuInformesDiarios.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformeExtractoSimple, Me.MnuInformeExtractoCompleto, Me.MnuSeparator66, Me.MnuInformeDiarioPosicional, Me.MnuInformeDiarioPosicionalPorFecha, Me.MnuInformeDiarioPosicionalPorAsiento, Me.MnuInformeDiarioPosicionalPorCentroDeCoste, Me.MnuInformeDiarioPosicionalPorAsientoDescuadrado, Me.MnuSeparator39, Me.MnuInformeDiarioMovimientosContables, Me.MnuAsientoResumen})
        Me.MnuInformesDiarios.Name = "MnuInformesDiarios"
        Me.MnuInformesDiarios.Size = New System.Drawing.Size(191, 22)
        Me.MnuInformesDiarios.Text = "Diarios Contables"
        '
        'MnuInformeExtractoSimple
        '
        Me.MnuInformeExtractoSimple.Form = Nothing
        Me.MnuInformeExtractoSimple.Name = "MnuInformeExtractoSimple"
        Me.MnuInformeExtractoSimple.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ExtractoSimple"
        Me.MnuInformeExtractoSimple.Size = New System.Drawing.Size(271, 22)
        Me.MnuInformeExtractoSimple.Text = "Extracto Simple"
        '
        'MnuInformeExtractoCompleto
        '
        Me.MnuInformeExtractoCompleto.Form = Nothing
        Me.MnuInformeExtractoCompleto.Name = "MnuInformeExtractoCompleto"
        Me.MnuInformeExtractoCompleto.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ExtractoCompleto"
        Me.MnuInformeExtractoCompleto.Size = New System.Drawing.Size(271, 22)
        Me.MnuInformeExtractoCompleto.Text = "Extracto Completo (Apaisado)"
        '
        'MnuSeparator66
        '
        Me.MnuSeparator66.Name = "MnuSeparator66"
        Me.MnuSeparator66.Size = New System.Drawing.Size(268, 6)
        '
        'MnuInformeDiarioPosicional
        '
        Me.MnuInformeDiarioPosicional.Form = Nothing
        Me.MnuInformeDiarioPosicional.Name = "MnuInformeDiarioPosicional"
        Me.MnuInformeDiarioPosicional.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeDiarioPosi" & "cional"
        Me.MnuInformeDiarioPosicional.Size = New System.Drawing.Size(271, 22)
        Me.MnuInformeDiarioPosicional.Text = "Diario Posicional"
        '
        'MnuInformeDiarioPosicionalPorFecha
        '
        Me.MnuInformeDiarioPosicionalPorFecha.Form = Nothing
        Me.MnuInformeDiarioPosicionalPorFecha.Name = "MnuInformeDiarioPosicionalPorFecha"
        Me.MnuInformeDiarioPosicionalPorFecha.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeDiarioPosici" & "onalFecha"
        Me.MnuInformeDiarioPosicionalPorFecha.Size = New System.Drawing.Size(271, 22)
        Me.MnuInformeDiarioPosicionalPorFecha.Text = "Diario Posicional por Fecha"
        '
        'MnuInformeDiarioPosicionalPorAsiento
        '
        Me.MnuInformeDiarioPosicionalPorAsiento.Form = Nothing
        Me.MnuInformeDiarioPosicionalPorAsiento.Name = "MnuInformeDiarioPosicionalPorAsiento"
        Me.MnuInformeDiarioPosicionalPorAsiento.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeDiarioPosici" & "onalAsiento"
        Me.MnuInformeDiarioPosicionalPorAsiento.Size = New System.Drawing.Size(271, 22)
        Me.MnuInformeDiarioPosicionalPorAsiento.Text = "Diario Posicional por Asiento"
        '
        'MnuInformeDiarioPosicionalPorCentroDeCoste
        '
        Me.MnuInformeDiarioPosicionalPorCentroDeCoste.Form = Nothing
        Me.MnuInformeDiarioPosicionalPorCentroDeCoste.Name = "MnuInformeDiarioPosicionalPorCentroDeCoste"
        Me.MnuInformeDiarioPosicionalPorCentroDeCoste.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeDiarioPosici" & "onalCentroCoste"
        Me.MnuInformeDiarioPosicionalPorCentroDeCoste.Size = New System.Drawing.Size(271, 22)
        Me.MnuInformeDiarioPosicionalPorCentroDeCoste.Text = "Diario Posicional por Centro de Coste"
        '
        'MnuInformeDiarioPosicionalPorAsientoDescuadrado
        '
        Me.MnuInformeDiarioPosicionalPorAsientoDescuadrado.Form = Nothing
        Me.MnuInformeDiarioPosicionalPorAsientoDescuadrado.Name = "MnuInformeDiarioPosicionalPorAsientoDescuadrado"
        Me.MnuInformeDiarioPosicionalPorAsientoDescuadrado.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeDiarioPosici" & "onalDescuadres"
        Me.MnuInformeDiarioPosicionalPorAsientoDescuadrado.Size = New System.Drawing.Size(271, 22)
        Me.MnuInformeDiarioPosicionalPorAsientoDescuadrado.Text = "Diario Posicional (Descuadrados)"
        '
        'MnuSeparator39
        '
        Me.MnuSeparator39.Name = "MnuSeparator39"
        Me.MnuSeparator39.Size = New System.Drawing.Size(268, 6)
        '
        'MnuInformeDiarioMovimientosContables
        '
        Me.MnuInformeDiarioMovimientosContables.Form = Nothing
        Me.MnuInformeDiarioMovimientosContables.Name = "MnuInformeDiarioMovimientosContables"
        Me.MnuInformeDiarioMovimientosContables.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeDiarioMovimi" & "entosContables"
        Me.MnuInformeDiarioMovimientosContables.Size = New System.Drawing.Size(271, 22)
        Me.MnuInformeDiarioMovimientosContables.Text = "Diario Movimientos Contables"
        '
        'MnuAsientoResumen
        '
        Me.MnuAsientoResumen.Form = Nothing
        Me.MnuAsientoResumen.Name = "MnuAsientoResumen"
        Me.MnuAsientoResumen.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoAsientoResume" & "n"
        Me.MnuAsientoResumen.Size = New System.Drawing.Size(271, 22)
        Me.MnuAsientoResumen.Text = "Asiento Resumen"
        '
        'MnuInformesBalances
        '
        Me.MnuInformesBalances.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformeBalanceSumasYSaldos, Me.MnuBalanceSumaSaldosConApertura, Me.MnuInformeBalanceSumasYSaldosConRoturaDeNivel, Me.MnuInformeBalanceSumasYSaldosComprobacion, Me.MnuSeparator57, Me.MnuInformeBalanceGuia})
        Me.MnuInformesBalances.Name = "MnuInformesBalances"
        Me.MnuInformesBalances.Size = New System.Drawing.Size(191, 22)
        Me.MnuInformesBalances.Text = "Balances Contables"
        '
        'MnuInformeBalanceSumasYSaldos
        '
        Me.MnuInformeBalanceSumasYSaldos.Form = Nothing
        Me.MnuInformeBalanceSumasYSaldos.Name = "MnuInformeBalanceSumasYSaldos"
        Me.MnuInformeBalanceSumasYSaldos.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoBalanceSumasS" & "aldos"
        Me.MnuInformeBalanceSumasYSaldos.Size = New System.Drawing.Size(311, 22)
        Me.MnuInformeBalanceSumasYSaldos.Text = "Balance Sumas y Saldos"
        '
        'MnuBalanceSumaSaldosConApertura
        '
        Me.MnuBalanceSumaSaldosConApertura.Form = Nothing
        Me.MnuBalanceSumaSaldosConApertura.Name = "MnuBalanceSumaSaldosConApertura"
        Me.MnuBalanceSumaSaldosConApertura.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoBalanceSumasS" & "aldos_Apertura"
        Me.MnuBalanceSumaSaldosConApertura.Size = New System.Drawing.Size(311, 22)
        Me.MnuBalanceSumaSaldosConApertura.Text = "Balance Sumas y Saldos (Con apertura)"
        '
        'MnuInformeBalanceSumasYSaldosConRoturaDeNivel
        '
        Me.MnuInformeBalanceSumasYSaldosConRoturaDeNivel.Form = Nothing
        Me.MnuInformeBalanceSumasYSaldosConRoturaDeNivel.Name = "MnuInformeBalanceSumasYSaldosConRoturaDeNivel"
        Me.MnuInformeBalanceSumasYSaldosConRoturaDeNivel.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoBalanceSumasS" & "aldosRotura"
        Me.MnuInformeBalanceSumasYSaldosConRoturaDeNivel.Size = New System.Drawing.Size(311, 22)
        Me.MnuInformeBalanceSumasYSaldosConRoturaDeNivel.Text = "Balance Sumas y Saldos (Con rotura de nivel)"
        '
        'MnuInformeBalanceSumasYSaldosComprobacion
        '
        Me.MnuInformeBalanceSumasYSaldosComprobacion.Form = Nothing
        Me.MnuInformeBalanceSumasYSaldosComprobacion.Name = "MnuInformeBalanceSumasYSaldosComprobacion"
        Me.MnuInformeBalanceSumasYSaldosComprobacion.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoBalanceSumasS" & "aldosComprobacion"
        Me.MnuInformeBalanceSumasYSaldosComprobacion.Size = New System.Drawing.Size(311, 22)
        Me.MnuInformeBalanceSumasYSaldosComprobacion.Text = "Balance Sumas y Saldos Comprobación"
        '
        'MnuSeparator57
        '
        Me.MnuSeparator57.Name = "MnuSeparator57"
        Me.MnuSeparator57.Size = New System.Drawing.Size(308, 6)
        '
        'MnuInformeBalanceGuia
        '
        Me.MnuInformeBalanceGuia.Form = Nothing
        Me.MnuInformeBalanceGuia.Name = "MnuInformeBalanceGuia"
        Me.MnuInformeBalanceGuia.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:Balances"
        Me.MnuInformeBalanceGuia.Size = New System.Drawing.Size(311, 22)
        Me.MnuInformeBalanceGuia.Text = "Balance según guía de balances"
        '
        'MnuInformeInmovilizado
        '
        Me.MnuInformeInmovilizado.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformeGruposDeInmovilizado, Me.MnuInformeNaturalezasDeInmovilizado, Me.MnuInformeTablasDeAmortización, Me.MnuSeparator54, Me.MnuInformeListadoDeInmovilizado, Me.MnuInformeListadoDeInmovilizadoAgrupado})
        Me.MnuInformeInmovilizado.Name = "MnuInformeInmovilizado"
        Me.MnuInformeInmovilizado.Size = New System.Drawing.Size(191, 22)
        Me.MnuInformeInmovilizado.Text = "Inmovilizado"
        '
        'MnuInformeGruposDeInmovilizado
        '
        Me.MnuInformeGruposDeInmovilizado.Form = Nothing
        Me.MnuInformeGruposDeInmovilizado.Name = "MnuInformeGruposDeInmovilizado"
        Me.MnuInformeGruposDeInmovilizado.Report = "FENLEREN.Windows.Maestros.Contabilidad.ReportFunctions.Reports:ListadoGruposInmovilizad" & "o"
        Me.MnuInformeGruposDeInmovilizado.Size = New System.Drawing.Size(255, 22)
        Me.MnuInformeGruposDeInmovilizado.Text = "Grupos de Inmovilizado"
        '
        'MnuInformeNaturalezasDeInmovilizado
        '
        Me.MnuInformeNaturalezasDeInmovilizado.Form = Nothing
        Me.MnuInformeNaturalezasDeInmovilizado.Name = "MnuInformeNaturalezasDeInmovilizado"
        Me.MnuInformeNaturalezasDeInmovilizado.Report = "FENLEREN.Windows.Maestros.Contabilidad.ReportFunctions.Reports:ListadoNaturalezasInmovi" & "lizado"
        Me.MnuInformeNaturalezasDeInmovilizado.Size = New System.Drawing.Size(255, 22)
        Me.MnuInformeNaturalezasDeInmovilizado.Text = "Naturalezas de Inmovilizado"
        '
        'MnuInformeTablasDeAmortización
        '
        Me.MnuInformeTablasDeAmortización.Form = Nothing
        Me.MnuInformeTablasDeAmortización.Name = "MnuInformeTablasDeAmortización"
        Me.MnuInformeTablasDeAmortización.Report = "FENLEREN.Windows.Maestros.Contabilidad.ReportFunctions.Reports:ListadoTablasAmortizacio" & "nInmovilizado"
        Me.MnuInformeTablasDeAmortización.Size = New System.Drawing.Size(255, 22)
        Me.MnuInformeTablasDeAmortización.Text = "Tablas de Amortización"
        '
        'MnuSeparator54
        '
        Me.MnuSeparator54.Name = "MnuSeparator54"
        Me.MnuSeparator54.Size = New System.Drawing.Size(252, 6)
        '
        'MnuInformeListadoDeInmovilizado
        '
        Me.MnuInformeListadoDeInmovilizado.Form = Nothing
        Me.MnuInformeListadoDeInmovilizado.Name = "MnuInformeListadoDeInmovilizado"
        Me.MnuInformeListadoDeInmovilizado.Report = "FENLEREN.Windows.Maestros.Contabilidad.ReportFunctions.Reports:ListadoInmovilizado"
        Me.MnuInformeListadoDeInmovilizado.Size = New System.Drawing.Size(255, 22)
        Me.MnuInformeListadoDeInmovilizado.Text = "Listado de Inmovilizado"
        '
        'MnuInformeListadoDeInmovilizadoAgrupado
        '
        Me.MnuInformeListadoDeInmovilizadoAgrupado.Form = Nothing
        Me.MnuInformeListadoDeInmovilizadoAgrupado.Name = "MnuInformeListadoDeInmovilizadoAgrupado"
        Me.MnuInformeListadoDeInmovilizadoAgrupado.Report = "FENLEREN.Windows.Maestros.Contabilidad.ReportFunctions.Reports:ListadoInmovilizadoConRo" & "tura"
        Me.MnuInformeListadoDeInmovilizadoAgrupado.Size = New System.Drawing.Size(255, 22)
        Me.MnuInformeListadoDeInmovilizadoAgrupado.Text = "Listado de Inmovilizado Agrupado"
        '
        'MnuSeparator53
        '
        Me.MnuSeparator53.Name = "MnuSeparator53"

    End Sub

End Class
