' Declares the event-bound fields that the main form uses for its menu entries and separators, as
' one part of a partial form class. Nothing here creates the items or handles their events: each
' field holds Nothing until an instance is assigned to it. Because the class is Partial, these
' declarations merge with every other part into a single type. A field name repeated in another
' part therefore fails to compile. The Imports line lets AutomatedMenuItem be written without its
' namespace.
Imports FENLEREN.Windows.Components

Partial Public Class FrmInicio
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every field here is WithEvents. Assigning a new instance to one detaches its Handles-clause
    ''' handlers from the old object and attaches them to the new one. Swapping the item through any
    ''' other reference leaves those handlers on the old object. Protected Friend opens each field
    ''' to derived forms and to all code in the same assembly.
    ''' </summary>
    Protected Friend WithEvents MnuInformeFactEmiIntrastatResumido As AutomatedMenuItem
    Protected Friend WithEvents MnuPrevisionTesoreria As AutomatedMenuItem
    ''' <summary>
    ''' This one is a plain ToolStripMenuItem, not an AutomatedMenuItem. Code that needs the
    ''' AutomatedMenuItem type cannot use it without a cast. Changing the declared type of this
    ''' field, or of its siblings, affects every place that reads it.
    ''' </summary>
    Protected Friend WithEvents MnuInformesNecesidadCompra As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MnuCompraMinimo_Almacen As AutomatedMenuItem
    Protected Friend WithEvents MnuCompraMinimo_ProvAlmacen As AutomatedMenuItem
    Protected Friend WithEvents MnuCompraMaximo_Almacen As AutomatedMenuItem
    Protected Friend WithEvents MnuCompraMaximo_ProvAlmacen As AutomatedMenuItem
    ''' <summary>
    ''' A separator only draws a break between entries. With a numbered name like this one, its
    ''' position is set by where it is added to a menu's item collection, not by its name.
    ''' </summary>
    Protected Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuCompraEstimacion_Almacen As AutomatedMenuItem
    Protected Friend WithEvents MnuCompraEstimacion_ProvAlmacen As AutomatedMenuItem
	Protected Friend WithEvents MnuInformeGruposDeInmovilizado As AutomatedMenuItem
	Protected Friend WithEvents MnuInformeNaturalezasDeInmovilizado As AutomatedMenuItem
    ''' <summary>
    ''' Visual Basic accepts accented letters in identifiers. Any Handles clause or reference must
    ''' match this exact spelling, so renaming the field means updating each of them.
    ''' </summary>
    Protected Friend WithEvents MnuInformeTablasDeAmortización As AutomatedMenuItem
    Protected Friend WithEvents MnuSeparator54 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuMod349 As AutomatedMenuItem
    Protected Friend WithEvents MnuInformePedidosVenta As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MnuPedidosDeCompra As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MnuInformePedidosVentaValorados As AutomatedMenuItem
    ''' <summary>
    ''' The identifier is used exactly as spelled here. Correcting its spelling in this file alone
    ''' would break any code that refers to the current name.
    ''' </summary>
    Protected Friend WithEvents MnInformeuPedidosVentaCliente As AutomatedMenuItem
    Protected Friend WithEvents MnuInformePreparaPedVUbicación As AutomatedMenuItem
    Protected Friend WithEvents MnuInformeArtículosPendientesServir As AutomatedMenuItem
    Protected Friend WithEvents MnuListadoPedidosCompra As AutomatedMenuItem
    Protected Friend WithEvents MnuListadoPedCompraProveedor As AutomatedMenuItem
    Protected Friend WithEvents MnuListadoArtPendRecibir As AutomatedMenuItem
    Protected Friend WithEvents MnuListadoResumenArtPedProveedor As AutomatedMenuItem
    Protected Friend WithEvents MnuInformePresupuestos As System.Windows.Forms.ToolStripMenuItem
	Protected Friend WithEvents MnuInformePresupuestosValorados As AutomatedMenuItem
	Protected Friend WithEvents MnuInformePresupuestosxClientes As AutomatedMenuItem
    Protected Friend WithEvents MnuInformeResumenVentaxAñoMesCliyArt As AutomatedMenuItem
    Protected Friend WithEvents MnuInformeResumenVentaxAñoMesCliyArtVari As AutomatedMenuItem
    Protected Friend WithEvents MnuConciliaciónBancaria As AutomatedMenuItem
    Protected Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuPeriodoMedioPagoProv As AutomatedMenuItem
    Protected Friend WithEvents MnuContabilizarTickets As AutomatedMenuItem
    Protected Friend WithEvents MnuStockToDate As AutomatedMenuItem
    Protected Friend WithEvents MnuMod347 As AutomatedMenuItem
    Protected Friend WithEvents MnuGruposCompras As AutomatedMenuItem
    Protected Friend WithEvents MnuExistenciasACaducar As AutomatedMenuItem
    Protected Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuInformeBeneficioAv_VendFamArt As AutomatedMenuItem
    Protected Friend WithEvents MnuExtractoArtículoConLote As AutomatedMenuItem
    Protected Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuSecuenciaFacturas As AutomatedMenuItem
    Protected Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuServirPedidoSegunCompras As AutomatedMenuItem
    Protected Friend WithEvents MnuServirPedidoSegunCompras_Variante As AutomatedMenuItem
    Protected Friend WithEvents MnuDevolucionRecibosCobro As AutomatedMenuItem
    ''' <summary>
    ''' Another plain ToolStripMenuItem. The same type distinction from the AutomatedMenuItem fields
    ''' applies when a handler or helper expects a specific item type.
    ''' </summary>
    Protected Friend WithEvents MnuMaestrosProduccion As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Protected Friend WithEvents MnuTiposMaquinas As AutomatedMenuItem
    Protected Friend WithEvents MnuDefMaquinas As AutomatedMenuItem
    Protected Friend WithEvents MnuEstadisticas As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MnuComparativaComprasVentasPorArticulo As AutomatedMenuItem
    Protected Friend WithEvents MnuFormulasEscandallo As AutomatedMenuItem
    Protected Friend WithEvents MnuEstadoCRM As AutomatedMenuItem
    Protected Friend WithEvents MnuCanalEntradaCRM As AutomatedMenuItem
    Protected Friend WithEvents MnuUndNegocioCRM As AutomatedMenuItem
    Protected Friend WithEvents MnuMotivoSalidaCRM As AutomatedMenuItem
    Protected Friend WithEvents MnuProduccion As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents MnuOrdenesDeProduccion As AutomatedMenuItem
    Protected Friend WithEvents MnuOportunidadesCRM As AutomatedMenuItem
    ''' <summary>
    ''' Like the other fields, this one is Nothing until assigned. Code that reads it before then
    ''' gets no item to work with.
    ''' </summary>
    Protected Friend WithEvents MnuTipoActividadCrm As AutomatedMenuItem
End Class
