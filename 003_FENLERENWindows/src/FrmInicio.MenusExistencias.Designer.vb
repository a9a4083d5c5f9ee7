Partial Class FrmInicio
    Inherits System.Windows.Forms.Form

    Protected Friend WithEvents MnuPartesProduccion As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuTareasCrm As Components.AutomatedMenuItem
    Protected Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuImagenesArticulos As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuAtributos As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuLineasNegocio As Components.AutomatedMenuItem
    Protected Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuInformeGeneralPendientes As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuInformeGeneralPendientesPorCliente As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuInformeExistencias As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuInformeExistenciasPorVarianteYLote As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuInformeExistenciasAFecha As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuInformeExistenciasAFecha_lote As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuInformeExistenciasAFecha_Variante As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuInformeDetallePorArticulo_Ean_Peso As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuInformeAlbaranesVendedor As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuDivisas As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuInformeDiarioPosicionalPorAsientoDescuadrado As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuAsientoResumen As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuModelo303 As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MnuMod303Actual As Components.AutomatedMenuItem
    Protected Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuMod303_Jun21 As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuBalanceSumaSaldosConApertura As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuInformeExistenciasPorUbicacionYLote As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuInformeExistenciasAFecha_Ubicacion_Lote As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuInformeServicioPedVenta As Components.AutomatedMenuItem
    Protected Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuLocalizadorLoteSerie As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuInformesCRM As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MnuInformeOportunidadesComerciales As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuInformeResumenPorArticuloVariante As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuSII As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuQuerys As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuInformeExistenciasUdMedida As Components.AutomatedMenuItem
    Protected Friend WithEvents MnuOperarios As FENLEREN.Windows.Components.AutomatedMenuItem
    Protected Friend WithEvents MnuCategoriasOperarios As FENLEREN.Windows.Components.AutomatedMenuItem
End Class
