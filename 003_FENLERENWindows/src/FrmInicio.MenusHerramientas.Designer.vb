Imports FENLEREN.Windows.Components

Partial Class FrmInicio
    Inherits System.Windows.Forms.Form

    Protected Friend WithEvents MnuRecibosCobrosPorFechaVto As AutomatedMenuItem
    Protected Friend WithEvents MnuRecibosCobroPorCliente As AutomatedMenuItem
    Protected Friend WithEvents MnuRecibosPagos As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MnuRecibosPagosPorBanco As AutomatedMenuItem
    Protected Friend WithEvents MnuRecibosPagosPorFecha As AutomatedMenuItem
    Protected Friend WithEvents MnuRecibosPagosPorProveedor As AutomatedMenuItem
    Protected Friend WithEvents MnuExportar As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MnuExportFactVenta As AutomatedMenuItem
    Protected Friend WithEvents MnuSeparator49 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuPrevisiónDeCobroPorMeses As AutomatedMenuItem
    Protected Friend WithEvents MnuSeparator50 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuPrevisiónPagosPorMes As AutomatedMenuItem
    Protected Friend WithEvents MnuAbout As AutomatedMenuItem
    Protected Friend WithEvents MnuConformacion As AutomatedMenuItem
    Protected Friend WithEvents MnuPrevisionCobros As AutomatedMenuItem
    Protected Friend WithEvents MnuPrevisionPagos As AutomatedMenuItem
    Protected Friend WithEvents MnuInmovilizadoConta As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MnuFichaDeInmovilizado As AutomatedMenuItem
    Protected Friend WithEvents MnuInmovilizado As AutomatedMenuItem
    Protected Friend WithEvents MnuSeparator51 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuNaturalezasInmovilizado As AutomatedMenuItem
    Protected Friend WithEvents MnuGruposInmovilizado As AutomatedMenuItem
    Protected Friend WithEvents MnuTablasAmortizacion As AutomatedMenuItem
    Protected Friend WithEvents MnuGuiaBalances As AutomatedMenuItem
    Protected Friend WithEvents MnuSeparator52 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuSeparator53 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuInformeInmovilizado As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MnuInformeListadoDeInmovilizado As AutomatedMenuItem
    Protected Friend WithEvents MnuInformeFacturasVentaValoradas As AutomatedMenuItem
    Protected Friend WithEvents MnuInformeFacturasVentaPorClientes As AutomatedMenuItem
    Protected Friend WithEvents MnuInformeFacturasVentaPendientesDeCobro As AutomatedMenuItem
    Protected Friend WithEvents MnuInformeListadoDeInmovilizadoAgrupado As AutomatedMenuItem
    Protected Friend WithEvents MnuInformeExistenciasPorVariante As AutomatedMenuItem
    Protected Friend WithEvents MnuSeparator55 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuExtractoArticulo As AutomatedMenuItem
    Protected Friend WithEvents MnuSeparator56 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuExtractoArtículoConVariante As AutomatedMenuItem
    Protected Friend WithEvents MnuSeparator57 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuInformeBalanceGuia As AutomatedMenuItem
    Protected Friend WithEvents MnuLiquidacionIVA As AutomatedMenuItem
    Protected Friend WithEvents MnuSeparator58 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuInformesAcreedores As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MnuListadoAcreedoresGeneral As AutomatedMenuItem
    Protected Friend WithEvents MnuListadoDeAcreedoresPorSector As AutomatedMenuItem
    Protected Friend WithEvents MnuListadoDeAcreedoresPorZona As AutomatedMenuItem
    Protected Friend WithEvents MnuInformeAcreedoresContactos As AutomatedMenuItem
    Protected Friend WithEvents MnuAsientosPredefinidos As AutomatedMenuItem
    Protected Friend WithEvents MnuRegularizacionesAlmacén As AutomatedMenuItem
    Protected Friend WithEvents MnuCompensacion As AutomatedMenuItem
    Protected Friend WithEvents MnuEmisionTransferencias As AutomatedMenuItem
    Protected Friend WithEvents MnuAranceles As AutomatedMenuItem
    Protected Friend WithEvents MnuInformeFactEmiIntrastatDetallado As AutomatedMenuItem
    Protected Friend WithEvents MnuControlAcceso As ToolStripMenuItem
    Protected Friend WithEvents MnuDefineGrupos As AutomatedMenuItem
    Protected Friend WithEvents MnuDefineUsuarios As AutomatedMenuItem
    Protected Friend WithEvents MnuValoresImpresion As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MnuSeries As AutomatedMenuItem
    Protected Friend WithEvents MnuPlantillas As AutomatedMenuItem
    Protected Friend WithEvents MnuEdicionMasiva As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MnuEdicionTarifasArticulos As AutomatedMenuItem
    Protected Friend WithEvents MnuAdministrador As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MnuConfig As AutomatedMenuItem
    Protected Friend WithEvents MnuAuditTrail As AutomatedMenuItem
    Protected Friend WithEvents MnuBackup As AutomatedMenuItem
    Protected Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator

End Class
