Partial Class FrmInicio
    Inherits System.Windows.Forms.Form


    Private Sub InitializeComponentPart4()


        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInicio))
        Me.MnuSeparator53.Size = New System.Drawing.Size(188, 6)
        Me.MnuInformesFactEmi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformeFactEmiNormal, Me.MnuInformeFactEmiFecha, Me.MnuInformeFactEmiPais, Me.MnuInformeFactEmiCliente, Me.MnuInformeFactEmiIVA, Me.MnuSeparator59, Me.MnuInformeFactEmiTotalIVA, Me.MnuInformeFactEmiNumCliente, Me.MnuSeparator61, Me.MnuInformeFactEmiTotalizado})
        Me.MnuInformesFactEmi.Name = "MnuInformesFactEmi"
        Me.MnuInformesFactEmi.Size = New System.Drawing.Size(191, 22)
        Me.MnuInformesFactEmi.Text = "Facturas Emitidas"
        '
        'MnuInformeFactEmiNormal
        '
        Me.MnuInformeFactEmiNormal.Form = Nothing
        Me.MnuInformeFactEmiNormal.Name = "MnuInformeFactEmiNormal"
        Me.MnuInformeFactEmiNormal.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeFacturasE" & _
            "mitidas"
        Me.MnuInformeFactEmiNormal.Size = New System.Drawing.Size(316, 22)
        Me.MnuInformeFactEmiNormal.Text = "Facturas Emitidas"
        '
        'MnuInformeFactEmiFecha
        '
        Me.MnuInformeFactEmiFecha.Form = Nothing
        Me.MnuInformeFactEmiFecha.Name = "MnuInformeFactEmiFecha"
        Me.MnuInformeFactEmiFecha.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeFacturasE" & _
            "mitidasTotFecha"
        Me.MnuInformeFactEmiFecha.Size = New System.Drawing.Size(316, 22)
        Me.MnuInformeFactEmiFecha.Text = "Facturas Emitidas (Totalizadas por Fecha)"
        '
        'MnuInformeFactEmiPais
        '
        Me.MnuInformeFactEmiPais.Form = Nothing
        Me.MnuInformeFactEmiPais.Name = "MnuInformeFactEmiPais"
        Me.MnuInformeFactEmiPais.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeFacturasE" & _
            "mitidasAgrupadoPais"
        Me.MnuInformeFactEmiPais.Size = New System.Drawing.Size(316, 22)
        Me.MnuInformeFactEmiPais.Text = "Facturas Emitidas (Totalizadas por País)"
        '
        'MnuInformeFactEmiCliente
        '
        Me.MnuInformeFactEmiCliente.Form = Nothing
        Me.MnuInformeFactEmiCliente.Name = "MnuInformeFactEmiCliente"
        Me.MnuInformeFactEmiCliente.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeFacturasE" & _
            "mitidasTotCliente"
        Me.MnuInformeFactEmiCliente.Size = New System.Drawing.Size(316, 22)
        Me.MnuInformeFactEmiCliente.Text = "Facturas Emitidas (Totalizadas por Cliente)"
        '
        'MnuInformeFactEmiIVA
        '
        Me.MnuInformeFactEmiIVA.Form = Nothing
        Me.MnuInformeFactEmiIVA.Name = "MnuInformeFactEmiIVA"
        Me.MnuInformeFactEmiIVA.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeFacturasE" & _
            "mitidasTotIVA"
        Me.MnuInformeFactEmiIVA.Size = New System.Drawing.Size(316, 22)
        Me.MnuInformeFactEmiIVA.Text = "Facturas Emitidas (Totalizadas por IVA)"
        '
        'MnuSeparator59
        '
        Me.MnuSeparator59.Name = "MnuSeparator59"
        Me.MnuSeparator59.Size = New System.Drawing.Size(313, 6)
        '
        'MnuInformeFactEmiTotalIVA
        '
        Me.MnuInformeFactEmiTotalIVA.Form = Nothing
        Me.MnuInformeFactEmiTotalIVA.Name = "MnuInformeFactEmiTotalIVA"
        Me.MnuInformeFactEmiTotalIVA.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeFacturasE" & _
            "mitidasConIvaTotal"
        Me.MnuInformeFactEmiTotalIVA.Size = New System.Drawing.Size(316, 22)
        Me.MnuInformeFactEmiTotalIVA.Text = "Facturas Emitidas (Sin detallar por tipo de IVA)"
        '
        'MnuInformeFactEmiNumCliente
        '
        Me.MnuInformeFactEmiNumCliente.Form = Nothing
        Me.MnuInformeFactEmiNumCliente.Name = "MnuInformeFactEmiNumCliente"
        Me.MnuInformeFactEmiNumCliente.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeFacturasE" & _
            "mitidasNCliente"
        Me.MnuInformeFactEmiNumCliente.Size = New System.Drawing.Size(316, 22)
        Me.MnuInformeFactEmiNumCliente.Text = "Facturas Emitidas (Con Número Cliente)"
        '
        'MnuSeparator61
        '
        Me.MnuSeparator61.Name = "MnuSeparator61"
        Me.MnuSeparator61.Size = New System.Drawing.Size(313, 6)
        '
        'MnuInformeFactEmiTotalizado
        '
        Me.MnuInformeFactEmiTotalizado.Form = Nothing
        Me.MnuInformeFactEmiTotalizado.Name = "MnuInformeFactEmiTotalizado"
        Me.MnuInformeFactEmiTotalizado.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeClientesTo" & _
            "tFacturasEmitidas"
        Me.MnuInformeFactEmiTotalizado.Size = New System.Drawing.Size(316, 22)
        Me.MnuInformeFactEmiTotalizado.Text = "Clientes Totalizando  Facturas Emitidas"
        '
        'MnuInformesFactRecb
        '
        Me.MnuInformesFactRecb.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInformeFactRecbNormal, Me.MnuInformeFactRecbApaisado, Me.MnuSeparator64, Me.MnuInformeFactRecbFecha, Me.MnuInformeFactRecbProveedor, Me.MnuInformeFactRecbIVA, Me.MnuSeparator65, Me.MnuInformeFactRecbCCoste, Me.MnuInformeFactRecibidasTot, Me.MnuSeparator40, Me.MnuInformeResumenFactRecPorFecha})
        Me.MnuInformesFactRecb.Name = "MnuInformesFactRecb"
        Me.MnuInformesFactRecb.Size = New System.Drawing.Size(191, 22)
        Me.MnuInformesFactRecb.Text = "Facturas Recibidas"
        '
        'MnuInformeFactRecbNormal
        '
        Me.MnuInformeFactRecbNormal.Form = Nothing
        Me.MnuInformeFactRecbNormal.Name = "MnuInformeFactRecbNormal"
        Me.MnuInformeFactRecbNormal.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeFacturasR" & _
            "ecibidas"
        Me.MnuInformeFactRecbNormal.Size = New System.Drawing.Size(317, 22)
        Me.MnuInformeFactRecbNormal.Text = "Facturas Recibidas"
        '
        'MnuInformeFactRecbApaisado
        '
        Me.MnuInformeFactRecbApaisado.Form = Nothing
        Me.MnuInformeFactRecbApaisado.Name = "MnuInformeFactRecbApaisado"
        Me.MnuInformeFactRecbApaisado.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeFacturasR" & _
            "ecibidasApaisado"
        Me.MnuInformeFactRecbApaisado.Size = New System.Drawing.Size(317, 22)
        Me.MnuInformeFactRecbApaisado.Text = "Facturas Recibidas (Apaisado)"
        '
        'MnuSeparator64
        '
        Me.MnuSeparator64.Name = "MnuSeparator64"
        Me.MnuSeparator64.Size = New System.Drawing.Size(314, 6)
        '
        'MnuInformeFactRecbFecha
        '
        Me.MnuInformeFactRecbFecha.Form = Nothing
        Me.MnuInformeFactRecbFecha.Name = "MnuInformeFactRecbFecha"
        Me.MnuInformeFactRecbFecha.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeFacturasR" & _
            "ecibidasTotFecha"
        Me.MnuInformeFactRecbFecha.Size = New System.Drawing.Size(317, 22)
        Me.MnuInformeFactRecbFecha.Text = "Facturas Recibidas (Totalizadas por Fecha)"
        '
        'MnuInformeFactRecbProveedor
        '
        Me.MnuInformeFactRecbProveedor.Form = Nothing
        Me.MnuInformeFactRecbProveedor.Name = "MnuInformeFactRecbProveedor"
        Me.MnuInformeFactRecbProveedor.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeFacturasR" & _
            "ecibidasTotProveedor"
        Me.MnuInformeFactRecbProveedor.Size = New System.Drawing.Size(317, 22)
        Me.MnuInformeFactRecbProveedor.Text = "Facturas Recibidas (Totalizadas por Proveedor)"
        '
        'MnuInformeFactRecbIVA
        '
        Me.MnuInformeFactRecbIVA.Form = Nothing
        Me.MnuInformeFactRecbIVA.Name = "MnuInformeFactRecbIVA"
        Me.MnuInformeFactRecbIVA.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeFacturasR" & _
            "ecibidasTotIVA"
        Me.MnuInformeFactRecbIVA.Size = New System.Drawing.Size(317, 22)
        Me.MnuInformeFactRecbIVA.Text = "Facturas Recibidas (Totalizadas por IVA)"
        '
        'MnuSeparator65
        '
        Me.MnuSeparator65.Name = "MnuSeparator65"
        Me.MnuSeparator65.Size = New System.Drawing.Size(314, 6)
        '
        'MnuInformeFactRecbCCoste
        '
        Me.MnuInformeFactRecbCCoste.Form = Nothing
        Me.MnuInformeFactRecbCCoste.Name = "MnuInformeFactRecbCCoste"
        Me.MnuInformeFactRecbCCoste.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeFacturasR" & _
            "ecibidasTotCCoste"
        Me.MnuInformeFactRecbCCoste.Size = New System.Drawing.Size(317, 22)
        Me.MnuInformeFactRecbCCoste.Text = "Facturas Recibidas por Centro de Coste"
        '
        'MnuInformeFactRecibidasTot
        '
        Me.MnuInformeFactRecibidasTot.Form = Nothing
        Me.MnuInformeFactRecibidasTot.Name = "MnuInformeFactRecibidasTot"
        Me.MnuInformeFactRecibidasTot.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeProveedore" & _
            "sTotFacturasRecibidas"
        Me.MnuInformeFactRecibidasTot.Size = New System.Drawing.Size(317, 22)
        Me.MnuInformeFactRecibidasTot.Text = "Proveedores Totalizando Facturas Recibidas"
        '
        'MnuSeparator40
        '
        Me.MnuSeparator40.Name = "MnuSeparator40"
        Me.MnuSeparator40.Size = New System.Drawing.Size(314, 6)
        '
        'MnuInformeResumenFactRecPorFecha
        '
        Me.MnuInformeResumenFactRecPorFecha.Form = Nothing
        Me.MnuInformeResumenFactRecPorFecha.Name = "MnuInformeResumenFactRecPorFecha"
        Me.MnuInformeResumenFactRecPorFecha.Report = "FENLEREN.Windows.Movimientos.Contabilidad.ReportFunctions.Reports:ListadoDeFacturasR" & _
            "ecibidasResumentFecha"
        Me.MnuInformeResumenFactRecPorFecha.Size = New System.Drawing.Size(317, 22)
        Me.MnuInformeResumenFactRecPorFecha.Text = "Resumen Facturas Recibidas por fecha"
        '
        'MnuTesoreriaInformes
        '
        Me.MnuTesoreriaInformes.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuListadosRecibosCobros, Me.MnuRecibosPagos, Me.EntregasACuentaToolStripMenuItem})
        Me.MnuTesoreriaInformes.Name = "MnuTesoreriaInformes"
        Me.MnuTesoreriaInformes.Size = New System.Drawing.Size(193, 22)
        Me.MnuTesoreriaInformes.Text = "Tesoreria"
        '
        'MnuListadosRecibosCobros
        '
        Me.MnuListadosRecibosCobros.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuRecibosCobrosPorFechaVto, Me.MnuRecibosCobroPorCliente, Me.MnuSeparator49, Me.MnuPrevisiónDeCobroPorMeses})
        Me.MnuListadosRecibosCobros.Name = "MnuListadosRecibosCobros"
        Me.MnuListadosRecibosCobros.Size = New System.Drawing.Size(172, 22)
        Me.MnuListadosRecibosCobros.Text = "Recibos Cobros"
        '
        'MnuRecibosCobrosPorFechaVto
        '
        Me.MnuRecibosCobrosPorFechaVto.Form = Nothing
        Me.MnuRecibosCobrosPorFechaVto.Name = "MnuRecibosCobrosPorFechaVto"
        Me.MnuRecibosCobrosPorFechaVto.Report = "FENLEREN.Windows.Movimientos.Tesoreria.ReportFunctions.Reports:ListadoRecibosCobroxFVto"
        Me.MnuRecibosCobrosPorFechaVto.Size = New System.Drawing.Size(280, 22)
        Me.MnuRecibosCobrosPorFechaVto.Text = "Recibos Cobros por Fecha Vencimiento"
        '
        'MnuRecibosCobroPorCliente
        '
        Me.MnuRecibosCobroPorCliente.Form = Nothing
        Me.MnuRecibosCobroPorCliente.Name = "MnuRecibosCobroPorCliente"
        Me.MnuRecibosCobroPorCliente.Report = "FENLEREN.Windows.Movimientos.Tesoreria.ReportFunctions.Reports:ListadoRecibosCobroxCl" & _
            "iente"
        Me.MnuRecibosCobroPorCliente.Size = New System.Drawing.Size(280, 22)
        Me.MnuRecibosCobroPorCliente.Text = "Recibos Cobro por Cliente"
        '
        'MnuSeparator49
        '
        Me.MnuSeparator49.Name = "MnuSeparator49"
        Me.MnuSeparator49.Size = New System.Drawing.Size(277, 6)
        '
        'MnuPrevisiónDeCobroPorMeses
        '
        Me.MnuPrevisiónDeCobroPorMeses.Form = Nothing
        Me.MnuPrevisiónDeCobroPorMeses.Name = "MnuPrevisiónDeCobroPorMeses"
        Me.MnuPrevisiónDeCobroPorMeses.Report = "FENLEREN.Windows.Movimientos.Tesoreria.ReportFunctions.Reports:ListadoPrevisionCobro" & _
            "xMes"
        Me.MnuPrevisiónDeCobroPorMeses.Size = New System.Drawing.Size(280, 22)
        Me.MnuPrevisiónDeCobroPorMeses.Text = "Previsión de Cobro por Meses"
        '
        'MnuRecibosPagos
        '
        Me.MnuRecibosPagos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuRecibosPagosPorBanco, Me.MnuRecibosPagosPorFecha, Me.MnuRecibosPagosPorProveedor, Me.MnuSeparator50, Me.MnuPrevisiónPagosPorMes})
        Me.MnuRecibosPagos.Name = "MnuRecibosPagos"
        Me.MnuRecibosPagos.Size = New System.Drawing.Size(172, 22)
        Me.MnuRecibosPagos.Text = "Recibos Pagos"
        '
        'MnuRecibosPagosPorBanco
        '
        Me.MnuRecibosPagosPorBanco.Form = Nothing
        Me.MnuRecibosPagosPorBanco.Name = "MnuRecibosPagosPorBanco"
        Me.MnuRecibosPagosPorBanco.Report = "FENLEREN.Windows.Movimientos.Tesoreria.ReportFunctions.Reports:ListadoRecibosPagoxBan" & _
            "co"
        Me.MnuRecibosPagosPorBanco.Size = New System.Drawing.Size(228, 22)
        Me.MnuRecibosPagosPorBanco.Text = "Recibos Pagos por Banco"
        '
        'MnuRecibosPagosPorFecha
        '
        Me.MnuRecibosPagosPorFecha.Form = Nothing
        Me.MnuRecibosPagosPorFecha.Name = "MnuRecibosPagosPorFecha"
        Me.MnuRecibosPagosPorFecha.Report = "FENLEREN.Windows.Movimientos.Tesoreria.ReportFunctions.Reports:ListadoRecibosPagoxFVt" & _
            "o"
        Me.MnuRecibosPagosPorFecha.Size = New System.Drawing.Size(228, 22)
        Me.MnuRecibosPagosPorFecha.Text = "Recibos Pagos por Fecha"
        '
        'MnuRecibosPagosPorProveedor
        '
        Me.MnuRecibosPagosPorProveedor.Form = Nothing
        Me.MnuRecibosPagosPorProveedor.Name = "MnuRecibosPagosPorProveedor"
        Me.MnuRecibosPagosPorProveedor.Report = "FENLEREN.Windows.Movimientos.Tesoreria.ReportFunctions.Reports:ListadoRecibosPagoxPro" & _
            "veedor"
        Me.MnuRecibosPagosPorProveedor.Size = New System.Drawing.Size(228, 22)
        Me.MnuRecibosPagosPorProveedor.Text = "Recibos Pagos por Proveedor"
        '
        'MnuSeparator50
        '
        Me.MnuSeparator50.Name = "MnuSeparator50"
        Me.MnuSeparator50.Size = New System.Drawing.Size(225, 6)
        '
        'MnuPrevisiónPagosPorMes
        '
        Me.MnuPrevisiónPagosPorMes.Form = Nothing
        Me.MnuPrevisiónPagosPorMes.Name = "MnuPrevisiónPagosPorMes"
        Me.MnuPrevisiónPagosPorMes.Report = "FENLEREN.Windows.Movimientos.Tesoreria.ReportFunctions.Reports:ListadoPrevisionPagos" & _
            "xMes"
        Me.MnuPrevisiónPagosPorMes.Size = New System.Drawing.Size(228, 22)
        Me.MnuPrevisiónPagosPorMes.Text = "Previsión de Pagos por Mes"
        '
        'EntregasACuentaToolStripMenuItem
        '
        Me.EntregasACuentaToolStripMenuItem.Form = Nothing
        Me.EntregasACuentaToolStripMenuItem.Name = "EntregasACuentaToolStripMenuItem"
        Me.EntregasACuentaToolStripMenuItem.Report = "FENLEREN.Windows.Movimientos.Tesoreria.ReportFunctions.Reports:ListadoEntregasACuenta"
        Me.EntregasACuentaToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.EntregasACuentaToolStripMenuItem.Text = "Entregas a Cuenta "
        '
        'MnuHerramientas
        '
        Me.MnuHerramientas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuControlAcceso, Me.MnuValoresImpresion, Me.MnuPreferencias, Me.MnuSeparator14, Me.MnuEdicionMasiva, Me.MnuExportar, Me.MnuSeparator15, Me.MnuAdministrador})
        Me.MnuHerramientas.Name = "MnuHerramientas"
        Me.MnuHerramientas.Size = New System.Drawing.Size(90, 20)
        Me.MnuHerramientas.Text = "Herramientas"
        '
        'MnuControlAcceso
        '
        Me.MnuControlAcceso.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuDefineGrupos, Me.MnuDefineUsuarios, Me.ToolStripMenuItem21, Me.MnuDesconectarUsuarios})
        Me.MnuControlAcceso.Name = "MnuControlAcceso"
        Me.MnuControlAcceso.Size = New System.Drawing.Size(224, 22)
        Me.MnuControlAcceso.Text = "Control de Acceso"
        '
        'MnuDefineGrupos
        '
        Me.MnuDefineGrupos.Form = GetType(FENLEREN.Windows.Herramientas.FrmGruposUsuario)
        Me.MnuDefineGrupos.Name = "MnuDefineGrupos"
        Me.MnuDefineGrupos.Report = Nothing
        Me.MnuDefineGrupos.Size = New System.Drawing.Size(187, 22)
        Me.MnuDefineGrupos.Text = "Definir Grupos"
        '
        'MnuDefineUsuarios
        '
        Me.MnuDefineUsuarios.Form = GetType(FENLEREN.Windows.Herramientas.FrmUsuarios)
        Me.MnuDefineUsuarios.Name = "MnuDefineUsuarios"
        Me.MnuDefineUsuarios.Report = Nothing
        Me.MnuDefineUsuarios.Size = New System.Drawing.Size(187, 22)
        Me.MnuDefineUsuarios.Text = "Definir Usuarios"
        '
        'MnuValoresImpresion
        '
        Me.MnuValoresImpresion.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSeries, Me.MnuPlantillas, Me.MnuQuerys})
        Me.MnuValoresImpresion.Name = "MnuValoresImpresion"
        Me.MnuValoresImpresion.Size = New System.Drawing.Size(224, 22)
        Me.MnuValoresImpresion.Text = "Valores de impresión y series"
        '
        'MnuSeries
        '
        Me.MnuSeries.Form = GetType(FENLEREN.Windows.Herramientas.FrmSeries)
        Me.MnuSeries.Name = "MnuSeries"
        Me.MnuSeries.Report = Nothing
        Me.MnuSeries.Size = New System.Drawing.Size(194, 22)
        Me.MnuSeries.Text = "Definición de Series"
        '
        'MnuPlantillas
        '
        Me.MnuPlantillas.Form = GetType(FENLEREN.Windows.Herramientas.FrmPlantillas)
        Me.MnuPlantillas.Name = "MnuPlantillas"
        Me.MnuPlantillas.Report = Nothing
        Me.MnuPlantillas.Size = New System.Drawing.Size(194, 22)
        Me.MnuPlantillas.Text = "Definición de Plantillas"
        '
        'MnuQuerys
        '
        Me.MnuQuerys.Form = GetType(FENLEREN.Windows.Herramientas.FrmQuerys)
        Me.MnuQuerys.Name = "MnuQuerys"
        Me.MnuQuerys.Report = Nothing
        Me.MnuQuerys.Size = New System.Drawing.Size(194, 22)
        Me.MnuQuerys.Text = "Definición de Querys"
        '
        'MnuPreferencias
        '
        Me.MnuPreferencias.Form = GetType(FENLEREN.Windows.Herramientas.FrmUserCustomPreferences)
        Me.MnuPreferencias.IsDialog = True
        Me.MnuPreferencias.Name = "MnuPreferencias"
        Me.MnuPreferencias.Report = Nothing
        Me.MnuPreferencias.Size = New System.Drawing.Size(224, 22)
        Me.MnuPreferencias.Text = "Preferencias de usuario"
        '
        'MnuSeparator14
        '
        Me.MnuSeparator14.Name = "MnuSeparator14"
        Me.MnuSeparator14.Size = New System.Drawing.Size(221, 6)
        '
        'MnuEdicionMasiva
        '
        Me.MnuEdicionMasiva.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStockToDate, Me.MnuEdicionTarifasArticulos, Me.ImportarArtículosToolStripMenuItem})
        Me.MnuEdicionMasiva.Name = "MnuEdicionMasiva"
        Me.MnuEdicionMasiva.Size = New System.Drawing.Size(224, 22)
        Me.MnuEdicionMasiva.Text = "Edición masiva"
        '
        'MnuStockToDate
        '
        Me.MnuStockToDate.Form = GetType(FENLEREN.Windows.Herramientas.FrmStockToDate)
        Me.MnuStockToDate.Name = "MnuStockToDate"
        Me.MnuStockToDate.Report = Nothing
        Me.MnuStockToDate.Size = New System.Drawing.Size(225, 22)
        Me.MnuStockToDate.Text = "CheckPoint existencias"
        '
        'MnuEdicionTarifasArticulos
        '
        Me.MnuEdicionTarifasArticulos.Form = GetType(FENLEREN.Windows.Herramientas.FrmEdicionMasivaTarifas)
        Me.MnuEdicionTarifasArticulos.Name = "MnuEdicionTarifasArticulos"
        Me.MnuEdicionTarifasArticulos.Report = Nothing
        Me.MnuEdicionTarifasArticulos.Size = New System.Drawing.Size(225, 22)
        Me.MnuEdicionTarifasArticulos.Text = "Modificar Tarifas de artículos"
        '
        'ImportarArtículosToolStripMenuItem
        '
        Me.ImportarArtículosToolStripMenuItem.Name = "ImportarArtículosToolStripMenuItem"
        Me.ImportarArtículosToolStripMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ImportarArtículosToolStripMenuItem.Text = "Importar Artículos"
        '
        'MnuExportar
        '
        Me.MnuExportar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuExportFactVenta})
        Me.MnuExportar.Name = "MnuExportar"
        Me.MnuExportar.Size = New System.Drawing.Size(224, 22)
        Me.MnuExportar.Text = "Exportación de datos"
        '
        'MnuExportFactVenta
        '
        Me.MnuExportFactVenta.Form = GetType(FENLEREN.Windows.Herramientas.FrmExportarFacturas)
        Me.MnuExportFactVenta.Name = "MnuExportFactVenta"
        Me.MnuExportFactVenta.Report = Nothing
        Me.MnuExportFactVenta.Size = New System.Drawing.Size(166, 22)
        Me.MnuExportFactVenta.Text = "Facturas de Venta"
        '
        'MnuSeparator15
        '
        Me.MnuSeparator15.Name = "MnuSeparator15"
        Me.MnuSeparator15.Size = New System.Drawing.Size(221, 6)
        '
        'MnuAdministrador
        '
        Me.MnuAdministrador.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuConfig, Me.MnuAuditTrail, Me.MnuBackup})
        Me.MnuAdministrador.Name = "MnuAdministrador"
        Me.MnuAdministrador.Size = New System.Drawing.Size(224, 22)
        Me.MnuAdministrador.Text = "Administrador del sistema"
        '
        'MnuConfig
        '
        Me.MnuConfig.Form = GetType(FENLEREN.Windows.Herramientas.FrmConfiguracion)
        Me.MnuConfig.IsDialog = True
        Me.MnuConfig.Name = "MnuConfig"
        Me.MnuConfig.Report = Nothing
        Me.MnuConfig.Size = New System.Drawing.Size(214, 22)
        Me.MnuConfig.Text = "Configuración de empresa"
        '
        'MnuAuditTrail
        '
        Me.MnuAuditTrail.Form = GetType(FENLEREN.Windows.Herramientas.AuditTrail.FrmAuditTrail)
        Me.MnuAuditTrail.Name = "MnuAuditTrail"
        Me.MnuAuditTrail.Report = Nothing
        Me.MnuAuditTrail.Size = New System.Drawing.Size(214, 22)
        Me.MnuAuditTrail.Text = "Auditoría de cambios"
        '
        'MnuBackup
        '
        Me.MnuBackup.Form = GetType(FENLEREN.Windows.Herramientas.DlgBackup)
        Me.MnuBackup.IsDialog = True
        Me.MnuBackup.Name = "MnuBackup"
        Me.MnuBackup.Report = Nothing
        Me.MnuBackup.Size = New System.Drawing.Size(214, 22)
        Me.MnuBackup.Text = "Copia de Seguridad"
        '
        'MnuWindows
        '
        Me.MnuWindows.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMaximize, Me.MnuRestore, Me.MnuSeparator16, Me.MnuCascade, Me.MnuVerticalMosaic, Me.MnuHorizontalMosaic, Me.MnuArrangeIcons, Me.MnuSeparator17, Me.MnuCloseWindow, Me.MnuCloseAll})
        Me.MnuWindows.Name = "MnuWindows"
        Me.MnuWindows.Size = New System.Drawing.Size(66, 20)
        Me.MnuWindows.Text = "Ventanas"
        '
        'MnuMaximize
        '
        Me.MnuMaximize.Name = "MnuMaximize"
        Me.MnuMaximize.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F10), System.Windows.Forms.Keys)
        Me.MnuMaximize.Size = New System.Drawing.Size(226, 22)
        Me.MnuMaximize.Text = "Maximizar"
        Me.MnuMaximize.ToolTipText = "Maximiza la ventana actual."
        '
        'MnuRestore
        '
        Me.MnuRestore.Name = "MnuRestore"
        Me.MnuRestore.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys)
        Me.MnuRestore.Size = New System.Drawing.Size(226, 22)
        Me.MnuRestore.Text = "Minimizar"
        Me.MnuRestore.ToolTipText = "Minimiza la ventana actual."
        '
        'MnuSeparator16
        '
        Me.MnuSeparator16.Name = "MnuSeparator16"
        Me.MnuSeparator16.Size = New System.Drawing.Size(223, 6)
        '
        'MnuCascade
        '
        Me.MnuCascade.Name = "MnuCascade"
        Me.MnuCascade.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.MnuCascade.Size = New System.Drawing.Size(226, 22)
        Me.MnuCascade.Text = "Cascada"
        Me.MnuCascade.ToolTipText = "Ordena las ventanas en forma de cascada."
        '
        'MnuVerticalMosaic
        '
        Me.MnuVerticalMosaic.Name = "MnuVerticalMosaic"
        Me.MnuVerticalMosaic.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.MnuVerticalMosaic.Size = New System.Drawing.Size(226, 22)
        Me.MnuVerticalMosaic.Text = "Mosaico &vertical"
        Me.MnuVerticalMosaic.ToolTipText = "Ordena las ventanas en forma de mosaico vertical."
        '
        'MnuHorizontalMosaic
        '
        Me.MnuHorizontalMosaic.Name = "MnuHorizontalMosaic"
        Me.MnuHorizontalMosaic.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.MnuHorizontalMosaic.Size = New System.Drawing.Size(226, 22)
        Me.MnuHorizontalMosaic.Text = "Mosaico &horizontal"
        Me.MnuHorizontalMosaic.ToolTipText = "Ordena las ventanas en forma de mosaico horizontal."
        '
        'MnuArrangeIcons
        '
        Me.MnuArrangeIcons.Name = "MnuArrangeIcons"
        Me.MnuArrangeIcons.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MnuArrangeIcons.Size = New System.Drawing.Size(226, 22)
        Me.MnuArrangeIcons.Text = "&Organizar iconos"
        Me.MnuArrangeIcons.ToolTipText = "Organiza las ventanas que están minimizadas ajustándolas a la parte inferior izqu" & _
            "ierda de la ventana principal de la aplicación."
        '
        'MnuSeparator17
        '
        Me.MnuSeparator17.Name = "MnuSeparator17"
        Me.MnuSeparator17.Size = New System.Drawing.Size(223, 6)
        '
        'MnuCloseWindow
        '
        Me.MnuCloseWindow.Name = "MnuCloseWindow"
        Me.MnuCloseWindow.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.MnuCloseWindow.Size = New System.Drawing.Size(226, 22)
        Me.MnuCloseWindow.Text = "Cerrar Actual"
        Me.MnuCloseWindow.ToolTipText = "Cierra la ventana actual."
        '
        'MnuCloseAll
        '
        Me.MnuCloseAll.Name = "MnuCloseAll"
        Me.MnuCloseAll.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.MnuCloseAll.Size = New System.Drawing.Size(226, 22)
        Me.MnuCloseAll.Text = "Cerrar todo"
        Me.MnuCloseAll.ToolTipText = "Cierra todas las ventanas."
        '
        'MnuHelp
        '
        Me.MnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuHelpContent, Me.MnuHelpIndex, Me.MnuHelpSearch, Me.MnuSeparator18, Me.MnuAbout})
        Me.MnuHelp.Name = "MnuHelp"
        Me.MnuHelp.Size = New System.Drawing.Size(53, 20)
        Me.MnuHelp.Text = "&Ayuda"
        '
        'MnuHelpContent
        '
        Me.MnuHelpContent.Name = "MnuHelpContent"
        Me.MnuHelpContent.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.MnuHelpContent.Size = New System.Drawing.Size(149, 22)
        Me.MnuHelpContent.Text = "&Contenido"
        Me.MnuHelpContent.ToolTipText = "Abre el archivo de ayuda para el usuario en pantalla."
        '
        'MnuHelpIndex
        '
        Me.MnuHelpIndex.Image = CType(resources.GetObject("MnuHelpIndex.Image"), System.Drawing.Image)
        Me.MnuHelpIndex.ImageTransparentColor = System.Drawing.Color.Black
        Me.MnuHelpIndex.Name = "MnuHelpIndex"
        Me.MnuHelpIndex.Size = New System.Drawing.Size(149, 22)
        Me.MnuHelpIndex.Text = "&Índice"
        '
        'MnuHelpSearch
        '
        Me.MnuHelpSearch.Image = CType(resources.GetObject("MnuHelpSearch.Image"), System.Drawing.Image)
        Me.MnuHelpSearch.ImageTransparentColor = System.Drawing.Color.Black
        Me.MnuHelpSearch.Name = "MnuHelpSearch"
        Me.MnuHelpSearch.Size = New System.Drawing.Size(149, 22)
        Me.MnuHelpSearch.Text = "&Buscar"
        '
        'MnuSeparator18
        '
        Me.MnuSeparator18.Name = "MnuSeparator18"
        Me.MnuSeparator18.Size = New System.Drawing.Size(146, 6)
        '
        'MnuAbout
        '
        Me.MnuAbout.Form = GetType(FENLEREN.Windows.CommonDialogs.DlgAbout)
        Me.MnuAbout.Name = "MnuAbout"
        Me.MnuAbout.Report = Nothing
        Me.MnuAbout.Size = New System.Drawing.Size(149, 22)
        Me.MnuAbout.Text = "&Acerca de..."
        Me.MnuAbout.ToolTipText = "Muestra información de CopyRight"
        '
        'FavouritesContextMenu
        '
        Me.FavouritesContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuRunFavorite, Me.MnuSeparator23, Me.MnuSortFavorites, Me.MnuViewFavorites, Me.MnuSeparator31, Me.MnuEditFovorito, Me.MnuRemoveFavorite})
        Me.FavouritesContextMenu.Name = "FavouritesContextMenu"
        Me.FavouritesContextMenu.Size = New System.Drawing.Size(126, 126)
        '
        'MnuRunFavorite
        '
        Me.MnuRunFavorite.Name = "MnuRunFavorite"
        Me.MnuRunFavorite.Size = New System.Drawing.Size(125, 22)
        Me.MnuRunFavorite.Text = "Ejecutar"
        '
        'MnuSeparator23
        '
        Me.MnuSeparator23.Name = "MnuSeparator23"
        Me.MnuSeparator23.Size = New System.Drawing.Size(122, 6)
        '
        'MnuSortFavorites
        '
        Me.MnuSortFavorites.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSortFirst, Me.MnuSortUp, Me.MnuSortDown, Me.MnuSortLast, Me.MnuSeparator32, Me.MnuSortAlphabetic})
        Me.MnuSortFavorites.Name = "MnuSortFavorites"
        Me.MnuSortFavorites.Size = New System.Drawing.Size(125, 22)
        Me.MnuSortFavorites.Text = "Ordenar"
        '
        'MnuSortFirst
        '
        Me.MnuSortFirst.Name = "MnuSortFirst"
        Me.MnuSortFirst.Size = New System.Drawing.Size(164, 22)
        Me.MnuSortFirst.Text = "Primero"
        '
        'MnuSortUp
        '
        Me.MnuSortUp.Name = "MnuSortUp"
        Me.MnuSortUp.Size = New System.Drawing.Size(164, 22)
        Me.MnuSortUp.Text = "Subir"
        '
        'MnuSortDown
        '
        Me.MnuSortDown.Name = "MnuSortDown"
        Me.MnuSortDown.Size = New System.Drawing.Size(164, 22)
        Me.MnuSortDown.Text = "Bajar"
        '
        'MnuSortLast
        '
        Me.MnuSortLast.Name = "MnuSortLast"
        Me.MnuSortLast.Size = New System.Drawing.Size(164, 22)
        Me.MnuSortLast.Text = "Último"
        '
        'MnuSeparator32
        '
        Me.MnuSeparator32.Name = "MnuSeparator32"
        Me.MnuSeparator32.Size = New System.Drawing.Size(161, 6)
        '
        'MnuSortAlphabetic
        '
        Me.MnuSortAlphabetic.Name = "MnuSortAlphabetic"
        Me.MnuSortAlphabetic.Size = New System.Drawing.Size(164, 22)
        Me.MnuSortAlphabetic.Text = "Orden Alfabético"
        '
        'MnuViewFavorites
        '
        Me.MnuViewFavorites.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuViewList, Me.MnuViewIcons})
        Me.MnuViewFavorites.Name = "MnuViewFavorites"
        Me.MnuViewFavorites.Size = New System.Drawing.Size(125, 22)
        Me.MnuViewFavorites.Text = "Vista"
        '
        'MnuViewList
        '
        Me.MnuViewList.Name = "MnuViewList"
        Me.MnuViewList.Size = New System.Drawing.Size(109, 22)
        Me.MnuViewList.Text = "Lista"
        '
        'MnuViewIcons
        '
        Me.MnuViewIcons.Name = "MnuViewIcons"
        Me.MnuViewIcons.Size = New System.Drawing.Size(109, 22)
        Me.MnuViewIcons.Text = "Iconos"
        '
        'MnuSeparator31
        '
        Me.MnuSeparator31.Name = "MnuSeparator31"
        Me.MnuSeparator31.Size = New System.Drawing.Size(122, 6)
        '
        'MnuEditFovorito
        '
        Me.MnuEditFovorito.Name = "MnuEditFovorito"
        Me.MnuEditFovorito.Size = New System.Drawing.Size(125, 22)
        Me.MnuEditFovorito.Text = "Modificar"
        '
        'MnuRemoveFavorite
        '
        Me.MnuRemoveFavorite.Image = Global.FENLEREN.Windows.My.Resources.Resources.delete
        Me.MnuRemoveFavorite.Name = "MnuRemoveFavorite"
        Me.MnuRemoveFavorite.Size = New System.Drawing.Size(125, 22)
        Me.MnuRemoveFavorite.Text = "Eliminar"
        '
        'ImgFavoritos
        '
        Me.ImgFavoritos.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImgFavoritos.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImgFavoritos.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImgFavoritosSmall
        '
        Me.ImgFavoritosSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImgFavoritosSmall.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImgFavoritosSmall.TransparentColor = System.Drawing.Color.Transparent
        '
        'NaviBarContextMenu
        '
        Me.NaviBarContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuRun, Me.MnuAddToFavorites, Me.MnuSeparator27, Me.MnuExpandAll, Me.MnuCollapseAll})
        Me.NaviBarContextMenu.Name = "NaviBarContextMenu"
        Me.NaviBarContextMenu.Size = New System.Drawing.Size(177, 98)
        '
        'MnuRun
        '
        Me.MnuRun.Name = "MnuRun"
        Me.MnuRun.Size = New System.Drawing.Size(176, 22)
        Me.MnuRun.Text = "Ejecutar"
        '
        'MnuAddToFavorites
        '
        Me.MnuAddToFavorites.Name = "MnuAddToFavorites"
        Me.MnuAddToFavorites.Size = New System.Drawing.Size(176, 22)
        Me.MnuAddToFavorites.Text = "Agregar a Favoritos"
        '
        'MnuSeparator27
        '
        Me.MnuSeparator27.Name = "MnuSeparator27"
        Me.MnuSeparator27.Size = New System.Drawing.Size(173, 6)
        '
        'MnuExpandAll
        '
        Me.MnuExpandAll.Name = "MnuExpandAll"
        Me.MnuExpandAll.Size = New System.Drawing.Size(176, 22)
        Me.MnuExpandAll.Text = "Expandir todo"
        '
        'MnuCollapseAll
        '
        Me.MnuCollapseAll.Name = "MnuCollapseAll"
        Me.MnuCollapseAll.Size = New System.Drawing.Size(176, 22)
        Me.MnuCollapseAll.Text = "Contraer todo"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TsError, Me.TsUsuario, Me.TsEmpresa, Me.TsServerName, Me.LblFechaTrabajo, Me.TxtFechaTrabajo, Me.TsFecha})
        Me.StatusStrip.Location = New System.Drawing.Point(220, 573)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(694, 24)
        Me.StatusStrip.TabIndex = 4
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'TsError
        '
        Me.TsError.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TsError.ForeColor = System.Drawing.Color.Red
        Me.TsError.Name = "TsError"
        Me.TsError.Size = New System.Drawing.Size(79, 19)
        Me.TsError.Spring = True
        '
        'TsUsuario
        '
        Me.TsUsuario.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.TsUsuario.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.TsUsuario.Name = "TsUsuario"
        Me.TsUsuario.Size = New System.Drawing.Size(98, 19)
        Me.TsUsuario.Text = "Nombre Usuario"
        '
        'TsEmpresa
        '
        Me.TsEmpresa.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.TsEmpresa.BorderStyle = System.Windows.Forms.Border3DStyle.Bump
        Me.TsEmpresa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TsEmpresa.Name = "TsEmpresa"
        Me.TsEmpresa.Size = New System.Drawing.Size(107, 19)
        Me.TsEmpresa.Text = "Nombre Empresa"
        '
        'TsServerName
        '
        Me.TsServerName.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.TsServerName.BorderStyle = System.Windows.Forms.Border3DStyle.Bump
        Me.TsServerName.Name = "TsServerName"
        Me.TsServerName.Size = New System.Drawing.Size(101, 19)
        Me.TsServerName.Text = "Nombre Servidor"
        '
        'LblFechaTrabajo
        '
        Me.LblFechaTrabajo.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.LblFechaTrabajo.Name = "LblFechaTrabajo"
        Me.LblFechaTrabajo.Size = New System.Drawing.Size(86, 19)
        Me.LblFechaTrabajo.Text = "Fecha Trabajo:"
        '
        'TxtFechaTrabajo
        '
        Me.TxtFechaTrabajo.AutoSize = False
        Me.TxtFechaTrabajo.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFechaTrabajo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtFechaTrabajo.Margin = New System.Windows.Forms.Padding(0, 2, 6, 0)
        Me.TxtFechaTrabajo.Name = "TxtFechaTrabajo"
        Me.TxtFechaTrabajo.ReadOnly = False
        Me.TxtFechaTrabajo.Size = New System.Drawing.Size(100, 22)
        Me.TxtFechaTrabajo.ToolTipText = "Indica el ejercicio contable y la fecha de trabajo por defecto"
        '
        'TsFecha
        '
        Me.TsFecha.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.TsFecha.BorderStyle = System.Windows.Forms.Border3DStyle.Bump
        Me.TsFecha.Name = "TsFecha"
        Me.TsFecha.Size = New System.Drawing.Size(102, 19)
        Me.TsFecha.Text = "23/10/2012  23:30"
        '
        'DockPanel
        '
        Me.DockPanel.BackColor = System.Drawing.SystemColors.Control
        Me.DockPanel.CausesValidation = False
        Me.DockPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DockPanel.Location = New System.Drawing.Point(220, 24)
        Me.DockPanel.Name = "DockPanel"
        Me.DockPanel.SelectedIndex = -1
        Me.DockPanel.Size = New System.Drawing.Size(694, 549)
        Me.DockPanel.TabIndex = 5
        Me.DockPanel.TabMaxWidth = CType(200, UInt32)
        Me.DockPanel.TabMinWidth = CType(60, UInt32)
        Me.DockPanel.Visible = False
        '
        'DateTimer
        '
        Me.DateTimer.Enabled = True
        Me.DateTimer.Interval = 1000
        '
        'NavigationBar
        '
        Me.NavigationBar.ActiveBand = Me.BandFavoritos
        Me.NavigationBar.BackColor = System.Drawing.Color.Honeydew
        Me.NavigationBar.Controls.Add(Me.BandFavoritos)
        Me.NavigationBar.Controls.Add(Me.BandMaestos)
        Me.NavigationBar.Controls.Add(Me.BandAlmacen)
        Me.NavigationBar.Controls.Add(Me.BandTPV)
        Me.NavigationBar.Controls.Add(Me.BandTesoreria)
        Me.NavigationBar.Controls.Add(Me.BandContabilidad)
        Me.NavigationBar.Controls.Add(Me.BandInformes)
        Me.NavigationBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavigationBar.Location = New System.Drawing.Point(0, 24)
        Me.NavigationBar.Name = "NavigationBar"
        Me.NavigationBar.ShowMoreOptionsButton = False
        Me.NavigationBar.Size = New System.Drawing.Size(220, 573)
        Me.NavigationBar.TabIndex = 2
        Me.NavigationBar.Text = "Barra de Navegación"
        Me.NavigationBar.VisibleLargeButtons = 7
        '
        'BandFavoritos.ClientArea
        '
        Me.BandFavoritos.ClientArea.Controls.Add(Me.LstFavoritos)
        Me.BandFavoritos.ClientArea.Location = New System.Drawing.Point(0, 0)
        Me.BandFavoritos.ClientArea.Name = "ClientArea"
        Me.BandFavoritos.ClientArea.Size = New System.Drawing.Size(218, 282)
        Me.BandFavoritos.ClientArea.TabIndex = 0
        Me.BandFavoritos.LargeImage = Global.FENLEREN.Windows.My.Resources.Resources.Favorites
        Me.BandFavoritos.Location = New System.Drawing.Point(1, 27)
        Me.BandFavoritos.Name = "BandFavoritos"
        Me.BandFavoritos.Size = New System.Drawing.Size(218, 282)
        Me.BandFavoritos.SmallImage = Global.FENLEREN.Windows.My.Resources.Resources.Favorites
        Me.BandFavoritos.TabIndex = 29
        Me.BandFavoritos.Text = "Favoritos"
        '
        'LstFavoritos
        '
        Me.LstFavoritos.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.LstFavoritos.AllowRemove = False
        Me.LstFavoritos.BackColor = System.Drawing.Color.Honeydew
        Me.LstFavoritos.ContextMenuStrip = Me.FavouritesContextMenu
        Me.LstFavoritos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstFavoritos.FullRowSelect = True
        Me.LstFavoritos.HideSelection = False
        Me.LstFavoritos.LargeImageList = Me.ImgFavoritos
        Me.LstFavoritos.Location = New System.Drawing.Point(0, 0)
        Me.LstFavoritos.MultiSelect = False
        Me.LstFavoritos.Name = "LstFavoritos"
        Me.LstFavoritos.Size = New System.Drawing.Size(218, 282)
        Me.LstFavoritos.SmallImageList = Me.ImgFavoritosSmall
        Me.LstFavoritos.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstFavoritos.TabIndex = 0
        Me.LstFavoritos.UseCompatibleStateImageBehavior = False
        '
        'BandMaestos.ClientArea
        '
        Me.BandMaestos.ClientArea.Controls.Add(Me.TreeMaestros)
        Me.BandMaestos.ClientArea.Location = New System.Drawing.Point(0, 0)
        Me.BandMaestos.ClientArea.Name = "ClientArea"
        Me.BandMaestos.ClientArea.Size = New System.Drawing.Size(218, 282)
        Me.BandMaestos.ClientArea.TabIndex = 0
        Me.BandMaestos.LargeImage = Global.FENLEREN.Windows.My.Resources.Resources.Maestros
        Me.BandMaestos.Location = New System.Drawing.Point(1, 27)
        Me.BandMaestos.Name = "BandMaestos"
        Me.BandMaestos.Size = New System.Drawing.Size(218, 282)
        Me.BandMaestos.SmallImage = Global.FENLEREN.Windows.My.Resources.Resources.Maestros
        Me.BandMaestos.TabIndex = 3
        Me.BandMaestos.Text = "Maestros"
        '
        'TreeMaestros
        '
        Me.TreeMaestros.BackColor = System.Drawing.Color.Honeydew
        Me.TreeMaestros.ContextMenuStrip = Me.NaviBarContextMenu
        Me.TreeMaestros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeMaestros.ImageIndex = 0
        Me.TreeMaestros.Location = New System.Drawing.Point(0, 0)
        Me.TreeMaestros.Name = "TreeMaestros"
        Me.TreeMaestros.SelectedImageIndex = 0
        Me.TreeMaestros.Size = New System.Drawing.Size(218, 282)
        Me.TreeMaestros.TabIndex = 2
        '
        'BandAlmacen.ClientArea
        '
        Me.BandAlmacen.ClientArea.Controls.Add(Me.TreeAlmacen)
        Me.BandAlmacen.ClientArea.Location = New System.Drawing.Point(0, 0)
        Me.BandAlmacen.ClientArea.Name = "ClientArea"
        Me.BandAlmacen.ClientArea.Size = New System.Drawing.Size(218, 282)
        Me.BandAlmacen.ClientArea.TabIndex = 0
        Me.BandAlmacen.LargeImage = Global.FENLEREN.Windows.My.Resources.Resources.almacen
        Me.BandAlmacen.Location = New System.Drawing.Point(1, 27)
        Me.BandAlmacen.Name = "BandAlmacen"
        Me.BandAlmacen.Size = New System.Drawing.Size(218, 282)
        Me.BandAlmacen.SmallImage = Global.FENLEREN.Windows.My.Resources.Resources.almacen
        Me.BandAlmacen.TabIndex = 5
        Me.BandAlmacen.Text = "Almacen"
        '
        'TreeAlmacen
        '
        Me.TreeAlmacen.BackColor = System.Drawing.Color.Honeydew
        Me.TreeAlmacen.ContextMenuStrip = Me.NaviBarContextMenu
        Me.TreeAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeAlmacen.ImageIndex = 0
        Me.TreeAlmacen.Location = New System.Drawing.Point(0, 0)
        Me.TreeAlmacen.Name = "TreeAlmacen"
        Me.TreeAlmacen.SelectedImageIndex = 0
        Me.TreeAlmacen.Size = New System.Drawing.Size(218, 282)
        Me.TreeAlmacen.TabIndex = 6
        '
        'BandTPV.ClientArea
        '
        Me.BandTPV.ClientArea.Controls.Add(Me.TreeTPV)
        Me.BandTPV.ClientArea.Location = New System.Drawing.Point(0, 0)
        Me.BandTPV.ClientArea.Name = "ClientArea"
        Me.BandTPV.ClientArea.Size = New System.Drawing.Size(218, 282)
        Me.BandTPV.ClientArea.TabIndex = 0
        Me.BandTPV.LargeImage = Global.FENLEREN.Windows.My.Resources.Resources.tpv
        Me.BandTPV.Location = New System.Drawing.Point(1, 27)
        Me.BandTPV.Name = "BandTPV"
        Me.BandTPV.Size = New System.Drawing.Size(218, 282)
        Me.BandTPV.SmallImage = Global.FENLEREN.Windows.My.Resources.Resources.tpv
        Me.BandTPV.TabIndex = 10
        Me.BandTPV.Text = "TPV"
        '
        'TreeTPV
        '
        Me.TreeTPV.BackColor = System.Drawing.Color.Honeydew
        Me.TreeTPV.ContextMenuStrip = Me.NaviBarContextMenu
        Me.TreeTPV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeTPV.ImageIndex = 0
        Me.TreeTPV.Location = New System.Drawing.Point(0, 0)
        Me.TreeTPV.Name = "TreeTPV"
        Me.TreeTPV.SelectedImageIndex = 0
        Me.TreeTPV.Size = New System.Drawing.Size(218, 282)
        Me.TreeTPV.TabIndex = 4
        '
        'BandTesoreria.ClientArea
        '
        Me.BandTesoreria.ClientArea.Controls.Add(Me.TreeTesoreria)
        Me.BandTesoreria.ClientArea.Location = New System.Drawing.Point(0, 0)
        Me.BandTesoreria.ClientArea.Name = "ClientArea"
        Me.BandTesoreria.ClientArea.Size = New System.Drawing.Size(218, 282)
        Me.BandTesoreria.ClientArea.TabIndex = 0
        Me.BandTesoreria.LargeImage = Global.FENLEREN.Windows.My.Resources.Resources.Tesoreria
        Me.BandTesoreria.Location = New System.Drawing.Point(1, 27)
        Me.BandTesoreria.Name = "BandTesoreria"
        Me.BandTesoreria.Size = New System.Drawing.Size(218, 282)
        Me.BandTesoreria.SmallImage = Global.FENLEREN.Windows.My.Resources.Resources.Tesoreria
        Me.BandTesoreria.TabIndex = 12
        Me.BandTesoreria.Text = "Tesorería"
        '
        'TreeTesoreria
        '
        Me.TreeTesoreria.BackColor = System.Drawing.Color.Honeydew
        Me.TreeTesoreria.ContextMenuStrip = Me.NaviBarContextMenu
        Me.TreeTesoreria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeTesoreria.ImageIndex = 0
        Me.TreeTesoreria.Location = New System.Drawing.Point(0, 0)
        Me.TreeTesoreria.Name = "TreeTesoreria"
        Me.TreeTesoreria.SelectedImageIndex = 0
        Me.TreeTesoreria.Size = New System.Drawing.Size(218, 282)
        Me.TreeTesoreria.TabIndex = 5
        '
        'BandContabilidad.ClientArea
        '
        Me.BandContabilidad.ClientArea.Controls.Add(Me.TreeContabilidad)
        Me.BandContabilidad.ClientArea.Location = New System.Drawing.Point(0, 0)
        Me.BandContabilidad.ClientArea.Name = "ClientArea"
        Me.BandContabilidad.ClientArea.Size = New System.Drawing.Size(218, 282)
        Me.BandContabilidad.ClientArea.TabIndex = 0
        Me.BandContabilidad.LargeImage = Global.FENLEREN.Windows.My.Resources.Resources.Contabilizar
        Me.BandContabilidad.Location = New System.Drawing.Point(1, 27)
        Me.BandContabilidad.Name = "BandContabilidad"
        Me.BandContabilidad.Size = New System.Drawing.Size(218, 282)
        Me.BandContabilidad.SmallImage = Global.FENLEREN.Windows.My.Resources.Resources.Contabilizar
        Me.BandContabilidad.TabIndex = 39
        Me.BandContabilidad.Text = "Contabilidad"
        '
        'TreeContabilidad
        '
        Me.TreeContabilidad.BackColor = System.Drawing.Color.Honeydew
        Me.TreeContabilidad.ContextMenuStrip = Me.NaviBarContextMenu
        Me.TreeContabilidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeContabilidad.ImageIndex = 0
        Me.TreeContabilidad.Location = New System.Drawing.Point(0, 0)
        Me.TreeContabilidad.Name = "TreeContabilidad"
        Me.TreeContabilidad.SelectedImageIndex = 0
        Me.TreeContabilidad.Size = New System.Drawing.Size(218, 282)
        Me.TreeContabilidad.TabIndex = 41
        '
        'BandInformes.ClientArea
        '
        Me.BandInformes.ClientArea.Controls.Add(Me.TreeInformes)
        Me.BandInformes.ClientArea.Location = New System.Drawing.Point(0, 0)
        Me.BandInformes.ClientArea.Name = "ClientArea"
        Me.BandInformes.ClientArea.Size = New System.Drawing.Size(218, 282)
        Me.BandInformes.ClientArea.TabIndex = 0
        Me.BandInformes.LargeImage = Global.FENLEREN.Windows.My.Resources.Resources.informe
        Me.BandInformes.Location = New System.Drawing.Point(1, 27)
        Me.BandInformes.Name = "BandInformes"
        Me.BandInformes.Size = New System.Drawing.Size(218, 282)
        Me.BandInformes.SmallImage = Global.FENLEREN.Windows.My.Resources.Resources.informe
        Me.BandInformes.TabIndex = 20
        Me.BandInformes.Text = "Informes"
        '
        'TreeInformes
        '
        Me.TreeInformes.BackColor = System.Drawing.Color.Honeydew
        Me.TreeInformes.ContextMenuStrip = Me.NaviBarContextMenu
        Me.TreeInformes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeInformes.ImageIndex = 0
        Me.TreeInformes.Location = New System.Drawing.Point(0, 0)
        Me.TreeInformes.Name = "TreeInformes"
        Me.TreeInformes.SelectedImageIndex = 0
        Me.TreeInformes.Size = New System.Drawing.Size(218, 282)
        Me.TreeInformes.TabIndex = 3
        '
        'MnuSeparator62
        '
        Me.MnuSeparator62.Name = "MnuSeparator62"
        Me.MnuSeparator62.Size = New System.Drawing.Size(230, 6)
        '
        'MnuSeparator63
        '
        Me.MnuSeparator63.Name = "MnuSeparator63"
        Me.MnuSeparator63.Size = New System.Drawing.Size(321, 6)
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(184, 6)
        '
        'MnuDesconectarUsuarios
        '
        Me.MnuDesconectarUsuarios.Form = GetType(FENLEREN.Windows.Herramientas.FrmDisconnectUsers)
        Me.MnuDesconectarUsuarios.Name = "MnuDesconectarUsuarios"
        Me.MnuDesconectarUsuarios.Report = Nothing
        Me.MnuDesconectarUsuarios.Size = New System.Drawing.Size(187, 22)
        Me.MnuDesconectarUsuarios.Text = "Desconectar Usuarios"
        '
        'FrmInicio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(914, 597)
        Me.Controls.Add(Me.DockPanel)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.NavigationBar)
        Me.Controls.Add(Me.MainMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "FrmInicio"
        Me.Text = "Landeto Aiko"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.FavouritesContextMenu.ResumeLayout(False)
        Me.NaviBarContextMenu.ResumeLayout(False)
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.NavigationBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationBar.ResumeLayout(False)
        Me.BandFavoritos.ClientArea.ResumeLayout(False)
        Me.BandFavoritos.ResumeLayout(False)
        Me.BandMaestos.ClientArea.ResumeLayout(False)
        Me.BandMaestos.ResumeLayout(False)
        Me.BandAlmacen.ClientArea.ResumeLayout(False)
        Me.BandAlmacen.ResumeLayout(False)
        Me.BandTPV.ClientArea.ResumeLayout(False)
        Me.BandTPV.ResumeLayout(False)
        Me.BandTesoreria.ClientArea.ResumeLayout(False)
        Me.BandTesoreria.ResumeLayout(False)
        Me.BandContabilidad.ClientArea.ResumeLayout(False)
        Me.BandContabilidad.ResumeLayout(False)
        Me.BandInformes.ClientArea.ResumeLayout(False)
        Me.BandInformes.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
